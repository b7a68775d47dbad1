Imports System
Imports System.Drawing.Bitmap
Imports ObtaVex.ZenraVik

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

End Class
