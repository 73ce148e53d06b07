Imports System.IO
Imports DrawExam

Public Class DrawExamTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test gets a fresh form, shown in the
    ''' constructor and disposed in Dispose.
    ''' </summary>
    Private ReadOnly f As New Form1()

    Public Sub New()
        ' The tool buttons load ../CUR/*.cur from the working folder, as the start command sets it.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Function Canvas() As Bitmap
        ' The form's own bitmap, taken from its field theImage, so the tests check what was drawn
        ' rather than what is on screen.
        Return CType(FieldOf(f, "theImage"), Bitmap)
    End Function

    Private Sub Mouse(method As String, x As Integer, y As Integer)
        ' Calls the form's protected mouse handler by name with a left-button press at (x, y), one
        ' click and no wheel delta.
        Raise(f, method, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    Private Sub Drag(x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer)
        Mouse("OnMouseDown", x1, y1)
        ' There is one move at the midpoint before the end: a drag from (20, 100) to (200, 100)
        ' passes through (110, 100).
        Mouse("OnMouseMove", (x1 + x2) \ 2, (y1 + y2) \ 2)
        Mouse("OnMouseMove", x2, y2)
        Mouse("OnMouseUp", x2, y2)
    End Sub

    Private Function Ink(area As Rectangle, color As Color) As Integer
        Return Count(Canvas(), area, Function(c) Same(c, color))
    End Function

    <Fact>
    Public Sub NewGivesABlankCanvasAndTurnsTheToolbarOn()
        ' Before New the toolbar is off, so no tool can be picked.
        Assert.False(f.ToolStrip1.Enabled)
        f.新建ToolStripMenuItem.PerformClick()
        Assert.True(f.ToolStrip1.Enabled)
        Assert.Equal("MyDraw" & vbTab & "新建文件", f.Text)
        Dim all As New Rectangle(Point.Empty, Canvas().Size)
        Assert.Equal(all.Width * all.Height, Ink(all, Color.White))
    End Sub

    <Fact>
    Public Sub APenDragLeavesItsLineAndTheRubberWipesTwentyPixels()
        f.新建ToolStripMenuItem.PerformClick()
        f.ToolStripButton1.PerformClick()
        Drag(20, 100, 200, 100)
        ' From x 20 to x 200 inclusive on row 100 is 181 pixels, all black with no gap.
        Assert.Equal(181, Ink(New Rectangle(20, 100, 181, 1), Color.Black))
        Drag(20, 140, 200, 140)

        f.ToolStripButton6.PerformClick()
        ' A vertical rubber drag at x 100 from y 60 to y 180 crosses both lines, at y 100 and y
        ' 140.
        Drag(100, 60, 100, 180)
        ' The 20-pixel rubber clears x 90 to 109 on both lines and leaves the rest.
        Assert.Equal(0, Ink(New Rectangle(91, 100, 18, 1), Color.Black))
        Assert.Equal(0, Ink(New Rectangle(91, 140, 18, 1), Color.Black))
        ' Just outside the wiped band, the column from y 100 to y 140 keeps one pixel of each
        ' line, two in all.
        Assert.Equal(2, Ink(New Rectangle(87, 100, 1, 41), Color.Black))
        Assert.Equal(2, Ink(New Rectangle(112, 100, 1, 41), Color.Black))
    End Sub

    <Fact>
    Public Sub ShapesReachTheBitmapOnlyOnRelease()
        f.新建ToolStripMenuItem.PerformClick()
        For Each tool In {f.ToolStripButton2, f.ToolStripButton3, f.ToolStripButton4}
            tool.PerformClick()
            Mouse("OnMouseDown", 40, 40)
            Mouse("OnMouseMove", 140, 100)
            ' Partway through the drag, the shape is not yet in the bitmap.
            Assert.Equal(0, Ink(New Rectangle(0, 0, 300, 200), Color.Black))
            Mouse("OnMouseUp", 140, 100)
            Assert.True(Ink(New Rectangle(0, 0, 300, 200), Color.Black) > 0, tool.Text)
            ' From the pressed point to the released one, and nowhere else.
            Assert.Equal(0, Ink(New Rectangle(142, 0, 158, 200), Color.Black))
            Assert.Equal(0, Ink(New Rectangle(0, 102, 300, 98), Color.Black))
            f.新建ToolStripMenuItem.PerformClick()
        Next
        ' The line's middle, the rectangle's corners and the ellipse's leftmost point.
        f.ToolStripButton2.PerformClick()
        Drag(40, 40, 140, 100)
        ' (90, 70) is the midpoint of (40, 40) and (140, 100).
        Assert.Equal(Color.Black.ToArgb(), Canvas().GetPixel(90, 70).ToArgb())
        f.新建ToolStripMenuItem.PerformClick()
        f.ToolStripButton4.PerformClick()
        Drag(40, 40, 140, 100)
        Assert.Equal(1, Ink(New Rectangle(40, 40, 1, 1), Color.Black))
        Assert.Equal(1, Ink(New Rectangle(140, 100, 1, 1), Color.Black))
        ' Dragged up and to the left, the same box.
        f.新建ToolStripMenuItem.PerformClick()
        ' New keeps the chosen tool, so this is still the rectangle.
        Drag(140, 100, 40, 40)
        Assert.Equal(1, Ink(New Rectangle(40, 40, 1, 1), Color.Black))
        Assert.Equal(1, Ink(New Rectangle(140, 100, 1, 1), Color.Black))
        f.新建ToolStripMenuItem.PerformClick()
        f.ToolStripButton3.PerformClick()
        Drag(40, 40, 140, 100)
        ' The ellipse's leftmost point lies near (40, 70), halfway down its box, and the box's
        ' corner stays empty.
        Assert.True(Ink(New Rectangle(39, 68, 3, 5), Color.Black) > 0)
        Assert.Equal(0, Ink(New Rectangle(40, 40, 10, 10), Color.Black))
    End Sub

    <Fact>
    Public Sub TheStringToolPutsTheTypedTextAtTheClickInTheChosenColour()
        f.新建ToolStripMenuItem.PerformClick()
        Answering(Sub() f.颜色ToolStripMenuItem.PerformClick(), Choosing(Color.Red))
        f.ToolStripButton5.PerformClick()
        ' The string tool asks for text on mouse down; shown holds the prompts that appeared, and
        ' exactly one is expected.
        Dim shown = Answering(Sub() Mouse("OnMouseDown", 60, 80), Typing("Hello"))
        Mouse("OnMouseUp", 60, 80)
        Assert.Single(shown)
        Dim red = Function(c As Color) c.R > 150 AndAlso c.G < 100 AndAlso c.B < 100
        Assert.True(Count(Canvas(), New Rectangle(60, 80, 40, f.Font.Height), red) > 10)
        ' There is no red left of x 58 or above y 78: the text starts at the click, with two
        ' pixels of slack.
        Assert.Equal(0, Count(Canvas(), New Rectangle(0, 0, 58, 200), red))
        Assert.Equal(0, Count(Canvas(), New Rectangle(0, 0, 300, 78), red))

        ' Later strokes take the colour too.
        f.ToolStripButton1.PerformClick()
        Drag(20, 150, 120, 150)
        Assert.True(Count(Canvas(), New Rectangle(20, 150, 101, 1), red) = 101)
    End Sub

    <Fact>
    Public Sub SaveWritesTheBitmapAsBmpAndRetitlesTheWindow()
        f.新建ToolStripMenuItem.PerformClick()
        f.ToolStripButton1.PerformClick()
        Drag(10, 30, 100, 30)
        ' Each run gets a fresh name; Guid's N format is 32 hex digits without hyphens.
        Dim file = Path.Combine(Path.GetTempPath(), "draw" & Guid.NewGuid().ToString("N") & ".bmp")
        ' Mono's dialog opens in the folder it last used (~/.mono/mwf_config); when that folder is
        ' gone it opens on its virtual Desktop, where Save does nothing.
        f.saveFileDg.InitialDirectory = Path.GetTempPath()
        Answering(Sub() f.保存ToolStripMenuItem.PerformClick(), FileName(file))
        Try
            Assert.Equal("MyDraw" & vbTab & file, f.Text)
            Dim bytes = IO.File.ReadAllBytes(file)
            ' A BMP file starts with the bytes BM.
            Assert.Equal("BM", Text.Encoding.ASCII.GetString(bytes, 0, 2))
            Using saved As New Bitmap(file)
                Assert.Equal(Canvas().Size, saved.Size)
                ' (50, 30) lies on the pen line from (10, 30) to (100, 30).
                Assert.Equal(Color.Black.ToArgb(), saved.GetPixel(50, 30).ToArgb())
            End Using
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub ExitCloses()
        f.退出ToolStripMenuItem.PerformClick()
        ' Closing may dispose the form or only hide it, and either passes.
        Assert.True(f.IsDisposed OrElse Not f.Visible)
    End Sub

End Class
