''' <summary>
''' Paints twenty hatch-pattern samples, each a 60-by-60 square, on every Paint event. For each
''' pattern the handler creates a green HatchBrush, fills one square with it through the event's
''' Graphics object, and disposes it before creating the next. Only one brush exists at a time, and
''' none outlives the handler.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' The whole grid is redrawn from scratch on each repaint. Columns sit at x = 10, 80, 150, 220,
    ''' 290 (60 wide plus a 10-pixel gap). Rows sit at y = 10, 100, 190, 280 (60 tall plus a
    ''' 30-pixel gap).
    ''' </summary>
    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim hb As Drawing2D.HatchBrush

        ' The two-argument constructor draws the green hatch over a black background.
        ' FillRectangle takes x, y, width and height, so this square spans 10 to 70 on both axes.
        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Green)
        e.Graphics.FillRectangle(hb, 10, 10, 60, 60)
        ' Frees the brush's GDI+ resources at once instead of leaving them to the finalizer on
        ' every repaint.
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Cross, Color.Green)
        e.Graphics.FillRectangle(hb, 80, 10, 60, 60)
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DarkDownwardDiagonal, Color.Green)
        e.Graphics.FillRectangle(hb, 150, 10, 60, 60)
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DarkHorizontal, Color.Green)
        e.Graphics.FillRectangle(hb, 220, 10, 60, 60)
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DarkUpwardDiagonal, Color.Green)
        e.Graphics.FillRectangle(hb, 290, 10, 60, 60)
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DarkVertical, Color.Green)
        ' The second row starts at y = 100, leaving 30 blank pixels below the first row's bottom
        ' edge at y = 70.
        e.Graphics.FillRectangle(hb, 10, 100, 60, 60)
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DashedDownwardDiagonal, Color.Green)
        e.Graphics.FillRectangle(hb, 80, 100, 60, 60)
        hb.Dispose()


        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DashedHorizontal, Color.Green)
        e.Graphics.FillRectangle(hb, 150, 100, 60, 60)
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DashedUpwardDiagonal, Color.Green)
        e.Graphics.FillRectangle(hb, 220, 100, 60, 60)
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DashedVertical, Color.Green)
        e.Graphics.FillRectangle(hb, 290, 100, 60, 60)
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DiagonalBrick, Color.Green)
        e.Graphics.FillRectangle(hb, 10, 190, 60, 60)
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DiagonalCross, Color.Green)
        e.Graphics.FillRectangle(hb, 80, 190, 60, 60)
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Divot, Color.Green)
        e.Graphics.FillRectangle(hb, 150, 190, 60, 60)
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DottedDiamond, Color.Green)
        e.Graphics.FillRectangle(hb, 220, 190, 60, 60)
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DottedGrid, Color.Green)
        e.Graphics.FillRectangle(hb, 290, 190, 60, 60)
        hb.Dispose()


        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.ForwardDiagonal, Color.Green)
        ' The squares in this last row end at y = 340, and the last column ends at x = 350. A
        ' smaller client area clips them.
        e.Graphics.FillRectangle(hb, 10, 280, 60, 60)
        hb.Dispose()


        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Horizontal, Color.Green)
        e.Graphics.FillRectangle(hb, 80, 280, 60, 60)
        hb.Dispose()

        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.HorizontalBrick, Color.Green)
        e.Graphics.FillRectangle(hb, 150, 280, 60, 60)
        hb.Dispose()


        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.LargeCheckerBoard, Color.Green)
        e.Graphics.FillRectangle(hb, 220, 280, 60, 60)
        hb.Dispose()


        hb = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.LargeConfetti, Color.Green)
        e.Graphics.FillRectangle(hb, 290, 280, 60, 60)
        hb.Dispose()
    End Sub
End Class
