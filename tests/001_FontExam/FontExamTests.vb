Imports FontExam

Public Class FontExamTests

    <Fact>
    Public Sub PaintsTheFourSamplesInTheirRowsAndAlignments()
        Using f As New Form1()
            Dim bmp = PaintOf(f, 600, 300)
            Dim dark = Function(c As Color) c.R < 100 AndAlso c.G < 100 AndAlso c.B < 100
            Dim red = Function(c As Color) c.R > 180 AndAlso c.G < 80 AndAlso c.B < 80
            Dim y2 = f.Font.Height + 30
            Dim bold As New Font("Arial", 16, FontStyle.Bold Or FontStyle.Italic)
            Dim y3 = y2 + bold.Height + 30
            Dim courier As New Font("Courier New", 12, FontStyle.Underline)
            Dim y4 = y3 + courier.Height + 30
            ' (1) black text at the top left.
            Assert.True(Count(bmp, New Rectangle(0, 0, 150, f.Font.Height), dark) > 20)
            ' (2) right-aligned: ink at the right end of its row, none at the left.
            Assert.True(Count(bmp, New Rectangle(450, y2, 150, bold.Height), dark) > 20)
            Assert.Equal(0, Count(bmp, New Rectangle(0, y2, 150, bold.Height), dark))
            ' (3) red and centred: nothing at either edge of its row.
            Assert.True(Count(bmp, New Rectangle(150, y3, 300, courier.Height), red) > 20)
            Assert.Equal(0, Count(bmp, New Rectangle(0, y3, 60, courier.Height), red))
            Assert.Equal(0, Count(bmp, New Rectangle(540, y3, 60, courier.Height), red))
            ' (4) black text that wraps onto a second line.
            Dim times As New Font("Times New Roman", 12)
            Assert.True(Count(bmp, New Rectangle(0, y4, 300, times.Height), dark) > 20)
            Assert.True(Count(bmp, New Rectangle(0, y4 + times.Height, 300, times.Height), dark) > 20)
        End Using
    End Sub

End Class
