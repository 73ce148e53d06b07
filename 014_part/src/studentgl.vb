''' <summary>
''' A Windows form that lists the student table 学生信息表 in a grid and lets the user add, edit and
''' delete rows through one OLE DB adapter and the dataset Ds. Load fills Ds and binds the grid to
''' it. The add and delete handlers open the connection, run SQL directly, then clear, refill and
''' rebind Ds so the grid matches the database. The edit handler instead pushes changed grid rows
''' back through the adapter's Update.
''' </summary>
Public Class studentgl

    Private Sub studentgl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DataGrid1.DataSource = Nothing
        ' Fill runs the adapter's select command and loads the rows into the 学生信息表 table of Ds.
        Me.OleDbDataAdapter1.Fill(Me.Ds, "学生信息表")
        Me.DataGrid1.SetDataBinding(Me.Ds, "学生信息表")
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub


    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sql As String
        Try

            OleDbConnection1.Open()
            sql = "insert into 学生信息表(学号,姓名,性别,班级,登记日期) values(?,?,?,?,?)"
            OleDbDataAdapter1.InsertCommand.Connection = OleDbConnection1
            OleDbDataAdapter1.InsertCommand.CommandText = sql
            ' Parameters are matched by position, so the text boxes must stay in the same order as
            ' the column list 学号, 姓名, 性别, 班级, 登记日期.
            OleDbDataAdapter1.InsertCommand.Parameters(0).Value = txt1.Text
            OleDbDataAdapter1.InsertCommand.Parameters(1).Value = Txt2.Text
            OleDbDataAdapter1.InsertCommand.Parameters(2).Value = Txt3.Text
            OleDbDataAdapter1.InsertCommand.Parameters(3).Value = Txt4.Text
            OleDbDataAdapter1.InsertCommand.Parameters(4).Value = Txt5.Text
            OleDbDataAdapter1.InsertCommand.ExecuteNonQuery()
            ' Clearing first means Fill reloads the table instead of adding the reloaded rows to
            ' the ones already held.
            Ds.学生信息表.Clear()
            DataGrid1.DataSource = Nothing
            OleDbDataAdapter1.Fill(Ds, "学生信息表")
            DataGrid1.SetDataBinding(Ds, "学生信息表")
            ' Moves the current row to the last one, index Count - 1; with 5 rows loaded, the
            ' position becomes 4.
            Me.BindingContext(Ds, "学生信息表").Position = Me.BindingContext(Ds, "学生信息表").Count - 1
            Me.DataGrid1.Select(Me.DataGrid1.CurrentRowIndex)
            OleDbConnection1.Close()
            MessageBox.Show("恭喜你，保存成功！", "提醒", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Every exception, whatever its cause, shows this duplicate-record message.
            MsgBox("已经有相同的记录存在！")
            OleDbConnection1.Close()
        End Try


    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Commits any unfinished grid cell edit into its DataRow so HasChanges can see it.
            Me.BindingContext(Ds, "学生信息表").EndCurrentEdit()
            ' Update runs only when at least one row is modified.
            If Ds.HasChanges(DataRowState.Modified) Then
                OleDbDataAdapter1.Update(Ds, "学生信息表")
                MessageBox.Show("该学生信息更新成功!", "恭喜", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If MessageBox.Show("确认要删除该学生的信息吗", "提醒", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.Cancel Then
            Exit Sub
        End If
        Try
            OleDbConnection1.Open()
            Dim sql As String
            sql = "delete * from 学生信息表 where 学号=?"
            OleDbDataAdapter1.DeleteCommand.Connection = OleDbConnection1
            OleDbDataAdapter1.DeleteCommand.CommandText = sql
            OleDbDataAdapter1.DeleteCommand.Parameters(0).Value = txt1.Text
            ' The row count is zero when no student has the number in txt1, so the handler closes
            ' the connection and stops before reloading.
            If OleDbDataAdapter1.DeleteCommand.ExecuteNonQuery() = 0 Then
                OleDbConnection1.Close()
                MsgBox("没有学号为" & txt1.Text & "的学生！")
                Exit Sub
            End If
            Ds.学生信息表.Clear()
            DataGrid1.DataSource = Nothing
            OleDbDataAdapter1.Fill(Ds, "学生信息表")
            DataGrid1.SetDataBinding(Ds, "学生信息表")
            OleDbConnection1.Close()
            MessageBox.Show("该学生的信息已被删除!", "恭喜", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            OleDbConnection1.Close()
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
