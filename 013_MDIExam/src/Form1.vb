''' <summary>
''' Form1 is an MDI container whose menu handlers create, open, save, close and arrange MDIChild
''' editor windows, starting with one blank child when it loads. Open builds a child and loads the
''' chosen file into it before showing it. Close, Save and Save As act on the active child only when
''' at least one child exists. The child handles the file work: it writes the file, asks for a path
''' when it is still untitled, and prompts about unsaved edits when it closes. The layout items pass
''' the matching MdiLayout value to LayoutMdi.
''' </summary>
Public Class Form1

    Private Sub 新建ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 新建ToolStripMenuItem1.Click
        Dim form As New MDIChild()
        'MdiParent属性设置MDI的父窗体
        form.MdiParent = Me
        ' The title is for display only; the child's own file name already defaults to the same
        ' untitled text, so its Save will ask for a path.
        form.Text = "无标题"
        form.Show()
    End Sub

    Private Sub 打开ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 打开ToolStripMenuItem.Click
        Dim openFileDlg As New OpenFileDialog()
        openFileDlg.InitialDirectory = "c:\\"
        openFileDlg.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        openFileDlg.FilterIndex = 0
        If (openFileDlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim form As New MDIChild()
            form.MdiParent = Me
            ' Open sets the title and clears the change flag that loading the text raises, so the
            ' window first appears unmodified.
            form.Open(openFileDlg.FileName)
            'Form类的成员方法Show()
            form.Show()
        End If
    End Sub

    ''' <summary>
    ''' Closing the child raises its FormClosing handler, which may prompt to save and can cancel
    ''' the close.
    ''' </summary>
    Private Sub 关闭ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 关闭ToolStripMenuItem.Click
        'MdiChildren属性获取Form1窗体上的所有子窗体
        'ActiveMdiChild属性获取活动的MDI子窗体
        If (MdiChildren.Length > 0) Then ActiveMdiChild.Close()
    End Sub

    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        'MDIChild中定义相应的方法Save()
        If (MdiChildren.Length > 0) Then
            ' Every child this form creates is an MDIChild, so the cast holds for them.
            Dim child As MDIChild = CType(ActiveMdiChild, MDIChild)
            child.Save()
        End If
    End Sub

    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        If (MdiChildren.Length > 0) Then
            Dim saveFileDlg As New SaveFileDialog()
            saveFileDlg.InitialDirectory = "c:\"
            saveFileDlg.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
            saveFileDlg.FilterIndex = 0
            If (saveFileDlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Dim child As MDIChild = ActiveMdiChild
                ' SaveAs updates the child's path and title only after the write completes.
                child.SaveAs(saveFileDlg.FileName)
            End If
        End If
    End Sub

    Private Sub 退出ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 退出ToolStripMenuItem.Click
        ' Closing the parent first raises each child's FormClosing, so unsaved edits prompt and a
        ' cancel there keeps the application open.
        Me.Close()
    End Sub

    ''' <summary>
    ''' ArrangeIcons only lines up minimized children; open windows keep their places.
    ''' </summary>
    Private Sub 排列ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 排列ToolStripMenuItem.Click
        'MdiLayout枚举定义子窗体的排列方式（ArrangeIcons排列图标，Cascade层叠，TileHorizontal水平平铺，TileVertical垂直平铺）
        'LayoutMdi()方法可设定MDI子窗体的排列方式
        LayoutMdi(System.Windows.Forms.MdiLayout.ArrangeIcons)
    End Sub

    Private Sub 层叠ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 层叠ToolStripMenuItem.Click
        'MdiLayout枚举定义子窗体的排列方式（ArrangeIcons排列图标，Cascade层叠，TileHorizontal水平平铺，TileVertical垂直平铺）
        'LayoutMdi()方法可设定MDI子窗体的排列方式
        LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)
    End Sub

    Private Sub 水平ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 水平ToolStripMenuItem.Click
        'MdiLayout枚举定义子窗体的排列方式（ArrangeIcons排列图标，Cascade层叠，TileHorizontal水平平铺，TileVertical垂直平铺）
        'LayoutMdi()方法可设定MDI子窗体的排列方式
        LayoutMdi(System.Windows.Forms.MdiLayout.TileHorizontal)
    End Sub

    Private Sub 垂直ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 垂直ToolStripMenuItem.Click
        'MdiLayout枚举定义子窗体的排列方式（ArrangeIcons排列图标，Cascade层叠，TileHorizontal水平平铺，TileVertical垂直平铺）
        'LayoutMdi()方法可设定MDI子窗体的排列方式
        LayoutMdi(System.Windows.Forms.MdiLayout.TileVertical)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '直接在设计画面新建MDIChild类文本编辑类用于创建Form1的MDI窗体
        Dim form As New MDIChild()
        form.MdiParent = Me
        form.Text = "无标题"
        form.Show()
    End Sub
End Class
