Imports System.IO
Imports ListViewExam

Public Class ListViewExamTests
    Implements IDisposable

    ' A working folder whose C: (under both names Mono may use) is a folder the test fills.
    Private ReadOnly work As String = Path.Combine(Path.GetTempPath(), "lv" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The drive folder holds the fake C: contents: two folders and two files. The symbolic links
    ''' made below point at it.
    ''' </summary>
    Private ReadOnly drive As String = Path.Combine(work, "drive")
    ''' <summary>
    ''' The current directory is captured when the test object is built, so Dispose can restore it
    ''' after the constructor changes it.
    ''' </summary>
    Private ReadOnly saved As String = Environment.CurrentDirectory

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(drive, "Folder1"))
        Directory.CreateDirectory(Path.Combine(drive, "Folder2"))
        File.WriteAllText(Path.Combine(drive, "a.txt"), "a")
        File.WriteAllText(Path.Combine(drive, "b.txt"), "b")
        ' b.txt is made read-only so its attributes column has a ReadOnly flag to check.
        File.SetAttributes(Path.Combine(drive, "b.txt"), FileAttributes.ReadOnly)
        For Each name In {"C:", "C:\"}
            ' Each ln call is waited for, so both links exist before the form looks for C:.
            Process.Start("ln", "-s " & drive & " " & Path.Combine(work, name).Replace("\", "\\")).WaitForExit()
        Next
        ' With work as the current directory, the relative names "C:" and "C:\" resolve to the
        ' links inside it.
        Environment.CurrentDirectory = work
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = saved
        ' The read-only attribute set in the constructor is cleared again before the folder tree
        ' is deleted.
        File.SetAttributes(Path.Combine(drive, "b.txt"), FileAttributes.Normal)
        Directory.Delete(work, True)
    End Sub

    <Fact>
    Public Sub ListsCsFoldersThenItsFilesWithAttributesAndAccessTime()
        Using f As New Form1()
            f.Show()
            Dim rows = f.MyListView.Items.Cast(Of ListViewItem)().ToList()
            ' SubItems(3) holds the kind of entry, and all folders (目录) must come before all files
            ' (文件).
            Assert.Equal({"目录", "目录", "文件", "文件"}, rows.Select(Function(r) r.SubItems(3).Text))
            ' The order within each group is not fixed, so names are sorted before they are
            ' compared.
            Assert.Equal({"Folder1", "Folder2"}, rows.Take(2).Select(Function(r) Path.GetFileName(r.Text)).OrderBy(Function(n) n))
            Assert.Equal({"a.txt", "b.txt"}, rows.Skip(2).Select(Function(r) Path.GetFileName(r.Text)).OrderBy(Function(n) n))
            For Each r In rows
                ' r.Text is a path the File calls can resolve. Column 1 must match the attributes'
                ' default text and column 2 the last access time's default text.
                Assert.Equal(File.GetAttributes(r.Text).ToString(), r.SubItems(1).Text)
                Assert.Equal(File.GetLastAccessTime(r.Text).ToString(), r.SubItems(2).Text)
            Next
            Assert.Contains("Directory", rows(0).SubItems(1).Text)
            Assert.Contains("ReadOnly", rows.Single(Function(r) r.Text.EndsWith("b.txt")).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheRadioButtonsSwitchTheView()
        Using f As New Form1()
            f.Show()
            ' List is the view the form starts in.
            Assert.Equal(View.List, f.MyListView.View)
            f.rdBtnLarge.Checked = True
            Assert.Equal(View.LargeIcon, f.MyListView.View)
            f.rdBtnSmall.Checked = True
            Assert.Equal(View.SmallIcon, f.MyListView.View)
            f.rdBtnDetail.Checked = True
            Assert.Equal(View.Details, f.MyListView.View)
            f.rdBtnList.Checked = True
            Assert.Equal(View.List, f.MyListView.View)
        End Using
    End Sub

End Class
