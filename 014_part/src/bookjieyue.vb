' Shows the loan records table in a grid and lets the user browse, add and delete rows. Every
' handler shares the dataset Ds, the adapter OleDbDataAdapter1 and the connection
' OleDbConnection1. Load fills Ds, and the navigation buttons move the binding context's position.
' Add and delete run SQL through the adapter's insert and delete commands on the opened
' connection, then clear and refill Ds and rebind the grid so it shows the database's current
' rows.
Imports System.Data.OleDb
Partial Public Class bookjieyue
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        'InitializeComponent() 调用之后添加任何初始化


    End Sub

    ''' <summary>
    ''' Fill opens and closes the connection itself when it is closed, so no explicit Open is needed
    ''' here; the grid is unbound first and then bound to the freshly filled table.
    ''' </summary>
    Private Sub bookjieyue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DataGrid1.DataSource = Nothing
        Me.OleDbDataAdapter1.Fill(Me.Ds, "借阅信息表")
        Me.DataGrid1.SetDataBinding(Me.Ds, "借阅信息表")

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Navigation goes through the same binding context the grid is bound with, so changing the
        ' position also moves the grid's current row.
        Me.BindingContext(Me.Ds, "借阅信息表").Position = 0
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.BindingContext(Me.Ds, "借阅信息表").Position = Me.BindingContext(Me.Ds, "借阅信息表").Position + 1
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.BindingContext(Me.Ds, "借阅信息表").Position = Me.BindingContext(Me.Ds, "借阅信息表").Position - 1
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Count - 1 selects the last row; for example, with 5 rows the position becomes 4.
        Me.BindingContext(Me.Ds, "借阅信息表").Position = Me.BindingContext(Me.Ds, "借阅信息表").Count - 1
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click  '增加记录
        Dim sql As String
        Try
            ' Only the loan number is checked for emptiness; the other six boxes, including both
            ' dates, are inserted as the text typed.
            If TextBox1.Text <> "" Then
                OleDbConnection1.Open()
                sql = "insert into 借阅信息表(借阅编号, 图书名称, 图书编号, 学生姓名, 学生学号, 出借日期, 还书日期) " & _
                " values(?, ?, ?, ?, ?, ?, ?)"
                OleDbDataAdapter1.InsertCommand.Connection = OleDbConnection1
                OleDbDataAdapter1.InsertCommand.CommandText = sql
                ' The command object is reused across clicks, so earlier parameters must be
                ' cleared or the next insert would carry stale extra values.
                OleDbDataAdapter1.InsertCommand.Parameters.Clear()
                ' OLE DB binds the ? placeholders by position, not by name, so these seven calls
                ' must stay in the same order as the column list above.
                OleDbDataAdapter1.InsertCommand.Parameters.AddWithValue("借阅编号", TextBox1.Text)
                OleDbDataAdapter1.InsertCommand.Parameters.AddWithValue("图书名称", TextBox2.Text)
                OleDbDataAdapter1.InsertCommand.Parameters.AddWithValue("图书编号", TextBox3.Text)
                OleDbDataAdapter1.InsertCommand.Parameters.AddWithValue("学生姓名", TextBox4.Text)
                OleDbDataAdapter1.InsertCommand.Parameters.AddWithValue("学生学号", TextBox5.Text)
                OleDbDataAdapter1.InsertCommand.Parameters.AddWithValue("出借日期", TextBox6.Text)
                OleDbDataAdapter1.InsertCommand.Parameters.AddWithValue("还书日期", TextBox7.Text)

                OleDbDataAdapter1.InsertCommand.ExecuteNonQuery()
                ' Clearing first keeps Fill from loading rows on top of the ones already in the
                ' table.
                Me.Ds.借阅信息表.Clear()
                Me.DataGrid1.DataSource = Nothing
                Me.OleDbDataAdapter1.Fill(Me.Ds, "借阅信息表")
                Me.DataGrid1.SetDataBinding(Me.Ds, "借阅信息表")
                ' Selects the last row of the refreshed table once the grid is rebound.
                Me.BindingContext(Me.Ds, "借阅信息表").Position = Me.BindingContext(Me.Ds, "借阅信息表").Count - 1
                OleDbConnection1.Close()
                MessageBox.Show("增加信息成功！", "恭喜", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MsgBox("关键字段不能为空")
            End If
        Catch ex As Exception
            ' Any exception in the try block ends here with this same message, and the connection
            ' is closed so the next click can open it again.
            MsgBox("程序中不允许有相同的关键字段存在，请重新填写！", MsgBoxStyle.Information, "系统出错")
            OleDbConnection1.Close()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click  '删除一条记录
        Dim sql As String
        Dim result = MessageBox.Show("确认要删除该学生的信息吗", "提醒", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
        ' Only Cancel stops here; OK goes on to the delete.
        If result = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Try
            OleDbConnection1.Open()
            sql = "delete * from 借阅信息表 where 借阅编号=?"
            OleDbDataAdapter1.DeleteCommand.Connection = OleDbConnection1
            OleDbDataAdapter1.DeleteCommand.CommandText = sql
            OleDbDataAdapter1.DeleteCommand.Parameters.Clear()
            ' Deletes whatever loan number the box shows, even if edited; a number that matches no
            ' row is reported.
            OleDbDataAdapter1.DeleteCommand.Parameters.AddWithValue("借阅编号", Me.TextBox1.Text)
            If OleDbDataAdapter1.DeleteCommand.ExecuteNonQuery() = 0 Then
                OleDbConnection1.Close()
                MsgBox("没有借阅编号为" & Me.TextBox1.Text & "的记录！")
                Exit Sub
            End If
            ' Same clear, refill and rebind sequence as after an insert, so the grid no longer
            ' shows the removed row.
            Me.Ds.借阅信息表.Clear()
            Me.DataGrid1.DataSource = Nothing
            Me.OleDbDataAdapter1.Fill(Me.Ds, "借阅信息表")
            Me.DataGrid1.SetDataBinding(Me.Ds, "借阅信息表")
            OleDbConnection1.Close()
            MessageBox.Show("该学生的信息已被删除!", "恭喜", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            OleDbConnection1.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim m As New mainform
        Me.Hide()
        m.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
