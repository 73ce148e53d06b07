Imports System.Data.OleDb

''' <summary>
''' 读者注册：把用户名和密码写入管理员表，权限为读者。
''' </summary>
Public Class readadd

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' If either box is empty the handler stops here, before the database is touched.
        If Text1.Text = "" Or Text2.Text = "" Then
            MsgBox("用户名或密码为空，请重新输入！", , "输入不完整－－－")
            Exit Sub
        End If
        Try
            OleDbConnection1.Open()
            Dim cmd As New OleDbCommand
            cmd.Connection = OleDbConnection1
            cmd.CommandText = "select count(*) from 管理员表 where 用户ID=?"
            cmd.Parameters.AddWithValue("用户ID", Text1.Text)
            ' CInt converts the count from ExecuteScalar, and any matching row means the name is
            ' already taken.
            If CInt(cmd.ExecuteScalar()) > 0 Then
                ' The connection is closed here because Exit Sub skips the close at the end of the
                ' Try.
                OleDbConnection1.Close()
                MsgBox("该用户已存在，请重新输入！", , "注册失败")
                Text1.Focus()
                Exit Sub
            End If
            ' The same command is reused. 用户ID, added for the count, stays first in Parameters.
            ' With 密码 and 权限 added after it, the three values fill the ? marks in column order.
            cmd.CommandText = "insert into 管理员表(用户ID, 密码, 权限) values(?, ?, ?)"
            cmd.Parameters.AddWithValue("密码", Text2.Text)
            cmd.Parameters.AddWithValue("权限", "读者")
            cmd.ExecuteNonQuery()
            OleDbConnection1.Close()
            MsgBox("注册成功，请登录！", , "注册")
            Me.Close()
        Catch ex As Exception
            OleDbConnection1.Close()
            MsgBox(ex.Message, , "注册失败")
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
