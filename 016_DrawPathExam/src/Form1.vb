' Each paint builds one path of a closed curve, rectangle, ellipse and line, outlines it, then
' fills it.
Option Strict Off

Imports System.Drawing.Drawing2D

Public Class Form1

    Private Sub Form1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim gpPath As New GraphicsPath

        With gpPath
            ' Where figures overlap, the default alternate fill mode leaves areas covered an even
            ' number of times unfilled.
            .AddClosedCurve(New Point() {New Point(20, 30), _
                                         New Point(400, 20), _
                                         New Point(290, 170), _
                                         New Point(220, 40), _
                                         New Point(150, 120)})
        End With


        '矩形を追加
        gpPath.AddRectangle(New Rectangle(210, 120, 80, 80))
        '楕円を追加
        gpPath.AddEllipse(New Rectangle(50, 90, 110, 60))
        '直線を追加
        gpPath.AddLine(30, 240, 290, 20)
        ' The 5-pixel stroke straddles the path, so the later fill paints over its inner half.
        Dim pen As New Pen(Color.OrangeRed, 5), brush As New SolidBrush(Color.LightGreen)
        '描画
        e.Graphics.DrawPath(pen, gpPath)
        '塗りつぶし
        e.Graphics.FillPath(brush, gpPath)
        ' New objects are created every paint, so each is released here.
        pen.Dispose()
        brush.Dispose()
        gpPath.Dispose()
    End Sub


End Class
