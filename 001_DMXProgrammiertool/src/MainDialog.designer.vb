Partial Class MainDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBoxCueList As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ListViewSuperCue As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewSuperCueSteps As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxCueList As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSequence As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButtonCueList As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSequence As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDownSCSteps As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownRepeats As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxSuperCue As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxSCSingle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSCBlack As System.Windows.Forms.CheckBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ProgressBarSave As System.Windows.Forms.ProgressBar
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDownload As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDLAll As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDLCues As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDLCuelists As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDLSequences As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDLSupercues As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemUpload As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULAll As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULActive As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULCues As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULActualCue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULAllCues As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULActualCuelist As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULAllCuelists As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULSequences As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULActualSequence As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULAllSequences As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULSuperCues As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULActualSupercue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULAllSupercues As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSpecials As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULMapping As System.Windows.Forms.MenuItem

End Class
