''' <summary>
''' 粘贴时显示的窗口：复制正在进行。
''' </summary>
Public Class Form2

End Class
