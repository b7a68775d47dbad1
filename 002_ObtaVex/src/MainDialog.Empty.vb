Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

End Class
