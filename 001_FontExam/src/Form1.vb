' Paints four text samples on every repaint, stacked top to bottom in 600-pixel-wide rectangles. Y
' moves down by each font's height plus 30 pixels, and each Font and StringFormat created here is
' disposed after its sample is drawn.
Imports System.Drawing

Public Class Form1

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = e.Graphics    '获取Graphics对象
        Dim font As Font                             '创建Font类型变量
        Dim str As String
        Dim rectf As RectangleF
        Dim strf As StringFormat
        ' Top edge of the next sample; with a 12-pixel form font, the second sample starts at 12 +
        ' 30 = 42.
        Dim Y As Integer = 0
        '使用dpi绘制字符串
        rectf = New RectangleF(0, Y, 600, Me.Font.Height)
        g.DrawString("(1)使用DrawString()方法绘制文本。", Me.Font, Brushes.Black, _
                     rectf)
        Y += (Me.Font.Height + 30)
        '黑体和斜体
        font = New Font("Arial", 16, FontStyle.Bold Or FontStyle.Italic)
        rectf = New RectangleF(0, Y, 600, font.Height)
        strf = New StringFormat
        strf.Alignment = StringAlignment.Far            '绘制右对齐文本
        g.DrawString("(2)绘制文本为黑体和斜体，右对齐。", font, Brushes.Black, _
                     rectf, strf)
        Y += font.Height + 30
        ' Freed before the variable is reassigned; the form's own Me.Font is left undisposed.
        font.Dispose()
        strf.Dispose()
        '绘制带下划线的文本
        font = New Font("Courier New", 12, FontStyle.Underline)
        rectf = New RectangleF(0, Y, 600, font.Height)
        strf = New StringFormat
        strf.Alignment = StringAlignment.Center        '绘制居中的文本
        g.DrawString("(3)字体为Courier New，绘制带有下划线的文本,居中。", _
                     font, Brushes.Red, rectf, strf)
        Y += font.Height + 30
        '绘制多行文本
        font.Dispose()
        strf.Dispose()
        font = New Font("Times New Roman", 12)
        ' Three lines tall, so DrawString wraps words within the 600-pixel width and clips
        ' anything past the third line.
        rectf = New RectangleF(0, Y, 600, font.Height * 3)
        '设定较宽的矩形，可以在一行上绘制多行文本，如果宽度不够，则一行绘制完毕
        '后会自动截断文本而不是换行
        str = "(4)如果绘制的文本超过了一行，可以设定比较宽的绘制区域，文本会" & _
              "自动换行，如果绘图区域宽度不够，后面的文本会被隐藏"
        g.DrawString(str, font, Brushes.Black, rectf)
        font.Dispose()

    End Sub
End Class
