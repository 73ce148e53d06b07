''' <summary>
''' A simple paint program that draws with the mouse onto a form while keeping a bitmap copy that
''' can be saved as BMP. Each stroke goes either to both the screen and the bitmap as the mouse
''' moves (pen, eraser, text), or is previewed on screen only and written to the bitmap on mouse-up
''' (line, ellipse, rectangle). The paint handler restores the screen from the bitmap, which clears
''' any stale preview. The toolbar stays disabled until the new-canvas menu item has created the
''' bitmap and its Graphics, so no tool can draw before they exist.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Set on mouse-down and cleared on mouse-up; mouse-move draws only while it is True.
    ''' </summary>
    Private isDrawing As Boolean = False
    ''' <summary>
    ''' Anchor of the current shape, fixed for the whole drag.
    ''' </summary>
    Private startPoint As Point
    ''' <summary>
    ''' Last pointer position for freehand pen and eraser strokes, advanced after each segment.
    ''' </summary>
    Private oldPoint As Point
    Private drawTool As drawTools = drawTools.None
    Private editFileName As String
    Private theImage As Image
    ''' <summary>
    ''' Draws into theImage; everything kept goes through it, and the screen is rebuilt from that
    ''' bitmap.
    ''' </summary>
    Private ig As Graphics
    Private penColor As Color = Color.Black
    ''' <summary>
    ''' Used both to clear the canvas and as the eraser colour, so erasing paints background over
    ''' strokes.
    ''' </summary>
    Private canvasColor As Color = Color.White

    ''' <summary>
    ''' String and None do nothing while dragging; String places its text on mouse-down instead.
    ''' </summary>
    Private Enum drawTools
        Pen
        Line
        Ellipse
        Rectangle
        [String]
        Rubber
        None
    End Enum

    Public Sub New()
        InitializeComponent()
        ' Form1_MouseDown has no Handles clause, so without this line presses would never start a
        ' stroke.
        AddHandler MouseDown, AddressOf Form1_MouseDown
    End Sub

    Private Sub 新建ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新建ToolStripMenuItem.Click
        Dim g As Graphics = Me.CreateGraphics
        g.Clear(canvasColor)
        g.Dispose()
        ' The old Graphics and bitmap are released before being replaced; both are always created
        ' together here, so checking theImage covers ig as well.
        If theImage IsNot Nothing Then ig.Dispose() : theImage.Dispose()
        ' The bitmap takes the client size at this moment, for example 400 by 300, and keeps it
        ' afterwards.
        theImage = New Bitmap(Me.ClientRectangle.Width, Me.ClientRectangle.Height)
        editFileName = "新建文件"
        Me.Text = "MyDraw" & vbTab & editFileName
        ig = Graphics.FromImage(theImage)
        ig.Clear(canvasColor)
        ToolStrip1.Enabled = True
    End Sub

    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        If theImage Is Nothing Then Exit Sub
        saveFileDg.Filter = "图像(*.bmp)|*.bmp"
        ' The dialog proposes the current name, which after one save is the saved path.
        saveFileDg.FileName = editFileName
        If saveFileDg.ShowDialog() = DialogResult.OK Then
            theImage.Save(saveFileDg.FileName, Imaging.ImageFormat.Bmp)
            Me.Text = "MyDraw" & vbTab & saveFileDg.FileName
            ' Remembering the path makes the next save start from the same file.
            editFileName = saveFileDg.FileName
        End If
    End Sub

    Private Sub 颜色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 颜色ToolStripMenuItem.Click
        Dim dlgColor As New ColorDialog
        If dlgColor.ShowDialog() = DialogResult.OK Then
            penColor = dlgColor.Color
        End If
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim g As Graphics = Me.CreateGraphics
        If isDrawing Then
            Select Case drawTool
                ' None and String leave the screen untouched on move.
                Case drawTools.None
                Case drawTools.Pen
                    g.DrawLine(New Pen(penColor, 1), oldPoint, New Point(e.X, e.Y))
                    ig.DrawLine(New Pen(penColor, 1), oldPoint, New Point(e.X, e.Y))
                    oldPoint.X = e.X
                    oldPoint.Y = e.Y
                Case drawTools.Line
                    ' Repainting from the bitmap erases the previous preview, because previews are
                    ' drawn only on screen; the new preview then follows the pointer.
                    Form1_Paint(Me, New PaintEventArgs(g, Me.ClientRectangle))
                    g.DrawLine(New Pen(penColor, 1), startPoint, New Point(e.X, e.Y))
                Case drawTools.Ellipse
                    Form1_Paint(Me, New PaintEventArgs(g, Me.ClientRectangle))
                    g.DrawEllipse(New Pen(penColor, 1), startPoint.X, startPoint.Y, e.X - startPoint.X, e.Y - startPoint.Y)
                Case drawTools.Rectangle
                    Form1_Paint(Me, New PaintEventArgs(g, Me.ClientRectangle))
                    ' A box has no negative size, so its corner is the smaller of the two points.
                    g.DrawRectangle(New Pen(penColor, 1), Math.Min(startPoint.X, e.X), Math.Min(startPoint.Y, e.Y), Math.Abs(e.X - startPoint.X), Math.Abs(e.Y - startPoint.Y))
                Case drawTools.String
                Case drawTools.Rubber
                    ' A 20-pixel line in the background colour, drawn on screen and into the
                    ' bitmap so the erasure is kept and saved.
                    g.DrawLine(New Pen(canvasColor, 20), oldPoint, New Point(e.X, e.Y))
                    ig.DrawLine(New Pen(canvasColor, 20), oldPoint, New Point(e.X, e.Y))
                    oldPoint.X = e.X
                    oldPoint.Y = e.Y
            End Select
        End If
        g.Dispose()
    End Sub

    Private Sub Form1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        isDrawing = True
        startPoint = New Point(e.X, e.Y)
        oldPoint = New Point(e.X, e.Y)
        ' The press still sets isDrawing, but String has no move or release action, so placing the
        ' text is the whole stroke.
        If drawTool = drawTools.String Then
            '文字在按下的位置输入，屏幕和位图各画一次
            Dim str As String = InputBox("请输入文字")
            Me.CreateGraphics.DrawString(str, Me.Font, New SolidBrush(penColor), e.X, e.Y)
            ig.DrawString(str, Me.Font, New SolidBrush(penColor), e.X, e.Y)
        End If
    End Sub

    Private Sub Form1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        ' Shapes are committed to the bitmap only here; Pen and Rubber need nothing, since each
        ' move already wrote to it.
        isDrawing = False

        Select Case drawTool
            Case drawTools.Pen
            Case drawTools.Line
                ig.DrawLine(New Pen(penColor, 1), startPoint, New Point(e.X, e.Y))
            Case drawTools.Ellipse
                ig.DrawEllipse(New Pen(penColor, 1), startPoint.X, startPoint.Y, e.X - startPoint.X, e.Y - startPoint.Y)
            Case drawTools.Rectangle
                ' Dragging from (50,40) to (20,70) gives a box at (20,40) of size 30 by 30.
                ig.DrawRectangle(New Pen(penColor, 1), Math.Min(startPoint.X, e.X), Math.Min(startPoint.Y, e.Y), Math.Abs(e.X - startPoint.X), Math.Abs(e.Y - startPoint.Y))
            Case drawTools.Rubber
        End Select

    End Sub

    Private Sub Form1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim dc As Graphics = Me.CreateGraphics
        If Not theImage Is Nothing Then
            dc.Clear(Color.White)
            ' The bitmap keeps the client size it had at New and is drawn at that size, so strokes
            ' stay under the pointer after a resize.
            dc.DrawImage(theImage, 0, 0, theImage.Width, theImage.Height)
        End If
        dc.Dispose()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Kept disabled until a canvas exists, so drawTool stays None and ig is never needed
        ' before it is set.
        ToolStrip1.Enabled = False
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        drawTool = drawTools.Pen
        ' The cursor file path is relative, so it is resolved against the process working
        ' directory.
        Me.Cursor = New Cursor("../CUR/CurPen.cur")
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        drawTool = drawTools.Line
        Me.Cursor = New Cursor("../CUR/CurLine.cur")
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        drawTool = drawTools.Ellipse
        Me.Cursor = New Cursor("../CUR/CurEll.cur")
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        drawTool = drawTools.Rectangle
        Me.Cursor = New Cursor("../CUR/CurRect.cur")
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        drawTool = drawTools.String
        Me.Cursor = New Cursor("../CUR/CurStr.cur")
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        drawTool = drawTools.Rubber
        Me.Cursor = New Cursor("../CUR/CurRub.cur")
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' With None, presses and drags leave no mark and the normal cursor returns.
        drawTool = drawTools.None
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub 退出ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出ToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
