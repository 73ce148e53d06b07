Imports DrawPathExam

Public Class DrawPathExamTests

    <Fact>
    Public Sub OutlinesThePathInOrangeRedAndFillsItLightGreen()
        Using f As New Form1()
            Dim bmp = PaintOf(f, 420, 260)
            Dim orange = Function(c As Color) Same(c, Color.OrangeRed)
            Dim green = Function(c As Color) Same(c, Color.LightGreen)
            ' The line from (30, 240) to (290, 20) is outlined: at x = 100 it passes y = 181.
            Assert.True(Count(bmp, New Rectangle(97, 176, 6, 10), orange) > 0)
            ' The rectangle's lower part, outside the curve, is filled; its bottom edge is outlined.
            Assert.True(Same(bmp.GetPixel(250, 190), Color.LightGreen))
            Assert.True(Count(bmp, New Rectangle(220, 197, 60, 6), orange) > 0)
            ' Inside the closed curve near its top left corner.
            Assert.True(Count(bmp, New Rectangle(60, 30, 40, 10), green) > 0)
            ' Below the figures nothing is painted.
            Assert.Equal(0, Count(bmp, New Rectangle(300, 220, 100, 30), Function(c) Not Same(c, f.BackColor)))
        End Using
    End Sub

End Class
