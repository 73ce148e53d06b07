''' <summary>
''' A form that lists the rows of 图书类别表 in DataGrid1 through OleDbDataAdapter1 and the dataset Ds,
''' and lets the user add, save and delete rows. Loading fills Ds and binds the grid. Adding runs
''' the adapter's insert command directly, then refills Ds so it matches the database. Saving and
''' deleting instead change rows in Ds and push them back with the adapter's Update. The binding
''' context for Ds and that table is the shared cursor: it gives the current row for a delete and is
''' moved to the last row after an insert.
''' </summary>
Public Class booklbgl
    Inherits System.Windows.Forms.Form


#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub


#End Region

    Private Sub booklbgl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '这条语句将数据装入表“Ds.图书类别表”中。您可以根据需要移动或删除它。
        Me.DataGrid1.DataSource = Nothing
        ' Fill opens and closes OleDbConnection1 itself when the connection is closed, so no
        ' explicit Open is needed here.
        Me.OleDbDataAdapter1.Fill(Ds, "图书类别表")
        Me.DataGrid1.SetDataBinding(Ds, "图书类别表")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            Dim sql As String
            Dim warningsname As String, warningsnumber As String
            If bookname.Text <> "" And booknumber.Text <> "" Then
                ' ExecuteNonQuery needs an open connection; because it stays open, the Fill below
                ' reuses it, and it is closed only at the end of this branch or in the Catch.
                OleDbConnection1.Open()
                sql = "insert into 图书类别表(编号,名称)  values(?,?)"
                OleDbDataAdapter1.InsertCommand.Connection = OleDbConnection1
                OleDbDataAdapter1.InsertCommand.CommandText = sql
                ' OleDb binds each ? by position, so the 编号 and 名称 parameters must sit in the
                ' collection in the same order as the columns in the statement; the names only
                ' look them up.
                OleDbDataAdapter1.InsertCommand.Parameters("编号").Value = booknumber.Text
                OleDbDataAdapter1.InsertCommand.Parameters("名称").Value = bookname.Text
                OleDbDataAdapter1.InsertCommand.ExecuteNonQuery()
                ' Clearing first keeps the refill from adding rows on top of those already held in
                ' Ds.
                Ds.图书类别表.Clear()
                DataGrid1.DataSource = Nothing
                OleDbDataAdapter1.Fill(Ds, "图书类别表")
                DataGrid1.SetDataBinding(Ds, "图书类别表")
                ' Moves the shared cursor to the last row, and the grid then selects that row.
                BindingContext(Ds, "图书类别表").Position = BindingContext(Ds, "图书类别表").Count - 1
                DataGrid1.Select(DataGrid1.CurrentRowIndex)
                OleDbConnection1.Close()
            Else
                ' Both checks run, so with both boxes empty the message names both fields and
                ' focus ends on booknumber; a label left unset adds nothing to the text.
                If bookname.Text = "" Then
                    warningsname = "名称"
                    bookname.Focus()
                End If
                If booknumber.Text = "" Then
                    warningsnumber = "编号"
                    booknumber.Focus()
                End If
                MsgBox("请输入图书类别" & warningsname & warningsnumber & "！！")
            End If
        Catch ex As Exception
            ' Any failure, not only a duplicate key, lands here and shows this message.
            MsgBox("程序中不允许有相同的关键字段存在，请重新填写！", vbInformation, "系统出错")
            OleDbConnection1.Close()
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If MsgBox("确认要修改吗？", vbYesNo + vbInformation, "询问") = vbYes Then
                ' Commits a pending grid edit into its row so that HasChanges can see it.
                Me.BindingContext(Ds, "图书类别表").EndCurrentEdit()
                ' Only modified rows trigger the save, but Update then sends every pending change
                ' in the table, including added or deleted rows.
                If Ds.HasChanges(DataRowState.Modified) Then Me.OleDbDataAdapter1.Update(Me.Ds.图书类别表)
                ' Shown whether or not any row was sent.
                MessageBox.Show("更新成功！", "恭喜", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The current row of the grid's view, whatever column the grid is sorted by.
        Dim row As DataRow = Nothing
        Try
            row = CType(Me.BindingContext(Ds, "图书类别表").Current, DataRowView).Row
            row.Delete()
            ' The builder derives a delete command from the adapter's select command, which Update
            ' then runs for the row marked deleted.
            Dim builder As New OleDb.OleDbCommandBuilder(Me.OleDbDataAdapter1)
            builder.DataAdapter.Update(Me.Ds, "图书类别表")
        Catch ex As Exception
            ' A refused delete leaves the row in place.
            If row IsNot Nothing Then row.RejectChanges()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim sql As String
            Dim warningsname As String, warningsnumber As String
            If bookname.Text <> "" And booknumber.Text <> "" Then
                OleDbConnection1.Open()
                sql = "insert into 图书类别表(编号,名称)  values(?,?)"
                OleDbDataAdapter1.InsertCommand.Connection = OleDbConnection1
                OleDbDataAdapter1.InsertCommand.CommandText = sql
                OleDbDataAdapter1.InsertCommand.Parameters("编号").Value = booknumber.Text
                OleDbDataAdapter1.InsertCommand.Parameters("名称").Value = bookname.Text
                OleDbDataAdapter1.InsertCommand.ExecuteNonQuery()
                ' Unlike in Button4_Click, the grid is not unbound and rebound around this refill.
                Ds.图书类别表.Clear()
                OleDbDataAdapter1.Fill(Ds, "图书类别表")
                BindingContext(Ds, "图书类别表").Position = BindingContext(Ds, "图书类别表").Count - 1
                DataGrid1.Select(DataGrid1.CurrentRowIndex)
                OleDbConnection1.Close()
            Else
                If bookname.Text = "" Then
                    warningsname = "名称"
                    bookname.Focus()
                End If
                If booknumber.Text = "" Then
                    warningsnumber = "编号"
                    booknumber.Focus()
                End If
                MsgBox("请输入图书类别" & warningsname & warningsnumber & "！！")
            End If
        Catch ex As Exception
            MsgBox("程序中不允许有相同的关键字段存在，请重新填写！", vbInformation, "系统出错")
            OleDbConnection1.Close()
        End Try
    End Sub
End Class
