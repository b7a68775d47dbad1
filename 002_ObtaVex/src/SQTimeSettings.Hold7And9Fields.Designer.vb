Partial Class SQTimeSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDownHold9Sec As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHold9Min As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHold9Ms As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHold7Sec As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHold7Min As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHold7Ms As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxHold7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxHold9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
End Class
