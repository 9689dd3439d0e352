''' <summary>
''' Declares a window class that adds no code or members here.
''' </summary>
Public Class Form2_状态窗口

End Class
