Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

#Region " Variablen "


#End Region

End Class
