' Part of a Windows Forms dialog: it declares numeric up-down controls, three tab pages, a
' language resource manager and three factor arrays, and frees its component container on
' disposal.
Imports System.Resources

Partial Public Class CLTimeSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDownFaktor8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownFaktor7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownFaktor6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownFaktor4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownFaktor3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownFaktor2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownFaktor1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPageHold As System.Windows.Forms.TabPage
    Friend WithEvents TabPageFade As System.Windows.Forms.TabPage
    Friend WithEvents TabPageEasyMode As System.Windows.Forms.TabPage

    Private components As System.ComponentModel.IContainer

    Private Expert As Boolean
    Private Language As ResourceManager

    ''' <summary>
    ''' In VB the 8 is the upper index, so each factor array holds nine Doubles, indices 0 to 8, all
    ''' starting at zero.
    ''' </summary>
    Private FactorStack_1(8) As Double
    Private FactorStack_5(8) As Double
    Private FactorStack_9(8) As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is freed only on an explicit Dispose and only if it exists;
        ' finalizer-driven calls skip it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
