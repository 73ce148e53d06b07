''' <summary>
''' 读者查看图书信息表中的图书（只读）。
''' </summary>
Public Class UserSelect

    Private Sub UserSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DataGrid1.DataSource = Nothing
        ' The grid is unbound while Fill loads 图书信息表 into Ds, then bound to that table.
        Me.OleDbDataAdapter1.Fill(Me.Ds, "图书信息表")
        Me.DataGrid1.SetDataBinding(Me.Ds, "图书信息表")
    End Sub
End Class
