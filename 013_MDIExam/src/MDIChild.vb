Imports System.IO

Public Class MDIChild
    'MDI子窗体中有一个RichTextBox控件，作为编辑器
    Private Const Untitled As String = "无标题"
    ''' <summary>
    ''' While this still equals Untitled, Save asks for a path instead of overwriting a file.
    ''' </summary>
    Private fileName As String = Untitled
    Private isChanged As Boolean = False

    Private Sub RichTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        '- 文本被修改
        isChanged = True
    End Sub

    Public Sub Open(ByVal fileName As String)
        'StreamReader类用来读文件
        Me.fileName = fileName
        Dim buf As String = ""
        Dim sr As New StreamReader(fileName)
        While (Not sr.EndOfStream)
            ' ReadLine drops each line ending and a fresh Environment.NewLine is appended, so
            ' "a\nb" comes back as "a\r\nb\r\n".
            buf += sr.ReadLine() + Environment.NewLine
        End While
        sr.Close()
        RichTextBox1.Text = buf
        ' The text just read is not a change.
        isChanged = False
        Me.Text = fileName
    End Sub

    Public Sub Save()
        '- 保存文件到当前的MDI子窗体中
        '- 若当前编辑的是一个新的文件，弹出保存文件对话框，提示用户保存到指定的文件
        '- StreamWriter类用来写文件
        If (fileName = Untitled) Then
            Dim saveFileDlg As New SaveFileDialog()
            saveFileDlg.InitialDirectory = "c:\"
            saveFileDlg.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
            saveFileDlg.FilterIndex = 0
            If (saveFileDlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                ' If the dialog is cancelled nothing is written and the document stays untitled.
                SaveAs(saveFileDlg.FileName)
            End If
        Else
            Dim sw As New StreamWriter(fileName)
            sw.Write(RichTextBox1.Text)
            sw.Close()
            isChanged = False
        End If
    End Sub

    Public Sub SaveAs(ByVal fileName As String)
        '- 另存为文件到指定的文件名中
        Dim sw As New StreamWriter(fileName)
        sw.Write(RichTextBox1.Text)
        sw.Close()
        ' The name and title change, and the change flag clears, only after the write succeeds, so a
        ' failed write keeps the old path.
        Me.fileName = fileName
        Me.Text = fileName
        isChanged = False
    End Sub

    Private Sub MDIChild_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '如果文件被修改，提示用户是否保存
        If (isChanged) Then
            Dim result As DialogResult = MessageBox.Show("文件<" + fileName + ">已被修改，是否保存文件？", "MDI Sample", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If (result = Windows.Forms.DialogResult.Yes) Then
                '保存当前文件
                Save()
                ' A cancelled save dialog leaves the edits unsaved, so the window stays open.
                e.Cancel = isChanged
            ElseIf (result = Windows.Forms.DialogResult.No) Then
                ' Leaving e.Cancel False lets the window close and discards the edits.
                Return
            Else
                '不关闭窗体
                e.Cancel = True
            End If
        End If
    End Sub
End Class
