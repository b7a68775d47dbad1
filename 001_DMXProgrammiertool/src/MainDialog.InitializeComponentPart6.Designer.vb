Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainDialog))
        '
        'CheckBoxSCBlack
        '
        Me.ToolTip.SetToolTip(Me.CheckBoxSCBlack, resources.GetString("CheckBoxSCBlack.ToolTip"))
        Me.CheckBoxSCBlack.Visible = CType(resources.GetObject("CheckBoxSCBlack.Visible"), Boolean)
        '
        'NumericUpDownSCSteps
        '
        Me.NumericUpDownSCSteps.AccessibleDescription = resources.GetString("NumericUpDownSCSteps.AccessibleDescription")
        Me.NumericUpDownSCSteps.AccessibleName = resources.GetString("NumericUpDownSCSteps.AccessibleName")
        Me.NumericUpDownSCSteps.Anchor = CType(resources.GetObject("NumericUpDownSCSteps.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownSCSteps.Dock = CType(resources.GetObject("NumericUpDownSCSteps.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownSCSteps.Enabled = CType(resources.GetObject("NumericUpDownSCSteps.Enabled"), Boolean)
        Me.NumericUpDownSCSteps.Font = CType(resources.GetObject("NumericUpDownSCSteps.Font"), System.Drawing.Font)
        Me.NumericUpDownSCSteps.ImeMode = CType(resources.GetObject("NumericUpDownSCSteps.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownSCSteps.Location = CType(resources.GetObject("NumericUpDownSCSteps.Location"), System.Drawing.Point)
        Me.NumericUpDownSCSteps.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.NumericUpDownSCSteps.Name = "NumericUpDownSCSteps"
        Me.NumericUpDownSCSteps.RightToLeft = CType(resources.GetObject("NumericUpDownSCSteps.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownSCSteps.Size = CType(resources.GetObject("NumericUpDownSCSteps.Size"), System.Drawing.Size)
        Me.NumericUpDownSCSteps.TabIndex = CType(resources.GetObject("NumericUpDownSCSteps.TabIndex"), Integer)
        Me.NumericUpDownSCSteps.TextAlign = CType(resources.GetObject("NumericUpDownSCSteps.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownSCSteps.ThousandsSeparator = CType(resources.GetObject("NumericUpDownSCSteps.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownSCSteps, resources.GetString("NumericUpDownSCSteps.ToolTip"))
        Me.NumericUpDownSCSteps.UpDownAlign = CType(resources.GetObject("NumericUpDownSCSteps.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownSCSteps.Visible = CType(resources.GetObject("NumericUpDownSCSteps.Visible"), Boolean)
        '
        'Label31
        '
        Me.Label31.AccessibleDescription = resources.GetString("Label31.AccessibleDescription")
        Me.Label31.AccessibleName = resources.GetString("Label31.AccessibleName")
        Me.Label31.Anchor = CType(resources.GetObject("Label31.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = CType(resources.GetObject("Label31.AutoSize"), Boolean)
        Me.Label31.Dock = CType(resources.GetObject("Label31.Dock"), System.Windows.Forms.DockStyle)
        Me.Label31.Enabled = CType(resources.GetObject("Label31.Enabled"), Boolean)
        Me.Label31.Font = CType(resources.GetObject("Label31.Font"), System.Drawing.Font)
        Me.Label31.Image = CType(resources.GetObject("Label31.Image"), System.Drawing.Image)
        Me.Label31.ImageAlign = CType(resources.GetObject("Label31.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label31.ImageIndex = CType(resources.GetObject("Label31.ImageIndex"), Integer)
        Me.Label31.ImeMode = CType(resources.GetObject("Label31.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label31.Location = CType(resources.GetObject("Label31.Location"), System.Drawing.Point)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = CType(resources.GetObject("Label31.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label31.Size = CType(resources.GetObject("Label31.Size"), System.Drawing.Size)
        Me.Label31.TabIndex = CType(resources.GetObject("Label31.TabIndex"), Integer)
        Me.Label31.Text = resources.GetString("Label31.Text")
        Me.Label31.TextAlign = CType(resources.GetObject("Label31.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label31, resources.GetString("Label31.ToolTip"))
        Me.Label31.Visible = CType(resources.GetObject("Label31.Visible"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.RadioButtonCueList)
        Me.GroupBox2.Controls.Add(Me.RadioButtonSequence)
        Me.GroupBox2.Controls.Add(Me.ComboBoxCueList)
        Me.GroupBox2.Controls.Add(Me.ComboBoxSequence)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownRepeats)
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.ToolTip.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'Label35
        '
        Me.Label35.AccessibleDescription = resources.GetString("Label35.AccessibleDescription")
        Me.Label35.AccessibleName = resources.GetString("Label35.AccessibleName")
        Me.Label35.Anchor = CType(resources.GetObject("Label35.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = CType(resources.GetObject("Label35.AutoSize"), Boolean)
        Me.Label35.Dock = CType(resources.GetObject("Label35.Dock"), System.Windows.Forms.DockStyle)
        Me.Label35.Enabled = CType(resources.GetObject("Label35.Enabled"), Boolean)
        Me.Label35.Font = CType(resources.GetObject("Label35.Font"), System.Drawing.Font)
        Me.Label35.Image = CType(resources.GetObject("Label35.Image"), System.Drawing.Image)
        Me.Label35.ImageAlign = CType(resources.GetObject("Label35.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label35.ImageIndex = CType(resources.GetObject("Label35.ImageIndex"), Integer)
        Me.Label35.ImeMode = CType(resources.GetObject("Label35.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label35.Location = CType(resources.GetObject("Label35.Location"), System.Drawing.Point)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = CType(resources.GetObject("Label35.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label35.Size = CType(resources.GetObject("Label35.Size"), System.Drawing.Size)
        Me.Label35.TabIndex = CType(resources.GetObject("Label35.TabIndex"), Integer)
        Me.Label35.Text = resources.GetString("Label35.Text")
        Me.Label35.TextAlign = CType(resources.GetObject("Label35.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label35, resources.GetString("Label35.ToolTip"))
        Me.Label35.Visible = CType(resources.GetObject("Label35.Visible"), Boolean)
        '
        'Label34
        '
        Me.Label34.AccessibleDescription = resources.GetString("Label34.AccessibleDescription")
        Me.Label34.AccessibleName = resources.GetString("Label34.AccessibleName")
        Me.Label34.Anchor = CType(resources.GetObject("Label34.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = CType(resources.GetObject("Label34.AutoSize"), Boolean)
        Me.Label34.Dock = CType(resources.GetObject("Label34.Dock"), System.Windows.Forms.DockStyle)
        Me.Label34.Enabled = CType(resources.GetObject("Label34.Enabled"), Boolean)
        Me.Label34.Font = CType(resources.GetObject("Label34.Font"), System.Drawing.Font)
        Me.Label34.Image = CType(resources.GetObject("Label34.Image"), System.Drawing.Image)
        Me.Label34.ImageAlign = CType(resources.GetObject("Label34.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label34.ImageIndex = CType(resources.GetObject("Label34.ImageIndex"), Integer)
        Me.Label34.ImeMode = CType(resources.GetObject("Label34.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label34.Location = CType(resources.GetObject("Label34.Location"), System.Drawing.Point)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = CType(resources.GetObject("Label34.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label34.Size = CType(resources.GetObject("Label34.Size"), System.Drawing.Size)
        Me.Label34.TabIndex = CType(resources.GetObject("Label34.TabIndex"), Integer)
        Me.Label34.Text = resources.GetString("Label34.Text")
        Me.Label34.TextAlign = CType(resources.GetObject("Label34.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label34, resources.GetString("Label34.ToolTip"))
        Me.Label34.Visible = CType(resources.GetObject("Label34.Visible"), Boolean)
        '
        'Label33
        '
        Me.Label33.AccessibleDescription = resources.GetString("Label33.AccessibleDescription")
        Me.Label33.AccessibleName = resources.GetString("Label33.AccessibleName")
        Me.Label33.Anchor = CType(resources.GetObject("Label33.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = CType(resources.GetObject("Label33.AutoSize"), Boolean)
        Me.Label33.Dock = CType(resources.GetObject("Label33.Dock"), System.Windows.Forms.DockStyle)
        Me.Label33.Enabled = CType(resources.GetObject("Label33.Enabled"), Boolean)
        Me.Label33.Font = CType(resources.GetObject("Label33.Font"), System.Drawing.Font)
        Me.Label33.Image = CType(resources.GetObject("Label33.Image"), System.Drawing.Image)
        Me.Label33.ImageAlign = CType(resources.GetObject("Label33.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label33.ImageIndex = CType(resources.GetObject("Label33.ImageIndex"), Integer)
        Me.Label33.ImeMode = CType(resources.GetObject("Label33.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label33.Location = CType(resources.GetObject("Label33.Location"), System.Drawing.Point)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = CType(resources.GetObject("Label33.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label33.Size = CType(resources.GetObject("Label33.Size"), System.Drawing.Size)
        Me.Label33.TabIndex = CType(resources.GetObject("Label33.TabIndex"), Integer)
        Me.Label33.Text = resources.GetString("Label33.Text")
        Me.Label33.TextAlign = CType(resources.GetObject("Label33.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label33, resources.GetString("Label33.ToolTip"))
        Me.Label33.Visible = CType(resources.GetObject("Label33.Visible"), Boolean)
        '
        'RadioButtonCueList
        '
        Me.RadioButtonCueList.AccessibleDescription = resources.GetString("RadioButtonCueList.AccessibleDescription")
        Me.RadioButtonCueList.AccessibleName = resources.GetString("RadioButtonCueList.AccessibleName")
        Me.RadioButtonCueList.Anchor = CType(resources.GetObject("RadioButtonCueList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonCueList.Appearance = CType(resources.GetObject("RadioButtonCueList.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButtonCueList.BackgroundImage = CType(resources.GetObject("RadioButtonCueList.BackgroundImage"), System.Drawing.Image)
        Me.RadioButtonCueList.CheckAlign = CType(resources.GetObject("RadioButtonCueList.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonCueList.Dock = CType(resources.GetObject("RadioButtonCueList.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButtonCueList.Enabled = CType(resources.GetObject("RadioButtonCueList.Enabled"), Boolean)
        Me.RadioButtonCueList.FlatStyle = CType(resources.GetObject("RadioButtonCueList.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonCueList.Font = CType(resources.GetObject("RadioButtonCueList.Font"), System.Drawing.Font)
        Me.RadioButtonCueList.Image = CType(resources.GetObject("RadioButtonCueList.Image"), System.Drawing.Image)
        Me.RadioButtonCueList.ImageAlign = CType(resources.GetObject("RadioButtonCueList.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonCueList.ImageIndex = CType(resources.GetObject("RadioButtonCueList.ImageIndex"), Integer)
        Me.RadioButtonCueList.ImeMode = CType(resources.GetObject("RadioButtonCueList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButtonCueList.Location = CType(resources.GetObject("RadioButtonCueList.Location"), System.Drawing.Point)
        Me.RadioButtonCueList.Name = "RadioButtonCueList"
        Me.RadioButtonCueList.RightToLeft = CType(resources.GetObject("RadioButtonCueList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RadioButtonCueList.Size = CType(resources.GetObject("RadioButtonCueList.Size"), System.Drawing.Size)
        Me.RadioButtonCueList.TabIndex = CType(resources.GetObject("RadioButtonCueList.TabIndex"), Integer)
        Me.RadioButtonCueList.Text = resources.GetString("RadioButtonCueList.Text")
        Me.RadioButtonCueList.TextAlign = CType(resources.GetObject("RadioButtonCueList.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.RadioButtonCueList, resources.GetString("RadioButtonCueList.ToolTip"))
        Me.RadioButtonCueList.Visible = CType(resources.GetObject("RadioButtonCueList.Visible"), Boolean)
        '
        'RadioButtonSequence
        '
        Me.RadioButtonSequence.AccessibleDescription = resources.GetString("RadioButtonSequence.AccessibleDescription")
        Me.RadioButtonSequence.AccessibleName = resources.GetString("RadioButtonSequence.AccessibleName")
        Me.RadioButtonSequence.Anchor = CType(resources.GetObject("RadioButtonSequence.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonSequence.Appearance = CType(resources.GetObject("RadioButtonSequence.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButtonSequence.BackgroundImage = CType(resources.GetObject("RadioButtonSequence.BackgroundImage"), System.Drawing.Image)
        Me.RadioButtonSequence.CheckAlign = CType(resources.GetObject("RadioButtonSequence.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonSequence.Dock = CType(resources.GetObject("RadioButtonSequence.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButtonSequence.Enabled = CType(resources.GetObject("RadioButtonSequence.Enabled"), Boolean)
        Me.RadioButtonSequence.FlatStyle = CType(resources.GetObject("RadioButtonSequence.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonSequence.Font = CType(resources.GetObject("RadioButtonSequence.Font"), System.Drawing.Font)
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
        Me.ComboBoxCueList.Font = CType(resources.GetObject("ComboBoxCueList.Font"), System.Drawing.Font)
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
        Me.ComboBoxSequence.Font = CType(resources.GetObject("ComboBoxSequence.Font"), System.Drawing.Font)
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
        Me.NumericUpDownRepeats.Font = CType(resources.GetObject("NumericUpDownRepeats.Font"), System.Drawing.Font)
        Me.NumericUpDownRepeats.ImeMode = CType(resources.GetObject("NumericUpDownRepeats.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownRepeats.Location = CType(resources.GetObject("NumericUpDownRepeats.Location"), System.Drawing.Point)
        Me.NumericUpDownRepeats.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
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
        Me.ListViewSuperCue.Font = CType(resources.GetObject("ListViewSuperCue.Font"), System.Drawing.Font)
        Me.ListViewSuperCue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListViewSuperCue.FullRowSelect = True
        Me.ListViewSuperCue.GridLines = True
        Me.ListViewSuperCue.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewSuperCue.HideSelection = False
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
        Me.PanelSequence.Controls.Add(Me.GroupBoxProfMode)
        Me.PanelSequence.Controls.Add(Me.GroupBoxEasyMode)
        Me.PanelSequence.Controls.Add(Me.ListViewSequence)
        Me.PanelSequence.Dock = CType(resources.GetObject("PanelSequence.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelSequence.Enabled = CType(resources.GetObject("PanelSequence.Enabled"), Boolean)
        Me.PanelSequence.Font = CType(resources.GetObject("PanelSequence.Font"), System.Drawing.Font)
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
        Me.GroupBoxTime.Controls.Add(Me.CheckBoxExpert)
        Me.GroupBoxTime.Dock = CType(resources.GetObject("GroupBoxTime.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxTime.Enabled = CType(resources.GetObject("GroupBoxTime.Enabled"), Boolean)
        Me.GroupBoxTime.Font = CType(resources.GetObject("GroupBoxTime.Font"), System.Drawing.Font)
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
        Me.Label21.Font = CType(resources.GetObject("Label21.Font"), System.Drawing.Font)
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
        Me.Label20.Font = CType(resources.GetObject("Label20.Font"), System.Drawing.Font)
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
        Me.NumericUpDownSeqFadeMin.Font = CType(resources.GetObject("NumericUpDownSeqFadeMin.Font"), System.Drawing.Font)
        Me.NumericUpDownSeqFadeMin.ImeMode = CType(resources.GetObject("NumericUpDownSeqFadeMin.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownSeqFadeMin.Location = CType(resources.GetObject("NumericUpDownSeqFadeMin.Location"), System.Drawing.Point)
        Me.NumericUpDownSeqFadeMin.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.NumericUpDownSeqFadeMin.Name = "NumericUpDownSeqFadeMin"
        Me.NumericUpDownSeqFadeMin.RightToLeft = CType(resources.GetObject("NumericUpDownSeqFadeMin.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownSeqFadeMin.Size = CType(resources.GetObject("NumericUpDownSeqFadeMin.Size"), System.Drawing.Size)
        Me.NumericUpDownSeqFadeMin.TabIndex = CType(resources.GetObject("NumericUpDownSeqFadeMin.TabIndex"), Integer)
        Me.NumericUpDownSeqFadeMin.TextAlign = CType(resources.GetObject("NumericUpDownSeqFadeMin.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownSeqFadeMin.ThousandsSeparator = CType(resources.GetObject("NumericUpDownSeqFadeMin.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownSeqFadeMin, resources.GetString("NumericUpDownSeqFadeMin.ToolTip"))
        Me.NumericUpDownSeqFadeMin.UpDownAlign = CType(resources.GetObject("NumericUpDownSeqFadeMin.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownSeqFadeMin.Visible = CType(resources.GetObject("NumericUpDownSeqFadeMin.Visible"), Boolean)
    End Sub
End Class
