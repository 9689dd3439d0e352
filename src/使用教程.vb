''' <summary>
''' Declares an empty tutorial class with no members of its own.
''' </summary>
Public Class 使用教程
End Class
