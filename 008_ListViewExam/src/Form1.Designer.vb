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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MyListView = New System.Windows.Forms.ListView
        Me.rdBtnLarge = New System.Windows.Forms.RadioButton
        Me.rdBtnSmall = New System.Windows.Forms.RadioButton
        Me.rdBtnList = New System.Windows.Forms.RadioButton
        Me.rdBtnDetail = New System.Windows.Forms.RadioButton
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.imageListLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.imageListSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'MyListView
        '
        Me.MyListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.MyListView.GridLines = True
        Me.MyListView.LargeImageList = Me.imageListLarge
        Me.MyListView.Location = New System.Drawing.Point(21, 124)
        Me.MyListView.Name = "MyListView"
        Me.MyListView.Size = New System.Drawing.Size(357, 171)
        Me.MyListView.SmallImageList = Me.imageListSmall
        Me.MyListView.TabIndex = 0
        Me.MyListView.UseCompatibleStateImageBehavior = False
        '
        'rdBtnLarge
        '
        Me.rdBtnLarge.AutoSize = True
        Me.rdBtnLarge.Location = New System.Drawing.Point(34, 32)
        Me.rdBtnLarge.Name = "rdBtnLarge"
        Me.rdBtnLarge.Size = New System.Drawing.Size(77, 16)
        Me.rdBtnLarge.TabIndex = 1
        Me.rdBtnLarge.Text = "LargeIcon"
        Me.rdBtnLarge.UseVisualStyleBackColor = True
        '
        'rdBtnSmall
        '
        Me.rdBtnSmall.AutoSize = True
        Me.rdBtnSmall.Location = New System.Drawing.Point(34, 77)
        Me.rdBtnSmall.Name = "rdBtnSmall"
        Me.rdBtnSmall.Size = New System.Drawing.Size(77, 16)
        Me.rdBtnSmall.TabIndex = 2
        Me.rdBtnSmall.Text = "SmallIcon"
        Me.rdBtnSmall.UseVisualStyleBackColor = True
        '
        'rdBtnList
        '
        Me.rdBtnList.AutoSize = True
        Me.rdBtnList.Checked = True
        Me.rdBtnList.Location = New System.Drawing.Point(229, 32)
        Me.rdBtnList.Name = "rdBtnList"
        Me.rdBtnList.Size = New System.Drawing.Size(47, 16)
        Me.rdBtnList.TabIndex = 3
        Me.rdBtnList.TabStop = True
        Me.rdBtnList.Text = "List"
        Me.rdBtnList.UseVisualStyleBackColor = True
        '
        'rdBtnDetail
        '
        Me.rdBtnDetail.AutoSize = True
        Me.rdBtnDetail.Location = New System.Drawing.Point(229, 77)
        Me.rdBtnDetail.Name = "rdBtnDetail"
        Me.rdBtnDetail.Size = New System.Drawing.Size(59, 16)
        Me.rdBtnDetail.TabIndex = 4
        Me.rdBtnDetail.Text = "Detail"
        Me.rdBtnDetail.UseVisualStyleBackColor = True
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "名称"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "属性"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "访问时间"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "类型"
        '
        'imageListLarge
        '
        Me.imageListLarge.ImageStream = CType(resources.GetObject("imageListLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListLarge.TransparentColor = System.Drawing.Color.Transparent
        Me.imageListLarge.Images.SetKeyName(0, "NOTEL.ICO")
        '
        'imageListSmall
        '
        Me.imageListSmall.ImageStream = CType(resources.GetObject("imageListSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListSmall.TransparentColor = System.Drawing.Color.Transparent
        Me.imageListSmall.Images.SetKeyName(0, "CONFLICT.ICO")
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(405, 307)
        Me.Controls.Add(Me.rdBtnDetail)
        Me.Controls.Add(Me.rdBtnList)
        Me.Controls.Add(Me.rdBtnSmall)
        Me.Controls.Add(Me.rdBtnLarge)
        Me.Controls.Add(Me.MyListView)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyListView As System.Windows.Forms.ListView
    Friend WithEvents rdBtnLarge As System.Windows.Forms.RadioButton
    Friend WithEvents rdBtnSmall As System.Windows.Forms.RadioButton
    Friend WithEvents rdBtnList As System.Windows.Forms.RadioButton
    Friend WithEvents rdBtnDetail As System.Windows.Forms.RadioButton
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imageListLarge As System.Windows.Forms.ImageList
    Friend WithEvents imageListSmall As System.Windows.Forms.ImageList

End Class
