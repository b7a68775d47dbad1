' Declares the main window's controls and its editing state, for editing cues, cue lists,
' sequences and super cues. The form has one panel for each kind of item, along with menu items
' and tool bar buttons for new, open, save, load, upload and download. Colour is set with red,
' green, blue and monochrome track bars, each paired with a numeric up-down. Fade and hold times
' are entered in separate minute, second and millisecond fields. Beyond the controls, the class
' keeps one clipboard slot per kind of item, a resource manager for localized text, an array of
' picture boxes, and a few Boolean flags.
Imports System.ComponentModel
Imports System.Threading

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

#Region " Windows Form-Designer-Generierter Code "

    ''' <summary>
    ''' Each control is declared WithEvents, so methods can attach to its events with a Handles
    ''' clause. Assigning a new control to one of these fields detaches those handlers from the old
    ''' control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxCLSingle As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxCLBlack As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Cue-list fade time uses three controls: minutes, seconds and milliseconds. Code that reads
    ''' or writes a duration has to handle all three together, and each keeps its own Minimum and
    ''' Maximum.
    ''' </summary>
    Friend WithEvents NumericUpDownCLFadeSec As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCLFadeMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCLFadeMs As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSequence As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownSteps As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Cue-list hold time uses the same minute, second and millisecond split as the fade fields
    ''' above.
    ''' </summary>
    Friend WithEvents NumericUpDownCLHoldSec As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCLHoldMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCLHoldMs As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCueList As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Sequence hold time also spans three controls; the matching sequence fade fields are declared
    ''' further down.
    ''' </summary>
    Friend WithEvents NumericUpDownSeqHoldSec As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeqHoldMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeqHoldMs As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Super cues have two list views: this one, and a separate steps list declared below.
    ''' </summary>
    Friend WithEvents ListViewSuperCue As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ListViewSuperCueSteps As System.Windows.Forms.ListView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxCueList As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSequence As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons that share a container are mutually exclusive in Windows Forms by default.
    ''' Checking one clears the others in the same parent, and both buttons raise CheckedChanged.
    ''' </summary>
    Friend WithEvents RadioButtonCueList As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonSequence As System.Windows.Forms.RadioButton
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' Super cue step count and repeat count have their own up-downs. Setting Value outside
    ''' Minimum..Maximum throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents NumericUpDownSCSteps As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownRepeats As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSuperCue As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSCSingle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSCBlack As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ProgressBar only shows progress when its Value is changed on the UI thread. Work that runs
    ''' elsewhere must marshal updates through Invoke.
    ''' </summary>
    Friend WithEvents ProgressBarSave As System.Windows.Forms.ProgressBar
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' StatusBar, MainMenu, MenuItem and ToolBar are the older Windows Forms classes. They are
    ''' missing from the Windows Forms of newer .NET runtimes, so moving this form off .NET
    ''' Framework means replacing them with StatusStrip, MenuStrip and ToolStrip.
    ''' </summary>
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents Label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' Download menu entries: one for everything, plus one each for cues, cue lists, sequences,
    ''' super cues and mapping.
    ''' </summary>
    Friend WithEvents MenuItemDownload As System.Windows.Forms.MenuItem
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents MenuItemDLAll As System.Windows.Forms.MenuItem
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents MenuItemDLCues As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDLCuelists As System.Windows.Forms.MenuItem
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents MenuItemDLSequences As System.Windows.Forms.MenuItem
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelNew As System.Windows.Forms.Panel
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Sequence fade time is split into minute, second and millisecond fields, like the cue-list
    ''' fade fields.
    ''' </summary>
    Friend WithEvents NumericUpDownSeqFadeSec As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSeqFadeMs As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSeqFadeMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents MenuItemToolbar As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAddressMapping As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemRS232 As System.Windows.Forms.MenuItem
    Friend WithEvents CheckBoxSeqBlack As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeqSingle As System.Windows.Forms.CheckBox
    Friend WithEvents ListViewSequence As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents MenuItemDLSupercues As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Upload menu entries come in pairs for each kind of item: one for the current item (the
    ''' "Actual" names) and one for all items of that kind.
    ''' </summary>
    Friend WithEvents MenuItemUpload As System.Windows.Forms.MenuItem
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelSuperCue As System.Windows.Forms.Panel
    Friend WithEvents ListViewCueListAdd As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewCueList As System.Windows.Forms.ListView
    Friend WithEvents MenuItemSettings As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The monochrome level has a track bar and an up-down. TrackBar.Value is an Integer and
    ''' NumericUpDown.Value is a Decimal, so copying between them needs a conversion. Both throw
    ''' ArgumentOutOfRangeException for values outside their range.
    ''' </summary>
    Friend WithEvents NumericUpDownMonochrome As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBarMonochrome As System.Windows.Forms.TrackBar
    Friend WithEvents MenuItemULAll As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULActive As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULCues As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULActualCue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULAllCues As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULActualCuelist As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBoxMonochrome As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItemULAllCuelists As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSupercue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSequence As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBoxRGB As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItemCuelist As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemOpenFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDelete As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' File dialogs return DialogResult.OK only when the user confirms. FileName is meaningful only
    ''' after that result.
    ''' </summary>
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OptionsMenu As System.Windows.Forms.MenuItem
    Friend WithEvents DownloadMenu As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ToolBarButton has no Click event of its own. The ToolBar raises a single ButtonClick event
    ''' for all of its buttons, and handlers tell them apart through e.Button.
    ''' </summary>
    Friend WithEvents ToolBarButtonDelete As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemSave As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemLoadSuperCue As System.Windows.Forms.MenuItem
    Friend WithEvents ModifyMenu As System.Windows.Forms.MenuItem
    Friend WithEvents DataMenu As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItemLoadSequence As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Black, Snake and Rotate are radio buttons. Within one container they are mutually exclusive
    ''' in the same way as the cue list and sequence choice.
    ''' </summary>
    Friend WithEvents RadioButtonBlack As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItemLoadCueList As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULSequences As System.Windows.Forms.MenuItem
    Friend WithEvents RadioButtonSnake As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItemLoadCue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSaveSuperCue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSaveSequence As System.Windows.Forms.MenuItem
    Friend WithEvents RadioButtonRotate As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItemSaveCueList As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemLoad As System.Windows.Forms.MenuItem
    Friend WithEvents CheckBoxCueOnline As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItemSaveCue As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread. Its handler can touch controls
    ''' directly, but any long-running work in it freezes the window for that time.
    ''' </summary>
    Friend WithEvents TimerDMX As System.Windows.Forms.Timer
    Friend WithEvents MenuItemExit As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' An ErrorProvider shows an icon beside a control once SetError is called with a non-empty
    ''' message. Passing an empty message clears the icon.
    ''' </summary>
    Friend WithEvents ErrorProviderTime As System.Windows.Forms.ErrorProvider
    Friend WithEvents PanelSequence As System.Windows.Forms.Panel
    Friend WithEvents ImageListToolBar As System.Windows.Forms.ImageList
    Friend WithEvents ButtonSeqAdvanced As System.Windows.Forms.Button
    Friend WithEvents Excel As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonAdvanced As System.Windows.Forms.Button
    Friend WithEvents PanelCueList As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxShift As System.Windows.Forms.GroupBox
    Friend WithEvents PanelCue As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButtonSuperCue As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonSequence As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemControl As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonCueList As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemULActualSequence As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonCue As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonPaste As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBoxCue As System.Windows.Forms.GroupBox
    Friend WithEvents HelpMenu As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonCopy As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonCut As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemInternet As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemShowHelp As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ToolBarButtonEmpty1 through ToolBarButtonEmpty8 are declared as ordinary buttons. They still
    ''' appear in the ToolBar's Buttons collection and still reach the ButtonClick handler.
    ''' </summary>
    Friend WithEvents ToolBarButtonEmpty8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonEmpty7 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' A single ToolTip component serves every control; each control's text is set with SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolBarButtonEmpty6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolBarButtonSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonEmpty5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemNew As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULAllSequences As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonEmpty4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonEmpty3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonEmpty2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonEmpty1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarSep5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonNew As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBoxCLGlobal As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents GroupBoxCLFading As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxCLHolding As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelAddress As System.Windows.Forms.Label
    ''' <summary>
    ''' Red, green and blue each pair a track bar with an up-down, declared further down. The same
    ''' Integer-versus-Decimal conversion and range checks apply as for the monochrome pair.
    ''' </summary>
    Friend WithEvents TrackBarRed As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDownSeqSteps As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBoxGlobal As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItemULSuperCues As System.Windows.Forms.MenuItem
    Friend WithEvents TrackBarGreen As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBoxTime As System.Windows.Forms.GroupBox
    Friend WithEvents TrackBarBlue As System.Windows.Forms.TrackBar
    Friend WithEvents ColumnHeaderName As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Start, width, stop address and direction settings for the first sequence effect. Each
    ''' up-down enforces its own Minimum and Maximum.
    ''' </summary>
    Friend WithEvents NumericUpDownSeq1Width As System.Windows.Forms.NumericUpDown
    Friend WithEvents ColumnHeaderCue As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewCue As System.Windows.Forms.ListView
    Friend WithEvents NumericUpDownSeq1Start As System.Windows.Forms.NumericUpDown
    Friend WithEvents MenuItemCut As System.Windows.Forms.MenuItem
    Friend WithEvents CheckBoxSeq1Left As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSeq1StopAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownRed As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolBarButtonSep4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemInfo As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItemZoom As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonMinus As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonPlus As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemULActualSupercue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCopy As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBar As System.Windows.Forms.ToolBar
    Friend WithEvents MenuItemZoomOut As System.Windows.Forms.MenuItem
    Friend WithEvents NumericUpDownGreen As System.Windows.Forms.NumericUpDown
    Friend WithEvents MenuItemNormalSize As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemZoomIn As System.Windows.Forms.MenuItem
    Friend WithEvents TextBoxSequenceCue As System.Windows.Forms.TextBox
    Friend WithEvents PanelDevice As System.Windows.Forms.Panel
    Friend WithEvents TextBoxCue As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSelectAll As System.Windows.Forms.Button
    ''' <summary>
    ''' ColorDialog.Color holds the chosen colour only after ShowDialog returns DialogResult.OK.
    ''' </summary>
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents MenuItemPaste As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULCueLists As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULAllSupercues As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSimulation As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonSimulation As System.Windows.Forms.ToolBarButton
    Friend WithEvents NumericUpDownBlue As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolBarSep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemChannelSettings As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDLMapping As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemULMapping As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSpecials As System.Windows.Forms.MenuItem
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Holds the non-control components, such as the timer, tool tip and error provider. Disposing
    ''' the container disposes each component added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Like every Boolean field, this starts False until assigned.
    ''' </summary>
    Private CtrlKey As Boolean
#End Region

    ''' <summary>
    ''' A ResourceManager looks strings up by name for the current UI culture. It falls back to the
    ''' neutral resources when no culture-specific entry exists.
    ''' </summary>
    Private Language As System.Resources.ResourceManager

    ''' <summary>
    ''' Color is a structure, so this field is never Nothing; until assigned it equals Color.Empty.
    ''' </summary>
    Private CopyColor As Color
    ''' <summary>
    ''' There is one clipboard slot per kind of item. Each starts as Nothing, so code that pastes
    ''' must check for Nothing before using a slot.
    ''' </summary>
    Private CopyCue As Cue
    Private CopyCueList As CueList
    ''' <summary>
    ''' Cue lists and super cues each have a second slot whose name ends in "Steps". These are
    ''' separate from the whole-item slots, so the two kinds of copy are kept apart.
    ''' </summary>
    Private CopyCuelistSteps As CueList
    Private CopySequence As Sequence
    Private CopySuperCue As SuperCue
    Private CopySuperCueSteps As SuperCue

    Private Clipboards As GlobalVariables.ClipboardsValues

    ''' <summary>
    ''' Declared without bounds, so this array is Nothing until ReDim or an assignment gives it
    ''' elements. Indexing it before then throws NullReferenceException.
    ''' </summary>
    Private DeviceArray() As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Starts False until assigned, like the other Boolean fields.
    ''' </summary>
    Private Absolute_Update As Boolean
End Class
