Imports System.Windows.Forms
Imports System.Drawing
Imports System.Net.Sockets
Imports System.Math

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form
#Region " Von Designer generierter Code "

#End Region

End Class
