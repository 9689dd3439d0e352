Partial Class 修改模板
    Inherits System.Windows.Forms.Form

End Class
