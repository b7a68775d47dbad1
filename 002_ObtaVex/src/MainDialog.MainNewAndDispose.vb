' Starts the form on an STA thread. The constructor creates the RS232Communication object, the
' Copy fields and a device picture array before it builds the designer controls.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    <STAThread()>
    Public Shared Sub Main()
        Application.Run(New MainDialog())
    End Sub

    Public Sub New()
        DLThread = New RS232Communication()
        CopyColor = Nothing
        CopyCue = New Cue()
        CopyCueList = New CueList()
        CopyCuelistSteps = New CueList()
        CopySequence = New Sequence()
        CopySuperCue = New SuperCue()
        CopySuperCueSteps = New SuperCue()
        ' An upper bound of 95 gives 96 slots, indices 0 to 95, all of them Nothing at first.
        DeviceArray = New System.Windows.Forms.PictureBox(95) {}
        InitializeComponent()
    End Sub

#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region
End Class
