Imports GuideDataGridView

Public Class GuideDataGridViewTests
    Implements IDisposable

    Private ReadOnly db As New DatabaseCopy("StudentAdmin.mdb")

    Public Sub Dispose() Implements IDisposable.Dispose
        db.Dispose()
    End Sub

    ''' <summary>The rows that the grid's data source hands it, in the grid's column order.</summary>
    Private Shared Function Listed(f As Form1) As String()
        Dim columns = f.DataGridView1.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.DataPropertyName).ToArray()
        Return f.StudentBindingSource.Cast(Of DataRowView)().Where(Function(r) Not r.IsNew).
            Select(Function(r) String.Join(" ", columns.Select(Function(c) r(c)))).ToArray()
    End Function

    <Fact>
    Public Sub TheGridShowsTheStudentRowsAndAFillReplacesThem()
        Using f As New Form1()
            f.Show()
            Assert.Same(f.StudentBindingSource, f.DataGridView1.DataSource)
            Assert.Equal({"学号", "姓名", "籍贯"}, f.DataGridView1.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))
            Dim rows = {"2024001 张三 北京", "2024002 李四 上海", "2024003 王五 广州"}
            Assert.Equal(rows, Listed(f))
            ' One grid row per student, in the database's order, and the new row last.
            Assert.Equal({"2024001", "2024002", "2024003", ""},
                         f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) If(r.IsNewRow, "", CStr(r.Cells(0).Value))))
            ' A row that the database lacks goes: Fill replaces the rows rather than adding to them.
            f.StudentAdminDataSet.Student.Rows.Add("2024999", "赵六", "天津")
            f.StudentTableAdapter.Fill(f.StudentAdminDataSet.Student)
            Assert.Equal(rows, Listed(f))
        End Using
    End Sub

End Class
