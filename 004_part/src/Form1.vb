' A two-pane file browser form: a folder tree on the left is filled lazily from the logical
' drives, and a list on the right shows one folder's subfolders and files with shell icons.
' Selecting or expanding a tree node turns its FullPath into a disk path, which InitList2 lists
' and writes to strFilePath and TextBox1. Activating a list item opens a file or descends into a
' folder. Copy, cut and delete collect the selected items' full paths from their Tags into linshi,
' and a paste copies them into the folder in TextBox1, deleting the sources afterwards only when
' isjt marks a cut. Form1_Load must fill TreeImageList before GetDrive, since every tree node uses
' its image indices.
Imports System.Runtime.InteropServices
Imports System.Resources
Imports System.IO
Public Class Form1

    ''' <summary>
    ''' Collects paths that become the listed folder, from the startup drive and from activating
    ''' folder items; entries are only ever added.
    ''' </summary>
    Private pre As New System.Collections.Specialized.StringCollection
    Private iNext As New System.Collections.Specialized.StringCollection
    ''' <summary>
    ''' ANSI entry points, so paths and file names are marshalled as LPStr.
    ''' </summary>
    Private Declare Function ExtractIcon Lib "shell32.dll" Alias "ExtractIconA" (ByVal hInst As Int32, <MarshalAs(UnmanagedType.LPStr)> ByVal lpszExeFileName As String, ByVal nIconIndex As Int32) As IntPtr
    Private Declare Function GetDriveType Lib "kernel32" Alias "GetDriveTypeA" (<MarshalAs(UnmanagedType.LPStr)> ByVal nDrive As String) As Int32
    Private Declare Function SHGetFileInfo Lib "shell32.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal pszPath As String, ByVal dwFileAttributes As Int32, ByRef psfi As SHFILEINFO, ByVal cbFileInfo As Int32, ByVal uFlags As Int32) As IntPtr
    Private Declare Function DestroyIcon Lib "user32" (ByVal hIcon As IntPtr) As Int32
    ''' <summary>
    ''' Standard SHGetFileInfo flags: SHGFI_ICON asks for an icon handle in hIcon, and the other two
    ''' choose the small or the large size.
    ''' </summary>
    Private Const SHGFI_ICON = &H100
    Private Const SHGFI_SMALLICON = &H1
    Private Const SHGFI_LARGEICON = &H0
    ''' <summary>
    ''' Folder currently shown in ListView1, set at the end of InitList2; ItemActivate joins item
    ''' names onto it.
    ''' </summary>
    Private strFilePath As String = ""
    ''' <summary>
    ''' Node last clicked, selected or expanded; add_node reads it as the node being filled, so
    ''' BeforeExpand must set it before calling add_node.
    ''' </summary>
    Private treenode As TreeNode
    ''' <summary>
    ''' True while the tree pane is shown; both toggle menu items flip it and move the splitter to
    ''' match.
    ''' </summary>
    Private isSplit As Boolean = True
    ''' <summary>
    ''' Set by cut and cleared by copy; a paste deletes the sources only while it is True, and then
    ''' resets it.
    ''' </summary>
    Private isjt As Boolean = False
    ''' <summary>
    ''' Full paths taken from the Tags of selected list items, filled by copyed and deleted and read
    ''' by the paste.
    ''' </summary>
    Private linshi As New ArrayList

    ''' <summary>
    ''' Receives SHGetFileInfo's results; only hIcon is read in this form.
    ''' </summary>
    Public Structure SHFILEINFO
        Public hIcon As IntPtr
        Public iIcon As Int32
        Public dwAttributes As Int32
        Public szDisplayName As String
        Public szTypeName As String
    End Structure


    ''' <summary>
    ''' Wraps ExtractIcon for icon number iIndex of FileName. A zero handle falls through the If and
    ''' returns Nothing, as does an exception after its message box.
    ''' </summary>
    Private Function myExtractIcon(ByVal FileName As String, ByVal iIndex As Integer) As Icon
        Dim i As IntPtr
        Try
            i = ExtractIcon(Me.Handle.ToInt32(), FileName, iIndex)
            If i <> IntPtr.Zero Then
                Return Icon.FromHandle(i)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try
    End Function


    ''分区
    Public Sub GetDrive()
        ''设置树控件的图片
        Me.TreeView1.ImageList = Me.TreeImageList
        ' BeginUpdate, paired with EndUpdate at the end, suppresses redrawing while the drive
        ' nodes are added.
        Me.TreeView1.BeginUpdate()
        '先清除结点
        Me.TreeView1.Nodes.Clear()
        '添加我的电脑一节点
        Dim myDriveNode As New TreeNode("我的电脑", 0, 0)
        Me.TreeView1.Nodes.Add(myDriveNode)
        ' Image indices point into TreeImageList in the order Form1_Load added its icons.
        Dim nodeimageindex As Integer = 2
        Dim selectimageindex As Integer = 2
        Dim nodeText As String
        ''添加所有分区
        Dim DriveArray() As String = Directory.GetLogicalDrives
        Dim FirstAdd As Boolean = True '第一次添加时展开子结点
        For Each strDrive As String In DriveArray
            If strDrive = "A:\\" Then
                nodeimageindex = 1
                selectimageindex = 1
            End If
            ' GetDriveType returns the Win32 drive type code (2 removable, 3 fixed, 5 CD-ROM),
            ' which is compared below as text.
            Dim DriveTypeNumber As Integer = GetDriveType(strDrive)
            nodeText = DriveTypeNumber.ToString
            '----A:\软盘，不存在，可直接显示
            ''将所有的磁盘分区全部添加到我的电脑节点及展开
            ''要判断磁盘类型

            If nodeText.Trim = "3" Then '硬盘
                nodeimageindex = 7
                selectimageindex = 7
            ElseIf nodeText.Trim = "5" Then '光驱
                nodeimageindex = 3
                selectimageindex = 3
            ElseIf nodeText.Trim = "2" Then
                nodeimageindex = 2
                selectimageindex = 2
            End If
            Dim DriveNode As New TreeNode(strDrive, nodeimageindex, selectimageindex)
            ' TopNode is the root 我的电脑 here because the tree was just cleared and holds only that
            ' node.
            Me.TreeView1.TopNode.Nodes.Add(DriveNode)
            ' Gives the drive node a placeholder child when it has subfolders, so the tree shows
            ' an expand button before its folders are read.
            Me.add_xunode(strDrive, DriveNode)
            ' Only the first drive holding any folder or file is listed at startup and recorded in
            ' pre.
            ' A drive that is not ready (a removable drive with no medium) is not read.
            If FirstAdd AndAlso Directory.Exists(strDrive) Then
                Dim b As Boolean = Directory.GetDirectories(strDrive).Length > 0 Or Directory.GetFiles(strDrive).Length > 0
                If b Then
                    FirstAdd = False
                    InitList2(strDrive)
                    pre.Add(strDrive)
                End If
            End If
        Next

        Me.TreeView1.EndUpdate()
    End Sub
    ''小加号节点设置
    Private Sub add_xunode(ByVal dir As String, ByVal parentNode As TreeNode)
        Dim iFolders() As String
        Dim xNode As TreeNode
        ' The empty-text child only makes the node expandable; add_node clears it on the first
        ' expansion and adds the real folders. A folder with no subfolders gets no child and no
        ' expand button.
        If System.IO.Directory.Exists(dir) = True Then
            Try
                iFolders = Directory.GetDirectories(dir)
                If iFolders.Length <> 0 Then
                    xNode = New TreeNode("")
                    parentNode.Nodes.Add(xNode)
                End If
            Catch ex As Exception
                ' An unreadable folder shows the message and the node stays without a child.
                MsgBox(ex.Message)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds ListView1 for folder strName. Image index 0 holds a default icon used by every
    ''' folder item, and each file asks SetIcon for one small and one large icon, so file n, counted
    ''' from 1 by count1, uses image n in both lists. It also records strName in strFilePath and
    ''' TextBox1, which ItemActivate and the paste read.
    ''' </summary>
    Private Sub InitList2(ByVal strName As String)


        Cursor = Cursors.WaitCursor '设置鼠标等待标示
        ' Clearing both lists first makes image indices start again from the default icon for this
        ' folder alone.
        Me.ListImageList2.Images.Clear()
        Me.ListImageList.Images.Clear()
        Me.ListView1.SmallImageList = Me.ListImageList
        Dim di2 As System.IO.DirectoryInfo
        Dim strShortName As String '短文件名
        Dim filesLong As System.IO.FileInfo()
        Dim DirlistItem As ListViewItem
        Dim li As ListViewItem
        Dim myicon As System.Drawing.Icon
        Dim strFileNameCopy As String = ""

        '获取默认文件图标
        myicon = myExtractIcon("%SystemRoot%\system32\shell32.dll", 3)
        Me.ListImageList.Images.Add(myicon) '向imglist中添加图标
        Me.ListImageList2.Images.Add(myicon)
        ' The image lists keep copies; the shell's icon handle is released.
        DestroyIcon(myicon.Handle)

        ' Clear also removes the columns, so they are added again on each call.
        Me.ListView1.Clear()
        Me.ListView1.Columns.Add("文件名", 160, HorizontalAlignment.Left)
        Me.ListView1.Columns.Add("文件大小", 120, HorizontalAlignment.Left)
        Me.ListView1.Columns.Add("创建时间", 120, HorizontalAlignment.Left)
        Me.ListView1.Columns.Add("访问时间", 200, HorizontalAlignment.Left)

        Dim count As Integer = 0
        Dim di As New System.IO.DirectoryInfo(strName)

        '显示子文件夹
        Dim Dir As System.IO.DirectoryInfo
        ' GetDirectories is outside any Try, so an unreadable folder throws to the caller;
        ' AfterSelect and ItemActivate catch it.
        For Each Dir In di.GetDirectories
            ' Folder items carry only the name, a single subitem, which ItemActivate uses to tell
            ' them from files.
            DirlistItem = New ListViewItem(Dir.Name, 0)
            ' Tag keeps the full path that copy, cut and delete collect.
            DirlistItem.Tag = Dir.FullName
            Me.ListView1.Items.Insert(count, DirlistItem)
            count += 1
        Next

        '显示文件
        di2 = New System.IO.DirectoryInfo(strName)
        '获取文件列表
        Try
            filesLong = di2.GetFiles()
        Catch ex As Exception
            ' An unreadable file list lists the folders alone.
            filesLong = New FileInfo() {}
        End Try
        Dim listItems(3) As String
        Dim count2 As Integer = 0
        Dim count1 As Integer = 1
        strShortName = ""
        strFileNameCopy = ""

        For Each fi As FileInfo In filesLong

            strShortName = fi.Name
            strFileNameCopy = fi.FullName

            ' pagefile.sys gets fixed text in place of its size and times instead of reading them.
            If strShortName <> "pagefile.sys" Then

                listItems(0) = strShortName

                ' A 2048-byte file shows "2048 字节".
                listItems(1) = fi.Length & " 字节"
                listItems(2) = fi.CreationTime.ToString()

                listItems(3) = fi.LastAccessTime.ToString()

            Else
                listItems(0) = strShortName
                listItems(1) = "未知大小"
                listItems(2) = "未知日期"

                listItems(3) = "未知日期"
            End If

            Dim name As String = fi.FullName
            Try
                SetIcon(ListImageList, name, False)
                SetIcon(ListImageList2, name, True)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            ' count1 is the image index just added for this file; with the default icon at 0, the
            ' third file gets image 3.
            li = New ListViewItem(listItems, count1)

            Me.ListView1.Items.Insert(count2, li)
            li.Tag = strFileNameCopy
            count2 += 1
            count1 += 1
        Next
        strFilePath = strName
        TextBox1.Text = strName
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Asks the shell for FileName's icon and appends it to imageList: tf True requests the large
    ''' icon (used for ListImageList2), False the small one. A zero return adds nothing; after
    ''' Images.Add the shell's handle is destroyed because the list holds its own image.
    ''' </summary>
    Private Sub SetIcon(ByVal imageList As ImageList, ByVal FileName As String, ByVal tf As Boolean)

        Dim iRes As IntPtr
        Dim myFileInfo As New SHFILEINFO()
        Dim myIcon As System.Drawing.Icon

        If tf Then


            iRes = SHGetFileInfo(FileName, 0, myFileInfo, 100, SHGFI_ICON Or SHGFI_LARGEICON Or &H4000)

            Try
                If (iRes.ToInt32() > 0) Then
                    myIcon = System.Drawing.Icon.FromHandle(myFileInfo.hIcon)


                    imageList.Images.Add(myIcon) '向imglist中添加图标
                    DestroyIcon(myFileInfo.hIcon)
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else


            iRes = SHGetFileInfo(FileName, 0, myFileInfo, 100, SHGFI_ICON Or SHGFI_SMALLICON)
            Try
                If (iRes.ToInt32() > 0) Then
                    myIcon = System.Drawing.Icon.FromHandle(myFileInfo.hIcon)

                    imageList.Images.Add(myIcon) '向imglist中添加图标
                    DestroyIcon(myFileInfo.hIcon)
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If
    End Sub
    ''' <summary>
    ''' The eight icons are added in a fixed order, so positions 0 to 7 are the image indices
    ''' GetDrive and add_node use: a fixed drive uses 7, the icon from shell32 index 8, and new
    ''' folder nodes use 4 and 5.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '获取一个默认的树结点图片
        Me.TreeImageList.Images.Add(myExtractIcon("%SystemRoot%\system32\shell32.dll", 15))
        Me.TreeImageList.Images.Add(myExtractIcon("%SystemRoot%\system32\shell32.dll", 5))
        Me.TreeImageList.Images.Add(myExtractIcon("%SystemRoot%\system32\shell32.dll", 7))
        Me.TreeImageList.Images.Add(myExtractIcon("%SystemRoot%\system32\shell32.dll", 11))
        Me.TreeImageList.Images.Add(myExtractIcon("%SystemRoot%\system32\shell32.dll", 3))
        Me.TreeImageList.Images.Add(myExtractIcon("%SystemRoot%\system32\shell32.dll", 4))
        Me.TreeImageList.Images.Add(myExtractIcon("%SystemRoot%\system32\shell32.dll", 101))
        Me.TreeImageList.Images.Add(myExtractIcon("%SystemRoot%\system32\shell32.dll", 8))


        ''获取分区信息
        Me.GetDrive()
    End Sub


    Private Sub ListView1_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.ItemActivate
        ''向下
        Dim path As String
        ' Mono raises ItemActivate for a double-click anywhere in the list; Windows only on an item.
        If Me.ListView1.FocusedItem Is Nothing Then Return

        ' strFilePath is the folder InitList2 last listed; for "C:\Windows" and an item "System32"
        ' the path is "C:\Windows\System32".
        path = System.IO.Path.Combine(strFilePath, Me.ListView1.FocusedItem.Text)

        Try
            ' Only file items have the extra size and date subitems, so this chooses between
            ' opening and descending.
            If Me.ListView1.FocusedItem.SubItems.Count > 1 Then
                ' Process.Start opens the file with the shell's associated program; a failure
                ' lands in the outer Catch.
                System.Diagnostics.Process.Start(path)
            Else
                Try
                    pre.Add(path)
                Catch ex As Exception
                End Try
                ' InitList2 replaces the list and updates strFilePath and TextBox1; the tree
                ' selection stays where it was.
                Me.InitList2(path)
            End If
        Catch ex As Exception
            Cursor = Cursors.Arrow
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' Mono raises this before MouseDown, so treenode is taken from the event. The root
        ' 我的电脑 is ignored (TopNode is only the first visible node once the tree scrolls).
        treenode = e.Node
        If treenode Is Nothing OrElse treenode.Equals(TreeView1.Nodes(0)) Then
        Else
            ' FullPath begins with the root text 我的电脑 and a separator, which is five characters. A
            ' drive node's text already ends in a separator, so "我的电脑\C:\\Windows" becomes
            ' "C:\\Windows" and then "C:\Windows", and "/\usr" becomes "/usr".
            Me.TextBox1.Text = Me.TreeView1.SelectedNode.FullPath.Substring(5)
            TextBox1.Text = Replace(Replace(TextBox1.Text, "\\", "\"), "/\", "/")
            Try
                ' Any failure while listing, not only an unready drive, shows this same message.
                Me.InitList2(TextBox1.Text)
            Catch ex As Exception
                MsgBox("设备没准备就绪！")
                Return
            End Try

        End If
    End Sub

    Private Sub TreeView1_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeView1.BeforeExpand
        Try
            treenode = e.Node
            If treenode Is Nothing OrElse treenode.Equals(TreeView1.Nodes(0)) Then

            Else
                ' Same path rule as AfterSelect: drop the five-character root prefix, then
                ' collapse the doubled separator that follows the drive text. The address box
                ' keeps the listed folder, which paste copies into.
                Dim dir As String = treenode.FullPath.Substring(5)
                dir = Replace(Replace(dir, "\\", "\"), "/\", "/")
                ' add_node reads the field treenode set just above, so this order is required.
                add_node(dir, treenode)
            End If
        Catch ex As Exception
            MsgBox("设备没准备好！")
        End Try
    End Sub


    ''' <summary>
    ''' Fills parentNode with its subfolders the first time it expands. A Tag of Nothing marks a
    ''' node not yet filled; setting it to True makes later expansions return at once, so each
    ''' node's folder is read once until the tree is rebuilt.
    ''' </summary>
    Private Sub add_node(ByVal dir As String, ByVal parentNode As TreeNode)
        If treenode.Tag = Nothing Then
            Dim newNode As TreeNode
            Dim iFolders() As String
            If System.IO.Directory.Exists(dir) = True Then
                Dim iFolder As String
                Try
                    ' Removes the placeholder child from add_xunode before the real folders are
                    ' added.
                    treenode.Nodes.Clear()
                    iFolders = Directory.GetDirectories(dir)
                    If iFolders.Length <> 0 Then
                        For Each iFolder In iFolders
                            '遍历选中节点下的文件夹并创建新节点
                            newNode = New TreeNode(Path.GetFileName(iFolder), 4, 5)
                            parentNode.Nodes.Add(newNode)
                            ' Each new folder node gets its own placeholder if it has subfolders,
                            ' so loading proceeds one level at a time.
                            add_xunode(iFolder, newNode)
                        Next
                    End If

                Catch ex As UnauthorizedAccessException
                    ' Only access denial is caught here; other errors reach BeforeExpand's
                    ' message.
                    parentNode.Nodes.Add("访问拒绝!")
                End Try
            End If

            ' Set even when dir is missing or access was denied, so such nodes are not read again.
            treenode.Tag = True
        Else
            Return
        End If
    End Sub

    Private Sub TreeView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseDown
        ' GetNodeAt returns Nothing over empty space. AfterSelect and BeforeExpand set their own node.
        Me.treenode = TreeView1.GetNodeAt(e.X, e.Y)
    End Sub
    ''' <summary>
    ''' n 1 shows large icons from ListImageList2 at 32 by 32 pixels, 2 shows small icons, and any
    ''' other value the detail columns; a view already in the target mode is left as is.
    ''' </summary>
    Private Sub ListViewAB(ByVal n As Integer)
        If n = 1 Then
            ListImageList2.ImageSize = New Size(32, 32)
            Me.ListView1.LargeImageList = Me.ListImageList2
            If Me.ListView1.View = View.Details Or Me.ListView1.View = View.SmallIcon Then
                Me.ListView1.View = View.LargeIcon
            End If
        ElseIf n = 2 Then
            If Me.ListView1.View = View.Details Or Me.ListView1.View = View.LargeIcon Then
                Me.ListView1.View = View.SmallIcon
            End If
        Else
            If Me.ListView1.View = View.LargeIcon Or Me.ListView1.View = View.SmallIcon Then
                Me.ListView1.View = View.Details
            End If
        End If
    End Sub

    Private Sub 大图标ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 详细列表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 详细列表ToolStripMenuItem.Click
        Me.ListViewAB(3)
    End Sub

    ''' <summary>
    ''' A splitter distance of 0 collapses the tree pane and 199 restores it.
    ''' </summary>
    Private Sub 显隐ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显隐ToolStripMenuItem.Click
        isSplit = Not isSplit
        If isSplit = False Then
            Me.SplitContainer1.SplitterDistance = 0
        Else
            Me.SplitContainer1.SplitterDistance = 199
        End If
    End Sub
    ''' <summary>
    ''' Copies every path in linshi into the folder shown in TextBox1 and, for a cut, deletes the
    ''' sources afterwards. Form2 is shown while it works and closed before each return. An empty
    ''' linshi copies nothing and still reports completion.
    ''' </summary>
    Private Sub niantieed()
        Dim f2 As New Form2
        f2.Show()

        Try
            For Each item In linshi
                ' Pasting into an item's own folder would copy it onto itself, which fails (and under
                ' Mono empties the file first).
                If Path.GetDirectoryName(item.ToString).Replace("\"c, Path.DirectorySeparatorChar) = Me.TextBox1.Text.Replace("\"c, Path.DirectorySeparatorChar) Then Throw New IOException("不能粘贴到原文件夹：" & item.ToString)
                '如果还是文件夹
                If System.IO.Directory.Exists(item.ToString) Then
                    ' Folders are copied recursively and keep their own name under the target
                    ' folder.
                    CopyFiles(item.ToString, Me.TextBox1.Text)
                End If
                If System.IO.File.Exists(item.ToString) Then
                    ' Files keep their name and overwrite any file of that name: "C:\a\f.txt"
                    ' pasted into "D:\x" becomes "D:\x\f.txt".
                    System.IO.File.Copy(item.ToString, Me.TextBox1.Text + "\" + New System.IO.FileInfo(item.ToString).Name, True)
                End If

            Next
        Catch ex As Exception
            ' Nothing is deleted after a failed copy, not even for a cut.
            f2.Close()
            MsgBox(ex.Message)
            Return
        End Try

        ' Deleting starts only after every copy succeeded, since any copy failure returned above.
        If isjt = True Then
            isjt = False


            For Each item In linshi

                If System.IO.Directory.Exists(item.ToString) = True Then
                    Try
                        ' True deletes the folder together with all its contents.
                        System.IO.Directory.Delete(item.ToString, True)
                    Catch ex As Exception
                        ' A failed delete stops at once and is reported; later sources stay.
                        f2.Close()
                        MsgBox(ex.Message)
                        Return
                    End Try
                End If

                If System.IO.File.Exists(item.ToString) = True Then
                    Try
                        System.IO.File.Delete(item.ToString)
                    Catch ex As Exception
                        f2.Close()
                        MsgBox(ex.Message)
                        Return
                    End Try
                End If

            Next
        End If

        f2.Close()
        MsgBox("复制完成!")
    End Sub
    Private Sub push_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles push.Click

        niantieed()
    End Sub
    ''' <summary>
    ''' Copies folder varFromDirectory into varToDirectory recursively: it creates a target
    ''' subfolder named after the source's last segment, recurses into each subfolder with that new
    ''' folder as target, then copies the files with overwrite.
    ''' </summary>
    Private Sub CopyFiles(ByVal varFromDirectory As String, ByVal varToDirectory As String)
        Dim Folders(), files() As String
        ' LastIndexOf keeps the leading separator of the last segment, so copying "C:\a\b" into
        ' "D:\x" creates "D:\x\b".
        Directory.CreateDirectory(varToDirectory & varFromDirectory.Substring(varFromDirectory.LastIndexOf(Path.DirectorySeparatorChar)))

        ' A missing source leaves only the empty target folder just created.
        If Directory.Exists(varFromDirectory) = False Then Exit Sub

        Folders = Directory.GetDirectories(varFromDirectory)

        If Folders.Length > 0 Then
            '递归
            For Each folder As String In Folders
                ' For "C:\a\b\c" this calls CopyFiles("C:\a\b\c", "D:\x\b"), which creates
                ' "D:\x\b\c".
                CopyFiles(folder, varToDirectory & varFromDirectory.Substring(varFromDirectory.LastIndexOf(Path.DirectorySeparatorChar)))
            Next
        End If

        files = Directory.GetFiles(varFromDirectory)

        If files.Length > 0 Then
            '复制文件
            For Each filePath As String In files
                ' Joins the target, the source's last segment and the file name with its
                ' separator: "C:\a\b\f.txt" goes to "D:\x\b\f.txt".
                File.Copy(filePath, varToDirectory & varFromDirectory.Substring(varFromDirectory.LastIndexOf(Path.DirectorySeparatorChar)) & filePath.Substring(filePath.LastIndexOf(Path.DirectorySeparatorChar)), True)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Marks the next paste as a move, then collects the selection.
    ''' </summary>
    Private Sub cut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cut.Click
        isjt = True
        copyed()
    End Sub
    ''' <summary>
    ''' Replaces linshi with the selected items' Tags, the full paths InitList2 stored; an empty
    ''' selection leaves linshi empty, so a paste copies nothing.
    ''' </summary>
    Private Sub copyed()
        linshi.Clear()
        For Each item As ListViewItem In Me.ListView1.SelectedItems

            linshi.Add(item.Tag)

        Next
    End Sub
    Private Sub copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copy.Click
        ' A copy ends an earlier cut, so the paste deletes nothing.
        isjt = False
        copyed()
    End Sub

    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        deleted()
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then removes the selected items from the view and deletes their paths
    ''' from disk, folders with their contents.
    ''' </summary>
    Private Sub deleted()
        If Me.ListView1.SelectedItems.Count > 0 Then
            If MessageBox.Show("真的要删除吗？", "小心", _
                MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                '将要删除的项目秀入到删除池
                Me.linshi.Clear()
                ' Reusing linshi replaces any pending cut or copy list, so after a completed
                ' delete a paste copies nothing.
                For Each item As ListViewItem In Me.ListView1.SelectedItems
                    linshi.Add(item.Tag)
                Next
                '物理删除
                For Each item As ListViewItem In Me.ListView1.SelectedItems
                    Me.ListView1.Items.Remove(item)
                Next

                For i = 0 To Me.linshi.Count - 1
                    If System.IO.Directory.Exists(linshi(i).ToString) = True Then
                        Try
                            System.IO.Directory.Delete(linshi(i).ToString, True)
                        Catch ex As Exception
                            ' The first failure stops the loop and is reported; later paths stay
                            ' on disk although their items are already gone from the view.
                            MsgBox(ex.Message)
                            Return
                        End Try
                    End If

                    If System.IO.File.Exists(linshi(i).ToString) = True Then
                        Try
                            System.IO.File.Delete(linshi(i).ToString)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                            Return
                        End Try
                    End If
                Next

                ' The deleted paths are dropped; a No or an empty selection keeps a pending cut or copy.
                linshi.Clear()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Hides the tree pane and sets isSplit to match, so the next toggle restores the 199 distance.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.SplitContainer1.SplitterDistance = 0
        isSplit = False
    End Sub

    Private Sub 文件夹ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 文件夹ToolStripMenuItem1.Click
        isSplit = Not isSplit
        If isSplit = False Then
            Me.SplitContainer1.SplitterDistance = 0
        Else
            Me.SplitContainer1.SplitterDistance = 199
        End If
    End Sub

    Private Sub 大图标ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 大图标ToolStripMenuItem.Click
        ListViewAB(1)
    End Sub

    Private Sub 小图标ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 小图标ToolStripMenuItem.Click
        ListViewAB(2)
    End Sub

    Private Sub 退出ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出ToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
