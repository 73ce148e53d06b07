<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.退出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.编辑ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cut = New System.Windows.Forms.ToolStripMenuItem()
        Me.copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.push = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.删除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.显隐ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.显示方式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.大图标ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.小图标ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.详细列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.文件夹ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ListImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.toolimglist = New System.Windows.Forms.ImageList(Me.components)
        Me.ListImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.TreeImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文件ToolStripMenuItem, Me.编辑ToolStripMenuItem, Me.显隐ToolStripMenuItem, Me.显示方式ToolStripMenuItem, Me.文件夹ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(599, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '文件ToolStripMenuItem
        '
        Me.文件ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.退出ToolStripMenuItem})
        Me.文件ToolStripMenuItem.Name = "文件ToolStripMenuItem"
        Me.文件ToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.文件ToolStripMenuItem.Text = "文件"
        '
        '退出ToolStripMenuItem
        '
        Me.退出ToolStripMenuItem.Name = "退出ToolStripMenuItem"
        Me.退出ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.退出ToolStripMenuItem.Text = "退出"
        '
        '编辑ToolStripMenuItem
        '
        Me.编辑ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cut, Me.copy, Me.push, Me.ToolStripSeparator1, Me.删除ToolStripMenuItem})
        Me.编辑ToolStripMenuItem.Name = "编辑ToolStripMenuItem"
        Me.编辑ToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.编辑ToolStripMenuItem.Text = "编辑"
        '
        'cut
        '
        Me.cut.Name = "cut"
        Me.cut.Size = New System.Drawing.Size(94, 22)
        Me.cut.Text = "剪切"
        '
        'copy
        '
        Me.copy.Name = "copy"
        Me.copy.Size = New System.Drawing.Size(94, 22)
        Me.copy.Text = "复制"
        '
        'push
        '
        Me.push.Name = "push"
        Me.push.Size = New System.Drawing.Size(94, 22)
        Me.push.Text = "粘贴"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(91, 6)
        '
        '删除ToolStripMenuItem
        '
        Me.删除ToolStripMenuItem.Name = "删除ToolStripMenuItem"
        Me.删除ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.删除ToolStripMenuItem.Text = "删除"
        '
        '显隐ToolStripMenuItem
        '
        Me.显隐ToolStripMenuItem.Name = "显隐ToolStripMenuItem"
        Me.显隐ToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.显隐ToolStripMenuItem.Text = "显隐"
        '
        '显示方式ToolStripMenuItem
        '
        Me.显示方式ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.大图标ToolStripMenuItem, Me.小图标ToolStripMenuItem, Me.详细列表ToolStripMenuItem})
        Me.显示方式ToolStripMenuItem.Name = "显示方式ToolStripMenuItem"
        Me.显示方式ToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.显示方式ToolStripMenuItem.Text = "显示方式"
        '
        '大图标ToolStripMenuItem
        '
        Me.大图标ToolStripMenuItem.Name = "大图标ToolStripMenuItem"
        Me.大图标ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.大图标ToolStripMenuItem.Text = "大图标"
        '
        '小图标ToolStripMenuItem
        '
        Me.小图标ToolStripMenuItem.Name = "小图标ToolStripMenuItem"
        Me.小图标ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.小图标ToolStripMenuItem.Text = "小图标"
        '
        '详细列表ToolStripMenuItem
        '
        Me.详细列表ToolStripMenuItem.Name = "详细列表ToolStripMenuItem"
        Me.详细列表ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.详细列表ToolStripMenuItem.Text = "详细列表"
        '
        '文件夹ToolStripMenuItem1
        '
        Me.文件夹ToolStripMenuItem1.Name = "文件夹ToolStripMenuItem1"
        Me.文件夹ToolStripMenuItem1.Size = New System.Drawing.Size(53, 20)
        Me.文件夹ToolStripMenuItem1.Text = "文件夹"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(3, 27)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(599, 21)
        Me.TextBox1.TabIndex = 3
        '
        'ListImageList2
        '
        Me.ListImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ListImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ListImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'toolimglist
        '
        Me.toolimglist.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.toolimglist.ImageSize = New System.Drawing.Size(16, 16)
        Me.toolimglist.TransparentColor = System.Drawing.Color.Transparent
        '
        'ListImageList
        '
        Me.ListImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ListImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.ListImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'TreeImageList
        '
        Me.TreeImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.TreeImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.TreeImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.SplitContainer1, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 54)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(599, 382)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        Me.SplitContainer1.Panel1MinSize = 0
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ListView1)
        Me.SplitContainer1.Size = New System.Drawing.Size(593, 376)
        Me.SplitContainer1.SplitterDistance = 199
        Me.SplitContainer1.SplitterWidth = 2
        Me.SplitContainer1.TabIndex = 5
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(196, 376)
        Me.TreeView1.TabIndex = 6
        '
        'ListView1
        '
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(392, 376)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.SmallIcon
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(599, 434)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "资源管理器"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 编辑ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 显隐ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 显示方式ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents push As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 大图标ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 小图标ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 详细列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ListImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents toolimglist As System.Windows.Forms.ImageList
    Friend WithEvents ListImageList As System.Windows.Forms.ImageList
    Friend WithEvents TreeImageList As System.Windows.Forms.ImageList
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents 文件夹ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

End Class
