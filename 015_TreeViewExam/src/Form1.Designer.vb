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
        Me.components = New System.ComponentModel.Container
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.展开所有节点ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.隐藏所有节点ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.增加同级节点ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.增加子节点ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除节点ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TreeView1
        '
        Me.TreeView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TreeView1.Location = New System.Drawing.Point(12, 12)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(286, 189)
        Me.TreeView1.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.展开所有节点ToolStripMenuItem, Me.隐藏所有节点ToolStripMenuItem, Me.ToolStripSeparator1, Me.增加同级节点ToolStripMenuItem, Me.增加子节点ToolStripMenuItem, Me.删除节点ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(147, 120)
        '
        '展开所有节点ToolStripMenuItem
        '
        Me.展开所有节点ToolStripMenuItem.Name = "展开所有节点ToolStripMenuItem"
        Me.展开所有节点ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.展开所有节点ToolStripMenuItem.Text = "展开所有节点"
        '
        '隐藏所有节点ToolStripMenuItem
        '
        Me.隐藏所有节点ToolStripMenuItem.Name = "隐藏所有节点ToolStripMenuItem"
        Me.隐藏所有节点ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.隐藏所有节点ToolStripMenuItem.Text = "隐藏所有节点"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(143, 6)
        '
        '增加同级节点ToolStripMenuItem
        '
        Me.增加同级节点ToolStripMenuItem.Name = "增加同级节点ToolStripMenuItem"
        Me.增加同级节点ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.增加同级节点ToolStripMenuItem.Text = "增加同级节点"
        '
        '增加子节点ToolStripMenuItem
        '
        Me.增加子节点ToolStripMenuItem.Name = "增加子节点ToolStripMenuItem"
        Me.增加子节点ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.增加子节点ToolStripMenuItem.Text = "增加子节点"
        '
        '删除节点ToolStripMenuItem
        '
        Me.删除节点ToolStripMenuItem.Name = "删除节点ToolStripMenuItem"
        Me.删除节点ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.删除节点ToolStripMenuItem.Text = "删除节点"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(351, 269)
        Me.Controls.Add(Me.TreeView1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 展开所有节点ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 隐藏所有节点ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 增加同级节点ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 增加子节点ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除节点ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
