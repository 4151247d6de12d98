Partial Public Class UserControlPaging : Inherits System.Windows.Forms.UserControl

End Class
