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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.新建ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.新建ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.打开ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.关闭ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.另存为ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.退出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.窗口ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.排列ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.层叠ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.水平ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.垂直ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新建ToolStripMenuItem, Me.窗口ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(454, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '新建ToolStripMenuItem
        '
        Me.新建ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新建ToolStripMenuItem1, Me.打开ToolStripMenuItem, Me.关闭ToolStripMenuItem, Me.ToolStripSeparator1, Me.保存ToolStripMenuItem, Me.另存为ToolStripMenuItem, Me.退出ToolStripMenuItem})
        Me.新建ToolStripMenuItem.Name = "新建ToolStripMenuItem"
        Me.新建ToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.新建ToolStripMenuItem.Text = "文件"
        '
        '新建ToolStripMenuItem1
        '
        Me.新建ToolStripMenuItem1.Name = "新建ToolStripMenuItem1"
        Me.新建ToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.新建ToolStripMenuItem1.Text = "新建(&N)"
        '
        '打开ToolStripMenuItem
        '
        Me.打开ToolStripMenuItem.Name = "打开ToolStripMenuItem"
        Me.打开ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.打开ToolStripMenuItem.Text = "打开(&O)"
        '
        '关闭ToolStripMenuItem
        '
        Me.关闭ToolStripMenuItem.Name = "关闭ToolStripMenuItem"
        Me.关闭ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.关闭ToolStripMenuItem.Text = "关闭"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        '保存ToolStripMenuItem
        '
        Me.保存ToolStripMenuItem.Name = "保存ToolStripMenuItem"
        Me.保存ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.保存ToolStripMenuItem.Text = "保存"
        '
        '另存为ToolStripMenuItem
        '
        Me.另存为ToolStripMenuItem.Name = "另存为ToolStripMenuItem"
        Me.另存为ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.另存为ToolStripMenuItem.Text = "另存为"
        '
        '退出ToolStripMenuItem
        '
        Me.退出ToolStripMenuItem.Name = "退出ToolStripMenuItem"
        Me.退出ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.退出ToolStripMenuItem.Text = "退出"
        '
        '窗口ToolStripMenuItem
        '
        Me.窗口ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.排列ToolStripMenuItem, Me.层叠ToolStripMenuItem, Me.水平ToolStripMenuItem, Me.垂直ToolStripMenuItem})
        Me.窗口ToolStripMenuItem.Name = "窗口ToolStripMenuItem"
        Me.窗口ToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.窗口ToolStripMenuItem.Text = "窗口"
        '
        '排列ToolStripMenuItem
        '
        Me.排列ToolStripMenuItem.Name = "排列ToolStripMenuItem"
        Me.排列ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.排列ToolStripMenuItem.Text = "排列"
        '
        '层叠ToolStripMenuItem
        '
        Me.层叠ToolStripMenuItem.Name = "层叠ToolStripMenuItem"
        Me.层叠ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.层叠ToolStripMenuItem.Text = "层叠"
        '
        '水平ToolStripMenuItem
        '
        Me.水平ToolStripMenuItem.Name = "水平ToolStripMenuItem"
        Me.水平ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.水平ToolStripMenuItem.Text = "水平"
        '
        '垂直ToolStripMenuItem
        '
        Me.垂直ToolStripMenuItem.Name = "垂直ToolStripMenuItem"
        Me.垂直ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.垂直ToolStripMenuItem.Text = "垂直"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 299)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 新建ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新建ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打开ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关闭ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 另存为ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 窗口ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 排列ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 层叠ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 水平ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 垂直ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
