' Fills table 0 of DataSet1 through OleDbDataAdapter1 and lists each row in ListBox1; picking an
' item shows that row's columns in the text boxes, and Button1 writes edits back. Items are added
' in row order, so SelectedIndex is also the row index.
Option Strict Off
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '载入学生列表
        OleDbDataAdapter1.Fill(DataSet1)
        Dim Datarowlocal As DataRow
        Dim strlocal As String
        '在ListBox1中添加项目
        For Each Datarowlocal In DataSet1.Tables(0).Rows
            ' Option Strict Off lets the Object column value go into a String; row values 7, X, Y
            ' become "7:X Y".
            strlocal = Datarowlocal.Item(0)
            strlocal = strlocal & ":" & Datarowlocal.Item(1)
            strlocal = strlocal & " " & Datarowlocal.Item(2)
            ListBox1.Items.Add(strlocal)
        Next Datarowlocal

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim Datarowlocal As DataRow
        Datarowlocal = DataSet1.Tables(0).Rows.Item(ListBox1.SelectedIndex)
        TextBox1.Text = Datarowlocal.Item(0)
        ' Name and native place may be empty (DBNull), which ToString turns into "".
        TextBox2.Text = Datarowlocal.Item(1).ToString()
        TextBox3.Text = Datarowlocal.Item(2).ToString()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' SelectedIndex is -1 when nothing is selected.
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Dim Datarowlocal As DataRow
        Datarowlocal = DataSet1.Tables(0).Rows.Item(ListBox1.SelectedIndex)
        Datarowlocal.Item(0) = TextBox1.Text
        Datarowlocal.Item(1) = TextBox2.Text
        Datarowlocal.Item(2) = TextBox3.Text

        ' Update sends the edited row to the database through the adapter's commands.
        OleDbDataAdapter1.Update(DataSet1)
    End Sub
End Class
