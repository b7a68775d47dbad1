' Settings window form whose constructor builds its controls through InitializeComponent and whose
' Dispose releases the components container before the base form cleans up.
Partial Public Class SQTimeSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents GroupBoxFactor As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPageEasyMode As System.Windows.Forms.TabPage
    Friend WithEvents ButtonReset As System.Windows.Forms.Button
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label

    Private components As System.ComponentModel.IContainer

    Dim Expert As Boolean
    Private Language As System.Resources.ResourceManager
    ''' <summary>
    ''' Upper bound 8 gives nine elements, indices 0 through 8, each starting at 0.0.
    ''' </summary>
    Dim FactorStack_1(8) As Double
    Dim FactorStack_5(8) As Double
    Dim FactorStack_9(8) As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, not from finalization, and only if
        ' the container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
