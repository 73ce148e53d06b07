Imports GuideDataSetAndDataAdapter

Public Class GuideDataSetAndDataAdapterTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own DatabaseCopy, disposed after the test. Several tests write
    ''' to the database, yet each expects the same three students at start.
    ''' </summary>
    Private ReadOnly db As New DatabaseCopy("StudentAdmin.mdb")

    Public Sub Dispose() Implements IDisposable.Dispose
        db.Dispose()
    End Sub

    Private Shared Function Lines(f As Form1) As String()
        Return f.ListBox1.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub ListsOneLinePerStudentAndChoosingOneFillsTheBoxes()
        Using f As New Form1()
            f.Show()
            ' Each line is the student number, a colon, the name, a space and the place.
            Assert.Equal({"2024001:张三 北京", "2024002:李四 上海", "2024003:王五 广州"}, Lines(f))
            f.ListBox1.SelectedIndex = 1
            Assert.Equal({"2024002", "李四", "上海"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text})
        End Using
    End Sub

    <Fact>
    Public Sub AStudentWithNoNameOrPlaceFillsEmptyBoxes()
        Using f As New Form1()
            f.Show()
            ' The name and place are stored as DBNull, and Update writes the new row to the
            ' database.
            f.DataSet1.Tables(0).Rows.Add("2024004", DBNull.Value, DBNull.Value)
            f.OleDbDataAdapter1.Update(f.DataSet1)
        End Using
        ' A second form loads from the database again, which shows the row was actually written.
        Using again As New Form1()
            again.Show()
            ' Null name and place become empty text, leaving "2024004:", an empty name, a space
            ' and an empty place.
            Assert.Equal("2024004: ", Lines(again)(3))
            again.ListBox1.SelectedIndex = 3
            Assert.Equal({"2024004", "", ""}, {again.TextBox1.Text, again.TextBox2.Text, again.TextBox3.Text})
        End Using
    End Sub

    <Fact>
    Public Sub UpdateWritesTheEditedRowBack()
        Using f As New Form1()
            f.Show()
            f.ListBox1.SelectedIndex = 2
            f.TextBox2.Text = "王小五"
            f.TextBox3.Text = "深圳"
            ' Button1 writes the edited boxes into the chosen row and saves it. The new form below
            ' reads the changed third line back.
            f.Button1.PerformClick()
        End Using
        Using again As New Form1()
            again.Show()
            Assert.Equal({"2024001:张三 北京", "2024002:李四 上海", "2024003:王小五 深圳"}, Lines(again))
        End Using
    End Sub

    <Fact>
    Public Sub UpdateWithNoLineChosenDoesNothing()
        Using f As New Form1()
            f.Show()
            ' With no line chosen, Button1 changes no row: the dataset has no changes and the
            ' database keeps its three students.
            f.ListBox1.SelectedIndex = -1
            f.TextBox1.Text = "2024009"
            f.Button1.PerformClick()
            Assert.False(f.DataSet1.HasChanges())
        End Using
        Using again As New Form1()
            again.Show()
            Assert.Equal(3, Lines(again).Length)
            Assert.DoesNotContain("2024009", String.Join(" ", Lines(again)))
        End Using
    End Sub

End Class
