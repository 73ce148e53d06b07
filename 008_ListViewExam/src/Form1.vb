''' <summary>
''' Lists the folders and then the files found directly under the C drive root in a list view when
''' the form loads. Each row carries the item's attributes, its last access time and a type label.
''' Four radio buttons switch the list view between large icon, small icon, list and details
''' display.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Unchecking a radio button also raises CheckedChanged, so the Checked test lets only the
    ''' newly selected button change the view.
    ''' </summary>
    Private Sub rdBtnLarge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBtnLarge.CheckedChanged
        '显示大图标
        If rdBtnLarge.Checked = True Then
            MyListView.View = View.LargeIcon
        End If
    End Sub

    Private Sub rdBtnDetail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBtnDetail.CheckedChanged
        '显示Detail
        If rdBtnDetail.Checked = True Then
            MyListView.View = View.Details
        End If
    End Sub

    Private Sub rdBtnList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBtnList.CheckedChanged
        '显示List
        If rdBtnList.Checked = True Then
            MyListView.View = View.List
        End If
    End Sub

    Private Sub rdBtnSmall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBtnSmall.CheckedChanged
        '显示小图标
        If rdBtnSmall.Checked = True Then
            MyListView.View = View.SmallIcon
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim str1 As String
        Dim myListViewItem As ListViewItem
        ' GetDirectories returns full paths from the top level only, so a row's text reads like
        ' "C:\Windows" rather than a bare name.
        Dim listStr() As String = IO.Directory.GetDirectories("C:\")
        Dim i As Integer
        Dim listFile() As String

        For i = 0 To listStr.Length - 1
            ' Folders keep image 0, while files are set to image 1 below, which gives the two
            ' kinds different icons.
            myListViewItem = New ListViewItem(listStr(i), 0)
            myListViewItem.ImageIndex = 0

            '第一列的值是文件名，图像序号是0，表示从大图标图像序列中选择第一幅。
            str1 = IO.File.GetAttributes(listStr(i)).ToString
            ' Subitems must be added in column order, because position decides which Details
            ' column shows them; attribute flags print like "Hidden, System, Directory".
            myListViewItem.SubItems.Add(str1)
            ' The time is formatted with the current culture's date and time settings.
            str1 = IO.File.GetLastAccessTime(listStr(i)).ToString
            myListViewItem.SubItems.Add(str1)
            '第二列是文件属性		
            '第三列是访问时间
            myListViewItem.SubItems.Add("目录")
            '第四列是类型
            MyListView.Items.Add(myListViewItem)
        Next
        ' All files are added after all folders, so folders come first unless the view sorts.
        listFile = IO.Directory.GetFiles("C:\")
        For i = 0 To listFile.Length - 1
            myListViewItem = New ListViewItem(listFile(i), 0)
            myListViewItem.ImageIndex = 1
            str1 = IO.File.GetAttributes(listFile(i)).ToString
            myListViewItem.SubItems.Add(str1)
            str1 = IO.File.GetLastAccessTime(listFile(i)).ToString
            myListViewItem.SubItems.Add(str1)
            '第二列是文件属性		
            '第三列是访问时间
            myListViewItem.SubItems.Add("文件")
            '第四列是类型
            MyListView.Items.Add(myListViewItem)
        Next
    End Sub
End Class
