Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Windows.Forms.LinkLabel
Public Class Form1

    ''' <summary>
    ''' Shared so that other forms can read the logged-in user ID and its permission value after
    ''' this form hides. strUser is set before the lookup, so it holds the typed ID even when the
    ''' login then fails.
    ''' </summary>
    Public Shared strUser, strRight As String

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Looks up the typed user ID with a parameterized query, compares the stored password with the
    ''' typed one, and then opens a window chosen by the stored permission value.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Text1.Text = "" Or Text2.Text = "" Then
            MsgBox("用户名或密码为空，请重新输入！", , "输入不完整－－－")
        Else
            Dim sqlstr As String
            sqlstr = "select * from 管理员表 where 用户ID=?"
            strUser = Text1.Text
            Dim nCount As Integer
            Dim userpass As String
            Try
                Me.OleDbConnection1.Open()
                Me.OleDbDataAdapter1.SelectCommand.CommandText = sqlstr
                ' OleDb binds parameters by position, so clearing first keeps exactly one value
                ' for the single ? placeholder on every click.
                Me.OleDbDataAdapter1.SelectCommand.Parameters.Clear()
                Me.OleDbDataAdapter1.SelectCommand.Parameters.AddWithValue("用户ID", Text1.Text)
                Me.OleDbDataAdapter1.SelectCommand.ExecuteNonQuery()
                ' Clearing the table first stops rows from an earlier attempt from adding to the
                ' count below.
                Me.Ds.管理员表.Clear()
                Me.OleDbDataAdapter1.Fill(Ds, "管理员表")
                nCount = BindingContext(Ds, "管理员表").Count
                Me.OleDbConnection1.Close()
            Catch ex As Exception
                Me.OleDbConnection1.Close()
                MsgBox(ex.Message, , "登录失败")
                Exit Sub
            End Try
            ' A user counts as found only with exactly one matching row. Zero rows or several rows
            ' both give the not-registered message.
            If nCount = 1 Then
                userpass = CType(Ds.Tables("管理员表").Rows(0).Item("密码"), String)
                strRight = CType(Ds.Tables("管理员表").Rows(0).Item("权限"), String)
            Else
                MsgBox("用户不存在，请先注册!", , "登录失败")
                Text1.Text = ""
                Text1.Focus()
                Exit Sub
            End If
            If userpass = Text2.Text Then
                ' Only the exact value "admin" opens mainform. Any other permission value opens
                ' UserSelect.
                If strRight = "admin" Then
                    Dim frmMain As New mainform
                    AddHandler frmMain.FormClosed, Sub() Me.Close()
                    frmMain.Show()
                Else
                    Dim frmUser As New UserSelect
                    AddHandler frmUser.FormClosed, Sub() Me.Close()
                    frmUser.Show()
                End If
                ' The login window hides while the opened window is open, and closing that window
                ' closes this one, which ends the program.
                Me.Hide()
            Else
                MsgBox("密码错误!", , "登录失败")
                ' A wrong password clears only the password box and keeps the typed user ID.
                Text2.Text = ""
                Text1.Focus()
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text1.Focus()
    End Sub

    Private Sub Text1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
        ' Enter in the ID box only moves focus to the password box. It does not submit the login.
        If e.KeyCode = Keys.Enter Then
            Text2.Focus()
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim frmRead As New readadd
        ' ShowDialog blocks this form until the readadd window closes.
        frmRead.ShowDialog()
    End Sub
End Class
