Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

#Region " Windows-Forms-Designer Code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()

        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainDialog))
        '
        'ToolBar
        '
        Me.ToolBar.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonNew, Me.ToolBarButtonOpen, Me.ToolBarButtonSave, Me.ToolBarButtonEmpty1, Me.ToolBarButtonSep1, Me.ToolBarButtonEmpty2, Me.ToolBarButtonCut, Me.ToolBarButtonCopy, Me.ToolBarButtonPaste, Me.ToolBarButtonDelete, Me.ToolBarButtonEmpty3, Me.ToolBarButtonSep2, Me.ToolBarButtonEmpty4, Me.ToolBarButtonCue, Me.ToolBarButtonCueList, Me.ToolBarButtonSequence, Me.ToolBarButtonSuperCue, Me.ToolBarButtonEmpty5, Me.ToolBarSep3, Me.ToolBarButtonEmpty6, Me.ToolBarButtonPlus, Me.ToolBarButtonMinus, Me.ToolBarButtonEmpty7, Me.ToolBarButtonSep4, Me.ToolBarButtonEmpty8, Me.ToolBarButtonSimulation, Me.ToolBarSep5})
        Me.ToolBar.ButtonSize = CType(resources.GetObject("ToolBar.ButtonSize"), System.Drawing.Size)
        Me.ToolBar.Dock = CType(resources.GetObject("ToolBar.Dock"), System.Windows.Forms.DockStyle)
        Me.ToolBar.DropDownArrows = CType(resources.GetObject("ToolBar.DropDownArrows"), Boolean)
        Me.ToolBar.Enabled = CType(resources.GetObject("ToolBar.Enabled"), Boolean)
        Me.ToolBar.Font = CType(resources.GetObject("ToolBar.Font"), System.Drawing.Font)
        Me.ToolBar.ImageList = Me.ImageListToolBar
        Me.ToolBar.ImeMode = CType(resources.GetObject("ToolBar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ToolBar.Location = CType(resources.GetObject("ToolBar.Location"), System.Drawing.Point)
        Me.ToolBar.Name = "ToolBar"
        Me.ToolBar.RightToLeft = CType(resources.GetObject("ToolBar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ToolBar.ShowToolTips = CType(resources.GetObject("ToolBar.ShowToolTips"), Boolean)
        Me.ToolBar.Size = CType(resources.GetObject("ToolBar.Size"), System.Drawing.Size)
        Me.ToolBar.TabIndex = CType(resources.GetObject("ToolBar.TabIndex"), Integer)
        Me.ToolBar.TextAlign = CType(resources.GetObject("ToolBar.TextAlign"), System.Windows.Forms.ToolBarTextAlign)
        Me.ToolTip.SetToolTip(Me.ToolBar, resources.GetString("ToolBar.ToolTip"))
        Me.ToolBar.Visible = CType(resources.GetObject("ToolBar.Visible"), Boolean)
        Me.ToolBar.Wrappable = CType(resources.GetObject("ToolBar.Wrappable"), Boolean)
        '
        'ToolBarButtonNew
        '
        Me.ToolBarButtonNew.Enabled = CType(resources.GetObject("ToolBarButtonNew.Enabled"), Boolean)
        Me.ToolBarButtonNew.ImageIndex = CType(resources.GetObject("ToolBarButtonNew.ImageIndex"), Integer)
        Me.ToolBarButtonNew.Text = resources.GetString("ToolBarButtonNew.Text")
        Me.ToolBarButtonNew.ToolTipText = resources.GetString("ToolBarButtonNew.ToolTipText")
        Me.ToolBarButtonNew.Visible = CType(resources.GetObject("ToolBarButtonNew.Visible"), Boolean)
        '
        'ToolBarButtonOpen
        '
        Me.ToolBarButtonOpen.Enabled = CType(resources.GetObject("ToolBarButtonOpen.Enabled"), Boolean)
        Me.ToolBarButtonOpen.ImageIndex = CType(resources.GetObject("ToolBarButtonOpen.ImageIndex"), Integer)
        Me.ToolBarButtonOpen.Text = resources.GetString("ToolBarButtonOpen.Text")
        Me.ToolBarButtonOpen.ToolTipText = resources.GetString("ToolBarButtonOpen.ToolTipText")
        Me.ToolBarButtonOpen.Visible = CType(resources.GetObject("ToolBarButtonOpen.Visible"), Boolean)
        '
        'ToolBarButtonSave
        '
        Me.ToolBarButtonSave.Enabled = CType(resources.GetObject("ToolBarButtonSave.Enabled"), Boolean)
        Me.ToolBarButtonSave.ImageIndex = CType(resources.GetObject("ToolBarButtonSave.ImageIndex"), Integer)
        Me.ToolBarButtonSave.Text = resources.GetString("ToolBarButtonSave.Text")
        Me.ToolBarButtonSave.ToolTipText = resources.GetString("ToolBarButtonSave.ToolTipText")
        Me.ToolBarButtonSave.Visible = CType(resources.GetObject("ToolBarButtonSave.Visible"), Boolean)
        '
        'ToolBarButtonEmpty1
        '
        Me.ToolBarButtonEmpty1.Enabled = CType(resources.GetObject("ToolBarButtonEmpty1.Enabled"), Boolean)
        Me.ToolBarButtonEmpty1.ImageIndex = CType(resources.GetObject("ToolBarButtonEmpty1.ImageIndex"), Integer)
        Me.ToolBarButtonEmpty1.Text = resources.GetString("ToolBarButtonEmpty1.Text")
        Me.ToolBarButtonEmpty1.ToolTipText = resources.GetString("ToolBarButtonEmpty1.ToolTipText")
        Me.ToolBarButtonEmpty1.Visible = CType(resources.GetObject("ToolBarButtonEmpty1.Visible"), Boolean)
        '
        'ToolBarButtonSep1
        '
        Me.ToolBarButtonSep1.Enabled = CType(resources.GetObject("ToolBarButtonSep1.Enabled"), Boolean)
        Me.ToolBarButtonSep1.ImageIndex = CType(resources.GetObject("ToolBarButtonSep1.ImageIndex"), Integer)
        Me.ToolBarButtonSep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButtonSep1.Text = resources.GetString("ToolBarButtonSep1.Text")
        Me.ToolBarButtonSep1.ToolTipText = resources.GetString("ToolBarButtonSep1.ToolTipText")
        Me.ToolBarButtonSep1.Visible = CType(resources.GetObject("ToolBarButtonSep1.Visible"), Boolean)
        '
        'ToolBarButtonEmpty2
        '
        Me.ToolBarButtonEmpty2.Enabled = CType(resources.GetObject("ToolBarButtonEmpty2.Enabled"), Boolean)
        Me.ToolBarButtonEmpty2.ImageIndex = CType(resources.GetObject("ToolBarButtonEmpty2.ImageIndex"), Integer)
        Me.ToolBarButtonEmpty2.Text = resources.GetString("ToolBarButtonEmpty2.Text")
        Me.ToolBarButtonEmpty2.ToolTipText = resources.GetString("ToolBarButtonEmpty2.ToolTipText")
        Me.ToolBarButtonEmpty2.Visible = CType(resources.GetObject("ToolBarButtonEmpty2.Visible"), Boolean)
        '
        'ToolBarButtonCut
        '
        Me.ToolBarButtonCut.Enabled = CType(resources.GetObject("ToolBarButtonCut.Enabled"), Boolean)
        Me.ToolBarButtonCut.ImageIndex = CType(resources.GetObject("ToolBarButtonCut.ImageIndex"), Integer)
        Me.ToolBarButtonCut.Text = resources.GetString("ToolBarButtonCut.Text")
        Me.ToolBarButtonCut.ToolTipText = resources.GetString("ToolBarButtonCut.ToolTipText")
        Me.ToolBarButtonCut.Visible = CType(resources.GetObject("ToolBarButtonCut.Visible"), Boolean)
        '
        'ToolBarButtonCopy
        '
        Me.ToolBarButtonCopy.Enabled = CType(resources.GetObject("ToolBarButtonCopy.Enabled"), Boolean)
        Me.ToolBarButtonCopy.ImageIndex = CType(resources.GetObject("ToolBarButtonCopy.ImageIndex"), Integer)
        Me.ToolBarButtonCopy.Text = resources.GetString("ToolBarButtonCopy.Text")
        Me.ToolBarButtonCopy.ToolTipText = resources.GetString("ToolBarButtonCopy.ToolTipText")
        Me.ToolBarButtonCopy.Visible = CType(resources.GetObject("ToolBarButtonCopy.Visible"), Boolean)
        '
        'ToolBarButtonPaste
        '
        Me.ToolBarButtonPaste.Enabled = CType(resources.GetObject("ToolBarButtonPaste.Enabled"), Boolean)
        Me.ToolBarButtonPaste.ImageIndex = CType(resources.GetObject("ToolBarButtonPaste.ImageIndex"), Integer)
        Me.ToolBarButtonPaste.Text = resources.GetString("ToolBarButtonPaste.Text")
        Me.ToolBarButtonPaste.ToolTipText = resources.GetString("ToolBarButtonPaste.ToolTipText")
        Me.ToolBarButtonPaste.Visible = CType(resources.GetObject("ToolBarButtonPaste.Visible"), Boolean)
        '
        'ToolBarButtonDelete
        '
        Me.ToolBarButtonDelete.Enabled = CType(resources.GetObject("ToolBarButtonDelete.Enabled"), Boolean)
        Me.ToolBarButtonDelete.ImageIndex = CType(resources.GetObject("ToolBarButtonDelete.ImageIndex"), Integer)
        Me.ToolBarButtonDelete.Text = resources.GetString("ToolBarButtonDelete.Text")
        Me.ToolBarButtonDelete.ToolTipText = resources.GetString("ToolBarButtonDelete.ToolTipText")
        Me.ToolBarButtonDelete.Visible = CType(resources.GetObject("ToolBarButtonDelete.Visible"), Boolean)
        '
        'ToolBarButtonEmpty3
        '
        Me.ToolBarButtonEmpty3.Enabled = CType(resources.GetObject("ToolBarButtonEmpty3.Enabled"), Boolean)
        Me.ToolBarButtonEmpty3.ImageIndex = CType(resources.GetObject("ToolBarButtonEmpty3.ImageIndex"), Integer)
        Me.ToolBarButtonEmpty3.Text = resources.GetString("ToolBarButtonEmpty3.Text")
        Me.ToolBarButtonEmpty3.ToolTipText = resources.GetString("ToolBarButtonEmpty3.ToolTipText")
        Me.ToolBarButtonEmpty3.Visible = CType(resources.GetObject("ToolBarButtonEmpty3.Visible"), Boolean)
        '
        'ToolBarButtonSep2
        '
        Me.ToolBarButtonSep2.Enabled = CType(resources.GetObject("ToolBarButtonSep2.Enabled"), Boolean)
        Me.ToolBarButtonSep2.ImageIndex = CType(resources.GetObject("ToolBarButtonSep2.ImageIndex"), Integer)
        Me.ToolBarButtonSep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButtonSep2.Text = resources.GetString("ToolBarButtonSep2.Text")
        Me.ToolBarButtonSep2.ToolTipText = resources.GetString("ToolBarButtonSep2.ToolTipText")
        Me.ToolBarButtonSep2.Visible = CType(resources.GetObject("ToolBarButtonSep2.Visible"), Boolean)
        '
        'ToolBarButtonEmpty4
        '
        Me.ToolBarButtonEmpty4.Enabled = CType(resources.GetObject("ToolBarButtonEmpty4.Enabled"), Boolean)
        Me.ToolBarButtonEmpty4.ImageIndex = CType(resources.GetObject("ToolBarButtonEmpty4.ImageIndex"), Integer)
        Me.ToolBarButtonEmpty4.Text = resources.GetString("ToolBarButtonEmpty4.Text")
        Me.ToolBarButtonEmpty4.ToolTipText = resources.GetString("ToolBarButtonEmpty4.ToolTipText")
        Me.ToolBarButtonEmpty4.Visible = CType(resources.GetObject("ToolBarButtonEmpty4.Visible"), Boolean)
        '
        'ToolBarButtonCue
        '
        Me.ToolBarButtonCue.Enabled = CType(resources.GetObject("ToolBarButtonCue.Enabled"), Boolean)
        Me.ToolBarButtonCue.ImageIndex = CType(resources.GetObject("ToolBarButtonCue.ImageIndex"), Integer)
        Me.ToolBarButtonCue.Text = resources.GetString("ToolBarButtonCue.Text")
        Me.ToolBarButtonCue.ToolTipText = resources.GetString("ToolBarButtonCue.ToolTipText")
        Me.ToolBarButtonCue.Visible = CType(resources.GetObject("ToolBarButtonCue.Visible"), Boolean)
        '
        'ToolBarButtonCueList
        '
        Me.ToolBarButtonCueList.Enabled = CType(resources.GetObject("ToolBarButtonCueList.Enabled"), Boolean)
        Me.ToolBarButtonCueList.ImageIndex = CType(resources.GetObject("ToolBarButtonCueList.ImageIndex"), Integer)
        Me.ToolBarButtonCueList.Text = resources.GetString("ToolBarButtonCueList.Text")
        Me.ToolBarButtonCueList.ToolTipText = resources.GetString("ToolBarButtonCueList.ToolTipText")
        Me.ToolBarButtonCueList.Visible = CType(resources.GetObject("ToolBarButtonCueList.Visible"), Boolean)
        '
        'ToolBarButtonSequence
        '
        Me.ToolBarButtonSequence.Enabled = CType(resources.GetObject("ToolBarButtonSequence.Enabled"), Boolean)
        Me.ToolBarButtonSequence.ImageIndex = CType(resources.GetObject("ToolBarButtonSequence.ImageIndex"), Integer)
        Me.ToolBarButtonSequence.Text = resources.GetString("ToolBarButtonSequence.Text")
        Me.ToolBarButtonSequence.ToolTipText = resources.GetString("ToolBarButtonSequence.ToolTipText")
        Me.ToolBarButtonSequence.Visible = CType(resources.GetObject("ToolBarButtonSequence.Visible"), Boolean)
        '
        'ToolBarButtonSuperCue
        '
        Me.ToolBarButtonSuperCue.Enabled = CType(resources.GetObject("ToolBarButtonSuperCue.Enabled"), Boolean)
        Me.ToolBarButtonSuperCue.ImageIndex = CType(resources.GetObject("ToolBarButtonSuperCue.ImageIndex"), Integer)
        Me.ToolBarButtonSuperCue.Text = resources.GetString("ToolBarButtonSuperCue.Text")
        Me.ToolBarButtonSuperCue.ToolTipText = resources.GetString("ToolBarButtonSuperCue.ToolTipText")
        Me.ToolBarButtonSuperCue.Visible = CType(resources.GetObject("ToolBarButtonSuperCue.Visible"), Boolean)
        '
        'ToolBarButtonEmpty5
        '
        Me.ToolBarButtonEmpty5.Enabled = CType(resources.GetObject("ToolBarButtonEmpty5.Enabled"), Boolean)
        Me.ToolBarButtonEmpty5.ImageIndex = CType(resources.GetObject("ToolBarButtonEmpty5.ImageIndex"), Integer)
        Me.ToolBarButtonEmpty5.Text = resources.GetString("ToolBarButtonEmpty5.Text")
        Me.ToolBarButtonEmpty5.ToolTipText = resources.GetString("ToolBarButtonEmpty5.ToolTipText")
        Me.ToolBarButtonEmpty5.Visible = CType(resources.GetObject("ToolBarButtonEmpty5.Visible"), Boolean)
        '
        'ToolBarSep3
        '
        Me.ToolBarSep3.Enabled = CType(resources.GetObject("ToolBarSep3.Enabled"), Boolean)
        Me.ToolBarSep3.ImageIndex = CType(resources.GetObject("ToolBarSep3.ImageIndex"), Integer)
        Me.ToolBarSep3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarSep3.Text = resources.GetString("ToolBarSep3.Text")
        Me.ToolBarSep3.ToolTipText = resources.GetString("ToolBarSep3.ToolTipText")
        Me.ToolBarSep3.Visible = CType(resources.GetObject("ToolBarSep3.Visible"), Boolean)
        '
        'ToolBarButtonEmpty6
        '
        Me.ToolBarButtonEmpty6.Enabled = CType(resources.GetObject("ToolBarButtonEmpty6.Enabled"), Boolean)
        Me.ToolBarButtonEmpty6.ImageIndex = CType(resources.GetObject("ToolBarButtonEmpty6.ImageIndex"), Integer)
        Me.ToolBarButtonEmpty6.Text = resources.GetString("ToolBarButtonEmpty6.Text")
        Me.ToolBarButtonEmpty6.ToolTipText = resources.GetString("ToolBarButtonEmpty6.ToolTipText")
        Me.ToolBarButtonEmpty6.Visible = CType(resources.GetObject("ToolBarButtonEmpty6.Visible"), Boolean)
        '
        'ToolBarButtonPlus
        '
        Me.ToolBarButtonPlus.Enabled = CType(resources.GetObject("ToolBarButtonPlus.Enabled"), Boolean)
        Me.ToolBarButtonPlus.ImageIndex = CType(resources.GetObject("ToolBarButtonPlus.ImageIndex"), Integer)
        Me.ToolBarButtonPlus.Text = resources.GetString("ToolBarButtonPlus.Text")
        Me.ToolBarButtonPlus.ToolTipText = resources.GetString("ToolBarButtonPlus.ToolTipText")
        Me.ToolBarButtonPlus.Visible = CType(resources.GetObject("ToolBarButtonPlus.Visible"), Boolean)
        '
        'ToolBarButtonMinus
        '
        Me.ToolBarButtonMinus.Enabled = CType(resources.GetObject("ToolBarButtonMinus.Enabled"), Boolean)
        Me.ToolBarButtonMinus.ImageIndex = CType(resources.GetObject("ToolBarButtonMinus.ImageIndex"), Integer)
        Me.ToolBarButtonMinus.Text = resources.GetString("ToolBarButtonMinus.Text")
        Me.ToolBarButtonMinus.ToolTipText = resources.GetString("ToolBarButtonMinus.ToolTipText")
        Me.ToolBarButtonMinus.Visible = CType(resources.GetObject("ToolBarButtonMinus.Visible"), Boolean)
        '
        'ToolBarButtonEmpty7
        '
        Me.ToolBarButtonEmpty7.Enabled = CType(resources.GetObject("ToolBarButtonEmpty7.Enabled"), Boolean)
        Me.ToolBarButtonEmpty7.ImageIndex = CType(resources.GetObject("ToolBarButtonEmpty7.ImageIndex"), Integer)
        Me.ToolBarButtonEmpty7.Text = resources.GetString("ToolBarButtonEmpty7.Text")
        Me.ToolBarButtonEmpty7.ToolTipText = resources.GetString("ToolBarButtonEmpty7.ToolTipText")
        Me.ToolBarButtonEmpty7.Visible = CType(resources.GetObject("ToolBarButtonEmpty7.Visible"), Boolean)
        '
        'ToolBarButtonSep4
        '
        Me.ToolBarButtonSep4.Enabled = CType(resources.GetObject("ToolBarButtonSep4.Enabled"), Boolean)
        Me.ToolBarButtonSep4.ImageIndex = CType(resources.GetObject("ToolBarButtonSep4.ImageIndex"), Integer)
        Me.ToolBarButtonSep4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButtonSep4.Text = resources.GetString("ToolBarButtonSep4.Text")
        Me.ToolBarButtonSep4.ToolTipText = resources.GetString("ToolBarButtonSep4.ToolTipText")
        Me.ToolBarButtonSep4.Visible = CType(resources.GetObject("ToolBarButtonSep4.Visible"), Boolean)
        '
        'ToolBarButtonEmpty8
        '
        Me.ToolBarButtonEmpty8.Enabled = CType(resources.GetObject("ToolBarButtonEmpty8.Enabled"), Boolean)
        Me.ToolBarButtonEmpty8.ImageIndex = CType(resources.GetObject("ToolBarButtonEmpty8.ImageIndex"), Integer)
        Me.ToolBarButtonEmpty8.Text = resources.GetString("ToolBarButtonEmpty8.Text")
        Me.ToolBarButtonEmpty8.ToolTipText = resources.GetString("ToolBarButtonEmpty8.ToolTipText")
        Me.ToolBarButtonEmpty8.Visible = CType(resources.GetObject("ToolBarButtonEmpty8.Visible"), Boolean)
        '
        'ToolBarButtonSimulation
        '
        Me.ToolBarButtonSimulation.Enabled = CType(resources.GetObject("ToolBarButtonSimulation.Enabled"), Boolean)
        Me.ToolBarButtonSimulation.ImageIndex = CType(resources.GetObject("ToolBarButtonSimulation.ImageIndex"), Integer)
        Me.ToolBarButtonSimulation.Text = resources.GetString("ToolBarButtonSimulation.Text")
        Me.ToolBarButtonSimulation.ToolTipText = resources.GetString("ToolBarButtonSimulation.ToolTipText")
        Me.ToolBarButtonSimulation.Visible = CType(resources.GetObject("ToolBarButtonSimulation.Visible"), Boolean)
        '
        'ToolBarSep5
        '
        Me.ToolBarSep5.Enabled = CType(resources.GetObject("ToolBarSep5.Enabled"), Boolean)
        Me.ToolBarSep5.ImageIndex = CType(resources.GetObject("ToolBarSep5.ImageIndex"), Integer)
        Me.ToolBarSep5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarSep5.Text = resources.GetString("ToolBarSep5.Text")
        Me.ToolBarSep5.ToolTipText = resources.GetString("ToolBarSep5.ToolTipText")
        Me.ToolBarSep5.Visible = CType(resources.GetObject("ToolBarSep5.Visible"), Boolean)
        '
        'ImageListToolBar
        '
        Me.ImageListToolBar.ImageSize = CType(resources.GetObject("ImageListToolBar.ImageSize"), System.Drawing.Size)
        Me.ImageListToolBar.ImageStream = CType(resources.GetObject("ImageListToolBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListToolBar.TransparentColor = System.Drawing.Color.Transparent
        '
        'PanelCueList
        '
        Me.PanelCueList.AccessibleDescription = resources.GetString("PanelCueList.AccessibleDescription")
        Me.PanelCueList.AccessibleName = resources.GetString("PanelCueList.AccessibleName")
        Me.PanelCueList.Anchor = CType(resources.GetObject("PanelCueList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PanelCueList.AutoScroll = CType(resources.GetObject("PanelCueList.AutoScroll"), Boolean)
        Me.PanelCueList.AutoScrollMargin = CType(resources.GetObject("PanelCueList.AutoScrollMargin"), System.Drawing.Size)
        Me.PanelCueList.AutoScrollMinSize = CType(resources.GetObject("PanelCueList.AutoScrollMinSize"), System.Drawing.Size)
        Me.PanelCueList.BackgroundImage = CType(resources.GetObject("PanelCueList.BackgroundImage"), System.Drawing.Image)
        Me.PanelCueList.Controls.Add(Me.GroupBoxCLHolding)
        Me.PanelCueList.Controls.Add(Me.GroupBoxCLFading)
        Me.PanelCueList.Controls.Add(Me.ListViewCueListAdd)
        Me.PanelCueList.Controls.Add(Me.ListViewCueList)
        Me.PanelCueList.Controls.Add(Me.GroupBoxCLGlobal)
        Me.PanelCueList.Dock = CType(resources.GetObject("PanelCueList.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelCueList.Enabled = CType(resources.GetObject("PanelCueList.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.PanelCueList, resources.GetString("PanelCueList.Error"))
        Me.PanelCueList.Font = CType(resources.GetObject("PanelCueList.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.PanelCueList, CType(resources.GetObject("PanelCueList.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.PanelCueList, CType(resources.GetObject("PanelCueList.IconPadding"), Integer))
        Me.PanelCueList.ImeMode = CType(resources.GetObject("PanelCueList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PanelCueList.Location = CType(resources.GetObject("PanelCueList.Location"), System.Drawing.Point)
        Me.PanelCueList.Name = "PanelCueList"
        Me.PanelCueList.RightToLeft = CType(resources.GetObject("PanelCueList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PanelCueList.Size = CType(resources.GetObject("PanelCueList.Size"), System.Drawing.Size)
        Me.PanelCueList.TabIndex = CType(resources.GetObject("PanelCueList.TabIndex"), Integer)
        Me.PanelCueList.Text = resources.GetString("PanelCueList.Text")
        Me.ToolTip.SetToolTip(Me.PanelCueList, resources.GetString("PanelCueList.ToolTip"))
        Me.PanelCueList.Visible = CType(resources.GetObject("PanelCueList.Visible"), Boolean)
        '
        'GroupBoxCLHolding
        '
        Me.GroupBoxCLHolding.AccessibleDescription = resources.GetString("GroupBoxCLHolding.AccessibleDescription")
        Me.GroupBoxCLHolding.AccessibleName = resources.GetString("GroupBoxCLHolding.AccessibleName")
        Me.GroupBoxCLHolding.Anchor = CType(resources.GetObject("GroupBoxCLHolding.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxCLHolding.BackgroundImage = CType(resources.GetObject("GroupBoxCLHolding.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxCLHolding.Controls.Add(Me.NumericUpDownCLHoldSec)
        Me.GroupBoxCLHolding.Controls.Add(Me.NumericUpDownCLHoldMin)
        Me.GroupBoxCLHolding.Controls.Add(Me.Label12)
        Me.GroupBoxCLHolding.Controls.Add(Me.Label11)
        Me.GroupBoxCLHolding.Controls.Add(Me.Label13)
        Me.GroupBoxCLHolding.Controls.Add(Me.NumericUpDownCLHoldMs)
        Me.GroupBoxCLHolding.Dock = CType(resources.GetObject("GroupBoxCLHolding.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxCLHolding.Enabled = CType(resources.GetObject("GroupBoxCLHolding.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.GroupBoxCLHolding, resources.GetString("GroupBoxCLHolding.Error"))
        Me.GroupBoxCLHolding.Font = CType(resources.GetObject("GroupBoxCLHolding.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.GroupBoxCLHolding, CType(resources.GetObject("GroupBoxCLHolding.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.GroupBoxCLHolding, CType(resources.GetObject("GroupBoxCLHolding.IconPadding"), Integer))
        Me.GroupBoxCLHolding.ImeMode = CType(resources.GetObject("GroupBoxCLHolding.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxCLHolding.Location = CType(resources.GetObject("GroupBoxCLHolding.Location"), System.Drawing.Point)
        Me.GroupBoxCLHolding.Name = "GroupBoxCLHolding"
        Me.GroupBoxCLHolding.RightToLeft = CType(resources.GetObject("GroupBoxCLHolding.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxCLHolding.Size = CType(resources.GetObject("GroupBoxCLHolding.Size"), System.Drawing.Size)
        Me.GroupBoxCLHolding.TabIndex = CType(resources.GetObject("GroupBoxCLHolding.TabIndex"), Integer)
        Me.GroupBoxCLHolding.TabStop = False
        Me.GroupBoxCLHolding.Text = resources.GetString("GroupBoxCLHolding.Text")
        Me.ToolTip.SetToolTip(Me.GroupBoxCLHolding, resources.GetString("GroupBoxCLHolding.ToolTip"))
        Me.GroupBoxCLHolding.Visible = CType(resources.GetObject("GroupBoxCLHolding.Visible"), Boolean)
        '
        'NumericUpDownCLHoldSec
        '
        Me.NumericUpDownCLHoldSec.AccessibleDescription = resources.GetString("NumericUpDownCLHoldSec.AccessibleDescription")
        Me.NumericUpDownCLHoldSec.AccessibleName = resources.GetString("NumericUpDownCLHoldSec.AccessibleName")
        Me.NumericUpDownCLHoldSec.Anchor = CType(resources.GetObject("NumericUpDownCLHoldSec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownCLHoldSec.Dock = CType(resources.GetObject("NumericUpDownCLHoldSec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownCLHoldSec.Enabled = CType(resources.GetObject("NumericUpDownCLHoldSec.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.NumericUpDownCLHoldSec, resources.GetString("NumericUpDownCLHoldSec.Error"))
        Me.NumericUpDownCLHoldSec.Font = CType(resources.GetObject("NumericUpDownCLHoldSec.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.NumericUpDownCLHoldSec, CType(resources.GetObject("NumericUpDownCLHoldSec.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.NumericUpDownCLHoldSec, CType(resources.GetObject("NumericUpDownCLHoldSec.IconPadding"), Integer))
        Me.NumericUpDownCLHoldSec.ImeMode = CType(resources.GetObject("NumericUpDownCLHoldSec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownCLHoldSec.Location = CType(resources.GetObject("NumericUpDownCLHoldSec.Location"), System.Drawing.Point)
        Me.NumericUpDownCLHoldSec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownCLHoldSec.Name = "NumericUpDownCLHoldSec"
        Me.NumericUpDownCLHoldSec.RightToLeft = CType(resources.GetObject("NumericUpDownCLHoldSec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownCLHoldSec.Size = CType(resources.GetObject("NumericUpDownCLHoldSec.Size"), System.Drawing.Size)
        Me.NumericUpDownCLHoldSec.TabIndex = CType(resources.GetObject("NumericUpDownCLHoldSec.TabIndex"), Integer)
        Me.NumericUpDownCLHoldSec.TextAlign = CType(resources.GetObject("NumericUpDownCLHoldSec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownCLHoldSec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownCLHoldSec.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownCLHoldSec, resources.GetString("NumericUpDownCLHoldSec.ToolTip"))
        Me.NumericUpDownCLHoldSec.UpDownAlign = CType(resources.GetObject("NumericUpDownCLHoldSec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownCLHoldSec.Visible = CType(resources.GetObject("NumericUpDownCLHoldSec.Visible"), Boolean)
        '
        'NumericUpDownCLHoldMin
        '
        Me.NumericUpDownCLHoldMin.AccessibleDescription = resources.GetString("NumericUpDownCLHoldMin.AccessibleDescription")
        Me.NumericUpDownCLHoldMin.AccessibleName = resources.GetString("NumericUpDownCLHoldMin.AccessibleName")
        Me.NumericUpDownCLHoldMin.Anchor = CType(resources.GetObject("NumericUpDownCLHoldMin.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownCLHoldMin.Dock = CType(resources.GetObject("NumericUpDownCLHoldMin.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownCLHoldMin.Enabled = CType(resources.GetObject("NumericUpDownCLHoldMin.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.NumericUpDownCLHoldMin, resources.GetString("NumericUpDownCLHoldMin.Error"))
        Me.NumericUpDownCLHoldMin.Font = CType(resources.GetObject("NumericUpDownCLHoldMin.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.NumericUpDownCLHoldMin, CType(resources.GetObject("NumericUpDownCLHoldMin.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.NumericUpDownCLHoldMin, CType(resources.GetObject("NumericUpDownCLHoldMin.IconPadding"), Integer))
        Me.NumericUpDownCLHoldMin.ImeMode = CType(resources.GetObject("NumericUpDownCLHoldMin.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownCLHoldMin.Location = CType(resources.GetObject("NumericUpDownCLHoldMin.Location"), System.Drawing.Point)
        Me.NumericUpDownCLHoldMin.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownCLHoldMin.Name = "NumericUpDownCLHoldMin"
        Me.NumericUpDownCLHoldMin.RightToLeft = CType(resources.GetObject("NumericUpDownCLHoldMin.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownCLHoldMin.Size = CType(resources.GetObject("NumericUpDownCLHoldMin.Size"), System.Drawing.Size)
        Me.NumericUpDownCLHoldMin.TabIndex = CType(resources.GetObject("NumericUpDownCLHoldMin.TabIndex"), Integer)
        Me.NumericUpDownCLHoldMin.TextAlign = CType(resources.GetObject("NumericUpDownCLHoldMin.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownCLHoldMin.ThousandsSeparator = CType(resources.GetObject("NumericUpDownCLHoldMin.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownCLHoldMin, resources.GetString("NumericUpDownCLHoldMin.ToolTip"))
        Me.NumericUpDownCLHoldMin.UpDownAlign = CType(resources.GetObject("NumericUpDownCLHoldMin.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownCLHoldMin.Visible = CType(resources.GetObject("NumericUpDownCLHoldMin.Visible"), Boolean)
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = resources.GetString("Label12.AccessibleDescription")
        Me.Label12.AccessibleName = resources.GetString("Label12.AccessibleName")
        Me.Label12.Anchor = CType(resources.GetObject("Label12.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = CType(resources.GetObject("Label12.AutoSize"), Boolean)
        Me.Label12.Dock = CType(resources.GetObject("Label12.Dock"), System.Windows.Forms.DockStyle)
        Me.Label12.Enabled = CType(resources.GetObject("Label12.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label12, resources.GetString("Label12.Error"))
        Me.Label12.Font = CType(resources.GetObject("Label12.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label12, CType(resources.GetObject("Label12.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label12, CType(resources.GetObject("Label12.IconPadding"), Integer))
        Me.Label12.Image = CType(resources.GetObject("Label12.Image"), System.Drawing.Image)
        Me.Label12.ImageAlign = CType(resources.GetObject("Label12.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label12.ImageIndex = CType(resources.GetObject("Label12.ImageIndex"), Integer)
        Me.Label12.ImeMode = CType(resources.GetObject("Label12.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.Point)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = CType(resources.GetObject("Label12.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label12.Size = CType(resources.GetObject("Label12.Size"), System.Drawing.Size)
        Me.Label12.TabIndex = CType(resources.GetObject("Label12.TabIndex"), Integer)
        Me.Label12.Text = resources.GetString("Label12.Text")
        Me.Label12.TextAlign = CType(resources.GetObject("Label12.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        Me.Label12.Visible = CType(resources.GetObject("Label12.Visible"), Boolean)
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = resources.GetString("Label11.AccessibleDescription")
        Me.Label11.AccessibleName = resources.GetString("Label11.AccessibleName")
        Me.Label11.Anchor = CType(resources.GetObject("Label11.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = CType(resources.GetObject("Label11.AutoSize"), Boolean)
        Me.Label11.Dock = CType(resources.GetObject("Label11.Dock"), System.Windows.Forms.DockStyle)
        Me.Label11.Enabled = CType(resources.GetObject("Label11.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label11, resources.GetString("Label11.Error"))
        Me.Label11.Font = CType(resources.GetObject("Label11.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label11, CType(resources.GetObject("Label11.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label11, CType(resources.GetObject("Label11.IconPadding"), Integer))
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.ImageAlign = CType(resources.GetObject("Label11.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label11.ImageIndex = CType(resources.GetObject("Label11.ImageIndex"), Integer)
        Me.Label11.ImeMode = CType(resources.GetObject("Label11.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.Point)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = CType(resources.GetObject("Label11.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label11.Size = CType(resources.GetObject("Label11.Size"), System.Drawing.Size)
        Me.Label11.TabIndex = CType(resources.GetObject("Label11.TabIndex"), Integer)
        Me.Label11.Text = resources.GetString("Label11.Text")
        Me.Label11.TextAlign = CType(resources.GetObject("Label11.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        Me.Label11.Visible = CType(resources.GetObject("Label11.Visible"), Boolean)
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = resources.GetString("Label13.AccessibleDescription")
        Me.Label13.AccessibleName = resources.GetString("Label13.AccessibleName")
        Me.Label13.Anchor = CType(resources.GetObject("Label13.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = CType(resources.GetObject("Label13.AutoSize"), Boolean)
        Me.Label13.Dock = CType(resources.GetObject("Label13.Dock"), System.Windows.Forms.DockStyle)
        Me.Label13.Enabled = CType(resources.GetObject("Label13.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label13, resources.GetString("Label13.Error"))
        Me.Label13.Font = CType(resources.GetObject("Label13.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label13, CType(resources.GetObject("Label13.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label13, CType(resources.GetObject("Label13.IconPadding"), Integer))
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.ImageAlign = CType(resources.GetObject("Label13.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label13.ImageIndex = CType(resources.GetObject("Label13.ImageIndex"), Integer)
        Me.Label13.ImeMode = CType(resources.GetObject("Label13.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.Point)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = CType(resources.GetObject("Label13.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label13.Size = CType(resources.GetObject("Label13.Size"), System.Drawing.Size)
        Me.Label13.TabIndex = CType(resources.GetObject("Label13.TabIndex"), Integer)
        Me.Label13.Text = resources.GetString("Label13.Text")
        Me.Label13.TextAlign = CType(resources.GetObject("Label13.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        Me.Label13.Visible = CType(resources.GetObject("Label13.Visible"), Boolean)
        '
        'NumericUpDownCLHoldMs
        '
        Me.NumericUpDownCLHoldMs.AccessibleDescription = resources.GetString("NumericUpDownCLHoldMs.AccessibleDescription")
        Me.NumericUpDownCLHoldMs.AccessibleName = resources.GetString("NumericUpDownCLHoldMs.AccessibleName")
        Me.NumericUpDownCLHoldMs.Anchor = CType(resources.GetObject("NumericUpDownCLHoldMs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownCLHoldMs.Dock = CType(resources.GetObject("NumericUpDownCLHoldMs.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownCLHoldMs.Enabled = CType(resources.GetObject("NumericUpDownCLHoldMs.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.NumericUpDownCLHoldMs, resources.GetString("NumericUpDownCLHoldMs.Error"))
        Me.NumericUpDownCLHoldMs.Font = CType(resources.GetObject("NumericUpDownCLHoldMs.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.NumericUpDownCLHoldMs, CType(resources.GetObject("NumericUpDownCLHoldMs.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.NumericUpDownCLHoldMs, CType(resources.GetObject("NumericUpDownCLHoldMs.IconPadding"), Integer))
        Me.NumericUpDownCLHoldMs.ImeMode = CType(resources.GetObject("NumericUpDownCLHoldMs.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownCLHoldMs.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownCLHoldMs.Location = CType(resources.GetObject("NumericUpDownCLHoldMs.Location"), System.Drawing.Point)
        Me.NumericUpDownCLHoldMs.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownCLHoldMs.Name = "NumericUpDownCLHoldMs"
        Me.NumericUpDownCLHoldMs.RightToLeft = CType(resources.GetObject("NumericUpDownCLHoldMs.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownCLHoldMs.Size = CType(resources.GetObject("NumericUpDownCLHoldMs.Size"), System.Drawing.Size)
        Me.NumericUpDownCLHoldMs.TabIndex = CType(resources.GetObject("NumericUpDownCLHoldMs.TabIndex"), Integer)
        Me.NumericUpDownCLHoldMs.TextAlign = CType(resources.GetObject("NumericUpDownCLHoldMs.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownCLHoldMs.ThousandsSeparator = CType(resources.GetObject("NumericUpDownCLHoldMs.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownCLHoldMs, resources.GetString("NumericUpDownCLHoldMs.ToolTip"))
        Me.NumericUpDownCLHoldMs.UpDownAlign = CType(resources.GetObject("NumericUpDownCLHoldMs.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownCLHoldMs.Visible = CType(resources.GetObject("NumericUpDownCLHoldMs.Visible"), Boolean)
        '
        'GroupBoxCLFading
        '
        Me.GroupBoxCLFading.AccessibleDescription = resources.GetString("GroupBoxCLFading.AccessibleDescription")
        Me.GroupBoxCLFading.AccessibleName = resources.GetString("GroupBoxCLFading.AccessibleName")
        Me.GroupBoxCLFading.Anchor = CType(resources.GetObject("GroupBoxCLFading.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxCLFading.BackgroundImage = CType(resources.GetObject("GroupBoxCLFading.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxCLFading.Controls.Add(Me.Label10)
        Me.GroupBoxCLFading.Controls.Add(Me.Label9)
        Me.GroupBoxCLFading.Controls.Add(Me.Label8)
        Me.GroupBoxCLFading.Controls.Add(Me.NumericUpDownCLFadeSec)
        Me.GroupBoxCLFading.Controls.Add(Me.NumericUpDownCLFadeMin)
        Me.GroupBoxCLFading.Controls.Add(Me.NumericUpDownCLFadeMs)
        Me.GroupBoxCLFading.Dock = CType(resources.GetObject("GroupBoxCLFading.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxCLFading.Enabled = CType(resources.GetObject("GroupBoxCLFading.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.GroupBoxCLFading, resources.GetString("GroupBoxCLFading.Error"))
        Me.GroupBoxCLFading.Font = CType(resources.GetObject("GroupBoxCLFading.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.GroupBoxCLFading, CType(resources.GetObject("GroupBoxCLFading.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.GroupBoxCLFading, CType(resources.GetObject("GroupBoxCLFading.IconPadding"), Integer))
        Me.GroupBoxCLFading.ImeMode = CType(resources.GetObject("GroupBoxCLFading.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxCLFading.Location = CType(resources.GetObject("GroupBoxCLFading.Location"), System.Drawing.Point)
        Me.GroupBoxCLFading.Name = "GroupBoxCLFading"
        Me.GroupBoxCLFading.RightToLeft = CType(resources.GetObject("GroupBoxCLFading.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxCLFading.Size = CType(resources.GetObject("GroupBoxCLFading.Size"), System.Drawing.Size)
        Me.GroupBoxCLFading.TabIndex = CType(resources.GetObject("GroupBoxCLFading.TabIndex"), Integer)
        Me.GroupBoxCLFading.TabStop = False
        Me.GroupBoxCLFading.Text = resources.GetString("GroupBoxCLFading.Text")
        Me.ToolTip.SetToolTip(Me.GroupBoxCLFading, resources.GetString("GroupBoxCLFading.ToolTip"))
        Me.GroupBoxCLFading.Visible = CType(resources.GetObject("GroupBoxCLFading.Visible"), Boolean)
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = resources.GetString("Label10.AccessibleDescription")
        Me.Label10.AccessibleName = resources.GetString("Label10.AccessibleName")
        Me.Label10.Anchor = CType(resources.GetObject("Label10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = CType(resources.GetObject("Label10.AutoSize"), Boolean)
        Me.Label10.Dock = CType(resources.GetObject("Label10.Dock"), System.Windows.Forms.DockStyle)
        Me.Label10.Enabled = CType(resources.GetObject("Label10.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label10, resources.GetString("Label10.Error"))
        Me.Label10.Font = CType(resources.GetObject("Label10.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label10, CType(resources.GetObject("Label10.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label10, CType(resources.GetObject("Label10.IconPadding"), Integer))
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = CType(resources.GetObject("Label10.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label10.ImageIndex = CType(resources.GetObject("Label10.ImageIndex"), Integer)
        Me.Label10.ImeMode = CType(resources.GetObject("Label10.ImeMode"), System.Windows.Forms.ImeMode)
    End Sub

#End Region
End Class
