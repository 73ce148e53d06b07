''' <summary>
''' Draws a red reference line and a thick black rectangle and line on the form, styled from three
''' drop-down lists: pen alignment, dash style and end cap. On every paint, the handler reads each
''' list's text and builds a new 10-wide pen from it. Each list's selection change invalidates the
''' form, so paint runs again with the new settings. Each paint creates its own pen and disposes of
''' it, so no pen state carries between paints.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Paint reads the text of all three lists, which would be empty with no selection,
        ' so each list needs an index before the first paint.
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
    End Sub

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim g As Graphics = e.Graphics
        ' This red line covers x 50 to 260 along the rectangle's top edge at y 200. It is a
        ' reference for where the black edge falls under each alignment, and the rectangle drawn
        ' later may cover it.
        g.DrawLine(Pens.Red, 50, 200, 260, 200) '画直线
        Dim pen As New Pen(Color.Black, 10) '创建一个pen对象，设置颜色（black）和宽度（10）
        Dim choice As String

        choice = ComboBox1.Text
        '根据下拉列表中的显示的文本，来选择pen对象的对齐方式
        If (choice = "Insert") Then
            pen.Alignment = Drawing2D.PenAlignment.Inset
        ElseIf (choice = "Left") Then
            pen.Alignment = Drawing2D.PenAlignment.Left
        ElseIf (choice = "Right") Then
            pen.Alignment = Drawing2D.PenAlignment.Right
        ElseIf (choice = "Center") Then
            pen.Alignment = Drawing2D.PenAlignment.Center
        Else
            ' Any text not matched above, including "Outset", ends up here.
            pen.Alignment = Drawing2D.PenAlignment.Outset
        End If

        '根据下拉列表中显示的文本，来选择pen对象的虚线样式
        Dim choice1 As String

        choice1 = ComboBox2.Text

        ' If no case matches, the dash style stays at the new pen's default, solid.
        If (choice1 = "Dash") Then
            pen.DashStyle = Drawing2D.DashStyle.Dash
        ElseIf (choice1 = "DashDot") Then
            pen.DashStyle = Drawing2D.DashStyle.DashDot
        ElseIf (choice1 = "DashDotDot") Then
            pen.DashStyle = Drawing2D.DashStyle.DashDotDot
        ElseIf (choice1 = "Dot") Then
            pen.DashStyle = Drawing2D.DashStyle.Dot
        ElseIf (choice1 = "Solid") Then
            pen.DashStyle = Drawing2D.DashStyle.Solid
        End If

        '根据下拉列表中显示的文本，来选择pen对象的线帽类型
        Dim choice2 As String

        choice2 = ComboBox3.Text

        ' If no case matches, the end cap stays at the pen's default.
        If (choice2 = "ArrowAnchor") Then
            pen.EndCap = Drawing2D.LineCap.ArrowAnchor
        ElseIf (choice2 = "DiamondAnchor") Then
            pen.EndCap = Drawing2D.LineCap.DiamondAnchor
        ElseIf (choice2 = "Flat") Then
            pen.EndCap = Drawing2D.LineCap.Flat
        ElseIf (choice2 = "NoAnchor") Then
            pen.EndCap = Drawing2D.LineCap.NoAnchor
        ElseIf (choice2 = "Round") Then
            pen.EndCap = Drawing2D.LineCap.Round
        ElseIf (choice2 = "RoundAnchor") Then
            pen.EndCap = Drawing2D.LineCap.RoundAnchor
        ElseIf (choice2 = "Square") Then
            pen.EndCap = Drawing2D.LineCap.Square
        ElseIf (choice2 = "SquareAnchor") Then
            pen.EndCap = Drawing2D.LineCap.SquareAnchor
        ElseIf (choice2 = "Triangle") Then
            pen.EndCap = Drawing2D.LineCap.Triangle
        End If

        ' The rectangle runs from (50,200) to (270,320) and is closed, so it shows alignment but
        ' has no end cap. The open line below at y 340 ends at x 280, where the chosen cap
        ' appears.
        g.DrawRectangle(pen, 50, 200, 220, 120) '绘制一个矩形
        g.DrawLine(pen, 50, 340, 280, 340) '绘制一条直线
        ' Only this locally created pen is disposed; Pens.Red is a shared system pen.
        pen.Dispose() '释放资源
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Invalidate queues a repaint instead of drawing directly, so Form1_Paint redraws
        ' everything with the new choice.
        Me.Invalidate()
        '当选择项改变时，调用绘制事件，以再绘制窗体
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Me.Invalidate()
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Me.Invalidate()
    End Sub
End Class
