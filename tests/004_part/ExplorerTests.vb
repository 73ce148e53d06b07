Imports System.IO
Imports 资源管理器

Public Class ExplorerTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets a folder of its own under the temp folder, and Dispose deletes it
    ''' with everything in it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "zy" & Guid.NewGuid().ToString("N"))
    Private ReadOnly f As New Form1()

    Public Sub New()
        ' The layout built here is a.txt (5 bytes) and folder/inner/b.txt under dir, plus an empty
        ' target that the tests paste into.
        Directory.CreateDirectory(Path.Combine(dir, "folder", "inner"))
        Directory.CreateDirectory(Path.Combine(dir, "target"))
        File.WriteAllText(Path.Combine(dir, "a.txt"), "hello")
        File.WriteAllText(Path.Combine(dir, "folder", "inner", "b.txt"), "deep")
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The forms are copied to a list first because disposing a form takes it out of OpenForms,
        ' which must not change while it is enumerated. This also closes any Form2 or other window
        ' a test left open.
        For Each w In Application.OpenForms.Cast(Of Form)().ToList()
            w.Dispose()
        Next
        Directory.Delete(dir, True)
    End Sub

    Private Function Item(name As String) As ListViewItem
        ' Single throws if no item, or more than one, has that text.
        Return f.ListView1.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = name)
    End Function

    Private Function Names() As String()
        ' The names are sorted, so the tests compare them without depending on listing order.
        Return f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray()
    End Function

    ''' <summary>Activates a folder in the list, as a double-click or Enter does.</summary>
    Private Sub Activate(name As String)
        f.ListView1.FocusedItem = Item(name)
        Raise(f.ListView1, "OnItemActivate", EventArgs.Empty)
    End Sub

    ''' <summary>Goes from the root through the list's folders to the test's folder.</summary>
    Private Sub OpenTestFolder()
        ' This starts from the listing of "/" that the form opens on; a dir of /tmp/zyabc
        ' activates tmp, then zyabc.
        For Each part In dir.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            Activate(part)
        Next
        Assert.Equal(dir, f.TextBox1.Text)
    End Sub

    Private Sub SelectItems(ParamArray names() As String)
        For Each name In names
            ' This adds to the selection, and items selected before stay selected.
            Item(name).Selected = True
        Next
    End Sub

    <Fact>
    Public Sub StartsWithTheDrivesAndListsTheFirstDrive()
        Dim root = f.TreeView1.Nodes.Cast(Of TreeNode)().Single()
        Assert.Equal("我的电脑", root.Text)
        ' The drive nodes follow Directory.GetLogicalDrives in count and order.
        Assert.Equal(Directory.GetLogicalDrives(), root.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
        Assert.Equal("/", f.TextBox1.Text)
        ' The folders and files of "/" by name, sorted the same way as Names.
        Dim expected = Directory.GetDirectories("/").Concat(Directory.GetFiles("/")).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n)
        Assert.Equal(expected, Names())
        ' A fixed drive's image, and a file's size, dates and icon.
        Assert.Equal(7, root.Nodes(0).ImageIndex)
        Dim file = New DirectoryInfo("/").GetFiles().First()
        Dim row = Item(file.Name)
        Assert.Equal(file.Length & " 字节", row.SubItems(1).Text)
        Assert.Equal(file.CreationTime.ToString(), row.SubItems(2).Text)
        ' There is one image per file in "/" plus one more, and each is 16 by 16.
        Assert.Equal(1 + New DirectoryInfo("/").GetFiles().Length, f.ListImageList.Images.Count)
        Assert.Equal(New Size(16, 16), f.ListImageList.Images(1).Size)
    End Sub

    <Fact>
    Public Sub ActivatingAFolderListsItAndSelectingTheDriveListsTheDrive()
        OpenTestFolder()
        Assert.Equal({"a.txt", "folder", "target"}, Names())
        ' "hello" is 5 bytes, shown as 5 字节.
        Assert.Equal("5 字节", Item("a.txt").SubItems(1).Text)

        Dim root = f.TreeView1.Nodes(0)
        root.Expand()
        Dim drive = root.Nodes(0)
        Dim spot = drive.Bounds.Location + New Size(2, 2)
        ' A mouse-down inside the drive node's bounds comes first, as a real click would, before
        ' the selection changes.
        Raise(f.TreeView1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, spot.X, spot.Y, 0))
        f.TreeView1.SelectedNode = drive
        Assert.Equal("/", f.TextBox1.Text)
        ' The listing is back at the drive's root, which holds tmp.
        Assert.Contains("tmp", Names())
    End Sub

    ''' <summary>The node under the parent with the given text, its parent expanded first as a click on its + does.</summary>
    Private Shared Function Child(parent As TreeNode, text As String) As TreeNode
        parent.Expand()
        Return parent.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = text)
    End Function

    <Fact>
    Public Sub TheTreeExpandsAndListsFoldersBelowTheDrive()
        Dim parts = dir.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
        Dim node = f.TreeView1.Nodes(0).Nodes(0)
        For Each part In parts
            node = Child(node, part)
        Next
        f.TreeView1.SelectedNode = node
        ' The tree joins folders with its PathSeparator, a backslash, which MONO_IOMAP reads as "/".
        Assert.Equal(dir, f.TextBox1.Text.Replace("\"c, "/"c))
        Assert.Equal({"a.txt", "folder", "target"}, Names())
        node.Expand()
        ' The tree lists folders only, so a.txt is not among the children.
        Assert.Equal({"folder", "target"}, node.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).OrderBy(Function(n) n))
        ' Collapsing the root leaves the program running.
        f.TreeView1.Nodes(0).Collapse()
        ' The listing stays on the test folder.
        Assert.Equal({"a.txt", "folder", "target"}, Names())
    End Sub

    <Fact>
    Public Sub AFolderWithAChineseFileNameIsListedWithoutAMessage()
        File.WriteAllText(Path.Combine(dir, "folder", "中文文件.txt"), "")
        OpenTestFolder()
        ' No window or message was shown while the folder was listed.
        Assert.Empty(Answering(Sub() Activate("folder")))
        Assert.Equal({"inner", "中文文件.txt"}, Names())
    End Sub

    <Fact>
    Public Sub ActivatingTheListWithNoItemKeepsTheListing()
        OpenTestFolder()
        ' Nothing is focused yet after opening a folder, so activation finds no item.
        Assert.Null(f.ListView1.FocusedItem)
        Raise(f.ListView1, "OnItemActivate", EventArgs.Empty)
        Assert.Equal(dir, f.TextBox1.Text)
        Assert.Equal({"a.txt", "folder", "target"}, Names())
    End Sub

    <Fact>
    Public Sub CopyAndPasteCopiesFilesAndWholeFoldersIntoTheAddressBoxFolder()
        OpenTestFolder()
        SelectItems("a.txt", "folder")
        f.copy.PerformClick()
        Activate("target")
        ' The paste goes into the folder in the address box, which is target after Activate, and
        ' its one message is answered OK.
        Dim shown = Answering(Sub() f.push.PerformClick(), Press(DialogResult.OK))
        Assert.Contains("复制完成!", shown.Single())
        ' The copying window, Form2, is gone once the paste ends.
        Assert.Empty(Application.OpenForms.OfType(Of Form2)())
        Assert.Equal("hello", File.ReadAllText(Path.Combine(dir, "target", "a.txt")))
        Assert.Equal("deep", File.ReadAllText(Path.Combine(dir, "target", "folder", "inner", "b.txt")))
        ' A copy leaves the sources in place.
        Assert.True(File.Exists(Path.Combine(dir, "a.txt")))
        Assert.True(Directory.Exists(Path.Combine(dir, "folder")))
    End Sub

    <Fact>
    Public Sub CutAndPasteMovesThem()
        OpenTestFolder()
        SelectItems("a.txt", "folder")
        f.cut.PerformClick()
        Activate("target")
        Answering(Sub() f.push.PerformClick(), Press(DialogResult.OK))
        Assert.Equal("hello", File.ReadAllText(Path.Combine(dir, "target", "a.txt")))
        Assert.Equal("deep", File.ReadAllText(Path.Combine(dir, "target", "folder", "inner", "b.txt")))
        ' A cut removes them from dir.
        Assert.False(File.Exists(Path.Combine(dir, "a.txt")))
        Assert.False(Directory.Exists(Path.Combine(dir, "folder")))
    End Sub

    <Fact>
    Public Sub ACopyEndsACutAndAPasteIntoTheSourceFolderIsRefused()
        OpenTestFolder()
        SelectItems("folder")
        f.cut.PerformClick()
        f.ListView1.SelectedItems.Clear()
        SelectItems("a.txt")
        ' This copy replaces the pending cut of folder.
        f.copy.PerformClick()
        ' Into the folder that holds a.txt: refused, for a copy and for a cut alike.
        Dim shown = Answering(Sub() f.push.PerformClick(), Press(DialogResult.OK))
        ' The one message shown is not the completion message.
        Assert.DoesNotContain("复制完成!", shown.Single())
        Assert.Empty(Application.OpenForms.OfType(Of Form2)())
        f.cut.PerformClick()
        ' Cutting a.txt and pasting into dir again is refused too, so a.txt keeps its text.
        Answering(Sub() f.push.PerformClick(), Press(DialogResult.OK))
        Assert.Equal("hello", File.ReadAllText(Path.Combine(dir, "a.txt")))

        f.copy.PerformClick()
        Activate("target")
        Answering(Sub() f.push.PerformClick(), Press(DialogResult.OK))
        ' Into target the copy goes through, and the source stays.
        Assert.True(File.Exists(Path.Combine(dir, "target", "a.txt")))
        Assert.True(File.Exists(Path.Combine(dir, "a.txt")))
    End Sub

    <Fact>
    Public Sub ExpandingATreeFolderKeepsThePasteTargetAndFillsTheFirstVisibleNode()
        ' More folders than the tree shows at once, so that it scrolls; each has a folder below.
        For i = 1 To 40
            ' Each sub folder holds a deeper folder, so each tree node gets a + to open.
            Directory.CreateDirectory(Path.Combine(dir, "folder", "sub" & i, "deeper"))
        Next
        OpenTestFolder()
        SelectItems("a.txt")
        f.copy.PerformClick()
        Activate("target")
        Dim node = f.TreeView1.Nodes(0).Nodes(0)
        For Each part In dir.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            node = Child(node, part)
        Next
        Dim folder = Child(node, "folder")
        folder.Expand()
        ' Expanding a tree folder leaves the address box on target, so the paste below still goes
        ' there and not into folder.
        Assert.Equal(Path.Combine(dir, "target"), f.TextBox1.Text)
        Answering(Sub() f.push.PerformClick(), Press(DialogResult.OK))
        Assert.True(File.Exists(Path.Combine(dir, "target", "a.txt")))
        Assert.False(File.Exists(Path.Combine(dir, "folder", "a.txt")))

        ' Scrolled down, the first visible node is a folder whose + is opened next.
        folder.LastNode.EnsureVisible()
        Dim top = f.TreeView1.TopNode
        ' After scrolling, the top node is one of folder's sub folders.
        Assert.Same(folder, top.Parent)
        top.Expand()
        ' Opening it fills in its one child, deeper.
        Assert.Equal({"deeper"}, top.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
    End Sub

    <Fact>
    Public Sub DeleteRemovesAfterYesAndKeepsAfterNo()
        OpenTestFolder()
        SelectItems("a.txt", "folder")
        ' No leaves both items on disk and in the list.
        Answering(Sub() f.删除ToolStripMenuItem.PerformClick(), Press(DialogResult.No))
        Assert.Equal({"a.txt", "folder", "target"}, Names())
        Assert.True(File.Exists(Path.Combine(dir, "a.txt")))
        Dim shown = Answering(Sub() f.删除ToolStripMenuItem.PerformClick(), Press(DialogResult.Yes))
        ' The single message shown was the delete question.
        Assert.Contains("真的要删除吗？", shown.Single())
        ' Yes removes both the file and the folder with its contents, leaving only target.
        Assert.Equal({"target"}, Names())
        Assert.False(File.Exists(Path.Combine(dir, "a.txt")))
        Assert.False(Directory.Exists(Path.Combine(dir, "folder")))
    End Sub

    <Fact>
    Public Sub TheViewMenuSwitchesViewsAndTheTreeHidesAndShows()
        f.大图标ToolStripMenuItem.PerformClick()
        Assert.Equal(View.LargeIcon, f.ListView1.View)
        ' Large icons take their images from ListImageList2.
        Assert.Same(f.ListImageList2, f.ListView1.LargeImageList)
        f.小图标ToolStripMenuItem.PerformClick()
        Assert.Equal(View.SmallIcon, f.ListView1.View)
        f.详细列表ToolStripMenuItem.PerformClick()
        Assert.Equal(View.Details, f.ListView1.View)

        f.显隐ToolStripMenuItem.PerformClick()
        ' Hiding the tree sets the splitter to 0, and the 文件夹 item brings it back at 199.
        Assert.Equal(0, f.SplitContainer1.SplitterDistance)
        f.文件夹ToolStripMenuItem1.PerformClick()
        Assert.Equal(199, f.SplitContainer1.SplitterDistance)
    End Sub

    <Fact>
    Public Sub ExitCloses()
        f.退出ToolStripMenuItem.PerformClick()
        Assert.False(f.Visible)
    End Sub

End Class
