Imports System.Reflection

' Forms share one UI thread and one display, so the tests of an assembly run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Helpers that drive the programs' real forms.</summary>
Public Module FormTest

    ''' <summary>Runs the form's own Paint handler into a bitmap of the given size.</summary>
    Public Function PaintOf(form As Form, width As Integer, height As Integer) As Bitmap
        Dim bmp As New Bitmap(width, height)
        Using g = Graphics.FromImage(bmp)
            g.Clear(form.BackColor)
            Dim onPaint = GetType(Control).GetMethod("OnPaint", BindingFlags.NonPublic Or BindingFlags.Instance)
            onPaint.Invoke(form, New Object() {New PaintEventArgs(g, New Rectangle(0, 0, width, height))})
        End Using
        Return bmp
    End Function

    ''' <summary>How many pixels inside the rectangle the test accepts.</summary>
    Public Function Count(bmp As Bitmap, area As Rectangle, accept As Func(Of Color, Boolean)) As Integer
        Dim n = 0
        For x = area.Left To area.Right - 1
            For y = area.Top To area.Bottom - 1
                If accept(bmp.GetPixel(x, y)) Then n += 1
            Next
        Next
        Return n
    End Function

    Public Function Same(a As Color, b As Color) As Boolean
        Return a.ToArgb() = b.ToArgb()
    End Function

End Module
