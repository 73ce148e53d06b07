Imports PenExam

Public Class PenExamTests

    Private Shared Function Black(c As Color) As Boolean
        ' Each channel below 60 counts as black, so dark shades near the pen's edges are counted
        ' as well as pure black.
        Return c.R < 60 AndAlso c.G < 60 AndAlso c.B < 60
    End Function

    <Fact>
    Public Sub DrawsTheReferenceLineAndThePenThatTheListsChoose()
        Using f As New Form1()
            f.Show()
            ' The first paint uses the lists as the form sets them at start, with the first entry
            ' of ComboBox1 chosen.
            Assert.Equal(0, f.ComboBox1.SelectedIndex)
            Dim dashed = PaintOf(f, 400, 400)
            ' The red reference line and the 10-pixel black rectangle and line.
            Assert.True(Count(dashed, New Rectangle(50, 195, 220, 10), Function(c) Same(c, Color.Red)) > 0)
            ' Column 45–54 straddles the rectangle's left edge at x 50, so a 10-pixel-wide pen is
            ' expected to reach past it.
            Assert.True(Count(dashed, New Rectangle(45, 250, 10, 20), AddressOf Black) > 0)
            Dim lineRow = New Rectangle(50, 340, 230, 1)
            Dim dashes = Count(dashed, lineRow, AddressOf Black)
            ' The row is 230 pixels long, so a dashed line should blacken part of it: between 50
            ' and 200 pixels, not none and not nearly all.
            Assert.InRange(dashes, 50, 200)

            f.ComboBox2.SelectedItem = "Solid"
            Dim solid = PaintOf(f, 400, 400)
            ' The solid pen must blacken at least 40 more pixels of the same row than the dashed
            ' one did.
            Assert.True(Count(solid, lineRow, AddressOf Black) > dashes + 40)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AListLeftWithItsTextButNoSelectionStillChoosesThePen()
        Using f As New Form1()
            f.Show()
            ' Enter in the list's text box leaves the item's text but no selected index under Mono.
            f.ComboBox2.SelectedItem = "Solid"
            ' FieldOf reads the combo box's private field "textbox_ctrl" to get its inner text
            ' box, and Raise calls that box's protected OnKeyPress with Enter, as a real key press
            ' would.
            Raise(DirectCast(FieldOf(f.ComboBox2, "textbox_ctrl"), Control), "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
            Assert.Equal("Solid", f.ComboBox2.Text)
            Assert.Equal(-1, f.ComboBox2.SelectedIndex)
            Dim solid = PaintOf(f, 400, 400)
            ' More than 200 of the row's 230 pixels must be black, so the paint must take the pen
            ' style from the list's text even though SelectedIndex is -1.
            Assert.True(Count(solid, New Rectangle(50, 340, 230, 1), AddressOf Black) > 200)
            f.Close()
        End Using
    End Sub

End Class
