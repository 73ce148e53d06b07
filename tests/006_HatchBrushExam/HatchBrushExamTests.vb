Imports HatchBrushExam

Public Class HatchBrushExamTests

    <Fact>
    Public Sub PaintsTwentyHatchedSquaresInFiveColumnsAndFourRows()
        Using f As New Form1()
            Dim bmp = PaintOf(f, 367, 342)
            Dim green = Function(c As Color) c.G > c.R + 40 AndAlso c.G > c.B + 40
            Dim black = Function(c As Color) c.R < 40 AndAlso c.G < 40 AndAlso c.B < 40
            For col = 0 To 4
                For row = 0 To 3
                    ' Squares are 60 pixels wide, on a 70-pixel column pitch and a 90-pixel row
                    ' pitch. For example, col 2, row 1 gives (150, 100, 60, 60).
                    Dim square As New Rectangle(10 + col * 70, 10 + row * 90, 60, 60)
                    ' Every square must hold both green and near-black pixels, so each one is
                    ' drawn with a two-coloured hatch rather than a plain fill.
                    Assert.True(Count(bmp, square, green) > 0, square.ToString())
                    Assert.True(Count(bmp, square, black) > 0, square.ToString())
                Next
            Next
            ' The gaps between squares keep the background.
            Assert.Equal(0, Count(bmp, New Rectangle(71, 0, 8, 342), Function(c) Not Same(c, f.BackColor)))
            ' Row 0 covers y 10–69 and row 1 starts at y 100, so the band y 71–98 lies wholly in
            ' the gap. The column check above likewise covers x 71–78, between x 69 and x 80.
            Assert.Equal(0, Count(bmp, New Rectangle(0, 71, 367, 28), Function(c) Not Same(c, f.BackColor)))
        End Using
    End Sub

End Class
