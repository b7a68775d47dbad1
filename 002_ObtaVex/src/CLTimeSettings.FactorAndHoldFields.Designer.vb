Partial Class CLTimeSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDownHold7Min As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHold7Sec As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHold9Ms As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHold9Min As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHold9Sec As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxExpert As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonReset As System.Windows.Forms.Button
End Class
