Imports System.IO
Imports Explorer

Public Class ExplorerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own temporary folder and
    ''' its own form.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "ex" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The form is created with the instance, shown in the constructor and disposed in Dispose
    ''' before the folder is removed.
    ''' </summary>
    Private ReadOnly f As New Form1()

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        Directory.CreateDirectory(Path.Combine(dir, "target"))
        File.WriteAllText(Path.Combine(dir, "a.txt"), "new")
        ' The target folder already has an a.txt with "old", so the paste test can see it
        ' overwritten with "new".
        File.WriteAllText(Path.Combine(dir, "target", "a.txt"), "old")
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form is disposed before the folder it may still be listing is deleted.
        f.Dispose()
        Directory.Delete(dir, True)
    End Sub

    Private Function Listed() As String()
        Return f.FileList.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    Private Function Child(node As TreeNode, path As String) As TreeNode
        ' Single makes the test fail unless exactly one child node has that text.
        Return node.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = path)
    End Function

    ''' <summary>Selects the tree's way down from 我的电脑 to the test's folder.</summary>
    Private Function SelectFolder(path As String) As TreeNode
        ' Each level is selected before its child is looked for, because selecting a node is what
        ' adds that node's subfolders to the tree.
        Dim node = f.DirTree.Nodes(0)
        f.DirTree.SelectedNode = node
        node = Child(node, "/")
        ' RemoveEmptyEntries drops the empty piece before the leading slash, so "/tmp/exab" gives
        ' {"tmp", "exab"}.
        Dim way = path.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
        For i = 0 To way.Length - 1
            f.DirTree.SelectedNode = node
            ' The node texts are full paths: for {"tmp", "exab"} the loop looks up "/tmp" and then
            ' "/tmp/exab".
            node = Child(node, "/" & String.Join("/", way, 0, i + 1))
        Next
        f.DirTree.SelectedNode = node
        Return node
    End Function

    <Fact>
    Public Sub StartsWithMyComputerAndListsTheDrives()
        Assert.Equal("我的电脑", f.DirTree.Nodes.Cast(Of TreeNode)().Single().Text)
        ' At start the list shows the drives, in the same order Directory.GetLogicalDrives returns
        ' them.
        Assert.Equal(Directory.GetLogicalDrives(), Listed())
    End Sub

    <Fact>
    Public Sub SelectingAFolderListsItsFoldersThenFilesAndAddsItsSubfolders()
        Dim node = SelectFolder(dir)
        ' The two folders come first, in either order, then the single file.
        Assert.Equal({Path.Combine(dir, "sub"), Path.Combine(dir, "target")}, Listed().Take(2).OrderBy(Function(p) p))
        Assert.Equal(Path.Combine(dir, "a.txt"), Listed()(2))
        Assert.Equal(3, Listed().Length)
        Assert.Equal({Path.Combine(dir, "sub"), Path.Combine(dir, "target")}, node.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).OrderBy(Function(p) p))
    End Sub

    <Fact>
    Public Sub DoubleClickingAFolderInTheListListsIt()
        SelectFolder(dir)
        Dim target = f.FileList.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text.EndsWith("target"))
        target.Selected = True
        ' The item is selected first, and the double-click is raised directly because no real
        ' mouse is used.
        Raise(f.FileList, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({Path.Combine(dir, "target", "a.txt")}, Listed())
    End Sub

    <Fact>
    Public Sub CopyAFileInTheListThenPasteIntoTheSelectedFolder()
        SelectFolder(dir)
        ' Copying is done with the list focused and pasting with the tree focused. The tree's
        ' selected node is the paste destination.
        f.FileList.Focus()
        f.FileList.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text.EndsWith("a.txt")).Selected = True
        Answering(Sub() f.复制ToolStripMenuItem.PerformClick(), Press(DialogResult.OK))
        Dim targetNode = Child(f.DirTree.SelectedNode, Path.Combine(dir, "target"))
        f.DirTree.SelectedNode = targetNode
        f.DirTree.Focus()
        Dim shown = Answering(Sub() f.粘贴ToolStripMenuItem.PerformClick(), Press(DialogResult.OK))
        ' The paste replaces the existing target\a.txt, so "old" becomes "new".
        Assert.Equal("new", File.ReadAllText(Path.Combine(dir, "target", "a.txt")))
        Assert.Single(shown)
        ' The paste shows exactly one message, and it names the destination folder.
        Assert.Contains("Copy to " & Path.Combine(dir, "target"), shown(0))
    End Sub

    <Fact>
    Public Sub PastingAFolderSaysThatOnlyFilesCanBeCopied()
        SelectFolder(dir)
        f.FileList.Focus()
        f.FileList.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text.EndsWith("sub")).Selected = True
        Answering(Sub() f.复制ToolStripMenuItem.PerformClick(), Press(DialogResult.OK))
        f.DirTree.SelectedNode = Child(f.DirTree.SelectedNode, Path.Combine(dir, "target"))
        f.DirTree.Focus()
        ' Pasting a folder shows two messages, each answered with OK. The second says only files
        ' can be copied, and no copy of the folder is made.
        Dim shown = Answering(Sub() f.粘贴ToolStripMenuItem.PerformClick(), Press(DialogResult.OK), Press(DialogResult.OK))
        Assert.Equal(2, shown.Count)
        Assert.Contains("本程序只能拷贝文件", shown(1))
        Assert.False(Directory.Exists(Path.Combine(dir, "target", "sub")))
    End Sub

    <Fact>
    Public Sub PasteBeforeACopyOrIntoTheListOfDrivesOrAnEmptyListDoesNothing()
        f.DirTree.SelectedNode = f.DirTree.Nodes(0)
        f.DirTree.Focus()
        ' With nothing copied yet, paste opens no window at all.
        Assert.Empty(Answering(Sub() f.粘贴ToolStripMenuItem.PerformClick()))

        SelectFolder(dir)
        f.FileList.Focus()
        f.FileList.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text.EndsWith("a.txt")).Selected = True
        Answering(Sub() f.复制ToolStripMenuItem.PerformClick(), Press(DialogResult.OK))
        ' With the root selected the list shows drives, and a paste while the list has focus shows
        ' nothing.
        f.DirTree.SelectedNode = f.DirTree.Nodes(0)
        f.FileList.Focus()
        Assert.Empty(Answering(Sub() f.粘贴ToolStripMenuItem.PerformClick()))
        SelectFolder(Path.Combine(dir, "sub"))
        ' The empty sub folder lists nothing, and pasting with the list focused there also shows
        ' nothing.
        Assert.Empty(Listed())
        f.FileList.Focus()
        Assert.Empty(Answering(Sub() f.粘贴ToolStripMenuItem.PerformClick()))
    End Sub

    <Fact>
    Public Sub ExitCloses()
        f.退出ToolStripMenuItem.PerformClick()
        ' Exit leaves the form no longer visible.
        Assert.False(f.Visible)
    End Sub

End Class
