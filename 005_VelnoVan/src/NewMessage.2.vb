Partial Public Class NewMessage
    Inherits System.Windows.Forms.Form

End Class
