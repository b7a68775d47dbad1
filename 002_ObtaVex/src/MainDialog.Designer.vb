Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainDialog))
        '
        'MenuItemULActualSequence
        '
        Me.MenuItemULActualSequence.Enabled = CType(resources.GetObject("MenuItemULActualSequence.Enabled"), Boolean)
        Me.MenuItemULActualSequence.Index = 0
        Me.MenuItemULActualSequence.Shortcut = CType(resources.GetObject("MenuItemULActualSequence.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULActualSequence.ShowShortcut = CType(resources.GetObject("MenuItemULActualSequence.ShowShortcut"), Boolean)
        Me.MenuItemULActualSequence.Text = resources.GetString("MenuItemULActualSequence.Text")
        Me.MenuItemULActualSequence.Visible = CType(resources.GetObject("MenuItemULActualSequence.Visible"), Boolean)
        '
        'MenuItemULAllSequences
        '
        Me.MenuItemULAllSequences.Enabled = CType(resources.GetObject("MenuItemULAllSequences.Enabled"), Boolean)
        Me.MenuItemULAllSequences.Index = 1
        Me.MenuItemULAllSequences.Shortcut = CType(resources.GetObject("MenuItemULAllSequences.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULAllSequences.ShowShortcut = CType(resources.GetObject("MenuItemULAllSequences.ShowShortcut"), Boolean)
        Me.MenuItemULAllSequences.Text = resources.GetString("MenuItemULAllSequences.Text")
        Me.MenuItemULAllSequences.Visible = CType(resources.GetObject("MenuItemULAllSequences.Visible"), Boolean)
        '
        'MenuItemULSuperCues
        '
        Me.MenuItemULSuperCues.Enabled = CType(resources.GetObject("MenuItemULSuperCues.Enabled"), Boolean)
        Me.MenuItemULSuperCues.Index = 6
        Me.MenuItemULSuperCues.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemULActualSupercue, Me.MenuItemULAllSupercues})
        Me.MenuItemULSuperCues.Shortcut = CType(resources.GetObject("MenuItemULSuperCues.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULSuperCues.ShowShortcut = CType(resources.GetObject("MenuItemULSuperCues.ShowShortcut"), Boolean)
        Me.MenuItemULSuperCues.Text = resources.GetString("MenuItemULSuperCues.Text")
        Me.MenuItemULSuperCues.Visible = CType(resources.GetObject("MenuItemULSuperCues.Visible"), Boolean)
        '
        'MenuItemULActualSupercue
        '
        Me.MenuItemULActualSupercue.Enabled = CType(resources.GetObject("MenuItemULActualSupercue.Enabled"), Boolean)
        Me.MenuItemULActualSupercue.Index = 0
        Me.MenuItemULActualSupercue.Shortcut = CType(resources.GetObject("MenuItemULActualSupercue.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULActualSupercue.ShowShortcut = CType(resources.GetObject("MenuItemULActualSupercue.ShowShortcut"), Boolean)
        Me.MenuItemULActualSupercue.Text = resources.GetString("MenuItemULActualSupercue.Text")
        Me.MenuItemULActualSupercue.Visible = CType(resources.GetObject("MenuItemULActualSupercue.Visible"), Boolean)
        '
        'MenuItemULAllSupercues
        '
        Me.MenuItemULAllSupercues.Enabled = CType(resources.GetObject("MenuItemULAllSupercues.Enabled"), Boolean)
        Me.MenuItemULAllSupercues.Index = 1
        Me.MenuItemULAllSupercues.Shortcut = CType(resources.GetObject("MenuItemULAllSupercues.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULAllSupercues.ShowShortcut = CType(resources.GetObject("MenuItemULAllSupercues.ShowShortcut"), Boolean)
        Me.MenuItemULAllSupercues.Text = resources.GetString("MenuItemULAllSupercues.Text")
        Me.MenuItemULAllSupercues.Visible = CType(resources.GetObject("MenuItemULAllSupercues.Visible"), Boolean)
        '
        'MenuItem8
        '
        Me.MenuItem8.Enabled = CType(resources.GetObject("MenuItem8.Enabled"), Boolean)
        Me.MenuItem8.Index = 2
        Me.MenuItem8.Shortcut = CType(resources.GetObject("MenuItem8.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem8.ShowShortcut = CType(resources.GetObject("MenuItem8.ShowShortcut"), Boolean)
        Me.MenuItem8.Text = resources.GetString("MenuItem8.Text")
        Me.MenuItem8.Visible = CType(resources.GetObject("MenuItem8.Visible"), Boolean)
        '
        'MenuItemRS232
        '
        Me.MenuItemRS232.Enabled = CType(resources.GetObject("MenuItemRS232.Enabled"), Boolean)
        Me.MenuItemRS232.Index = 3
        Me.MenuItemRS232.MdiList = True
        Me.MenuItemRS232.Shortcut = CType(resources.GetObject("MenuItemRS232.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemRS232.ShowShortcut = CType(resources.GetObject("MenuItemRS232.ShowShortcut"), Boolean)
        Me.MenuItemRS232.Text = resources.GetString("MenuItemRS232.Text")
        Me.MenuItemRS232.Visible = CType(resources.GetObject("MenuItemRS232.Visible"), Boolean)
        '
        'MenuItemSpecials
        '
        Me.MenuItemSpecials.Enabled = CType(resources.GetObject("MenuItemSpecials.Enabled"), Boolean)
        Me.MenuItemSpecials.Index = 4
        Me.MenuItemSpecials.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemULMapping, Me.MenuItemDLMapping})
        Me.MenuItemSpecials.Shortcut = CType(resources.GetObject("MenuItemSpecials.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemSpecials.ShowShortcut = CType(resources.GetObject("MenuItemSpecials.ShowShortcut"), Boolean)
        Me.MenuItemSpecials.Text = resources.GetString("MenuItemSpecials.Text")
        Me.MenuItemSpecials.Visible = CType(resources.GetObject("MenuItemSpecials.Visible"), Boolean)
        '
        'MenuItemULMapping
        '
        Me.MenuItemULMapping.Enabled = CType(resources.GetObject("MenuItemULMapping.Enabled"), Boolean)
        Me.MenuItemULMapping.Index = 0
        Me.MenuItemULMapping.Shortcut = CType(resources.GetObject("MenuItemULMapping.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemULMapping.ShowShortcut = CType(resources.GetObject("MenuItemULMapping.ShowShortcut"), Boolean)
        Me.MenuItemULMapping.Text = resources.GetString("MenuItemULMapping.Text")
        Me.MenuItemULMapping.Visible = CType(resources.GetObject("MenuItemULMapping.Visible"), Boolean)
        '
        'MenuItemDLMapping
        '
        Me.MenuItemDLMapping.Enabled = CType(resources.GetObject("MenuItemDLMapping.Enabled"), Boolean)
        Me.MenuItemDLMapping.Index = 1
        Me.MenuItemDLMapping.Shortcut = CType(resources.GetObject("MenuItemDLMapping.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemDLMapping.ShowShortcut = CType(resources.GetObject("MenuItemDLMapping.ShowShortcut"), Boolean)
        Me.MenuItemDLMapping.Text = resources.GetString("MenuItemDLMapping.Text")
        Me.MenuItemDLMapping.Visible = CType(resources.GetObject("MenuItemDLMapping.Visible"), Boolean)
        '
        'OptionsMenu
        '
        Me.OptionsMenu.Enabled = CType(resources.GetObject("OptionsMenu.Enabled"), Boolean)
        Me.OptionsMenu.Index = 3
        Me.OptionsMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemAddressMapping, Me.MenuItemToolbar, Me.MenuItemSettings, Me.MenuItemSimulation, Me.MenuItemChannelSettings, Me.MenuItemZoom, Me.MenuItemControl, Me.Excel})
        Me.OptionsMenu.Shortcut = CType(resources.GetObject("OptionsMenu.Shortcut"), System.Windows.Forms.Shortcut)
        Me.OptionsMenu.ShowShortcut = CType(resources.GetObject("OptionsMenu.ShowShortcut"), Boolean)
        Me.OptionsMenu.Text = resources.GetString("OptionsMenu.Text")
        Me.OptionsMenu.Visible = CType(resources.GetObject("OptionsMenu.Visible"), Boolean)
        '
        'MenuItemAddressMapping
        '
        Me.MenuItemAddressMapping.Enabled = CType(resources.GetObject("MenuItemAddressMapping.Enabled"), Boolean)
        Me.MenuItemAddressMapping.Index = 0
        Me.MenuItemAddressMapping.Shortcut = CType(resources.GetObject("MenuItemAddressMapping.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemAddressMapping.ShowShortcut = CType(resources.GetObject("MenuItemAddressMapping.ShowShortcut"), Boolean)
        Me.MenuItemAddressMapping.Text = resources.GetString("MenuItemAddressMapping.Text")
        Me.MenuItemAddressMapping.Visible = CType(resources.GetObject("MenuItemAddressMapping.Visible"), Boolean)
        '
        'MenuItemToolbar
        '
        Me.MenuItemToolbar.Checked = True
        Me.MenuItemToolbar.Enabled = CType(resources.GetObject("MenuItemToolbar.Enabled"), Boolean)
        Me.MenuItemToolbar.Index = 1
        Me.MenuItemToolbar.Shortcut = CType(resources.GetObject("MenuItemToolbar.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemToolbar.ShowShortcut = CType(resources.GetObject("MenuItemToolbar.ShowShortcut"), Boolean)
        Me.MenuItemToolbar.Text = resources.GetString("MenuItemToolbar.Text")
        Me.MenuItemToolbar.Visible = CType(resources.GetObject("MenuItemToolbar.Visible"), Boolean)
        '
        'MenuItemSettings
        '
        Me.MenuItemSettings.Enabled = CType(resources.GetObject("MenuItemSettings.Enabled"), Boolean)
        Me.MenuItemSettings.Index = 2
        Me.MenuItemSettings.Shortcut = CType(resources.GetObject("MenuItemSettings.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemSettings.ShowShortcut = CType(resources.GetObject("MenuItemSettings.ShowShortcut"), Boolean)
        Me.MenuItemSettings.Text = resources.GetString("MenuItemSettings.Text")
        Me.MenuItemSettings.Visible = CType(resources.GetObject("MenuItemSettings.Visible"), Boolean)
        '
        'MenuItemSimulation
        '
        Me.MenuItemSimulation.Enabled = CType(resources.GetObject("MenuItemSimulation.Enabled"), Boolean)
        Me.MenuItemSimulation.Index = 3
        Me.MenuItemSimulation.Shortcut = CType(resources.GetObject("MenuItemSimulation.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemSimulation.ShowShortcut = CType(resources.GetObject("MenuItemSimulation.ShowShortcut"), Boolean)
        Me.MenuItemSimulation.Text = resources.GetString("MenuItemSimulation.Text")
        Me.MenuItemSimulation.Visible = CType(resources.GetObject("MenuItemSimulation.Visible"), Boolean)
        '
        'MenuItemChannelSettings
        '
        Me.MenuItemChannelSettings.Enabled = CType(resources.GetObject("MenuItemChannelSettings.Enabled"), Boolean)
        Me.MenuItemChannelSettings.Index = 4
        Me.MenuItemChannelSettings.Shortcut = CType(resources.GetObject("MenuItemChannelSettings.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemChannelSettings.ShowShortcut = CType(resources.GetObject("MenuItemChannelSettings.ShowShortcut"), Boolean)
        Me.MenuItemChannelSettings.Text = resources.GetString("MenuItemChannelSettings.Text")
        Me.MenuItemChannelSettings.Visible = CType(resources.GetObject("MenuItemChannelSettings.Visible"), Boolean)
        '
        'MenuItemZoom
        '
        Me.MenuItemZoom.Enabled = CType(resources.GetObject("MenuItemZoom.Enabled"), Boolean)
        Me.MenuItemZoom.Index = 5
        Me.MenuItemZoom.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemZoomIn, Me.MenuItemNormalSize, Me.MenuItemZoomOut})
        Me.MenuItemZoom.Shortcut = CType(resources.GetObject("MenuItemZoom.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemZoom.ShowShortcut = CType(resources.GetObject("MenuItemZoom.ShowShortcut"), Boolean)
        Me.MenuItemZoom.Text = resources.GetString("MenuItemZoom.Text")
        Me.MenuItemZoom.Visible = CType(resources.GetObject("MenuItemZoom.Visible"), Boolean)
        '
        'MenuItemZoomIn
        '
        Me.MenuItemZoomIn.Enabled = CType(resources.GetObject("MenuItemZoomIn.Enabled"), Boolean)
        Me.MenuItemZoomIn.Index = 0
        Me.MenuItemZoomIn.Shortcut = CType(resources.GetObject("MenuItemZoomIn.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemZoomIn.ShowShortcut = CType(resources.GetObject("MenuItemZoomIn.ShowShortcut"), Boolean)
        Me.MenuItemZoomIn.Text = resources.GetString("MenuItemZoomIn.Text")
        Me.MenuItemZoomIn.Visible = CType(resources.GetObject("MenuItemZoomIn.Visible"), Boolean)
        '
        'MenuItemNormalSize
        '
        Me.MenuItemNormalSize.Enabled = CType(resources.GetObject("MenuItemNormalSize.Enabled"), Boolean)
        Me.MenuItemNormalSize.Index = 1
        Me.MenuItemNormalSize.Shortcut = CType(resources.GetObject("MenuItemNormalSize.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemNormalSize.ShowShortcut = CType(resources.GetObject("MenuItemNormalSize.ShowShortcut"), Boolean)
        Me.MenuItemNormalSize.Text = resources.GetString("MenuItemNormalSize.Text")
        Me.MenuItemNormalSize.Visible = CType(resources.GetObject("MenuItemNormalSize.Visible"), Boolean)
        '
        'MenuItemZoomOut
        '
        Me.MenuItemZoomOut.Enabled = CType(resources.GetObject("MenuItemZoomOut.Enabled"), Boolean)
        Me.MenuItemZoomOut.Index = 2
        Me.MenuItemZoomOut.Shortcut = CType(resources.GetObject("MenuItemZoomOut.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemZoomOut.ShowShortcut = CType(resources.GetObject("MenuItemZoomOut.ShowShortcut"), Boolean)
        Me.MenuItemZoomOut.Text = resources.GetString("MenuItemZoomOut.Text")
        Me.MenuItemZoomOut.Visible = CType(resources.GetObject("MenuItemZoomOut.Visible"), Boolean)
        '
        'MenuItemControl
        '
        Me.MenuItemControl.Enabled = CType(resources.GetObject("MenuItemControl.Enabled"), Boolean)
        Me.MenuItemControl.Index = 6
        Me.MenuItemControl.Shortcut = CType(resources.GetObject("MenuItemControl.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemControl.ShowShortcut = CType(resources.GetObject("MenuItemControl.ShowShortcut"), Boolean)
        Me.MenuItemControl.Text = resources.GetString("MenuItemControl.Text")
        Me.MenuItemControl.Visible = CType(resources.GetObject("MenuItemControl.Visible"), Boolean)
        '
        'Excel
        '
        Me.Excel.Enabled = CType(resources.GetObject("Excel.Enabled"), Boolean)
        Me.Excel.Index = 7
        Me.Excel.Shortcut = CType(resources.GetObject("Excel.Shortcut"), System.Windows.Forms.Shortcut)
        Me.Excel.ShowShortcut = CType(resources.GetObject("Excel.ShowShortcut"), Boolean)
        Me.Excel.Text = resources.GetString("Excel.Text")
        Me.Excel.Visible = CType(resources.GetObject("Excel.Visible"), Boolean)
        '
        'HelpMenu
        '
        Me.HelpMenu.Enabled = CType(resources.GetObject("HelpMenu.Enabled"), Boolean)
        Me.HelpMenu.Index = 4
        Me.HelpMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemInfo, Me.MenuItemShowHelp, Me.MenuItemInternet})
        Me.HelpMenu.Shortcut = CType(resources.GetObject("HelpMenu.Shortcut"), System.Windows.Forms.Shortcut)
        Me.HelpMenu.ShowShortcut = CType(resources.GetObject("HelpMenu.ShowShortcut"), Boolean)
        Me.HelpMenu.Text = resources.GetString("HelpMenu.Text")
        Me.HelpMenu.Visible = CType(resources.GetObject("HelpMenu.Visible"), Boolean)
        '
        'MenuItemInfo
        '
        Me.MenuItemInfo.Enabled = CType(resources.GetObject("MenuItemInfo.Enabled"), Boolean)
        Me.MenuItemInfo.Index = 0
        Me.MenuItemInfo.Shortcut = CType(resources.GetObject("MenuItemInfo.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemInfo.ShowShortcut = CType(resources.GetObject("MenuItemInfo.ShowShortcut"), Boolean)
        Me.MenuItemInfo.Text = resources.GetString("MenuItemInfo.Text")
        Me.MenuItemInfo.Visible = CType(resources.GetObject("MenuItemInfo.Visible"), Boolean)
        '
        'MenuItemShowHelp
        '
        Me.MenuItemShowHelp.Enabled = CType(resources.GetObject("MenuItemShowHelp.Enabled"), Boolean)
        Me.MenuItemShowHelp.Index = 1
        Me.MenuItemShowHelp.Shortcut = CType(resources.GetObject("MenuItemShowHelp.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemShowHelp.ShowShortcut = CType(resources.GetObject("MenuItemShowHelp.ShowShortcut"), Boolean)
        Me.MenuItemShowHelp.Text = resources.GetString("MenuItemShowHelp.Text")
        Me.MenuItemShowHelp.Visible = CType(resources.GetObject("MenuItemShowHelp.Visible"), Boolean)
        '
        'MenuItemInternet
        '
        Me.MenuItemInternet.Enabled = CType(resources.GetObject("MenuItemInternet.Enabled"), Boolean)
        Me.MenuItemInternet.Index = 2
        Me.MenuItemInternet.Shortcut = CType(resources.GetObject("MenuItemInternet.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemInternet.ShowShortcut = CType(resources.GetObject("MenuItemInternet.ShowShortcut"), Boolean)
        Me.MenuItemInternet.Text = resources.GetString("MenuItemInternet.Text")
        Me.MenuItemInternet.Visible = CType(resources.GetObject("MenuItemInternet.Visible"), Boolean)
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = resources.GetString("OpenFileDialog.Filter")
        Me.OpenFileDialog.Title = resources.GetString("OpenFileDialog.Title")
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.Filter = resources.GetString("SaveFileDialog.Filter")
        Me.SaveFileDialog.Title = resources.GetString("SaveFileDialog.Title")
        '
        'PanelCue
        '
        Me.PanelCue.AccessibleDescription = resources.GetString("PanelCue.AccessibleDescription")
        Me.PanelCue.AccessibleName = resources.GetString("PanelCue.AccessibleName")
        Me.PanelCue.Anchor = CType(resources.GetObject("PanelCue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PanelCue.AutoScroll = CType(resources.GetObject("PanelCue.AutoScroll"), Boolean)
        Me.PanelCue.AutoScrollMargin = CType(resources.GetObject("PanelCue.AutoScrollMargin"), System.Drawing.Size)
        Me.PanelCue.AutoScrollMinSize = CType(resources.GetObject("PanelCue.AutoScrollMinSize"), System.Drawing.Size)
        Me.PanelCue.BackgroundImage = CType(resources.GetObject("PanelCue.BackgroundImage"), System.Drawing.Image)
        Me.PanelCue.Controls.Add(Me.GroupBoxCue)
        Me.PanelCue.Controls.Add(Me.GroupBoxMonochrome)
        Me.PanelCue.Controls.Add(Me.GroupBoxRGB)
        Me.PanelCue.Controls.Add(Me.PanelDevice)
        Me.PanelCue.Dock = CType(resources.GetObject("PanelCue.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelCue.Enabled = CType(resources.GetObject("PanelCue.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.PanelCue, resources.GetString("PanelCue.Error"))
        Me.PanelCue.Font = CType(resources.GetObject("PanelCue.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.PanelCue, CType(resources.GetObject("PanelCue.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.PanelCue, CType(resources.GetObject("PanelCue.IconPadding"), Integer))
        Me.PanelCue.ImeMode = CType(resources.GetObject("PanelCue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PanelCue.Location = CType(resources.GetObject("PanelCue.Location"), System.Drawing.Point)
        Me.PanelCue.Name = "PanelCue"
        Me.PanelCue.RightToLeft = CType(resources.GetObject("PanelCue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PanelCue.Size = CType(resources.GetObject("PanelCue.Size"), System.Drawing.Size)
        Me.PanelCue.TabIndex = CType(resources.GetObject("PanelCue.TabIndex"), Integer)
        Me.PanelCue.Text = resources.GetString("PanelCue.Text")
        Me.ToolTip.SetToolTip(Me.PanelCue, resources.GetString("PanelCue.ToolTip"))
        Me.PanelCue.Visible = CType(resources.GetObject("PanelCue.Visible"), Boolean)
        '
        'GroupBoxCue
        '
        Me.GroupBoxCue.AccessibleDescription = resources.GetString("GroupBoxCue.AccessibleDescription")
        Me.GroupBoxCue.AccessibleName = resources.GetString("GroupBoxCue.AccessibleName")
        Me.GroupBoxCue.Anchor = CType(resources.GetObject("GroupBoxCue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxCue.BackgroundImage = CType(resources.GetObject("GroupBoxCue.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxCue.Controls.Add(Me.CheckBoxCueOnline)
        Me.GroupBoxCue.Controls.Add(Me.LabelAddress)
        Me.GroupBoxCue.Controls.Add(Me.Label36)
        Me.GroupBoxCue.Controls.Add(Me.Label28)
        Me.GroupBoxCue.Controls.Add(Me.TextBoxCue)
        Me.GroupBoxCue.Controls.Add(Me.ButtonSelectAll)
        Me.GroupBoxCue.Dock = CType(resources.GetObject("GroupBoxCue.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxCue.Enabled = CType(resources.GetObject("GroupBoxCue.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.GroupBoxCue, resources.GetString("GroupBoxCue.Error"))
        Me.GroupBoxCue.Font = CType(resources.GetObject("GroupBoxCue.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.GroupBoxCue, CType(resources.GetObject("GroupBoxCue.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.GroupBoxCue, CType(resources.GetObject("GroupBoxCue.IconPadding"), Integer))
        Me.GroupBoxCue.ImeMode = CType(resources.GetObject("GroupBoxCue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxCue.Location = CType(resources.GetObject("GroupBoxCue.Location"), System.Drawing.Point)
        Me.GroupBoxCue.Name = "GroupBoxCue"
        Me.GroupBoxCue.RightToLeft = CType(resources.GetObject("GroupBoxCue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxCue.Size = CType(resources.GetObject("GroupBoxCue.Size"), System.Drawing.Size)
        Me.GroupBoxCue.TabIndex = CType(resources.GetObject("GroupBoxCue.TabIndex"), Integer)
        Me.GroupBoxCue.TabStop = False
        Me.GroupBoxCue.Text = resources.GetString("GroupBoxCue.Text")
        Me.ToolTip.SetToolTip(Me.GroupBoxCue, resources.GetString("GroupBoxCue.ToolTip"))
        Me.GroupBoxCue.Visible = CType(resources.GetObject("GroupBoxCue.Visible"), Boolean)
        '
        'CheckBoxCueOnline
        '
        Me.CheckBoxCueOnline.AccessibleDescription = resources.GetString("CheckBoxCueOnline.AccessibleDescription")
        Me.CheckBoxCueOnline.AccessibleName = resources.GetString("CheckBoxCueOnline.AccessibleName")
        Me.CheckBoxCueOnline.Anchor = CType(resources.GetObject("CheckBoxCueOnline.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxCueOnline.Appearance = CType(resources.GetObject("CheckBoxCueOnline.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxCueOnline.BackgroundImage = CType(resources.GetObject("CheckBoxCueOnline.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxCueOnline.CheckAlign = CType(resources.GetObject("CheckBoxCueOnline.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxCueOnline.Dock = CType(resources.GetObject("CheckBoxCueOnline.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxCueOnline.Enabled = CType(resources.GetObject("CheckBoxCueOnline.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.CheckBoxCueOnline, resources.GetString("CheckBoxCueOnline.Error"))
        Me.CheckBoxCueOnline.FlatStyle = CType(resources.GetObject("CheckBoxCueOnline.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxCueOnline.Font = CType(resources.GetObject("CheckBoxCueOnline.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.CheckBoxCueOnline, CType(resources.GetObject("CheckBoxCueOnline.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.CheckBoxCueOnline, CType(resources.GetObject("CheckBoxCueOnline.IconPadding"), Integer))
        Me.CheckBoxCueOnline.Image = CType(resources.GetObject("CheckBoxCueOnline.Image"), System.Drawing.Image)
        Me.CheckBoxCueOnline.ImageAlign = CType(resources.GetObject("CheckBoxCueOnline.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxCueOnline.ImageIndex = CType(resources.GetObject("CheckBoxCueOnline.ImageIndex"), Integer)
        Me.CheckBoxCueOnline.ImeMode = CType(resources.GetObject("CheckBoxCueOnline.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxCueOnline.Location = CType(resources.GetObject("CheckBoxCueOnline.Location"), System.Drawing.Point)
        Me.CheckBoxCueOnline.Name = "CheckBoxCueOnline"
        Me.CheckBoxCueOnline.RightToLeft = CType(resources.GetObject("CheckBoxCueOnline.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxCueOnline.Size = CType(resources.GetObject("CheckBoxCueOnline.Size"), System.Drawing.Size)
        Me.CheckBoxCueOnline.TabIndex = CType(resources.GetObject("CheckBoxCueOnline.TabIndex"), Integer)
        Me.CheckBoxCueOnline.Text = resources.GetString("CheckBoxCueOnline.Text")
        Me.CheckBoxCueOnline.TextAlign = CType(resources.GetObject("CheckBoxCueOnline.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.CheckBoxCueOnline, resources.GetString("CheckBoxCueOnline.ToolTip"))
        Me.CheckBoxCueOnline.Visible = CType(resources.GetObject("CheckBoxCueOnline.Visible"), Boolean)
        '
        'LabelAddress
        '
        Me.LabelAddress.AccessibleDescription = resources.GetString("LabelAddress.AccessibleDescription")
        Me.LabelAddress.AccessibleName = resources.GetString("LabelAddress.AccessibleName")
        Me.LabelAddress.Anchor = CType(resources.GetObject("LabelAddress.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelAddress.AutoSize = CType(resources.GetObject("LabelAddress.AutoSize"), Boolean)
        Me.LabelAddress.Dock = CType(resources.GetObject("LabelAddress.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelAddress.Enabled = CType(resources.GetObject("LabelAddress.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.LabelAddress, resources.GetString("LabelAddress.Error"))
        Me.LabelAddress.Font = CType(resources.GetObject("LabelAddress.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.LabelAddress, CType(resources.GetObject("LabelAddress.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.LabelAddress, CType(resources.GetObject("LabelAddress.IconPadding"), Integer))
        Me.LabelAddress.Image = CType(resources.GetObject("LabelAddress.Image"), System.Drawing.Image)
        Me.LabelAddress.ImageAlign = CType(resources.GetObject("LabelAddress.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelAddress.ImageIndex = CType(resources.GetObject("LabelAddress.ImageIndex"), Integer)
        Me.LabelAddress.ImeMode = CType(resources.GetObject("LabelAddress.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelAddress.Location = CType(resources.GetObject("LabelAddress.Location"), System.Drawing.Point)
        Me.LabelAddress.Name = "LabelAddress"
        Me.LabelAddress.RightToLeft = CType(resources.GetObject("LabelAddress.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelAddress.Size = CType(resources.GetObject("LabelAddress.Size"), System.Drawing.Size)
        Me.LabelAddress.TabIndex = CType(resources.GetObject("LabelAddress.TabIndex"), Integer)
        Me.LabelAddress.Text = resources.GetString("LabelAddress.Text")
        Me.LabelAddress.TextAlign = CType(resources.GetObject("LabelAddress.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.LabelAddress, resources.GetString("LabelAddress.ToolTip"))
        Me.LabelAddress.Visible = CType(resources.GetObject("LabelAddress.Visible"), Boolean)
        '
        'Label36
        '
        Me.Label36.AccessibleDescription = resources.GetString("Label36.AccessibleDescription")
        Me.Label36.AccessibleName = resources.GetString("Label36.AccessibleName")
        Me.Label36.Anchor = CType(resources.GetObject("Label36.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = CType(resources.GetObject("Label36.AutoSize"), Boolean)
        Me.Label36.Dock = CType(resources.GetObject("Label36.Dock"), System.Windows.Forms.DockStyle)
        Me.Label36.Enabled = CType(resources.GetObject("Label36.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label36, resources.GetString("Label36.Error"))
        Me.Label36.Font = CType(resources.GetObject("Label36.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label36, CType(resources.GetObject("Label36.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label36, CType(resources.GetObject("Label36.IconPadding"), Integer))
        Me.Label36.Image = CType(resources.GetObject("Label36.Image"), System.Drawing.Image)
        Me.Label36.ImageAlign = CType(resources.GetObject("Label36.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label36.ImageIndex = CType(resources.GetObject("Label36.ImageIndex"), Integer)
        Me.Label36.ImeMode = CType(resources.GetObject("Label36.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label36.Location = CType(resources.GetObject("Label36.Location"), System.Drawing.Point)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = CType(resources.GetObject("Label36.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label36.Size = CType(resources.GetObject("Label36.Size"), System.Drawing.Size)
        Me.Label36.TabIndex = CType(resources.GetObject("Label36.TabIndex"), Integer)
        Me.Label36.Text = resources.GetString("Label36.Text")
        Me.Label36.TextAlign = CType(resources.GetObject("Label36.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label36, resources.GetString("Label36.ToolTip"))
        Me.Label36.Visible = CType(resources.GetObject("Label36.Visible"), Boolean)
        '
        'Label28
        '
        Me.Label28.AccessibleDescription = resources.GetString("Label28.AccessibleDescription")
        Me.Label28.AccessibleName = resources.GetString("Label28.AccessibleName")
        Me.Label28.Anchor = CType(resources.GetObject("Label28.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = CType(resources.GetObject("Label28.AutoSize"), Boolean)
        Me.Label28.Dock = CType(resources.GetObject("Label28.Dock"), System.Windows.Forms.DockStyle)
        Me.Label28.Enabled = CType(resources.GetObject("Label28.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label28, resources.GetString("Label28.Error"))
        Me.Label28.Font = CType(resources.GetObject("Label28.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label28, CType(resources.GetObject("Label28.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label28, CType(resources.GetObject("Label28.IconPadding"), Integer))
        Me.Label28.Image = CType(resources.GetObject("Label28.Image"), System.Drawing.Image)
        Me.Label28.ImageAlign = CType(resources.GetObject("Label28.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label28.ImageIndex = CType(resources.GetObject("Label28.ImageIndex"), Integer)
        Me.Label28.ImeMode = CType(resources.GetObject("Label28.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label28.Location = CType(resources.GetObject("Label28.Location"), System.Drawing.Point)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = CType(resources.GetObject("Label28.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label28.Size = CType(resources.GetObject("Label28.Size"), System.Drawing.Size)
        Me.Label28.TabIndex = CType(resources.GetObject("Label28.TabIndex"), Integer)
        Me.Label28.Text = resources.GetString("Label28.Text")
        Me.Label28.TextAlign = CType(resources.GetObject("Label28.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label28, resources.GetString("Label28.ToolTip"))
        Me.Label28.Visible = CType(resources.GetObject("Label28.Visible"), Boolean)
        '
        'TextBoxCue
        '
        Me.TextBoxCue.AccessibleDescription = resources.GetString("TextBoxCue.AccessibleDescription")
        Me.TextBoxCue.AccessibleName = resources.GetString("TextBoxCue.AccessibleName")
        Me.TextBoxCue.Anchor = CType(resources.GetObject("TextBoxCue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCue.AutoSize = CType(resources.GetObject("TextBoxCue.AutoSize"), Boolean)
        Me.TextBoxCue.BackgroundImage = CType(resources.GetObject("TextBoxCue.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxCue.Dock = CType(resources.GetObject("TextBoxCue.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxCue.Enabled = CType(resources.GetObject("TextBoxCue.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.TextBoxCue, resources.GetString("TextBoxCue.Error"))
        Me.TextBoxCue.Font = CType(resources.GetObject("TextBoxCue.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.TextBoxCue, CType(resources.GetObject("TextBoxCue.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.TextBoxCue, CType(resources.GetObject("TextBoxCue.IconPadding"), Integer))
        Me.TextBoxCue.ImeMode = CType(resources.GetObject("TextBoxCue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxCue.Location = CType(resources.GetObject("TextBoxCue.Location"), System.Drawing.Point)
        Me.TextBoxCue.MaxLength = CType(resources.GetObject("TextBoxCue.MaxLength"), Integer)
        Me.TextBoxCue.Multiline = CType(resources.GetObject("TextBoxCue.Multiline"), Boolean)
        Me.TextBoxCue.Name = "TextBoxCue"
        Me.TextBoxCue.PasswordChar = CType(resources.GetObject("TextBoxCue.PasswordChar"), Char)
        Me.TextBoxCue.RightToLeft = CType(resources.GetObject("TextBoxCue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxCue.ScrollBars = CType(resources.GetObject("TextBoxCue.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxCue.Size = CType(resources.GetObject("TextBoxCue.Size"), System.Drawing.Size)
        Me.TextBoxCue.TabIndex = CType(resources.GetObject("TextBoxCue.TabIndex"), Integer)
        Me.TextBoxCue.Text = resources.GetString("TextBoxCue.Text")
        Me.TextBoxCue.TextAlign = CType(resources.GetObject("TextBoxCue.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip.SetToolTip(Me.TextBoxCue, resources.GetString("TextBoxCue.ToolTip"))
        Me.TextBoxCue.Visible = CType(resources.GetObject("TextBoxCue.Visible"), Boolean)
        Me.TextBoxCue.WordWrap = CType(resources.GetObject("TextBoxCue.WordWrap"), Boolean)
        '
        'ButtonSelectAll
        '
        Me.ButtonSelectAll.AccessibleDescription = resources.GetString("ButtonSelectAll.AccessibleDescription")
        Me.ButtonSelectAll.AccessibleName = resources.GetString("ButtonSelectAll.AccessibleName")
        Me.ButtonSelectAll.Anchor = CType(resources.GetObject("ButtonSelectAll.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonSelectAll.BackgroundImage = CType(resources.GetObject("ButtonSelectAll.BackgroundImage"), System.Drawing.Image)
        Me.ButtonSelectAll.Dock = CType(resources.GetObject("ButtonSelectAll.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonSelectAll.Enabled = CType(resources.GetObject("ButtonSelectAll.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.ButtonSelectAll, resources.GetString("ButtonSelectAll.Error"))
        Me.ButtonSelectAll.FlatStyle = CType(resources.GetObject("ButtonSelectAll.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonSelectAll.Font = CType(resources.GetObject("ButtonSelectAll.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.ButtonSelectAll, CType(resources.GetObject("ButtonSelectAll.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.ButtonSelectAll, CType(resources.GetObject("ButtonSelectAll.IconPadding"), Integer))
        Me.ButtonSelectAll.Image = CType(resources.GetObject("ButtonSelectAll.Image"), System.Drawing.Image)
        Me.ButtonSelectAll.ImageAlign = CType(resources.GetObject("ButtonSelectAll.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonSelectAll.ImageIndex = CType(resources.GetObject("ButtonSelectAll.ImageIndex"), Integer)
        Me.ButtonSelectAll.ImeMode = CType(resources.GetObject("ButtonSelectAll.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonSelectAll.Location = CType(resources.GetObject("ButtonSelectAll.Location"), System.Drawing.Point)
        Me.ButtonSelectAll.Name = "ButtonSelectAll"
        Me.ButtonSelectAll.RightToLeft = CType(resources.GetObject("ButtonSelectAll.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonSelectAll.Size = CType(resources.GetObject("ButtonSelectAll.Size"), System.Drawing.Size)
        Me.ButtonSelectAll.TabIndex = CType(resources.GetObject("ButtonSelectAll.TabIndex"), Integer)
        Me.ButtonSelectAll.Text = resources.GetString("ButtonSelectAll.Text")
        Me.ButtonSelectAll.TextAlign = CType(resources.GetObject("ButtonSelectAll.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonSelectAll, resources.GetString("ButtonSelectAll.ToolTip"))
        Me.ButtonSelectAll.Visible = CType(resources.GetObject("ButtonSelectAll.Visible"), Boolean)
        '
        'GroupBoxMonochrome
        '
        Me.GroupBoxMonochrome.AccessibleDescription = resources.GetString("GroupBoxMonochrome.AccessibleDescription")
        Me.GroupBoxMonochrome.AccessibleName = resources.GetString("GroupBoxMonochrome.AccessibleName")
        Me.GroupBoxMonochrome.Anchor = CType(resources.GetObject("GroupBoxMonochrome.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxMonochrome.BackgroundImage = CType(resources.GetObject("GroupBoxMonochrome.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxMonochrome.Controls.Add(Me.Label7)
        Me.GroupBoxMonochrome.Controls.Add(Me.NumericUpDownMonochrome)
        Me.GroupBoxMonochrome.Controls.Add(Me.TrackBarMonochrome)
        Me.GroupBoxMonochrome.Dock = CType(resources.GetObject("GroupBoxMonochrome.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxMonochrome.Enabled = CType(resources.GetObject("GroupBoxMonochrome.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.GroupBoxMonochrome, resources.GetString("GroupBoxMonochrome.Error"))
        Me.GroupBoxMonochrome.Font = CType(resources.GetObject("GroupBoxMonochrome.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.GroupBoxMonochrome, CType(resources.GetObject("GroupBoxMonochrome.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.GroupBoxMonochrome, CType(resources.GetObject("GroupBoxMonochrome.IconPadding"), Integer))
        Me.GroupBoxMonochrome.ImeMode = CType(resources.GetObject("GroupBoxMonochrome.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxMonochrome.Location = CType(resources.GetObject("GroupBoxMonochrome.Location"), System.Drawing.Point)
        Me.GroupBoxMonochrome.Name = "GroupBoxMonochrome"
        Me.GroupBoxMonochrome.RightToLeft = CType(resources.GetObject("GroupBoxMonochrome.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxMonochrome.Size = CType(resources.GetObject("GroupBoxMonochrome.Size"), System.Drawing.Size)
        Me.GroupBoxMonochrome.TabIndex = CType(resources.GetObject("GroupBoxMonochrome.TabIndex"), Integer)
        Me.GroupBoxMonochrome.TabStop = False
        Me.GroupBoxMonochrome.Text = resources.GetString("GroupBoxMonochrome.Text")
        Me.ToolTip.SetToolTip(Me.GroupBoxMonochrome, resources.GetString("GroupBoxMonochrome.ToolTip"))
        Me.GroupBoxMonochrome.Visible = CType(resources.GetObject("GroupBoxMonochrome.Visible"), Boolean)
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label7, resources.GetString("Label7.Error"))
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label7, CType(resources.GetObject("Label7.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label7, CType(resources.GetObject("Label7.IconPadding"), Integer))
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
        Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
        Me.Label7.Name = "Label7"
    End Sub
End Class
