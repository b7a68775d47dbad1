Imports Microsoft.Win32

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls are declared Friend WithEvents so that handlers can attach with Handles and other
    ''' code in the same assembly can reach them.
    ''' </summary>
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCLHoldMs As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCLHoldMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCLHoldSec As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, and setting it outside Minimum..Maximum throws
    ''' ArgumentOutOfRangeException, so code that writes a computed count here must clamp it first.
    ''' </summary>
    Friend WithEvents NumericUpDownSteps As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCLFadeMs As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCLFadeMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCLFadeSec As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' CheckedChanged fires whether Checked is changed by a click or by code setting the property,
    ''' so code that sets these boxes while loading data also runs their handlers.
    ''' </summary>
    Friend WithEvents CheckBoxCLBlack As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCLSingle As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ListView shows columns in the order they were added to its Columns collection, not the
    ''' order these fields are declared in, so ColumnHeader3 coming before ColumnHeader1 here says
    ''' nothing about which column appears first.
    ''' </summary>
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelNew As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents ListViewSequence As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelSuperCue As System.Windows.Forms.Panel
    Friend WithEvents ListViewCueListAdd As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewCueList As System.Windows.Forms.ListView
    Friend WithEvents MenuItemSettings As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This NumericUpDown and TrackBar pair holds one value in two types: TrackBar.Value is Integer
    ''' and NumericUpDown.Value is Decimal, so copying between them needs a conversion. Both raise
    ''' ValueChanged when set from code, but only when the value actually changes, so two handlers
    ''' that mirror each other stop after one round trip once the values match.
    ''' </summary>
    Friend WithEvents NumericUpDownMonochrome As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBarMonochrome As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBoxMonochrome As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxRGB As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItemDelete As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ToolBarButton has no Click event of its own, so WithEvents here gives no click handler.
    ''' Presses arrive through the owning ToolBar's ButtonClick event with the pressed button in
    ''' e.Button, so handlers compare that argument against these fields.
    ''' </summary>
    Friend WithEvents ToolBarButtonDelete As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemLoadSuperCue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemLoadSequence As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemLoadCueList As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemLoadCue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSaveSuperCue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSaveSequence As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSaveCueList As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSaveCue As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents MenuItemExit As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' MainMenu and MenuItem are the older Windows Forms menu types, and a MainMenu appears only
    ''' after it is assigned to the form's Menu property.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents DataMenu As System.Windows.Forms.MenuItem
    Friend WithEvents ModifyMenu As System.Windows.Forms.MenuItem
    Friend WithEvents DownloadMenu As System.Windows.Forms.MenuItem
    Friend WithEvents OptionsMenu As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Inside this class the bare name OpenFileDialog refers to this field, not to the type, which
    ''' is why the declaration spells out the full namespace; the same holds for SaveFileDialog.
    ''' </summary>
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuItemOpenFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCuelist As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSequence As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSupercue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemRS232 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAddressMapping As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemToolbar As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemNew As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSave As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemLoad As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCut As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCopy As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemPaste As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Color.FromArgb accepts only 0 to 255 for each component and throws ArgumentException
    ''' otherwise; for example, a red value of 256 fails, so these values must stay within that
    ''' range before a color is built from them.
    ''' </summary>
    Friend WithEvents NumericUpDownBlue As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownGreen As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownRed As System.Windows.Forms.NumericUpDown
    Friend WithEvents PanelSequence As System.Windows.Forms.Panel
    Friend WithEvents PanelCueList As System.Windows.Forms.Panel
    Friend WithEvents ListViewCue As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderCue As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderName As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' TrackBar.Value is an Integer and throws ArgumentOutOfRangeException outside
    ''' Minimum..Maximum, so any value copied in from the matching NumericUpDown must be converted
    ''' and kept within that range.
    ''' </summary>
    Friend WithEvents TrackBarBlue As System.Windows.Forms.TrackBar
    Friend WithEvents PanelCue As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButtonSuperCue As System.Windows.Forms.ToolBarButton
    Friend WithEvents TrackBarGreen As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarRed As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' A StatusBarPanel shows its text only after it is added to a StatusBar's Panels collection
    ''' and ShowPanels is True; otherwise the bar shows just its own Text.
    ''' </summary>
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ToolBarButtonNew As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonCut As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonCopy As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonPaste As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonSequence As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonCue As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonCueList As System.Windows.Forms.ToolBarButton
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' As a form field, this keeps its value between key events, so once set to True it stays True
    ''' until some code resets it to False.
    ''' </summary>
    Private CtrlKey As Boolean 'Determines Whether the Control Key is down
    ''' <summary>
    ''' Stays Nothing until a ResourceManager is assigned, so no string lookup can run before that.
    ''' </summary>
    Private Language As Resources.ResourceManager
    ''' <summary>
    ''' Color is a structure, so before anything is copied this holds Color.Empty rather than
    ''' Nothing; check for that before pasting.
    ''' </summary>
    Private CopyColor As System.Drawing.Color 'Color which is currently in the Copy Memory
    ''' <summary>
    ''' Both CLStart and CLStop read 0 until they are assigned. If they mark the first and last
    ''' shown step, as their comments say, the window holds CLStop - CLStart + 1 steps: for CLStart
    ''' 3 and CLStop 7, that is five steps.
    ''' </summary>
    Private CLStart As Integer 'Indicates which Cuelist Step is on position 0 in the CueList=Parent-ScrollBar
    ''' <summary>
    ''' Like the other position fields below, this starts at 0 until it is assigned.
    ''' </summary>
    Private CLCopyStart As Integer
    Private CLStop As Integer 'Indicates which Cuelist Step is on the LAST position in the CueList=Parent-ScrollBar
    ''' <summary>
    ''' The copy fields are separate from CLStart and CLStop, so assigning one pair leaves the other
    ''' pair's values unchanged.
    ''' </summary>
    Private CLCopyStop As Integer
    ''' <summary>
    ''' The SC fields repeat the CL set of start, copy start, stop and copy stop. All of them are
    ''' Integers that read 0 until assigned, so a range that was never set looks like the single
    ''' position 0 rather than an empty range.
    ''' </summary>
    Private SCStart As Integer
    Private SCCopyStart As Integer
    Private SCStop As Integer
    Private SCCopyStop As Integer
    ''' <summary>
    ''' As a private instance field, this belongs to one MainDialog instance and is separate from
    ''' the system clipboard reached through System.Windows.Forms.Clipboard, so other applications
    ''' cannot read it from there.
    ''' </summary>
    Private Clipboards As GlobalVariables.ClipboardsValues
    ''' <summary>
    ''' Starts as False until it is set.
    ''' </summary>
    Private Absolute_Update As Boolean
End Class
