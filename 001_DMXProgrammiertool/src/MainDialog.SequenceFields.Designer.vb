Partial Class MainDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDownSeq1Width As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBoxEasyMode As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSequence As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSequenceCue As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxSeqSingle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeqBlack As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeqSteps As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBoxGlobal As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeqFadeMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSeqFadeMs As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeqFadeSec As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSeqHoldSec As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSeqHoldMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeqHoldMs As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxExpert As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxTime As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
End Class
