Imports System.IO
Imports MDIExam

Public Class MDIExamTests
    Implements IDisposable

    ''' <summary>
    ''' A unique temporary folder is made for each test, holding the files that are opened and
    ''' saved.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "mdi" & Guid.NewGuid().ToString("N"))
    Private ReadOnly f As New Form1()

    Public Sub New()
        Directory.CreateDirectory(dir)
        ' Showing the form gives it its one untitled child, which the tests below rely on.
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The children are disposed before the parent form.
        For Each child In f.MdiChildren
            child.Dispose()
        Next
        f.Dispose()
        Directory.Delete(dir, True)
    End Sub

    Private Function Active() As MDIChild
        Return CType(f.ActiveMdiChild, MDIChild)
    End Function

    Private Function Editor(child As Form) As RichTextBox
        Return CType(child, MDIChild).RichTextBox1
    End Function

    <Fact>
    Public Sub NewOpenSaveAndSaveAsWorkOnTheActiveChild()
        Assert.Equal("无标题", f.MdiChildren.Single().Text)
        f.新建ToolStripMenuItem1.PerformClick()
        Assert.Equal(2, f.MdiChildren.Length)

        Dim file = Path.Combine(dir, "a.txt")
        ' The file uses LF line ends. After opening, the editor holds each line followed by
        ' Environment.NewLine, including one after line2.
        IO.File.WriteAllText(file, "line1" & vbLf & "line2")
        ' FileName answers the open dialog with the given path.
        Answering(Sub() f.打开ToolStripMenuItem.PerformClick(), FileName(file))
        Assert.Equal(3, f.MdiChildren.Length)
        Dim opened = Active()
        ' The opened child becomes the active one and takes the file's full path as its title.
        Assert.Equal(file, opened.Text)
        Assert.Equal("line1" & Environment.NewLine & "line2" & Environment.NewLine, Editor(opened).Text)

        Editor(opened).Text = "edited"
        ' A child that has a path saves without a dialog, and the file holds exactly the editor
        ' text, with no added line end.
        f.保存ToolStripMenuItem.PerformClick()
        Assert.Equal("edited", IO.File.ReadAllText(file))

        Dim other = Path.Combine(dir, "b.txt")
        ' Save As writes to the newly chosen path and retitles the child to it.
        Answering(Sub() f.另存为ToolStripMenuItem.PerformClick(), FileName(other))
        Assert.Equal("edited", IO.File.ReadAllText(other))
        Assert.Equal(other, opened.Text)
    End Sub

    <Fact>
    Public Sub SavingAnUntitledChildAsksForAPathFirst()
        ' The active child here is the untitled one the form starts with.
        Dim child = Active()
        Editor(child).Text = "new text"
        Dim file = Path.Combine(dir, "new.txt")
        ' Saving an untitled child first asks for a path, then writes to it and retitles the
        ' child.
        Answering(Sub() f.保存ToolStripMenuItem.PerformClick(), FileName(file))
        Assert.Equal("new text", IO.File.ReadAllText(file))
        Assert.Equal(file, child.Text)
    End Sub

    <Fact>
    Public Sub ClosingAChangedChildAsksWhetherToSave()
        ' Yes on an untitled child, then a cancelled save dialog: nothing is written and it stays.
        Dim untitled = Active()
        Editor(untitled).Text = "draft"
        ' Two windows appear: the save question, answered Yes, and the save dialog, cancelled.
        ' With no path chosen, the child is not closed.
        Dim asked = Answering(Sub() f.关闭ToolStripMenuItem.PerformClick(), Press(DialogResult.Yes), Press(DialogResult.Cancel))
        Assert.Equal(2, asked.Count)
        Assert.Contains(untitled, f.MdiChildren)

        Dim file = Path.Combine(dir, "c.txt")
        IO.File.WriteAllText(file, "old")
        Answering(Sub() f.打开ToolStripMenuItem.PerformClick(), FileName(file))
        Dim child = Active()
        Editor(child).Text = "changed"

        ' Cancel keeps it open; No closes it without writing; on a second child Yes writes first.
        Dim shown = Answering(Sub() f.关闭ToolStripMenuItem.PerformClick(), Press(DialogResult.Cancel))
        ' Exactly one message appears, saying the text has been changed.
        Assert.Contains("已被修改", shown.Single())
        Assert.Contains(child, f.MdiChildren)
        ' No closes the child and leaves the file as it was on disk.
        Answering(Sub() f.关闭ToolStripMenuItem.PerformClick(), Press(DialogResult.No))
        Assert.DoesNotContain(child, f.MdiChildren)
        Assert.Equal("old", IO.File.ReadAllText(file))

        Answering(Sub() f.打开ToolStripMenuItem.PerformClick(), FileName(file))
        child = Active()
        Editor(child).Text = "kept"
        ' Yes on a child that has a path saves without a dialog and then closes it.
        Answering(Sub() f.关闭ToolStripMenuItem.PerformClick(), Press(DialogResult.Yes))
        Assert.DoesNotContain(child, f.MdiChildren)
        Assert.Equal("kept", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindowUnlessAChildCancels()
        Editor(Active()).Text = "unsaved"
        ' Exit asks about the unsaved child. Cancel keeps the main window open, and No lets it
        ' close without saving.
        Answering(Sub() f.退出ToolStripMenuItem.PerformClick(), Press(DialogResult.Cancel))
        Assert.True(f.Visible)
        Answering(Sub() f.退出ToolStripMenuItem.PerformClick(), Press(DialogResult.No))
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub TheWindowMenuLaysTheChildrenOut()
        f.新建ToolStripMenuItem1.PerformClick()
        Dim a = f.MdiChildren(0)
        Dim b = f.MdiChildren(1)
        ' Horizontal tiling stacks the two children: same Left, different Top.
        f.水平ToolStripMenuItem.PerformClick()
        Assert.Equal(a.Left, b.Left)
        Assert.NotEqual(a.Top, b.Top)
        ' Vertical tiling places them side by side: same Top, different Left.
        f.垂直ToolStripMenuItem.PerformClick()
        Assert.Equal(a.Top, b.Top)
        Assert.NotEqual(a.Left, b.Left)
        ' Cascading offsets both edges and gives both children the same size.
        f.层叠ToolStripMenuItem.PerformClick()
        Assert.NotEqual(a.Top, b.Top)
        Assert.NotEqual(a.Left, b.Left)
        Assert.Equal(a.Size, b.Size)
        ' 排列 arranges only minimized windows' icons: open windows keep their places.
        Dim cascaded = {a.Bounds, b.Bounds}
        f.排列ToolStripMenuItem.PerformClick()
        Assert.Equal(cascaded, {a.Bounds, b.Bounds})
    End Sub

End Class
