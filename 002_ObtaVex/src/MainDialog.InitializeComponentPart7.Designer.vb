Option Explicit On 

Imports System
Imports System.IO.Ports
Imports System.Text

Imports System.ComponentModel

Imports System.Environment

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainDialog))
        '
        'RadioButtonSequence
        '
        Me.RadioButtonSequence.Enabled = CType(resources.GetObject("RadioButtonSequence.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.RadioButtonSequence, resources.GetString("RadioButtonSequence.Error"))
        Me.RadioButtonSequence.FlatStyle = CType(resources.GetObject("RadioButtonSequence.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonSequence.Font = CType(resources.GetObject("RadioButtonSequence.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.RadioButtonSequence, CType(resources.GetObject("RadioButtonSequence.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.RadioButtonSequence, CType(resources.GetObject("RadioButtonSequence.IconPadding"), Integer))
        Me.RadioButtonSequence.Image = CType(resources.GetObject("RadioButtonSequence.Image"), System.Drawing.Image)
        Me.RadioButtonSequence.ImageAlign = CType(resources.GetObject("RadioButtonSequence.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonSequence.ImageIndex = CType(resources.GetObject("RadioButtonSequence.ImageIndex"), Integer)
        Me.RadioButtonSequence.ImeMode = CType(resources.GetObject("RadioButtonSequence.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButtonSequence.Location = CType(resources.GetObject("RadioButtonSequence.Location"), System.Drawing.Point)
        Me.RadioButtonSequence.Name = "RadioButtonSequence"
        Me.RadioButtonSequence.RightToLeft = CType(resources.GetObject("RadioButtonSequence.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RadioButtonSequence.Size = CType(resources.GetObject("RadioButtonSequence.Size"), System.Drawing.Size)
        Me.RadioButtonSequence.TabIndex = CType(resources.GetObject("RadioButtonSequence.TabIndex"), Integer)
        Me.RadioButtonSequence.Text = resources.GetString("RadioButtonSequence.Text")
        Me.RadioButtonSequence.TextAlign = CType(resources.GetObject("RadioButtonSequence.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.RadioButtonSequence, resources.GetString("RadioButtonSequence.ToolTip"))
        Me.RadioButtonSequence.Visible = CType(resources.GetObject("RadioButtonSequence.Visible"), Boolean)
        '
        'ComboBoxCueList
        '
        Me.ComboBoxCueList.AccessibleDescription = resources.GetString("ComboBoxCueList.AccessibleDescription")
        Me.ComboBoxCueList.AccessibleName = resources.GetString("ComboBoxCueList.AccessibleName")
        Me.ComboBoxCueList.Anchor = CType(resources.GetObject("ComboBoxCueList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxCueList.BackgroundImage = CType(resources.GetObject("ComboBoxCueList.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxCueList.Dock = CType(resources.GetObject("ComboBoxCueList.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxCueList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCueList.Enabled = CType(resources.GetObject("ComboBoxCueList.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.ComboBoxCueList, resources.GetString("ComboBoxCueList.Error"))
        Me.ComboBoxCueList.Font = CType(resources.GetObject("ComboBoxCueList.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.ComboBoxCueList, CType(resources.GetObject("ComboBoxCueList.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.ComboBoxCueList, CType(resources.GetObject("ComboBoxCueList.IconPadding"), Integer))
        Me.ComboBoxCueList.ImeMode = CType(resources.GetObject("ComboBoxCueList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxCueList.IntegralHeight = CType(resources.GetObject("ComboBoxCueList.IntegralHeight"), Boolean)
        Me.ComboBoxCueList.ItemHeight = CType(resources.GetObject("ComboBoxCueList.ItemHeight"), Integer)
        Me.ComboBoxCueList.Location = CType(resources.GetObject("ComboBoxCueList.Location"), System.Drawing.Point)
        Me.ComboBoxCueList.MaxDropDownItems = CType(resources.GetObject("ComboBoxCueList.MaxDropDownItems"), Integer)
        Me.ComboBoxCueList.MaxLength = CType(resources.GetObject("ComboBoxCueList.MaxLength"), Integer)
        Me.ComboBoxCueList.Name = "ComboBoxCueList"
        Me.ComboBoxCueList.RightToLeft = CType(resources.GetObject("ComboBoxCueList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxCueList.Size = CType(resources.GetObject("ComboBoxCueList.Size"), System.Drawing.Size)
        Me.ComboBoxCueList.TabIndex = CType(resources.GetObject("ComboBoxCueList.TabIndex"), Integer)
        Me.ComboBoxCueList.Text = resources.GetString("ComboBoxCueList.Text")
        Me.ToolTip.SetToolTip(Me.ComboBoxCueList, resources.GetString("ComboBoxCueList.ToolTip"))
        Me.ComboBoxCueList.Visible = CType(resources.GetObject("ComboBoxCueList.Visible"), Boolean)
        '
        'ComboBoxSequence
        '
        Me.ComboBoxSequence.AccessibleDescription = resources.GetString("ComboBoxSequence.AccessibleDescription")
        Me.ComboBoxSequence.AccessibleName = resources.GetString("ComboBoxSequence.AccessibleName")
        Me.ComboBoxSequence.Anchor = CType(resources.GetObject("ComboBoxSequence.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSequence.BackgroundImage = CType(resources.GetObject("ComboBoxSequence.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxSequence.Dock = CType(resources.GetObject("ComboBoxSequence.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxSequence.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSequence.Enabled = CType(resources.GetObject("ComboBoxSequence.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.ComboBoxSequence, resources.GetString("ComboBoxSequence.Error"))
        Me.ComboBoxSequence.Font = CType(resources.GetObject("ComboBoxSequence.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.ComboBoxSequence, CType(resources.GetObject("ComboBoxSequence.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.ComboBoxSequence, CType(resources.GetObject("ComboBoxSequence.IconPadding"), Integer))
        Me.ComboBoxSequence.ImeMode = CType(resources.GetObject("ComboBoxSequence.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxSequence.IntegralHeight = CType(resources.GetObject("ComboBoxSequence.IntegralHeight"), Boolean)
        Me.ComboBoxSequence.ItemHeight = CType(resources.GetObject("ComboBoxSequence.ItemHeight"), Integer)
        Me.ComboBoxSequence.Location = CType(resources.GetObject("ComboBoxSequence.Location"), System.Drawing.Point)
        Me.ComboBoxSequence.MaxDropDownItems = CType(resources.GetObject("ComboBoxSequence.MaxDropDownItems"), Integer)
        Me.ComboBoxSequence.MaxLength = CType(resources.GetObject("ComboBoxSequence.MaxLength"), Integer)
        Me.ComboBoxSequence.Name = "ComboBoxSequence"
        Me.ComboBoxSequence.RightToLeft = CType(resources.GetObject("ComboBoxSequence.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxSequence.Size = CType(resources.GetObject("ComboBoxSequence.Size"), System.Drawing.Size)
        Me.ComboBoxSequence.TabIndex = CType(resources.GetObject("ComboBoxSequence.TabIndex"), Integer)
        Me.ComboBoxSequence.Text = resources.GetString("ComboBoxSequence.Text")
        Me.ToolTip.SetToolTip(Me.ComboBoxSequence, resources.GetString("ComboBoxSequence.ToolTip"))
        Me.ComboBoxSequence.Visible = CType(resources.GetObject("ComboBoxSequence.Visible"), Boolean)
        '
        'NumericUpDownRepeats
        '
        Me.NumericUpDownRepeats.AccessibleDescription = resources.GetString("NumericUpDownRepeats.AccessibleDescription")
        Me.NumericUpDownRepeats.AccessibleName = resources.GetString("NumericUpDownRepeats.AccessibleName")
        Me.NumericUpDownRepeats.Anchor = CType(resources.GetObject("NumericUpDownRepeats.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownRepeats.Dock = CType(resources.GetObject("NumericUpDownRepeats.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownRepeats.Enabled = CType(resources.GetObject("NumericUpDownRepeats.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.NumericUpDownRepeats, resources.GetString("NumericUpDownRepeats.Error"))
        Me.NumericUpDownRepeats.Font = CType(resources.GetObject("NumericUpDownRepeats.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.NumericUpDownRepeats, CType(resources.GetObject("NumericUpDownRepeats.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.NumericUpDownRepeats, CType(resources.GetObject("NumericUpDownRepeats.IconPadding"), Integer))
        Me.NumericUpDownRepeats.ImeMode = CType(resources.GetObject("NumericUpDownRepeats.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownRepeats.Location = CType(resources.GetObject("NumericUpDownRepeats.Location"), System.Drawing.Point)
        Me.NumericUpDownRepeats.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownRepeats.Name = "NumericUpDownRepeats"
        Me.NumericUpDownRepeats.RightToLeft = CType(resources.GetObject("NumericUpDownRepeats.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownRepeats.Size = CType(resources.GetObject("NumericUpDownRepeats.Size"), System.Drawing.Size)
        Me.NumericUpDownRepeats.TabIndex = CType(resources.GetObject("NumericUpDownRepeats.TabIndex"), Integer)
        Me.NumericUpDownRepeats.TextAlign = CType(resources.GetObject("NumericUpDownRepeats.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownRepeats.ThousandsSeparator = CType(resources.GetObject("NumericUpDownRepeats.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownRepeats, resources.GetString("NumericUpDownRepeats.ToolTip"))
        Me.NumericUpDownRepeats.UpDownAlign = CType(resources.GetObject("NumericUpDownRepeats.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownRepeats.Visible = CType(resources.GetObject("NumericUpDownRepeats.Visible"), Boolean)
        '
        'ListViewSuperCue
        '
        Me.ListViewSuperCue.AccessibleDescription = resources.GetString("ListViewSuperCue.AccessibleDescription")
        Me.ListViewSuperCue.AccessibleName = resources.GetString("ListViewSuperCue.AccessibleName")
        Me.ListViewSuperCue.Alignment = CType(resources.GetObject("ListViewSuperCue.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.ListViewSuperCue.AllowDrop = True
        Me.ListViewSuperCue.Anchor = CType(resources.GetObject("ListViewSuperCue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListViewSuperCue.BackgroundImage = CType(resources.GetObject("ListViewSuperCue.BackgroundImage"), System.Drawing.Image)
        Me.ListViewSuperCue.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11})
        Me.ListViewSuperCue.Dock = CType(resources.GetObject("ListViewSuperCue.Dock"), System.Windows.Forms.DockStyle)
        Me.ListViewSuperCue.Enabled = CType(resources.GetObject("ListViewSuperCue.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.ListViewSuperCue, resources.GetString("ListViewSuperCue.Error"))
        Me.ListViewSuperCue.Font = CType(resources.GetObject("ListViewSuperCue.Font"), System.Drawing.Font)
        Me.ListViewSuperCue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListViewSuperCue.FullRowSelect = True
        Me.ListViewSuperCue.GridLines = True
        Me.ListViewSuperCue.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewSuperCue.HideSelection = False
        Me.ErrorProviderTime.SetIconAlignment(Me.ListViewSuperCue, CType(resources.GetObject("ListViewSuperCue.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.ListViewSuperCue, CType(resources.GetObject("ListViewSuperCue.IconPadding"), Integer))
        Me.ListViewSuperCue.ImeMode = CType(resources.GetObject("ListViewSuperCue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ListViewSuperCue.LabelWrap = CType(resources.GetObject("ListViewSuperCue.LabelWrap"), Boolean)
        Me.ListViewSuperCue.Location = CType(resources.GetObject("ListViewSuperCue.Location"), System.Drawing.Point)
        Me.ListViewSuperCue.MultiSelect = False
        Me.ListViewSuperCue.Name = "ListViewSuperCue"
        Me.ListViewSuperCue.RightToLeft = CType(resources.GetObject("ListViewSuperCue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ListViewSuperCue.Size = CType(resources.GetObject("ListViewSuperCue.Size"), System.Drawing.Size)
        Me.ListViewSuperCue.TabIndex = CType(resources.GetObject("ListViewSuperCue.TabIndex"), Integer)
        Me.ListViewSuperCue.Text = resources.GetString("ListViewSuperCue.Text")
        Me.ToolTip.SetToolTip(Me.ListViewSuperCue, resources.GetString("ListViewSuperCue.ToolTip"))
        Me.ListViewSuperCue.View = System.Windows.Forms.View.Details
        Me.ListViewSuperCue.Visible = CType(resources.GetObject("ListViewSuperCue.Visible"), Boolean)
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = resources.GetString("ColumnHeader10.Text")
        Me.ColumnHeader10.TextAlign = CType(resources.GetObject("ColumnHeader10.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader10.Width = CType(resources.GetObject("ColumnHeader10.Width"), Integer)
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = resources.GetString("ColumnHeader11.Text")
        Me.ColumnHeader11.TextAlign = CType(resources.GetObject("ColumnHeader11.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader11.Width = CType(resources.GetObject("ColumnHeader11.Width"), Integer)
        '
        'ListViewSuperCueSteps
        '
        Me.ListViewSuperCueSteps.AccessibleDescription = resources.GetString("ListViewSuperCueSteps.AccessibleDescription")
        Me.ListViewSuperCueSteps.AccessibleName = resources.GetString("ListViewSuperCueSteps.AccessibleName")
        Me.ListViewSuperCueSteps.Alignment = CType(resources.GetObject("ListViewSuperCueSteps.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.ListViewSuperCueSteps.AllowDrop = True
        Me.ListViewSuperCueSteps.Anchor = CType(resources.GetObject("ListViewSuperCueSteps.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListViewSuperCueSteps.BackgroundImage = CType(resources.GetObject("ListViewSuperCueSteps.BackgroundImage"), System.Drawing.Image)
        Me.ListViewSuperCueSteps.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.ListViewSuperCueSteps.Dock = CType(resources.GetObject("ListViewSuperCueSteps.Dock"), System.Windows.Forms.DockStyle)
        Me.ListViewSuperCueSteps.Enabled = CType(resources.GetObject("ListViewSuperCueSteps.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.ListViewSuperCueSteps, resources.GetString("ListViewSuperCueSteps.Error"))
        Me.ListViewSuperCueSteps.Font = CType(resources.GetObject("ListViewSuperCueSteps.Font"), System.Drawing.Font)
        Me.ListViewSuperCueSteps.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListViewSuperCueSteps.FullRowSelect = True
        Me.ListViewSuperCueSteps.GridLines = True
        Me.ListViewSuperCueSteps.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewSuperCueSteps.HideSelection = False
        Me.ErrorProviderTime.SetIconAlignment(Me.ListViewSuperCueSteps, CType(resources.GetObject("ListViewSuperCueSteps.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.ListViewSuperCueSteps, CType(resources.GetObject("ListViewSuperCueSteps.IconPadding"), Integer))
        Me.ListViewSuperCueSteps.ImeMode = CType(resources.GetObject("ListViewSuperCueSteps.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ListViewSuperCueSteps.LabelWrap = CType(resources.GetObject("ListViewSuperCueSteps.LabelWrap"), Boolean)
        Me.ListViewSuperCueSteps.Location = CType(resources.GetObject("ListViewSuperCueSteps.Location"), System.Drawing.Point)
        Me.ListViewSuperCueSteps.Name = "ListViewSuperCueSteps"
        Me.ListViewSuperCueSteps.RightToLeft = CType(resources.GetObject("ListViewSuperCueSteps.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ListViewSuperCueSteps.Size = CType(resources.GetObject("ListViewSuperCueSteps.Size"), System.Drawing.Size)
        Me.ListViewSuperCueSteps.TabIndex = CType(resources.GetObject("ListViewSuperCueSteps.TabIndex"), Integer)
        Me.ListViewSuperCueSteps.Text = resources.GetString("ListViewSuperCueSteps.Text")
        Me.ToolTip.SetToolTip(Me.ListViewSuperCueSteps, resources.GetString("ListViewSuperCueSteps.ToolTip"))
        Me.ListViewSuperCueSteps.View = System.Windows.Forms.View.Details
        Me.ListViewSuperCueSteps.Visible = CType(resources.GetObject("ListViewSuperCueSteps.Visible"), Boolean)
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = resources.GetString("ColumnHeader12.Text")
        Me.ColumnHeader12.TextAlign = CType(resources.GetObject("ColumnHeader12.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader12.Width = CType(resources.GetObject("ColumnHeader12.Width"), Integer)
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = resources.GetString("ColumnHeader13.Text")
        Me.ColumnHeader13.TextAlign = CType(resources.GetObject("ColumnHeader13.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader13.Width = CType(resources.GetObject("ColumnHeader13.Width"), Integer)
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = resources.GetString("ColumnHeader14.Text")
        Me.ColumnHeader14.TextAlign = CType(resources.GetObject("ColumnHeader14.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader14.Width = CType(resources.GetObject("ColumnHeader14.Width"), Integer)
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = resources.GetString("ColumnHeader15.Text")
        Me.ColumnHeader15.TextAlign = CType(resources.GetObject("ColumnHeader15.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader15.Width = CType(resources.GetObject("ColumnHeader15.Width"), Integer)
        '
        'PanelSequence
        '
        Me.PanelSequence.AccessibleDescription = resources.GetString("PanelSequence.AccessibleDescription")
        Me.PanelSequence.AccessibleName = resources.GetString("PanelSequence.AccessibleName")
        Me.PanelSequence.Anchor = CType(resources.GetObject("PanelSequence.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PanelSequence.AutoScroll = CType(resources.GetObject("PanelSequence.AutoScroll"), Boolean)
        Me.PanelSequence.AutoScrollMargin = CType(resources.GetObject("PanelSequence.AutoScrollMargin"), System.Drawing.Size)
        Me.PanelSequence.AutoScrollMinSize = CType(resources.GetObject("PanelSequence.AutoScrollMinSize"), System.Drawing.Size)
        Me.PanelSequence.BackgroundImage = CType(resources.GetObject("PanelSequence.BackgroundImage"), System.Drawing.Image)
        Me.PanelSequence.Controls.Add(Me.GroupBoxTime)
        Me.PanelSequence.Controls.Add(Me.GroupBoxGlobal)
        Me.PanelSequence.Controls.Add(Me.ListViewSequence)
        Me.PanelSequence.Controls.Add(Me.GroupBoxShift)
        Me.PanelSequence.Dock = CType(resources.GetObject("PanelSequence.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelSequence.Enabled = CType(resources.GetObject("PanelSequence.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.PanelSequence, resources.GetString("PanelSequence.Error"))
        Me.PanelSequence.Font = CType(resources.GetObject("PanelSequence.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.PanelSequence, CType(resources.GetObject("PanelSequence.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.PanelSequence, CType(resources.GetObject("PanelSequence.IconPadding"), Integer))
        Me.PanelSequence.ImeMode = CType(resources.GetObject("PanelSequence.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PanelSequence.Location = CType(resources.GetObject("PanelSequence.Location"), System.Drawing.Point)
        Me.PanelSequence.Name = "PanelSequence"
        Me.PanelSequence.RightToLeft = CType(resources.GetObject("PanelSequence.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PanelSequence.Size = CType(resources.GetObject("PanelSequence.Size"), System.Drawing.Size)
        Me.PanelSequence.TabIndex = CType(resources.GetObject("PanelSequence.TabIndex"), Integer)
        Me.PanelSequence.Text = resources.GetString("PanelSequence.Text")
        Me.ToolTip.SetToolTip(Me.PanelSequence, resources.GetString("PanelSequence.ToolTip"))
        Me.PanelSequence.Visible = CType(resources.GetObject("PanelSequence.Visible"), Boolean)
        '
        'GroupBoxTime
        '
        Me.GroupBoxTime.AccessibleDescription = resources.GetString("GroupBoxTime.AccessibleDescription")
        Me.GroupBoxTime.AccessibleName = resources.GetString("GroupBoxTime.AccessibleName")
        Me.GroupBoxTime.Anchor = CType(resources.GetObject("GroupBoxTime.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxTime.BackgroundImage = CType(resources.GetObject("GroupBoxTime.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxTime.Controls.Add(Me.Label21)
        Me.GroupBoxTime.Controls.Add(Me.Label20)
        Me.GroupBoxTime.Controls.Add(Me.NumericUpDownSeqFadeMin)
        Me.GroupBoxTime.Controls.Add(Me.NumericUpDownSeqFadeMs)
        Me.GroupBoxTime.Controls.Add(Me.Label17)
        Me.GroupBoxTime.Controls.Add(Me.Label18)
        Me.GroupBoxTime.Controls.Add(Me.Label19)
        Me.GroupBoxTime.Controls.Add(Me.NumericUpDownSeqFadeSec)
        Me.GroupBoxTime.Controls.Add(Me.NumericUpDownSeqHoldSec)
        Me.GroupBoxTime.Controls.Add(Me.NumericUpDownSeqHoldMin)
        Me.GroupBoxTime.Controls.Add(Me.Label14)
        Me.GroupBoxTime.Controls.Add(Me.Label15)
        Me.GroupBoxTime.Controls.Add(Me.Label16)
        Me.GroupBoxTime.Controls.Add(Me.NumericUpDownSeqHoldMs)
        Me.GroupBoxTime.Dock = CType(resources.GetObject("GroupBoxTime.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxTime.Enabled = CType(resources.GetObject("GroupBoxTime.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.GroupBoxTime, resources.GetString("GroupBoxTime.Error"))
        Me.GroupBoxTime.Font = CType(resources.GetObject("GroupBoxTime.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.GroupBoxTime, CType(resources.GetObject("GroupBoxTime.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.GroupBoxTime, CType(resources.GetObject("GroupBoxTime.IconPadding"), Integer))
        Me.GroupBoxTime.ImeMode = CType(resources.GetObject("GroupBoxTime.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxTime.Location = CType(resources.GetObject("GroupBoxTime.Location"), System.Drawing.Point)
        Me.GroupBoxTime.Name = "GroupBoxTime"
        Me.GroupBoxTime.RightToLeft = CType(resources.GetObject("GroupBoxTime.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxTime.Size = CType(resources.GetObject("GroupBoxTime.Size"), System.Drawing.Size)
        Me.GroupBoxTime.TabIndex = CType(resources.GetObject("GroupBoxTime.TabIndex"), Integer)
        Me.GroupBoxTime.TabStop = False
        Me.GroupBoxTime.Text = resources.GetString("GroupBoxTime.Text")
        Me.ToolTip.SetToolTip(Me.GroupBoxTime, resources.GetString("GroupBoxTime.ToolTip"))
        Me.GroupBoxTime.Visible = CType(resources.GetObject("GroupBoxTime.Visible"), Boolean)
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = resources.GetString("Label21.AccessibleDescription")
        Me.Label21.AccessibleName = resources.GetString("Label21.AccessibleName")
        Me.Label21.Anchor = CType(resources.GetObject("Label21.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = CType(resources.GetObject("Label21.AutoSize"), Boolean)
        Me.Label21.Dock = CType(resources.GetObject("Label21.Dock"), System.Windows.Forms.DockStyle)
        Me.Label21.Enabled = CType(resources.GetObject("Label21.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label21, resources.GetString("Label21.Error"))
        Me.Label21.Font = CType(resources.GetObject("Label21.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label21, CType(resources.GetObject("Label21.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label21, CType(resources.GetObject("Label21.IconPadding"), Integer))
        Me.Label21.Image = CType(resources.GetObject("Label21.Image"), System.Drawing.Image)
        Me.Label21.ImageAlign = CType(resources.GetObject("Label21.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label21.ImageIndex = CType(resources.GetObject("Label21.ImageIndex"), Integer)
        Me.Label21.ImeMode = CType(resources.GetObject("Label21.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label21.Location = CType(resources.GetObject("Label21.Location"), System.Drawing.Point)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = CType(resources.GetObject("Label21.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label21.Size = CType(resources.GetObject("Label21.Size"), System.Drawing.Size)
        Me.Label21.TabIndex = CType(resources.GetObject("Label21.TabIndex"), Integer)
        Me.Label21.Text = resources.GetString("Label21.Text")
        Me.Label21.TextAlign = CType(resources.GetObject("Label21.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label21, resources.GetString("Label21.ToolTip"))
        Me.Label21.Visible = CType(resources.GetObject("Label21.Visible"), Boolean)
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = resources.GetString("Label20.AccessibleDescription")
        Me.Label20.AccessibleName = resources.GetString("Label20.AccessibleName")
        Me.Label20.Anchor = CType(resources.GetObject("Label20.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = CType(resources.GetObject("Label20.AutoSize"), Boolean)
        Me.Label20.Dock = CType(resources.GetObject("Label20.Dock"), System.Windows.Forms.DockStyle)
        Me.Label20.Enabled = CType(resources.GetObject("Label20.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label20, resources.GetString("Label20.Error"))
        Me.Label20.Font = CType(resources.GetObject("Label20.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label20, CType(resources.GetObject("Label20.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label20, CType(resources.GetObject("Label20.IconPadding"), Integer))
        Me.Label20.Image = CType(resources.GetObject("Label20.Image"), System.Drawing.Image)
        Me.Label20.ImageAlign = CType(resources.GetObject("Label20.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label20.ImageIndex = CType(resources.GetObject("Label20.ImageIndex"), Integer)
        Me.Label20.ImeMode = CType(resources.GetObject("Label20.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label20.Location = CType(resources.GetObject("Label20.Location"), System.Drawing.Point)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = CType(resources.GetObject("Label20.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label20.Size = CType(resources.GetObject("Label20.Size"), System.Drawing.Size)
        Me.Label20.TabIndex = CType(resources.GetObject("Label20.TabIndex"), Integer)
        Me.Label20.Text = resources.GetString("Label20.Text")
        Me.Label20.TextAlign = CType(resources.GetObject("Label20.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label20, resources.GetString("Label20.ToolTip"))
        Me.Label20.Visible = CType(resources.GetObject("Label20.Visible"), Boolean)
        '
        'NumericUpDownSeqFadeMin
        '
        Me.NumericUpDownSeqFadeMin.AccessibleDescription = resources.GetString("NumericUpDownSeqFadeMin.AccessibleDescription")
        Me.NumericUpDownSeqFadeMin.AccessibleName = resources.GetString("NumericUpDownSeqFadeMin.AccessibleName")
        Me.NumericUpDownSeqFadeMin.Anchor = CType(resources.GetObject("NumericUpDownSeqFadeMin.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownSeqFadeMin.Dock = CType(resources.GetObject("NumericUpDownSeqFadeMin.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownSeqFadeMin.Enabled = CType(resources.GetObject("NumericUpDownSeqFadeMin.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.NumericUpDownSeqFadeMin, resources.GetString("NumericUpDownSeqFadeMin.Error"))
        Me.NumericUpDownSeqFadeMin.Font = CType(resources.GetObject("NumericUpDownSeqFadeMin.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.NumericUpDownSeqFadeMin, CType(resources.GetObject("NumericUpDownSeqFadeMin.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.NumericUpDownSeqFadeMin, CType(resources.GetObject("NumericUpDownSeqFadeMin.IconPadding"), Integer))
        Me.NumericUpDownSeqFadeMin.ImeMode = CType(resources.GetObject("NumericUpDownSeqFadeMin.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownSeqFadeMin.Location = CType(resources.GetObject("NumericUpDownSeqFadeMin.Location"), System.Drawing.Point)
        Me.NumericUpDownSeqFadeMin.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownSeqFadeMin.Name = "NumericUpDownSeqFadeMin"
        Me.NumericUpDownSeqFadeMin.RightToLeft = CType(resources.GetObject("NumericUpDownSeqFadeMin.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownSeqFadeMin.Size = CType(resources.GetObject("NumericUpDownSeqFadeMin.Size"), System.Drawing.Size)
        Me.NumericUpDownSeqFadeMin.TabIndex = CType(resources.GetObject("NumericUpDownSeqFadeMin.TabIndex"), Integer)
        Me.NumericUpDownSeqFadeMin.TextAlign = CType(resources.GetObject("NumericUpDownSeqFadeMin.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownSeqFadeMin.ThousandsSeparator = CType(resources.GetObject("NumericUpDownSeqFadeMin.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownSeqFadeMin, resources.GetString("NumericUpDownSeqFadeMin.ToolTip"))
        Me.NumericUpDownSeqFadeMin.UpDownAlign = CType(resources.GetObject("NumericUpDownSeqFadeMin.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownSeqFadeMin.Visible = CType(resources.GetObject("NumericUpDownSeqFadeMin.Visible"), Boolean)
        '
        'NumericUpDownSeqFadeMs
        '
        Me.NumericUpDownSeqFadeMs.AccessibleDescription = resources.GetString("NumericUpDownSeqFadeMs.AccessibleDescription")
        Me.NumericUpDownSeqFadeMs.AccessibleName = resources.GetString("NumericUpDownSeqFadeMs.AccessibleName")
        Me.NumericUpDownSeqFadeMs.Anchor = CType(resources.GetObject("NumericUpDownSeqFadeMs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownSeqFadeMs.Dock = CType(resources.GetObject("NumericUpDownSeqFadeMs.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownSeqFadeMs.Enabled = CType(resources.GetObject("NumericUpDownSeqFadeMs.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.NumericUpDownSeqFadeMs, resources.GetString("NumericUpDownSeqFadeMs.Error"))
        Me.NumericUpDownSeqFadeMs.Font = CType(resources.GetObject("NumericUpDownSeqFadeMs.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.NumericUpDownSeqFadeMs, CType(resources.GetObject("NumericUpDownSeqFadeMs.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.NumericUpDownSeqFadeMs, CType(resources.GetObject("NumericUpDownSeqFadeMs.IconPadding"), Integer))
        Me.NumericUpDownSeqFadeMs.ImeMode = CType(resources.GetObject("NumericUpDownSeqFadeMs.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownSeqFadeMs.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownSeqFadeMs.Location = CType(resources.GetObject("NumericUpDownSeqFadeMs.Location"), System.Drawing.Point)
        Me.NumericUpDownSeqFadeMs.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownSeqFadeMs.Name = "NumericUpDownSeqFadeMs"
        Me.NumericUpDownSeqFadeMs.RightToLeft = CType(resources.GetObject("NumericUpDownSeqFadeMs.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownSeqFadeMs.Size = CType(resources.GetObject("NumericUpDownSeqFadeMs.Size"), System.Drawing.Size)
        Me.NumericUpDownSeqFadeMs.TabIndex = CType(resources.GetObject("NumericUpDownSeqFadeMs.TabIndex"), Integer)
        Me.NumericUpDownSeqFadeMs.TextAlign = CType(resources.GetObject("NumericUpDownSeqFadeMs.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownSeqFadeMs.ThousandsSeparator = CType(resources.GetObject("NumericUpDownSeqFadeMs.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownSeqFadeMs, resources.GetString("NumericUpDownSeqFadeMs.ToolTip"))
        Me.NumericUpDownSeqFadeMs.UpDownAlign = CType(resources.GetObject("NumericUpDownSeqFadeMs.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownSeqFadeMs.Value = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownSeqFadeMs.Visible = CType(resources.GetObject("NumericUpDownSeqFadeMs.Visible"), Boolean)
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = resources.GetString("Label17.AccessibleDescription")
        Me.Label17.AccessibleName = resources.GetString("Label17.AccessibleName")
        Me.Label17.Anchor = CType(resources.GetObject("Label17.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = CType(resources.GetObject("Label17.AutoSize"), Boolean)
        Me.Label17.Dock = CType(resources.GetObject("Label17.Dock"), System.Windows.Forms.DockStyle)
        Me.Label17.Enabled = CType(resources.GetObject("Label17.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label17, resources.GetString("Label17.Error"))
        Me.Label17.Font = CType(resources.GetObject("Label17.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label17, CType(resources.GetObject("Label17.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label17, CType(resources.GetObject("Label17.IconPadding"), Integer))
        Me.Label17.Image = CType(resources.GetObject("Label17.Image"), System.Drawing.Image)
        Me.Label17.ImageAlign = CType(resources.GetObject("Label17.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label17.ImageIndex = CType(resources.GetObject("Label17.ImageIndex"), Integer)
        Me.Label17.ImeMode = CType(resources.GetObject("Label17.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.Point)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = CType(resources.GetObject("Label17.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label17.Size = CType(resources.GetObject("Label17.Size"), System.Drawing.Size)
        Me.Label17.TabIndex = CType(resources.GetObject("Label17.TabIndex"), Integer)
        Me.Label17.Text = resources.GetString("Label17.Text")
        Me.Label17.TextAlign = CType(resources.GetObject("Label17.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
        Me.Label17.Visible = CType(resources.GetObject("Label17.Visible"), Boolean)
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = resources.GetString("Label18.AccessibleDescription")
        Me.Label18.AccessibleName = resources.GetString("Label18.AccessibleName")
        Me.Label18.Anchor = CType(resources.GetObject("Label18.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = CType(resources.GetObject("Label18.AutoSize"), Boolean)
        Me.Label18.Dock = CType(resources.GetObject("Label18.Dock"), System.Windows.Forms.DockStyle)
        Me.Label18.Enabled = CType(resources.GetObject("Label18.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label18, resources.GetString("Label18.Error"))
        Me.Label18.Font = CType(resources.GetObject("Label18.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label18, CType(resources.GetObject("Label18.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label18, CType(resources.GetObject("Label18.IconPadding"), Integer))
        Me.Label18.Image = CType(resources.GetObject("Label18.Image"), System.Drawing.Image)
        Me.Label18.ImageAlign = CType(resources.GetObject("Label18.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label18.ImageIndex = CType(resources.GetObject("Label18.ImageIndex"), Integer)
        Me.Label18.ImeMode = CType(resources.GetObject("Label18.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label18.Location = CType(resources.GetObject("Label18.Location"), System.Drawing.Point)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = CType(resources.GetObject("Label18.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label18.Size = CType(resources.GetObject("Label18.Size"), System.Drawing.Size)
        Me.Label18.TabIndex = CType(resources.GetObject("Label18.TabIndex"), Integer)
        Me.Label18.Text = resources.GetString("Label18.Text")
        Me.Label18.TextAlign = CType(resources.GetObject("Label18.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
        Me.Label18.Visible = CType(resources.GetObject("Label18.Visible"), Boolean)
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = resources.GetString("Label19.AccessibleDescription")
        Me.Label19.AccessibleName = resources.GetString("Label19.AccessibleName")
        Me.Label19.Anchor = CType(resources.GetObject("Label19.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = CType(resources.GetObject("Label19.AutoSize"), Boolean)
        Me.Label19.Dock = CType(resources.GetObject("Label19.Dock"), System.Windows.Forms.DockStyle)
    End Sub

#End Region

End Class
