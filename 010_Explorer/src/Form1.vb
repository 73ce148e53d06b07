' A two-pane file browser: a tree of drives and folders beside a list of the chosen folder's
' entries, with Copy and Paste for a single file. Selecting a tree node refills the list and adds
' that node's children on first visit, while double-clicking a list entry lists that path's
' contents. Copy records one full path in SourceFileName and Paste copies that file into a folder
' chosen by whichever control has focus, so Copy must run before Paste does anything.
Imports System.IO
Public Class Form1
    ''' <summary>
    ''' Nothing until the first Copy; Paste exits early while it is Nothing.
    ''' </summary>
    Private SourceFileName As String

    Private Sub 退出ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出ToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub 粘贴ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 粘贴ToolStripMenuItem.Click
        Dim DestinationDir As String = ""
        ' Nothing has been copied yet.
        If SourceFileName Is Nothing Then Exit Sub
        ' If neither control has focus, DestinationDir stays empty and Path.Combine yields just
        ' the file name.
        If DirTree.Focused Then
            ' Node text is the full path for drive and folder nodes, since nodes are built from
            ' the path strings.
            DestinationDir = DirTree.SelectedNode.Text
        ElseIf FileList.Focused Then
            ' The destination is the parent of the first listed entry's path, so "C:\Data\a.txt"
            ' gives "C:\Data", the folder whose contents are listed. An empty list, or the drives
            ' (which have no parent), give no folder.
            If FileList.Items.Count = 0 OrElse Directory.GetParent(FileList.Items(0).Text) Is Nothing Then Exit Sub
            DestinationDir = Directory.GetParent(FileList.Items(0).Text).FullName
        End If
        ' Keeps only the text after the last directory separator, so "C:\Data\a.txt" gives "a.txt";
        ' with no separator, i is -1 and the whole string is kept.
        Dim i As Integer = SourceFileName.LastIndexOf(Path.DirectorySeparatorChar)
        Dim FileName As String = SourceFileName.Substring(i + 1)
        Try
            MessageBox.Show("Copy to " & DestinationDir)
            ' True overwrites an existing file of the same name. Any failure, such as a folder as
            ' source, lands in the Catch.
            File.Copy(SourceFileName, Path.Combine(DestinationDir, FileName), True)
        Catch
            MessageBox.Show("本程序只能拷贝文件，拷贝文件夹需要编写递归过程，才能实现。")
        End Try
    End Sub

    Private Sub 复制ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制ToolStripMenuItem.Click
        If DirTree.Focused Then
            SourceFileName = DirTree.SelectedNode.Text
        ElseIf FileList.Focused Then
            ' With several entries selected, each pass overwrites SourceFileName, so only the last
            ' selected one is kept.
            For Each SelectedIndex As Integer In FileList.SelectedIndices
                SourceFileName = FileList.Items(SelectedIndex).Text
            Next
        End If
        MessageBox.Show("Copy File" & SourceFileName)
    End Sub

    Private Sub DirTree_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles DirTree.AfterSelect
        ' The list is filled first, then children are added to the selected node; ExpandAll then
        ' opens every loaded level of the tree.
        FileListShow(e.Node)
        DirTreeShow(e.Node)
        DirTree.ExpandAll()
    End Sub

    Private Sub FileList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileList.DoubleClick
        For Each SelectedIndex As Integer In FileList.SelectedIndices
            ' For a file path, Directory.GetDirectories throws, so the list is left empty after
            ' its Clear.
            FileListShow(FileList.Items(SelectedIndex).Text)
        Next
    End Sub

    '  往目录树中填加子节点
    Private Sub DirTreeShow(ByVal aDirNode As TreeNode)
        Try
            ' Children are added only to a node that has none yet, so reselecting a node never
            ' duplicates them. If listing fails, for example on a drive that is not ready, the
            ' error is swallowed, the node stays empty and is tried again on its next selection.
            If aDirNode.Nodes.Count = 0 Then
                If aDirNode.Parent Is Nothing Then
                    Dim strDirs() As String = Directory.GetLogicalDrives
                    Dim strDir As String
                    For Each strDir In strDirs
                        Dim aNewNode As New TreeNode(strDir)
                        ' Tag carries the path that Directory.GetDirectories reads when this node
                        ' is later expanded.
                        aNewNode.Tag = strDir
                        aDirNode.Nodes.Add(aNewNode)
                    Next
                Else
                    Dim strDirs() As String = Directory.GetDirectories(aDirNode.Tag)
                    Dim strDir As String
                    For Each strDir In strDirs
                        Dim aNewNode As New TreeNode(strDir)
                        aNewNode.Tag = strDir
                        aDirNode.Nodes.Add(aNewNode)
                    Next
                End If
            End If
        Catch
        End Try
    End Sub

    ' 在ListView中显示文件名
    Private Sub FileListShow(ByVal aDirName As String)
        FileList.Clear()
        Try
            ' 先显示目录列表
            Dim strDirs() As String = Directory.GetDirectories(aDirName)
            Dim strDir As String
            ' Items hold full paths, which Paste relies on when it takes the parent of the first
            ' item.
            For Each strDir In strDirs
                Dim lvwNew As New ListViewItem(strDir)
                FileList.Items.Add(lvwNew)
            Next
            ' 再显示该目录下的文件
            Dim strFiles() As String = Directory.GetFiles(aDirName)
            Dim strFile As String
            For Each strFile In strFiles
                Dim lvwNew As New ListViewItem(strFile)
                FileList.Items.Add(lvwNew)
            Next
        Catch
        End Try
    End Sub

    ' 重载方法，在ListView中显示文件名
    Private Sub FileListShow(ByVal aDirNode As TreeNode)
        FileList.Clear()
        Try
            ' 先显示目录列表
            If aDirNode.Parent Is Nothing Then
                Dim strDirs() As String = Directory.GetLogicalDrives
                Dim strDir As String
                For Each strDir In strDirs
                    Dim lvwNew As New ListViewItem(strDir)
                    FileList.Items.Add(lvwNew)
                Next
            Else
                Dim strDirs() As String = Directory.GetDirectories(aDirNode.Tag)
                Dim strDir As String
                For Each strDir In strDirs
                    Dim lvwNew As New ListViewItem(strDir)
                    FileList.Items.Add(lvwNew)
                Next
                ' 再显示该目录下的文件 
                Dim strFiles() As String = Directory.GetFiles(aDirNode.Tag)
                Dim strFile As String
                For Each strFile In strFiles
                    Dim lvwNew As New ListViewItem(strFile)
                    FileList.Items.Add(lvwNew)
                Next
            End If
        Catch
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The root has no Tag, so both routines must treat it by its missing Parent. On load the
        ' list shows the drives, but the tree gets the drive nodes only once the root is selected.
        Dim root As New TreeNode("我的电脑")
        DirTree.Nodes.Add(root)
        FileListShow(root)
    End Sub
End Class
