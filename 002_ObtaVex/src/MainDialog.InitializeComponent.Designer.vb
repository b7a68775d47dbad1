Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Sie kann mit dem Windows Form-Designer modifiziert werden.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainDialog))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.DataMenu = New System.Windows.Forms.MenuItem()
        Me.MenuItemNew = New System.Windows.Forms.MenuItem()
        Me.MenuItemOpenFile = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItemSave = New System.Windows.Forms.MenuItem()
        Me.MenuItemSaveAs = New System.Windows.Forms.MenuItem()
        Me.MenuItemSaveCue = New System.Windows.Forms.MenuItem()
        Me.MenuItemSaveCueList = New System.Windows.Forms.MenuItem()
        Me.MenuItemSaveSequence = New System.Windows.Forms.MenuItem()
        Me.MenuItemSaveSuperCue = New System.Windows.Forms.MenuItem()
        Me.MenuItemLoad = New System.Windows.Forms.MenuItem()
        Me.MenuItemLoadCue = New System.Windows.Forms.MenuItem()
        Me.MenuItemLoadCueList = New System.Windows.Forms.MenuItem()
        Me.MenuItemLoadSequence = New System.Windows.Forms.MenuItem()
        Me.MenuItemLoadSuperCue = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItemExit = New System.Windows.Forms.MenuItem()
        Me.ModifyMenu = New System.Windows.Forms.MenuItem()
        Me.MenuItemCue = New System.Windows.Forms.MenuItem()
        Me.MenuItemCuelist = New System.Windows.Forms.MenuItem()
        Me.MenuItemSequence = New System.Windows.Forms.MenuItem()
        Me.MenuItemSupercue = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItemCut = New System.Windows.Forms.MenuItem()
        Me.MenuItemCopy = New System.Windows.Forms.MenuItem()
        Me.MenuItemPaste = New System.Windows.Forms.MenuItem()
        Me.MenuItemDelete = New System.Windows.Forms.MenuItem()
        Me.DownloadMenu = New System.Windows.Forms.MenuItem()
        Me.MenuItemDownload = New System.Windows.Forms.MenuItem()
        Me.MenuItemDLAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem27 = New System.Windows.Forms.MenuItem()
        Me.MenuItemDLCues = New System.Windows.Forms.MenuItem()
        Me.MenuItemDLCuelists = New System.Windows.Forms.MenuItem()
        Me.MenuItemDLSequences = New System.Windows.Forms.MenuItem()
        Me.MenuItemDLSupercues = New System.Windows.Forms.MenuItem()
        Me.MenuItemUpload = New System.Windows.Forms.MenuItem()
        Me.MenuItemULAll = New System.Windows.Forms.MenuItem()
        Me.MenuItemULActive = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItemULCues = New System.Windows.Forms.MenuItem()
        Me.MenuItemULActualCue = New System.Windows.Forms.MenuItem()
        Me.MenuItemULAllCues = New System.Windows.Forms.MenuItem()
        Me.MenuItemULCueLists = New System.Windows.Forms.MenuItem()
        Me.MenuItemULActualCuelist = New System.Windows.Forms.MenuItem()
        Me.MenuItemULAllCuelists = New System.Windows.Forms.MenuItem()
        Me.MenuItemULSequences = New System.Windows.Forms.MenuItem()
        Me.MenuItemULActualSequence = New System.Windows.Forms.MenuItem()
        Me.MenuItemULAllSequences = New System.Windows.Forms.MenuItem()
        Me.MenuItemULSuperCues = New System.Windows.Forms.MenuItem()
        Me.MenuItemULActualSupercue = New System.Windows.Forms.MenuItem()
        Me.MenuItemULAllSupercues = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItemRS232 = New System.Windows.Forms.MenuItem()
        Me.MenuItemSpecials = New System.Windows.Forms.MenuItem()
        Me.MenuItemULMapping = New System.Windows.Forms.MenuItem()
        Me.MenuItemDLMapping = New System.Windows.Forms.MenuItem()
        Me.OptionsMenu = New System.Windows.Forms.MenuItem()
        Me.MenuItemAddressMapping = New System.Windows.Forms.MenuItem()
        Me.MenuItemToolbar = New System.Windows.Forms.MenuItem()
        Me.MenuItemSettings = New System.Windows.Forms.MenuItem()
        Me.MenuItemSimulation = New System.Windows.Forms.MenuItem()
        Me.MenuItemChannelSettings = New System.Windows.Forms.MenuItem()
        Me.MenuItemZoom = New System.Windows.Forms.MenuItem()
        Me.MenuItemZoomIn = New System.Windows.Forms.MenuItem()
        Me.MenuItemNormalSize = New System.Windows.Forms.MenuItem()
        Me.MenuItemZoomOut = New System.Windows.Forms.MenuItem()
        Me.MenuItemControl = New System.Windows.Forms.MenuItem()
        Me.Excel = New System.Windows.Forms.MenuItem()
        Me.HelpMenu = New System.Windows.Forms.MenuItem()
        Me.MenuItemInfo = New System.Windows.Forms.MenuItem()
        Me.MenuItemShowHelp = New System.Windows.Forms.MenuItem()
        Me.MenuItemInternet = New System.Windows.Forms.MenuItem()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.PanelCue = New System.Windows.Forms.Panel()
        Me.GroupBoxCue = New System.Windows.Forms.GroupBox()
        Me.CheckBoxCueOnline = New System.Windows.Forms.CheckBox()
        Me.LabelAddress = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxCue = New System.Windows.Forms.TextBox()
        Me.ButtonSelectAll = New System.Windows.Forms.Button()
        Me.GroupBoxMonochrome = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumericUpDownMonochrome = New System.Windows.Forms.NumericUpDown()
        Me.TrackBarMonochrome = New System.Windows.Forms.TrackBar()
        Me.GroupBoxRGB = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownGreen = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownRed = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TrackBarBlue = New System.Windows.Forms.TrackBar()
        Me.TrackBarGreen = New System.Windows.Forms.TrackBar()
        Me.TrackBarRed = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumericUpDownBlue = New System.Windows.Forms.NumericUpDown()
        Me.PanelDevice = New System.Windows.Forms.Panel()
        Me.ListViewCue = New System.Windows.Forms.ListView()
        Me.ColumnHeaderCue = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderName = New System.Windows.Forms.ColumnHeader()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ToolBar = New System.Windows.Forms.ToolBar()
        Me.ToolBarButtonNew = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonOpen = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonSave = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonEmpty1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonSep1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonEmpty2 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonCut = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonCopy = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonPaste = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonDelete = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonEmpty3 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonSep2 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonEmpty4 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonCue = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonCueList = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonSequence = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonSuperCue = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonEmpty5 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarSep3 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonEmpty6 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonPlus = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonMinus = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonEmpty7 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonSep4 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonEmpty8 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonSimulation = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarSep5 = New System.Windows.Forms.ToolBarButton()
        Me.ImageListToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelCueList = New System.Windows.Forms.Panel()
        Me.GroupBoxCLHolding = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownCLHoldSec = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownCLHoldMin = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NumericUpDownCLHoldMs = New System.Windows.Forms.NumericUpDown()
        Me.GroupBoxCLFading = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumericUpDownCLFadeSec = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownCLFadeMin = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownCLFadeMs = New System.Windows.Forms.NumericUpDown()
        Me.ListViewCueListAdd = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ListViewCueList = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBoxCLGlobal = New System.Windows.Forms.GroupBox()
        Me.ButtonAdvanced = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CheckBoxCLBlack = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCLSingle = New System.Windows.Forms.CheckBox()
        Me.NumericUpDownSteps = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxCueList = New System.Windows.Forms.TextBox()
        Me.PanelSuperCue = New System.Windows.Forms.Panel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxSuperCue = New System.Windows.Forms.TextBox()
        Me.CheckBoxSCSingle = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSCBlack = New System.Windows.Forms.CheckBox()
        Me.NumericUpDownSCSteps = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.RadioButtonCueList = New System.Windows.Forms.RadioButton()
        Me.RadioButtonSequence = New System.Windows.Forms.RadioButton()
        Me.ComboBoxCueList = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSequence = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownRepeats = New System.Windows.Forms.NumericUpDown()
        Me.ListViewSuperCue = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ListViewSuperCueSteps = New System.Windows.Forms.ListView()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.PanelSequence = New System.Windows.Forms.Panel()
        Me.GroupBoxTime = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NumericUpDownSeqFadeMin = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownSeqFadeMs = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NumericUpDownSeqFadeSec = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownSeqHoldSec = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownSeqHoldMin = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NumericUpDownSeqHoldMs = New System.Windows.Forms.NumericUpDown()
        Me.GroupBoxGlobal = New System.Windows.Forms.GroupBox()
        Me.ButtonSeqAdvanced = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxSequence = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxSequenceCue = New System.Windows.Forms.TextBox()
        Me.CheckBoxSeqSingle = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSeqBlack = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.NumericUpDownSeqSteps = New System.Windows.Forms.NumericUpDown()
        Me.ListViewSequence = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBoxShift = New System.Windows.Forms.GroupBox()
        Me.RadioButtonBlack = New System.Windows.Forms.RadioButton()
        Me.RadioButtonSnake = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRotate = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumericUpDownSeq1StopAddress = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxSeq1Left = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.NumericUpDownSeq1Start = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.NumericUpDownSeq1Width = New System.Windows.Forms.NumericUpDown()
        Me.StatusBar = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.PanelNew = New System.Windows.Forms.Panel()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ProgressBarSave = New System.Windows.Forms.ProgressBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrorProviderTime = New System.Windows.Forms.ErrorProvider()
        Me.TimerDMX = New System.Windows.Forms.Timer(Me.components)
        Me.PanelCue.SuspendLayout()
        Me.GroupBoxCue.SuspendLayout()
        Me.GroupBoxMonochrome.SuspendLayout()
        CType(Me.NumericUpDownMonochrome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarMonochrome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxRGB.SuspendLayout()
        CType(Me.NumericUpDownGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCueList.SuspendLayout()
        Me.GroupBoxCLHolding.SuspendLayout()
        CType(Me.NumericUpDownCLHoldSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCLHoldMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCLHoldMs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCLFading.SuspendLayout()
        CType(Me.NumericUpDownCLFadeSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCLFadeMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCLFadeMs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCLGlobal.SuspendLayout()
        CType(Me.NumericUpDownSteps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSuperCue.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.NumericUpDownSCSteps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDownRepeats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSequence.SuspendLayout()
        Me.GroupBoxTime.SuspendLayout()
        CType(Me.NumericUpDownSeqFadeMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSeqFadeMs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSeqFadeSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSeqHoldSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSeqHoldMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSeqHoldMs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxGlobal.SuspendLayout()
        CType(Me.NumericUpDownSeqSteps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxShift.SuspendLayout()
        CType(Me.NumericUpDownSeq1StopAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSeq1Start, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSeq1Width, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNew.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.DataMenu, Me.ModifyMenu, Me.DownloadMenu, Me.OptionsMenu, Me.HelpMenu})
        Me.MainMenu1.RightToLeft = CType(resources.GetObject("MainMenu1.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'DataMenu
        '
        Me.DataMenu.Enabled = CType(resources.GetObject("DataMenu.Enabled"), Boolean)
        Me.DataMenu.Index = 0
        Me.DataMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemNew, Me.MenuItemOpenFile, Me.MenuItem2, Me.MenuItemSave, Me.MenuItemSaveAs, Me.MenuItemLoad, Me.MenuItem1, Me.MenuItemExit})
        Me.DataMenu.Shortcut = CType(resources.GetObject("DataMenu.Shortcut"), System.Windows.Forms.Shortcut)
        Me.DataMenu.ShowShortcut = CType(resources.GetObject("DataMenu.ShowShortcut"), Boolean)
        Me.DataMenu.Text = resources.GetString("DataMenu.Text")
        Me.DataMenu.Visible = CType(resources.GetObject("DataMenu.Visible"), Boolean)
        '
        'MenuItemNew
        '
        Me.MenuItemNew.Enabled = CType(resources.GetObject("MenuItemNew.Enabled"), Boolean)
        Me.MenuItemNew.Index = 0
        Me.MenuItemNew.Shortcut = CType(resources.GetObject("MenuItemNew.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemNew.ShowShortcut = CType(resources.GetObject("MenuItemNew.ShowShortcut"), Boolean)
        Me.MenuItemNew.Text = resources.GetString("MenuItemNew.Text")
        Me.MenuItemNew.Visible = CType(resources.GetObject("MenuItemNew.Visible"), Boolean)
        '
        'MenuItemOpenFile
        '
        Me.MenuItemOpenFile.Enabled = CType(resources.GetObject("MenuItemOpenFile.Enabled"), Boolean)
        Me.MenuItemOpenFile.Index = 1
        Me.MenuItemOpenFile.Shortcut = CType(resources.GetObject("MenuItemOpenFile.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemOpenFile.ShowShortcut = CType(resources.GetObject("MenuItemOpenFile.ShowShortcut"), Boolean)
        Me.MenuItemOpenFile.Text = resources.GetString("MenuItemOpenFile.Text")
        Me.MenuItemOpenFile.Visible = CType(resources.GetObject("MenuItemOpenFile.Visible"), Boolean)
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
        Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
        Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
        '
        'MenuItemSave
        '
        Me.MenuItemSave.Enabled = CType(resources.GetObject("MenuItemSave.Enabled"), Boolean)
        Me.MenuItemSave.Index = 3
        Me.MenuItemSave.Shortcut = CType(resources.GetObject("MenuItemSave.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemSave.ShowShortcut = CType(resources.GetObject("MenuItemSave.ShowShortcut"), Boolean)
        Me.MenuItemSave.Text = resources.GetString("MenuItemSave.Text")
        Me.MenuItemSave.Visible = CType(resources.GetObject("MenuItemSave.Visible"), Boolean)
        '
        'MenuItemSaveAs
        '
        Me.MenuItemSaveAs.Enabled = CType(resources.GetObject("MenuItemSaveAs.Enabled"), Boolean)
        Me.MenuItemSaveAs.Index = 4
        Me.MenuItemSaveAs.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemSaveCue, Me.MenuItemSaveCueList, Me.MenuItemSaveSequence, Me.MenuItemSaveSuperCue})
        Me.MenuItemSaveAs.Shortcut = CType(resources.GetObject("MenuItemSaveAs.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemSaveAs.ShowShortcut = CType(resources.GetObject("MenuItemSaveAs.ShowShortcut"), Boolean)
        Me.MenuItemSaveAs.Text = resources.GetString("MenuItemSaveAs.Text")
        Me.MenuItemSaveAs.Visible = CType(resources.GetObject("MenuItemSaveAs.Visible"), Boolean)
        '
        'MenuItemSaveCue
        '
        Me.MenuItemSaveCue.Enabled = CType(resources.GetObject("MenuItemSaveCue.Enabled"), Boolean)
        Me.MenuItemSaveCue.Index = 0
        Me.MenuItemSaveCue.Shortcut = CType(resources.GetObject("MenuItemSaveCue.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemSaveCue.ShowShortcut = CType(resources.GetObject("MenuItemSaveCue.ShowShortcut"), Boolean)
        Me.MenuItemSaveCue.Text = resources.GetString("MenuItemSaveCue.Text")
        Me.MenuItemSaveCue.Visible = CType(resources.GetObject("MenuItemSaveCue.Visible"), Boolean)
        '
        'MenuItemSaveCueList
        '
        Me.MenuItemSaveCueList.Enabled = CType(resources.GetObject("MenuItemSaveCueList.Enabled"), Boolean)
        Me.MenuItemSaveCueList.Index = 1
        Me.MenuItemSaveCueList.Shortcut = CType(resources.GetObject("MenuItemSaveCueList.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemSaveCueList.ShowShortcut = CType(resources.GetObject("MenuItemSaveCueList.ShowShortcut"), Boolean)
        Me.MenuItemSaveCueList.Text = resources.GetString("MenuItemSaveCueList.Text")
        Me.MenuItemSaveCueList.Visible = CType(resources.GetObject("MenuItemSaveCueList.Visible"), Boolean)
        '
        'MenuItemSaveSequence
        '
        Me.MenuItemSaveSequence.Enabled = CType(resources.GetObject("MenuItemSaveSequence.Enabled"), Boolean)
        Me.MenuItemSaveSequence.Index = 2
        Me.MenuItemSaveSequence.Shortcut = CType(resources.GetObject("MenuItemSaveSequence.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemSaveSequence.ShowShortcut = CType(resources.GetObject("MenuItemSaveSequence.ShowShortcut"), Boolean)
        Me.MenuItemSaveSequence.Text = resources.GetString("MenuItemSaveSequence.Text")
        Me.MenuItemSaveSequence.Visible = CType(resources.GetObject("MenuItemSaveSequence.Visible"), Boolean)
        '
        'MenuItemSaveSuperCue
        '
        Me.MenuItemSaveSuperCue.Enabled = CType(resources.GetObject("MenuItemSaveSuperCue.Enabled"), Boolean)
        Me.MenuItemSaveSuperCue.Index = 3
        Me.MenuItemSaveSuperCue.Shortcut = CType(resources.GetObject("MenuItemSaveSuperCue.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemSaveSuperCue.ShowShortcut = CType(resources.GetObject("MenuItemSaveSuperCue.ShowShortcut"), Boolean)
        Me.MenuItemSaveSuperCue.Text = resources.GetString("MenuItemSaveSuperCue.Text")
        Me.MenuItemSaveSuperCue.Visible = CType(resources.GetObject("MenuItemSaveSuperCue.Visible"), Boolean)
        '
        'MenuItemLoad
        '
        Me.MenuItemLoad.Enabled = CType(resources.GetObject("MenuItemLoad.Enabled"), Boolean)
        Me.MenuItemLoad.Index = 5
        Me.MenuItemLoad.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemLoadCue, Me.MenuItemLoadCueList, Me.MenuItemLoadSequence, Me.MenuItemLoadSuperCue})
        Me.MenuItemLoad.Shortcut = CType(resources.GetObject("MenuItemLoad.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemLoad.ShowShortcut = CType(resources.GetObject("MenuItemLoad.ShowShortcut"), Boolean)
        Me.MenuItemLoad.Text = resources.GetString("MenuItemLoad.Text")
        Me.MenuItemLoad.Visible = CType(resources.GetObject("MenuItemLoad.Visible"), Boolean)
        '
        'MenuItemLoadCue
        '
        Me.MenuItemLoadCue.Enabled = CType(resources.GetObject("MenuItemLoadCue.Enabled"), Boolean)
        Me.MenuItemLoadCue.Index = 0
        Me.MenuItemLoadCue.Shortcut = CType(resources.GetObject("MenuItemLoadCue.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemLoadCue.ShowShortcut = CType(resources.GetObject("MenuItemLoadCue.ShowShortcut"), Boolean)
        Me.MenuItemLoadCue.Text = resources.GetString("MenuItemLoadCue.Text")
        Me.MenuItemLoadCue.Visible = CType(resources.GetObject("MenuItemLoadCue.Visible"), Boolean)
        '
        'MenuItemLoadCueList
        '
        Me.MenuItemLoadCueList.Enabled = CType(resources.GetObject("MenuItemLoadCueList.Enabled"), Boolean)
        Me.MenuItemLoadCueList.Index = 1
        Me.MenuItemLoadCueList.Shortcut = CType(resources.GetObject("MenuItemLoadCueList.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemLoadCueList.ShowShortcut = CType(resources.GetObject("MenuItemLoadCueList.ShowShortcut"), Boolean)
        Me.MenuItemLoadCueList.Text = resources.GetString("MenuItemLoadCueList.Text")
        Me.MenuItemLoadCueList.Visible = CType(resources.GetObject("MenuItemLoadCueList.Visible"), Boolean)
        '
        'MenuItemLoadSequence
        '
        Me.MenuItemLoadSequence.Enabled = CType(resources.GetObject("MenuItemLoadSequence.Enabled"), Boolean)
        Me.MenuItemLoadSequence.Index = 2
        Me.MenuItemLoadSequence.Shortcut = CType(resources.GetObject("MenuItemLoadSequence.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemLoadSequence.ShowShortcut = CType(resources.GetObject("MenuItemLoadSequence.ShowShortcut"), Boolean)
        Me.MenuItemLoadSequence.Text = resources.GetString("MenuItemLoadSequence.Text")
        Me.MenuItemLoadSequence.Visible = CType(resources.GetObject("MenuItemLoadSequence.Visible"), Boolean)
        '
        'MenuItemLoadSuperCue
        '
        Me.MenuItemLoadSuperCue.Enabled = CType(resources.GetObject("MenuItemLoadSuperCue.Enabled"), Boolean)
        Me.MenuItemLoadSuperCue.Index = 3
        Me.MenuItemLoadSuperCue.Shortcut = CType(resources.GetObject("MenuItemLoadSuperCue.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemLoadSuperCue.ShowShortcut = CType(resources.GetObject("MenuItemLoadSuperCue.ShowShortcut"), Boolean)
        Me.MenuItemLoadSuperCue.Text = resources.GetString("MenuItemLoadSuperCue.Text")
        Me.MenuItemLoadSuperCue.Visible = CType(resources.GetObject("MenuItemLoadSuperCue.Visible"), Boolean)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
        Me.MenuItem1.Index = 6
        Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
        Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
        Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
        '
        'MenuItemExit
        '
        Me.MenuItemExit.Enabled = CType(resources.GetObject("MenuItemExit.Enabled"), Boolean)
        Me.MenuItemExit.Index = 7
        Me.MenuItemExit.Shortcut = CType(resources.GetObject("MenuItemExit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemExit.ShowShortcut = CType(resources.GetObject("MenuItemExit.ShowShortcut"), Boolean)
        Me.MenuItemExit.Text = resources.GetString("MenuItemExit.Text")
        Me.MenuItemExit.Visible = CType(resources.GetObject("MenuItemExit.Visible"), Boolean)
        '
        'ModifyMenu
        '
        Me.ModifyMenu.Enabled = CType(resources.GetObject("ModifyMenu.Enabled"), Boolean)
        Me.ModifyMenu.Index = 1
        Me.ModifyMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemCue, Me.MenuItemCuelist, Me.MenuItemSequence, Me.MenuItemSupercue, Me.MenuItem7, Me.MenuItemCut, Me.MenuItemCopy, Me.MenuItemPaste, Me.MenuItemDelete})
        Me.ModifyMenu.Shortcut = CType(resources.GetObject("ModifyMenu.Shortcut"), System.Windows.Forms.Shortcut)
        Me.ModifyMenu.ShowShortcut = CType(resources.GetObject("ModifyMenu.ShowShortcut"), Boolean)
        Me.ModifyMenu.Text = resources.GetString("ModifyMenu.Text")
        Me.ModifyMenu.Visible = CType(resources.GetObject("ModifyMenu.Visible"), Boolean)
        '
        'MenuItemCue
        '
        Me.MenuItemCue.Enabled = CType(resources.GetObject("MenuItemCue.Enabled"), Boolean)
        Me.MenuItemCue.Index = 0
        Me.MenuItemCue.Shortcut = CType(resources.GetObject("MenuItemCue.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemCue.ShowShortcut = CType(resources.GetObject("MenuItemCue.ShowShortcut"), Boolean)
        Me.MenuItemCue.Text = resources.GetString("MenuItemCue.Text")
        Me.MenuItemCue.Visible = CType(resources.GetObject("MenuItemCue.Visible"), Boolean)
        '
        'MenuItemCuelist
        '
        Me.MenuItemCuelist.Enabled = CType(resources.GetObject("MenuItemCuelist.Enabled"), Boolean)
        Me.MenuItemCuelist.Index = 1
        Me.MenuItemCuelist.Shortcut = CType(resources.GetObject("MenuItemCuelist.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemCuelist.ShowShortcut = CType(resources.GetObject("MenuItemCuelist.ShowShortcut"), Boolean)
        Me.MenuItemCuelist.Text = resources.GetString("MenuItemCuelist.Text")
        Me.MenuItemCuelist.Visible = CType(resources.GetObject("MenuItemCuelist.Visible"), Boolean)
        '
        'MenuItemSequence
        '
        Me.MenuItemSequence.Enabled = CType(resources.GetObject("MenuItemSequence.Enabled"), Boolean)
        Me.MenuItemSequence.Index = 2
        Me.MenuItemSequence.Shortcut = CType(resources.GetObject("MenuItemSequence.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemSequence.ShowShortcut = CType(resources.GetObject("MenuItemSequence.ShowShortcut"), Boolean)
        Me.MenuItemSequence.Text = resources.GetString("MenuItemSequence.Text")
        Me.MenuItemSequence.Visible = CType(resources.GetObject("MenuItemSequence.Visible"), Boolean)
        '
        'MenuItemSupercue
        '
        Me.MenuItemSupercue.Enabled = CType(resources.GetObject("MenuItemSupercue.Enabled"), Boolean)
        Me.MenuItemSupercue.Index = 3
        Me.MenuItemSupercue.Shortcut = CType(resources.GetObject("MenuItemSupercue.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemSupercue.ShowShortcut = CType(resources.GetObject("MenuItemSupercue.ShowShortcut"), Boolean)
        Me.MenuItemSupercue.Text = resources.GetString("MenuItemSupercue.Text")
        Me.MenuItemSupercue.Visible = CType(resources.GetObject("MenuItemSupercue.Visible"), Boolean)
        '
        'MenuItem7
        '
        Me.MenuItem7.Enabled = CType(resources.GetObject("MenuItem7.Enabled"), Boolean)
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Shortcut = CType(resources.GetObject("MenuItem7.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem7.ShowShortcut = CType(resources.GetObject("MenuItem7.ShowShortcut"), Boolean)
        Me.MenuItem7.Text = resources.GetString("MenuItem7.Text")
        Me.MenuItem7.Visible = CType(resources.GetObject("MenuItem7.Visible"), Boolean)
        '
        'MenuItemCut
        '
        Me.MenuItemCut.Enabled = CType(resources.GetObject("MenuItemCut.Enabled"), Boolean)
        Me.MenuItemCut.Index = 5
        Me.MenuItemCut.Shortcut = CType(resources.GetObject("MenuItemCut.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemCut.ShowShortcut = CType(resources.GetObject("MenuItemCut.ShowShortcut"), Boolean)
        Me.MenuItemCut.Text = resources.GetString("MenuItemCut.Text")
        Me.MenuItemCut.Visible = CType(resources.GetObject("MenuItemCut.Visible"), Boolean)
        '
        'MenuItemCopy
        '
        Me.MenuItemCopy.Enabled = CType(resources.GetObject("MenuItemCopy.Enabled"), Boolean)
        Me.MenuItemCopy.Index = 6
        Me.MenuItemCopy.Shortcut = CType(resources.GetObject("MenuItemCopy.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemCopy.ShowShortcut = CType(resources.GetObject("MenuItemCopy.ShowShortcut"), Boolean)
        Me.MenuItemCopy.Text = resources.GetString("MenuItemCopy.Text")
        Me.MenuItemCopy.Visible = CType(resources.GetObject("MenuItemCopy.Visible"), Boolean)
        '
        'MenuItemPaste
        '
        Me.MenuItemPaste.Enabled = CType(resources.GetObject("MenuItemPaste.Enabled"), Boolean)
        Me.MenuItemPaste.Index = 7
        Me.MenuItemPaste.Shortcut = CType(resources.GetObject("MenuItemPaste.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemPaste.ShowShortcut = CType(resources.GetObject("MenuItemPaste.ShowShortcut"), Boolean)
        Me.MenuItemPaste.Text = resources.GetString("MenuItemPaste.Text")
        Me.MenuItemPaste.Visible = CType(resources.GetObject("MenuItemPaste.Visible"), Boolean)
        '
        'MenuItemDelete
        '
        Me.MenuItemDelete.Enabled = CType(resources.GetObject("MenuItemDelete.Enabled"), Boolean)
        Me.MenuItemDelete.Index = 8
        Me.MenuItemDelete.Shortcut = CType(resources.GetObject("MenuItemDelete.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemDelete.ShowShortcut = CType(resources.GetObject("MenuItemDelete.ShowShortcut"), Boolean)
        Me.MenuItemDelete.Text = resources.GetString("MenuItemDelete.Text")
        Me.MenuItemDelete.Visible = CType(resources.GetObject("MenuItemDelete.Visible"), Boolean)
        '
        'DownloadMenu
        '
        Me.DownloadMenu.Enabled = CType(resources.GetObject("DownloadMenu.Enabled"), Boolean)
        Me.DownloadMenu.Index = 2
        Me.DownloadMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDownload, Me.MenuItemUpload, Me.MenuItem8, Me.MenuItemRS232, Me.MenuItemSpecials})
        Me.DownloadMenu.Shortcut = CType(resources.GetObject("DownloadMenu.Shortcut"), System.Windows.Forms.Shortcut)
        Me.DownloadMenu.ShowShortcut = CType(resources.GetObject("DownloadMenu.ShowShortcut"), Boolean)
        Me.DownloadMenu.Text = resources.GetString("DownloadMenu.Text")
        Me.DownloadMenu.Visible = CType(resources.GetObject("DownloadMenu.Visible"), Boolean)
        '
        'MenuItemDownload
        '
        Me.MenuItemDownload.Enabled = CType(resources.GetObject("MenuItemDownload.Enabled"), Boolean)
        Me.MenuItemDownload.Index = 0
        Me.MenuItemDownload.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDLAll, Me.MenuItem27, Me.MenuItemDLCues, Me.MenuItemDLCuelists, Me.MenuItemDLSequences, Me.MenuItemDLSupercues})
        Me.MenuItemDownload.Shortcut = CType(resources.GetObject("MenuItemDownload.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemDownload.ShowShortcut = CType(resources.GetObject("MenuItemDownload.ShowShortcut"), Boolean)
        Me.MenuItemDownload.Text = resources.GetString("MenuItemDownload.Text")
        Me.MenuItemDownload.Visible = CType(resources.GetObject("MenuItemDownload.Visible"), Boolean)
        '
        'MenuItemDLAll
        '
        Me.MenuItemDLAll.Enabled = CType(resources.GetObject("MenuItemDLAll.Enabled"), Boolean)
        Me.MenuItemDLAll.Index = 0
        Me.MenuItemDLAll.Shortcut = CType(resources.GetObject("MenuItemDLAll.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemDLAll.ShowShortcut = CType(resources.GetObject("MenuItemDLAll.ShowShortcut"), Boolean)
        Me.MenuItemDLAll.Text = resources.GetString("MenuItemDLAll.Text")
        Me.MenuItemDLAll.Visible = CType(resources.GetObject("MenuItemDLAll.Visible"), Boolean)
        '
        'MenuItem27
        '
        Me.MenuItem27.Enabled = CType(resources.GetObject("MenuItem27.Enabled"), Boolean)
        Me.MenuItem27.Index = 1
        Me.MenuItem27.Shortcut = CType(resources.GetObject("MenuItem27.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem27.ShowShortcut = CType(resources.GetObject("MenuItem27.ShowShortcut"), Boolean)
        Me.MenuItem27.Text = resources.GetString("MenuItem27.Text")
        Me.MenuItem27.Visible = CType(resources.GetObject("MenuItem27.Visible"), Boolean)
        '
        'MenuItemDLCues
        '
        Me.MenuItemDLCues.Enabled = CType(resources.GetObject("MenuItemDLCues.Enabled"), Boolean)
        Me.MenuItemDLCues.Index = 2
        Me.MenuItemDLCues.Shortcut = CType(resources.GetObject("MenuItemDLCues.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemDLCues.ShowShortcut = CType(resources.GetObject("MenuItemDLCues.ShowShortcut"), Boolean)
        Me.MenuItemDLCues.Text = resources.GetString("MenuItemDLCues.Text")
        Me.MenuItemDLCues.Visible = CType(resources.GetObject("MenuItemDLCues.Visible"), Boolean)
        '
        'MenuItemDLCuelists
        '
        Me.MenuItemDLCuelists.Enabled = CType(resources.GetObject("MenuItemDLCuelists.Enabled"), Boolean)
        Me.MenuItemDLCuelists.Index = 3
        Me.MenuItemDLCuelists.Shortcut = CType(resources.GetObject("MenuItemDLCuelists.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemDLCuelists.ShowShortcut = CType(resources.GetObject("MenuItemDLCuelists.ShowShortcut"), Boolean)
        Me.MenuItemDLCuelists.Text = resources.GetString("MenuItemDLCuelists.Text")
        Me.MenuItemDLCuelists.Visible = CType(resources.GetObject("MenuItemDLCuelists.Visible"), Boolean)
        '
        'MenuItemDLSequences
        '
        Me.MenuItemDLSequences.Enabled = CType(resources.GetObject("MenuItemDLSequences.Enabled"), Boolean)
        Me.MenuItemDLSequences.Index = 4
        Me.MenuItemDLSequences.Shortcut = CType(resources.GetObject("MenuItemDLSequences.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemDLSequences.ShowShortcut = CType(resources.GetObject("MenuItemDLSequences.ShowShortcut"), Boolean)
        Me.MenuItemDLSequences.Text = resources.GetString("MenuItemDLSequences.Text")
        Me.MenuItemDLSequences.Visible = CType(resources.GetObject("MenuItemDLSequences.Visible"), Boolean)
        '
        'MenuItemDLSupercues
        '
        Me.MenuItemDLSupercues.Enabled = CType(resources.GetObject("MenuItemDLSupercues.Enabled"), Boolean)
        Me.MenuItemDLSupercues.Index = 5
        Me.MenuItemDLSupercues.Shortcut = CType(resources.GetObject("MenuItemDLSupercues.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemDLSupercues.ShowShortcut = CType(resources.GetObject("MenuItemDLSupercues.ShowShortcut"), Boolean)
        Me.MenuItemDLSupercues.Text = resources.GetString("MenuItemDLSupercues.Text")
        Me.MenuItemDLSupercues.Visible = CType(resources.GetObject("MenuItemDLSupercues.Visible"), Boolean)
        '
        'MenuItemUpload
        '
        Me.MenuItemUpload.Enabled = CType(resources.GetObject("MenuItemUpload.Enabled"), Boolean)
        Me.MenuItemUpload.Index = 1
        Me.MenuItemUpload.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemULAll, Me.MenuItemULActive, Me.MenuItem14, Me.MenuItemULCues, Me.MenuItemULCueLists, Me.MenuItemULSequences, Me.MenuItemULSuperCues})
        Me.MenuItemUpload.Shortcut = CType(resources.GetObject("MenuItemUpload.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemUpload.ShowShortcut = CType(resources.GetObject("MenuItemUpload.ShowShortcut"), Boolean)
        Me.MenuItemUpload.Text = resources.GetString("MenuItemUpload.Text")
        Me.MenuItemUpload.Visible = CType(resources.GetObject("MenuItemUpload.Visible"), Boolean)
        '
        'MenuItemULAll
        '
        Me.MenuItemULAll.Enabled = CType(resources.GetObject("MenuItemULAll.Enabled"), Boolean)
        Me.MenuItemULAll.Index = 0
        Me.MenuItemULAll.Shortcut = CType(resources.GetObject("MenuItemULAll.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULAll.ShowShortcut = CType(resources.GetObject("MenuItemULAll.ShowShortcut"), Boolean)
        Me.MenuItemULAll.Text = resources.GetString("MenuItemULAll.Text")
        Me.MenuItemULAll.Visible = CType(resources.GetObject("MenuItemULAll.Visible"), Boolean)
        '
        'MenuItemULActive
        '
        Me.MenuItemULActive.Enabled = CType(resources.GetObject("MenuItemULActive.Enabled"), Boolean)
        Me.MenuItemULActive.Index = 1
        Me.MenuItemULActive.Shortcut = CType(resources.GetObject("MenuItemULActive.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULActive.ShowShortcut = CType(resources.GetObject("MenuItemULActive.ShowShortcut"), Boolean)
        Me.MenuItemULActive.Text = resources.GetString("MenuItemULActive.Text")
        Me.MenuItemULActive.Visible = CType(resources.GetObject("MenuItemULActive.Visible"), Boolean)
        '
        'MenuItem14
        '
        Me.MenuItem14.Enabled = CType(resources.GetObject("MenuItem14.Enabled"), Boolean)
        Me.MenuItem14.Index = 2
        Me.MenuItem14.Shortcut = CType(resources.GetObject("MenuItem14.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem14.ShowShortcut = CType(resources.GetObject("MenuItem14.ShowShortcut"), Boolean)
        Me.MenuItem14.Text = resources.GetString("MenuItem14.Text")
        Me.MenuItem14.Visible = CType(resources.GetObject("MenuItem14.Visible"), Boolean)
        '
        'MenuItemULCues
        '
        Me.MenuItemULCues.Enabled = CType(resources.GetObject("MenuItemULCues.Enabled"), Boolean)
        Me.MenuItemULCues.Index = 3
        Me.MenuItemULCues.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemULActualCue, Me.MenuItemULAllCues})
        Me.MenuItemULCues.Shortcut = CType(resources.GetObject("MenuItemULCues.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULCues.ShowShortcut = CType(resources.GetObject("MenuItemULCues.ShowShortcut"), Boolean)
        Me.MenuItemULCues.Text = resources.GetString("MenuItemULCues.Text")
        Me.MenuItemULCues.Visible = CType(resources.GetObject("MenuItemULCues.Visible"), Boolean)
        '
        'MenuItemULActualCue
        '
        Me.MenuItemULActualCue.Enabled = CType(resources.GetObject("MenuItemULActualCue.Enabled"), Boolean)
        Me.MenuItemULActualCue.Index = 0
        Me.MenuItemULActualCue.Shortcut = CType(resources.GetObject("MenuItemULActualCue.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULActualCue.ShowShortcut = CType(resources.GetObject("MenuItemULActualCue.ShowShortcut"), Boolean)
        Me.MenuItemULActualCue.Text = resources.GetString("MenuItemULActualCue.Text")
        Me.MenuItemULActualCue.Visible = CType(resources.GetObject("MenuItemULActualCue.Visible"), Boolean)
        '
        'MenuItemULAllCues
        '
        Me.MenuItemULAllCues.Enabled = CType(resources.GetObject("MenuItemULAllCues.Enabled"), Boolean)
        Me.MenuItemULAllCues.Index = 1
        Me.MenuItemULAllCues.Shortcut = CType(resources.GetObject("MenuItemULAllCues.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULAllCues.ShowShortcut = CType(resources.GetObject("MenuItemULAllCues.ShowShortcut"), Boolean)
        Me.MenuItemULAllCues.Text = resources.GetString("MenuItemULAllCues.Text")
        Me.MenuItemULAllCues.Visible = CType(resources.GetObject("MenuItemULAllCues.Visible"), Boolean)
        '
        'MenuItemULCueLists
        '
        Me.MenuItemULCueLists.Enabled = CType(resources.GetObject("MenuItemULCueLists.Enabled"), Boolean)
        Me.MenuItemULCueLists.Index = 4
        Me.MenuItemULCueLists.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemULActualCuelist, Me.MenuItemULAllCuelists})
        Me.MenuItemULCueLists.Shortcut = CType(resources.GetObject("MenuItemULCueLists.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULCueLists.ShowShortcut = CType(resources.GetObject("MenuItemULCueLists.ShowShortcut"), Boolean)
        Me.MenuItemULCueLists.Text = resources.GetString("MenuItemULCueLists.Text")
        Me.MenuItemULCueLists.Visible = CType(resources.GetObject("MenuItemULCueLists.Visible"), Boolean)
        '
        'MenuItemULActualCuelist
        '
        Me.MenuItemULActualCuelist.Enabled = CType(resources.GetObject("MenuItemULActualCuelist.Enabled"), Boolean)
        Me.MenuItemULActualCuelist.Index = 0
        Me.MenuItemULActualCuelist.Shortcut = CType(resources.GetObject("MenuItemULActualCuelist.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULActualCuelist.ShowShortcut = CType(resources.GetObject("MenuItemULActualCuelist.ShowShortcut"), Boolean)
        Me.MenuItemULActualCuelist.Text = resources.GetString("MenuItemULActualCuelist.Text")
        Me.MenuItemULActualCuelist.Visible = CType(resources.GetObject("MenuItemULActualCuelist.Visible"), Boolean)
        '
        'MenuItemULAllCuelists
        '
        Me.MenuItemULAllCuelists.Enabled = CType(resources.GetObject("MenuItemULAllCuelists.Enabled"), Boolean)
        Me.MenuItemULAllCuelists.Index = 1
        Me.MenuItemULAllCuelists.Shortcut = CType(resources.GetObject("MenuItemULAllCuelists.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULAllCuelists.ShowShortcut = CType(resources.GetObject("MenuItemULAllCuelists.ShowShortcut"), Boolean)
        Me.MenuItemULAllCuelists.Text = resources.GetString("MenuItemULAllCuelists.Text")
        Me.MenuItemULAllCuelists.Visible = CType(resources.GetObject("MenuItemULAllCuelists.Visible"), Boolean)
        '
        'MenuItemULSequences
        '
        Me.MenuItemULSequences.Enabled = CType(resources.GetObject("MenuItemULSequences.Enabled"), Boolean)
        Me.MenuItemULSequences.Index = 5
        Me.MenuItemULSequences.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemULActualSequence, Me.MenuItemULAllSequences})
        Me.MenuItemULSequences.Shortcut = CType(resources.GetObject("MenuItemULSequences.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULSequences.ShowShortcut = CType(resources.GetObject("MenuItemULSequences.ShowShortcut"), Boolean)
        Me.MenuItemULSequences.Text = resources.GetString("MenuItemULSequences.Text")
        Me.MenuItemULSequences.Visible = CType(resources.GetObject("MenuItemULSequences.Visible"), Boolean)
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
        Call Me.InitializeComponentPart6()
        Call Me.InitializeComponentPart7()
        Call Me.InitializeComponentPart8()
        Call Me.InitializeComponentPart9()
        Call Me.InitializeComponentPart10()
    End Sub
#End Region
End Class
