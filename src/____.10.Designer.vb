Partial Class 客户管理
    Inherits System.Windows.Forms.Form

End Class
