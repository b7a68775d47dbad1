Partial Class SequenceExtraShifts
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents NumericUpDownSeq9StopAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBoxShift9 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxSeq9Activate As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSeq8Width As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSeq8Start As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxSeq8Left As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSeq8StopAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBoxShift8 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxSeq8Activate As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSeq7Width As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSeq7Start As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxSeq7Left As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSeq7StopAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBoxShift7 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxSeq7Activate As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeq6Width As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSeq6Start As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxSeq6Left As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSeq6StopAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBoxShift6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSeq6Activate As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxShift2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxShift5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxShift4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxShift3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSeq5Activate As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeq4Activate As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeq3Activate As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSeq9Left As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeq9Start As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxSeq2Activate As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSeq5Width As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeq9Width As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeq2Start As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents NumericUpDownSeq5Start As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxSeq5Left As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSeq5StopAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeq4Width As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeq4Start As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSeq4Left As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeq2Left As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSeq2StopAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSeq2Width As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSeq3StopAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSeq3Left As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSeq3Start As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeq4StopAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSeq3Width As System.Windows.Forms.NumericUpDown
End Class
