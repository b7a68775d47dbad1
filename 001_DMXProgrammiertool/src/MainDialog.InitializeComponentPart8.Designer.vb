Partial Class MainDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainDialog))
        '
        'CheckBoxSeqSingle
        '
        Me.CheckBoxSeqSingle.Image = CType(resources.GetObject("CheckBoxSeqSingle.Image"), System.Drawing.Image)
        Me.CheckBoxSeqSingle.ImageAlign = CType(resources.GetObject("CheckBoxSeqSingle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxSeqSingle.ImageIndex = CType(resources.GetObject("CheckBoxSeqSingle.ImageIndex"), Integer)
        Me.CheckBoxSeqSingle.ImeMode = CType(resources.GetObject("CheckBoxSeqSingle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxSeqSingle.Location = CType(resources.GetObject("CheckBoxSeqSingle.Location"), System.Drawing.Point)
        Me.CheckBoxSeqSingle.Name = "CheckBoxSeqSingle"
        Me.CheckBoxSeqSingle.RightToLeft = CType(resources.GetObject("CheckBoxSeqSingle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxSeqSingle.Size = CType(resources.GetObject("CheckBoxSeqSingle.Size"), System.Drawing.Size)
        Me.CheckBoxSeqSingle.TabIndex = CType(resources.GetObject("CheckBoxSeqSingle.TabIndex"), Integer)
        Me.CheckBoxSeqSingle.Text = resources.GetString("CheckBoxSeqSingle.Text")
        Me.CheckBoxSeqSingle.TextAlign = CType(resources.GetObject("CheckBoxSeqSingle.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.CheckBoxSeqSingle, resources.GetString("CheckBoxSeqSingle.ToolTip"))
        Me.CheckBoxSeqSingle.Visible = CType(resources.GetObject("CheckBoxSeqSingle.Visible"), Boolean)
        '
        'CheckBoxSeqBlack
        '
        Me.CheckBoxSeqBlack.AccessibleDescription = resources.GetString("CheckBoxSeqBlack.AccessibleDescription")
        Me.CheckBoxSeqBlack.AccessibleName = resources.GetString("CheckBoxSeqBlack.AccessibleName")
        Me.CheckBoxSeqBlack.Anchor = CType(resources.GetObject("CheckBoxSeqBlack.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxSeqBlack.Appearance = CType(resources.GetObject("CheckBoxSeqBlack.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxSeqBlack.BackgroundImage = CType(resources.GetObject("CheckBoxSeqBlack.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxSeqBlack.CheckAlign = CType(resources.GetObject("CheckBoxSeqBlack.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxSeqBlack.Dock = CType(resources.GetObject("CheckBoxSeqBlack.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxSeqBlack.Enabled = CType(resources.GetObject("CheckBoxSeqBlack.Enabled"), Boolean)
        Me.CheckBoxSeqBlack.FlatStyle = CType(resources.GetObject("CheckBoxSeqBlack.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxSeqBlack.Font = CType(resources.GetObject("CheckBoxSeqBlack.Font"), System.Drawing.Font)
        Me.CheckBoxSeqBlack.Image = CType(resources.GetObject("CheckBoxSeqBlack.Image"), System.Drawing.Image)
        Me.CheckBoxSeqBlack.ImageAlign = CType(resources.GetObject("CheckBoxSeqBlack.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxSeqBlack.ImageIndex = CType(resources.GetObject("CheckBoxSeqBlack.ImageIndex"), Integer)
        Me.CheckBoxSeqBlack.ImeMode = CType(resources.GetObject("CheckBoxSeqBlack.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxSeqBlack.Location = CType(resources.GetObject("CheckBoxSeqBlack.Location"), System.Drawing.Point)
        Me.CheckBoxSeqBlack.Name = "CheckBoxSeqBlack"
        Me.CheckBoxSeqBlack.RightToLeft = CType(resources.GetObject("CheckBoxSeqBlack.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxSeqBlack.Size = CType(resources.GetObject("CheckBoxSeqBlack.Size"), System.Drawing.Size)
        Me.CheckBoxSeqBlack.TabIndex = CType(resources.GetObject("CheckBoxSeqBlack.TabIndex"), Integer)
        Me.CheckBoxSeqBlack.Text = resources.GetString("CheckBoxSeqBlack.Text")
        Me.CheckBoxSeqBlack.TextAlign = CType(resources.GetObject("CheckBoxSeqBlack.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.CheckBoxSeqBlack, resources.GetString("CheckBoxSeqBlack.ToolTip"))
        Me.CheckBoxSeqBlack.Visible = CType(resources.GetObject("CheckBoxSeqBlack.Visible"), Boolean)
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = resources.GetString("Label24.AccessibleDescription")
        Me.Label24.AccessibleName = resources.GetString("Label24.AccessibleName")
        Me.Label24.Anchor = CType(resources.GetObject("Label24.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = CType(resources.GetObject("Label24.AutoSize"), Boolean)
        Me.Label24.Dock = CType(resources.GetObject("Label24.Dock"), System.Windows.Forms.DockStyle)
        Me.Label24.Enabled = CType(resources.GetObject("Label24.Enabled"), Boolean)
        Me.Label24.Font = CType(resources.GetObject("Label24.Font"), System.Drawing.Font)
        Me.Label24.Image = CType(resources.GetObject("Label24.Image"), System.Drawing.Image)
        Me.Label24.ImageAlign = CType(resources.GetObject("Label24.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label24.ImageIndex = CType(resources.GetObject("Label24.ImageIndex"), Integer)
        Me.Label24.ImeMode = CType(resources.GetObject("Label24.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label24.Location = CType(resources.GetObject("Label24.Location"), System.Drawing.Point)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = CType(resources.GetObject("Label24.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label24.Size = CType(resources.GetObject("Label24.Size"), System.Drawing.Size)
        Me.Label24.TabIndex = CType(resources.GetObject("Label24.TabIndex"), Integer)
        Me.Label24.Text = resources.GetString("Label24.Text")
        Me.Label24.TextAlign = CType(resources.GetObject("Label24.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label24, resources.GetString("Label24.ToolTip"))
        Me.Label24.Visible = CType(resources.GetObject("Label24.Visible"), Boolean)
        '
        'NumericUpDownSeqSteps
        '
        Me.NumericUpDownSeqSteps.AccessibleDescription = resources.GetString("NumericUpDownSeqSteps.AccessibleDescription")
        Me.NumericUpDownSeqSteps.AccessibleName = resources.GetString("NumericUpDownSeqSteps.AccessibleName")
        Me.NumericUpDownSeqSteps.Anchor = CType(resources.GetObject("NumericUpDownSeqSteps.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownSeqSteps.Dock = CType(resources.GetObject("NumericUpDownSeqSteps.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownSeqSteps.Enabled = CType(resources.GetObject("NumericUpDownSeqSteps.Enabled"), Boolean)
        Me.NumericUpDownSeqSteps.Font = CType(resources.GetObject("NumericUpDownSeqSteps.Font"), System.Drawing.Font)
        Me.NumericUpDownSeqSteps.ImeMode = CType(resources.GetObject("NumericUpDownSeqSteps.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownSeqSteps.Location = CType(resources.GetObject("NumericUpDownSeqSteps.Location"), System.Drawing.Point)
        Me.NumericUpDownSeqSteps.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.NumericUpDownSeqSteps.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSeqSteps.Name = "NumericUpDownSeqSteps"
        Me.NumericUpDownSeqSteps.RightToLeft = CType(resources.GetObject("NumericUpDownSeqSteps.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownSeqSteps.Size = CType(resources.GetObject("NumericUpDownSeqSteps.Size"), System.Drawing.Size)
        Me.NumericUpDownSeqSteps.TabIndex = CType(resources.GetObject("NumericUpDownSeqSteps.TabIndex"), Integer)
        Me.NumericUpDownSeqSteps.TextAlign = CType(resources.GetObject("NumericUpDownSeqSteps.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownSeqSteps.ThousandsSeparator = CType(resources.GetObject("NumericUpDownSeqSteps.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownSeqSteps, resources.GetString("NumericUpDownSeqSteps.ToolTip"))
        Me.NumericUpDownSeqSteps.UpDownAlign = CType(resources.GetObject("NumericUpDownSeqSteps.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownSeqSteps.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSeqSteps.Visible = CType(resources.GetObject("NumericUpDownSeqSteps.Visible"), Boolean)
        '
        'GroupBoxProfMode
        '
        Me.GroupBoxProfMode.AccessibleDescription = resources.GetString("GroupBoxProfMode.AccessibleDescription")
        Me.GroupBoxProfMode.AccessibleName = resources.GetString("GroupBoxProfMode.AccessibleName")
        Me.GroupBoxProfMode.Anchor = CType(resources.GetObject("GroupBoxProfMode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxProfMode.BackgroundImage = CType(resources.GetObject("GroupBoxProfMode.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxProfMode.Controls.Add(Me.ButtonTable)
        Me.GroupBoxProfMode.Dock = CType(resources.GetObject("GroupBoxProfMode.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxProfMode.Enabled = CType(resources.GetObject("GroupBoxProfMode.Enabled"), Boolean)
        Me.GroupBoxProfMode.Font = CType(resources.GetObject("GroupBoxProfMode.Font"), System.Drawing.Font)
        Me.GroupBoxProfMode.ImeMode = CType(resources.GetObject("GroupBoxProfMode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxProfMode.Location = CType(resources.GetObject("GroupBoxProfMode.Location"), System.Drawing.Point)
        Me.GroupBoxProfMode.Name = "GroupBoxProfMode"
        Me.GroupBoxProfMode.RightToLeft = CType(resources.GetObject("GroupBoxProfMode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxProfMode.Size = CType(resources.GetObject("GroupBoxProfMode.Size"), System.Drawing.Size)
        Me.GroupBoxProfMode.TabIndex = CType(resources.GetObject("GroupBoxProfMode.TabIndex"), Integer)
        Me.GroupBoxProfMode.TabStop = False
        Me.GroupBoxProfMode.Text = resources.GetString("GroupBoxProfMode.Text")
        Me.ToolTip.SetToolTip(Me.GroupBoxProfMode, resources.GetString("GroupBoxProfMode.ToolTip"))
        Me.GroupBoxProfMode.Visible = CType(resources.GetObject("GroupBoxProfMode.Visible"), Boolean)
        '
        'ButtonTable
        '
        Me.ButtonTable.AccessibleDescription = resources.GetString("ButtonTable.AccessibleDescription")
        Me.ButtonTable.AccessibleName = resources.GetString("ButtonTable.AccessibleName")
        Me.ButtonTable.Anchor = CType(resources.GetObject("ButtonTable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonTable.BackgroundImage = CType(resources.GetObject("ButtonTable.BackgroundImage"), System.Drawing.Image)
        Me.ButtonTable.Dock = CType(resources.GetObject("ButtonTable.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonTable.Enabled = CType(resources.GetObject("ButtonTable.Enabled"), Boolean)
        Me.ButtonTable.FlatStyle = CType(resources.GetObject("ButtonTable.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonTable.Font = CType(resources.GetObject("ButtonTable.Font"), System.Drawing.Font)
        Me.ButtonTable.Image = CType(resources.GetObject("ButtonTable.Image"), System.Drawing.Image)
        Me.ButtonTable.ImageAlign = CType(resources.GetObject("ButtonTable.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonTable.ImageIndex = CType(resources.GetObject("ButtonTable.ImageIndex"), Integer)
        Me.ButtonTable.ImeMode = CType(resources.GetObject("ButtonTable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonTable.Location = CType(resources.GetObject("ButtonTable.Location"), System.Drawing.Point)
        Me.ButtonTable.Name = "ButtonTable"
        Me.ButtonTable.RightToLeft = CType(resources.GetObject("ButtonTable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonTable.Size = CType(resources.GetObject("ButtonTable.Size"), System.Drawing.Size)
        Me.ButtonTable.TabIndex = CType(resources.GetObject("ButtonTable.TabIndex"), Integer)
        Me.ButtonTable.Text = resources.GetString("ButtonTable.Text")
        Me.ButtonTable.TextAlign = CType(resources.GetObject("ButtonTable.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonTable, resources.GetString("ButtonTable.ToolTip"))
        Me.ButtonTable.Visible = CType(resources.GetObject("ButtonTable.Visible"), Boolean)
        '
        'GroupBoxEasyMode
        '
        Me.GroupBoxEasyMode.AccessibleDescription = resources.GetString("GroupBoxEasyMode.AccessibleDescription")
        Me.GroupBoxEasyMode.AccessibleName = resources.GetString("GroupBoxEasyMode.AccessibleName")
        Me.GroupBoxEasyMode.Anchor = CType(resources.GetObject("GroupBoxEasyMode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxEasyMode.BackgroundImage = CType(resources.GetObject("GroupBoxEasyMode.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxEasyMode.Controls.Add(Me.Label37)
        Me.GroupBoxEasyMode.Controls.Add(Me.Label5)
        Me.GroupBoxEasyMode.Controls.Add(Me.ButtonMoreSeq)
        Me.GroupBoxEasyMode.Controls.Add(Me.NumericUpDownSeq1StopAddress)
        Me.GroupBoxEasyMode.Controls.Add(Me.CheckBoxSeq1Left)
        Me.GroupBoxEasyMode.Controls.Add(Me.Label30)
        Me.GroupBoxEasyMode.Controls.Add(Me.NumericUpDownSeq1Start)
        Me.GroupBoxEasyMode.Controls.Add(Me.Label22)
        Me.GroupBoxEasyMode.Controls.Add(Me.NumericUpDownSeq1Width)
        Me.GroupBoxEasyMode.Dock = CType(resources.GetObject("GroupBoxEasyMode.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxEasyMode.Enabled = CType(resources.GetObject("GroupBoxEasyMode.Enabled"), Boolean)
        Me.GroupBoxEasyMode.Font = CType(resources.GetObject("GroupBoxEasyMode.Font"), System.Drawing.Font)
        Me.GroupBoxEasyMode.ImeMode = CType(resources.GetObject("GroupBoxEasyMode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxEasyMode.Location = CType(resources.GetObject("GroupBoxEasyMode.Location"), System.Drawing.Point)
        Me.GroupBoxEasyMode.Name = "GroupBoxEasyMode"
        Me.GroupBoxEasyMode.RightToLeft = CType(resources.GetObject("GroupBoxEasyMode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxEasyMode.Size = CType(resources.GetObject("GroupBoxEasyMode.Size"), System.Drawing.Size)
        Me.GroupBoxEasyMode.TabIndex = CType(resources.GetObject("GroupBoxEasyMode.TabIndex"), Integer)
        Me.GroupBoxEasyMode.TabStop = False
        Me.GroupBoxEasyMode.Text = resources.GetString("GroupBoxEasyMode.Text")
        Me.ToolTip.SetToolTip(Me.GroupBoxEasyMode, resources.GetString("GroupBoxEasyMode.ToolTip"))
        Me.GroupBoxEasyMode.Visible = CType(resources.GetObject("GroupBoxEasyMode.Visible"), Boolean)
        '
        'Label37
        '
        Me.Label37.AccessibleDescription = resources.GetString("Label37.AccessibleDescription")
        Me.Label37.AccessibleName = resources.GetString("Label37.AccessibleName")
        Me.Label37.Anchor = CType(resources.GetObject("Label37.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = CType(resources.GetObject("Label37.AutoSize"), Boolean)
        Me.Label37.Dock = CType(resources.GetObject("Label37.Dock"), System.Windows.Forms.DockStyle)
        Me.Label37.Enabled = CType(resources.GetObject("Label37.Enabled"), Boolean)
        Me.Label37.Font = CType(resources.GetObject("Label37.Font"), System.Drawing.Font)
        Me.Label37.Image = CType(resources.GetObject("Label37.Image"), System.Drawing.Image)
        Me.Label37.ImageAlign = CType(resources.GetObject("Label37.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label37.ImageIndex = CType(resources.GetObject("Label37.ImageIndex"), Integer)
        Me.Label37.ImeMode = CType(resources.GetObject("Label37.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label37.Location = CType(resources.GetObject("Label37.Location"), System.Drawing.Point)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = CType(resources.GetObject("Label37.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label37.Size = CType(resources.GetObject("Label37.Size"), System.Drawing.Size)
        Me.Label37.TabIndex = CType(resources.GetObject("Label37.TabIndex"), Integer)
        Me.Label37.Text = resources.GetString("Label37.Text")
        Me.Label37.TextAlign = CType(resources.GetObject("Label37.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label37, resources.GetString("Label37.ToolTip"))
        Me.Label37.Visible = CType(resources.GetObject("Label37.Visible"), Boolean)
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = resources.GetString("Label5.AccessibleDescription")
        Me.Label5.AccessibleName = resources.GetString("Label5.AccessibleName")
        Me.Label5.Anchor = CType(resources.GetObject("Label5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = CType(resources.GetObject("Label5.AutoSize"), Boolean)
        Me.Label5.Dock = CType(resources.GetObject("Label5.Dock"), System.Windows.Forms.DockStyle)
        Me.Label5.Enabled = CType(resources.GetObject("Label5.Enabled"), Boolean)
        Me.Label5.Font = CType(resources.GetObject("Label5.Font"), System.Drawing.Font)
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = CType(resources.GetObject("Label5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label5.ImageIndex = CType(resources.GetObject("Label5.ImageIndex"), Integer)
        Me.Label5.ImeMode = CType(resources.GetObject("Label5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.Point)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = CType(resources.GetObject("Label5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label5.Size = CType(resources.GetObject("Label5.Size"), System.Drawing.Size)
        Me.Label5.TabIndex = CType(resources.GetObject("Label5.TabIndex"), Integer)
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = CType(resources.GetObject("Label5.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
        '
        'ButtonMoreSeq
        '
        Me.ButtonMoreSeq.AccessibleDescription = resources.GetString("ButtonMoreSeq.AccessibleDescription")
        Me.ButtonMoreSeq.AccessibleName = resources.GetString("ButtonMoreSeq.AccessibleName")
        Me.ButtonMoreSeq.Anchor = CType(resources.GetObject("ButtonMoreSeq.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonMoreSeq.BackgroundImage = CType(resources.GetObject("ButtonMoreSeq.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMoreSeq.Dock = CType(resources.GetObject("ButtonMoreSeq.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonMoreSeq.Enabled = CType(resources.GetObject("ButtonMoreSeq.Enabled"), Boolean)
        Me.ButtonMoreSeq.FlatStyle = CType(resources.GetObject("ButtonMoreSeq.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonMoreSeq.Font = CType(resources.GetObject("ButtonMoreSeq.Font"), System.Drawing.Font)
        Me.ButtonMoreSeq.Image = CType(resources.GetObject("ButtonMoreSeq.Image"), System.Drawing.Image)
        Me.ButtonMoreSeq.ImageAlign = CType(resources.GetObject("ButtonMoreSeq.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonMoreSeq.ImageIndex = CType(resources.GetObject("ButtonMoreSeq.ImageIndex"), Integer)
        Me.ButtonMoreSeq.ImeMode = CType(resources.GetObject("ButtonMoreSeq.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonMoreSeq.Location = CType(resources.GetObject("ButtonMoreSeq.Location"), System.Drawing.Point)
        Me.ButtonMoreSeq.Name = "ButtonMoreSeq"
        Me.ButtonMoreSeq.RightToLeft = CType(resources.GetObject("ButtonMoreSeq.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonMoreSeq.Size = CType(resources.GetObject("ButtonMoreSeq.Size"), System.Drawing.Size)
        Me.ButtonMoreSeq.TabIndex = CType(resources.GetObject("ButtonMoreSeq.TabIndex"), Integer)
        Me.ButtonMoreSeq.Text = resources.GetString("ButtonMoreSeq.Text")
        Me.ButtonMoreSeq.TextAlign = CType(resources.GetObject("ButtonMoreSeq.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonMoreSeq, resources.GetString("ButtonMoreSeq.ToolTip"))
        Me.ButtonMoreSeq.Visible = CType(resources.GetObject("ButtonMoreSeq.Visible"), Boolean)
        '
        'NumericUpDownSeq1StopAddress
        '
        Me.NumericUpDownSeq1StopAddress.AccessibleDescription = resources.GetString("NumericUpDownSeq1StopAddress.AccessibleDescription")
        Me.NumericUpDownSeq1StopAddress.AccessibleName = resources.GetString("NumericUpDownSeq1StopAddress.AccessibleName")
        Me.NumericUpDownSeq1StopAddress.Anchor = CType(resources.GetObject("NumericUpDownSeq1StopAddress.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownSeq1StopAddress.Dock = CType(resources.GetObject("NumericUpDownSeq1StopAddress.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownSeq1StopAddress.Enabled = CType(resources.GetObject("NumericUpDownSeq1StopAddress.Enabled"), Boolean)
        Me.NumericUpDownSeq1StopAddress.Font = CType(resources.GetObject("NumericUpDownSeq1StopAddress.Font"), System.Drawing.Font)
        Me.NumericUpDownSeq1StopAddress.ImeMode = CType(resources.GetObject("NumericUpDownSeq1StopAddress.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownSeq1StopAddress.Location = CType(resources.GetObject("NumericUpDownSeq1StopAddress.Location"), System.Drawing.Point)
        Me.NumericUpDownSeq1StopAddress.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.NumericUpDownSeq1StopAddress.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSeq1StopAddress.Name = "NumericUpDownSeq1StopAddress"
        Me.NumericUpDownSeq1StopAddress.RightToLeft = CType(resources.GetObject("NumericUpDownSeq1StopAddress.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownSeq1StopAddress.Size = CType(resources.GetObject("NumericUpDownSeq1StopAddress.Size"), System.Drawing.Size)
        Me.NumericUpDownSeq1StopAddress.TabIndex = CType(resources.GetObject("NumericUpDownSeq1StopAddress.TabIndex"), Integer)
        Me.NumericUpDownSeq1StopAddress.TextAlign = CType(resources.GetObject("NumericUpDownSeq1StopAddress.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownSeq1StopAddress.ThousandsSeparator = CType(resources.GetObject("NumericUpDownSeq1StopAddress.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownSeq1StopAddress, resources.GetString("NumericUpDownSeq1StopAddress.ToolTip"))
        Me.NumericUpDownSeq1StopAddress.UpDownAlign = CType(resources.GetObject("NumericUpDownSeq1StopAddress.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownSeq1StopAddress.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSeq1StopAddress.Visible = CType(resources.GetObject("NumericUpDownSeq1StopAddress.Visible"), Boolean)
        '
        'CheckBoxSeq1Left
        '
        Me.CheckBoxSeq1Left.AccessibleDescription = resources.GetString("CheckBoxSeq1Left.AccessibleDescription")
        Me.CheckBoxSeq1Left.AccessibleName = resources.GetString("CheckBoxSeq1Left.AccessibleName")
        Me.CheckBoxSeq1Left.Anchor = CType(resources.GetObject("CheckBoxSeq1Left.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxSeq1Left.Appearance = CType(resources.GetObject("CheckBoxSeq1Left.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxSeq1Left.BackgroundImage = CType(resources.GetObject("CheckBoxSeq1Left.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxSeq1Left.CheckAlign = CType(resources.GetObject("CheckBoxSeq1Left.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxSeq1Left.Dock = CType(resources.GetObject("CheckBoxSeq1Left.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxSeq1Left.Enabled = CType(resources.GetObject("CheckBoxSeq1Left.Enabled"), Boolean)
        Me.CheckBoxSeq1Left.FlatStyle = CType(resources.GetObject("CheckBoxSeq1Left.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxSeq1Left.Font = CType(resources.GetObject("CheckBoxSeq1Left.Font"), System.Drawing.Font)
        Me.CheckBoxSeq1Left.Image = CType(resources.GetObject("CheckBoxSeq1Left.Image"), System.Drawing.Image)
        Me.CheckBoxSeq1Left.ImageAlign = CType(resources.GetObject("CheckBoxSeq1Left.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxSeq1Left.ImageIndex = CType(resources.GetObject("CheckBoxSeq1Left.ImageIndex"), Integer)
        Me.CheckBoxSeq1Left.ImeMode = CType(resources.GetObject("CheckBoxSeq1Left.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxSeq1Left.Location = CType(resources.GetObject("CheckBoxSeq1Left.Location"), System.Drawing.Point)
        Me.CheckBoxSeq1Left.Name = "CheckBoxSeq1Left"
        Me.CheckBoxSeq1Left.RightToLeft = CType(resources.GetObject("CheckBoxSeq1Left.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxSeq1Left.Size = CType(resources.GetObject("CheckBoxSeq1Left.Size"), System.Drawing.Size)
        Me.CheckBoxSeq1Left.TabIndex = CType(resources.GetObject("CheckBoxSeq1Left.TabIndex"), Integer)
        Me.CheckBoxSeq1Left.Text = resources.GetString("CheckBoxSeq1Left.Text")
        Me.CheckBoxSeq1Left.TextAlign = CType(resources.GetObject("CheckBoxSeq1Left.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.CheckBoxSeq1Left, resources.GetString("CheckBoxSeq1Left.ToolTip"))
        Me.CheckBoxSeq1Left.Visible = CType(resources.GetObject("CheckBoxSeq1Left.Visible"), Boolean)
        '
        'Label30
        '
        Me.Label30.AccessibleDescription = resources.GetString("Label30.AccessibleDescription")
        Me.Label30.AccessibleName = resources.GetString("Label30.AccessibleName")
        Me.Label30.Anchor = CType(resources.GetObject("Label30.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = CType(resources.GetObject("Label30.AutoSize"), Boolean)
        Me.Label30.Dock = CType(resources.GetObject("Label30.Dock"), System.Windows.Forms.DockStyle)
        Me.Label30.Enabled = CType(resources.GetObject("Label30.Enabled"), Boolean)
        Me.Label30.Font = CType(resources.GetObject("Label30.Font"), System.Drawing.Font)
        Me.Label30.Image = CType(resources.GetObject("Label30.Image"), System.Drawing.Image)
        Me.Label30.ImageAlign = CType(resources.GetObject("Label30.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label30.ImageIndex = CType(resources.GetObject("Label30.ImageIndex"), Integer)
        Me.Label30.ImeMode = CType(resources.GetObject("Label30.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label30.Location = CType(resources.GetObject("Label30.Location"), System.Drawing.Point)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = CType(resources.GetObject("Label30.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label30.Size = CType(resources.GetObject("Label30.Size"), System.Drawing.Size)
        Me.Label30.TabIndex = CType(resources.GetObject("Label30.TabIndex"), Integer)
        Me.Label30.Text = resources.GetString("Label30.Text")
        Me.Label30.TextAlign = CType(resources.GetObject("Label30.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label30, resources.GetString("Label30.ToolTip"))
        Me.Label30.Visible = CType(resources.GetObject("Label30.Visible"), Boolean)
        '
        'NumericUpDownSeq1Start
        '
        Me.NumericUpDownSeq1Start.AccessibleDescription = resources.GetString("NumericUpDownSeq1Start.AccessibleDescription")
        Me.NumericUpDownSeq1Start.AccessibleName = resources.GetString("NumericUpDownSeq1Start.AccessibleName")
        Me.NumericUpDownSeq1Start.Anchor = CType(resources.GetObject("NumericUpDownSeq1Start.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownSeq1Start.Dock = CType(resources.GetObject("NumericUpDownSeq1Start.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownSeq1Start.Enabled = CType(resources.GetObject("NumericUpDownSeq1Start.Enabled"), Boolean)
        Me.NumericUpDownSeq1Start.Font = CType(resources.GetObject("NumericUpDownSeq1Start.Font"), System.Drawing.Font)
        Me.NumericUpDownSeq1Start.ImeMode = CType(resources.GetObject("NumericUpDownSeq1Start.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownSeq1Start.Location = CType(resources.GetObject("NumericUpDownSeq1Start.Location"), System.Drawing.Point)
        Me.NumericUpDownSeq1Start.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.NumericUpDownSeq1Start.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSeq1Start.Name = "NumericUpDownSeq1Start"
        Me.NumericUpDownSeq1Start.RightToLeft = CType(resources.GetObject("NumericUpDownSeq1Start.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownSeq1Start.Size = CType(resources.GetObject("NumericUpDownSeq1Start.Size"), System.Drawing.Size)
        Me.NumericUpDownSeq1Start.TabIndex = CType(resources.GetObject("NumericUpDownSeq1Start.TabIndex"), Integer)
        Me.NumericUpDownSeq1Start.TextAlign = CType(resources.GetObject("NumericUpDownSeq1Start.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownSeq1Start.ThousandsSeparator = CType(resources.GetObject("NumericUpDownSeq1Start.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownSeq1Start, resources.GetString("NumericUpDownSeq1Start.ToolTip"))
        Me.NumericUpDownSeq1Start.UpDownAlign = CType(resources.GetObject("NumericUpDownSeq1Start.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownSeq1Start.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSeq1Start.Visible = CType(resources.GetObject("NumericUpDownSeq1Start.Visible"), Boolean)
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = resources.GetString("Label22.AccessibleDescription")
        Me.Label22.AccessibleName = resources.GetString("Label22.AccessibleName")
        Me.Label22.Anchor = CType(resources.GetObject("Label22.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = CType(resources.GetObject("Label22.AutoSize"), Boolean)
        Me.Label22.Dock = CType(resources.GetObject("Label22.Dock"), System.Windows.Forms.DockStyle)
        Me.Label22.Enabled = CType(resources.GetObject("Label22.Enabled"), Boolean)
        Me.Label22.Font = CType(resources.GetObject("Label22.Font"), System.Drawing.Font)
        Me.Label22.Image = CType(resources.GetObject("Label22.Image"), System.Drawing.Image)
        Me.Label22.ImageAlign = CType(resources.GetObject("Label22.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label22.ImageIndex = CType(resources.GetObject("Label22.ImageIndex"), Integer)
        Me.Label22.ImeMode = CType(resources.GetObject("Label22.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label22.Location = CType(resources.GetObject("Label22.Location"), System.Drawing.Point)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = CType(resources.GetObject("Label22.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label22.Size = CType(resources.GetObject("Label22.Size"), System.Drawing.Size)
        Me.Label22.TabIndex = CType(resources.GetObject("Label22.TabIndex"), Integer)
        Me.Label22.Text = resources.GetString("Label22.Text")
        Me.Label22.TextAlign = CType(resources.GetObject("Label22.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label22, resources.GetString("Label22.ToolTip"))
        Me.Label22.Visible = CType(resources.GetObject("Label22.Visible"), Boolean)
        '
        'NumericUpDownSeq1Width
        '
        Me.NumericUpDownSeq1Width.AccessibleDescription = resources.GetString("NumericUpDownSeq1Width.AccessibleDescription")
        Me.NumericUpDownSeq1Width.AccessibleName = resources.GetString("NumericUpDownSeq1Width.AccessibleName")
        Me.NumericUpDownSeq1Width.Anchor = CType(resources.GetObject("NumericUpDownSeq1Width.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownSeq1Width.Dock = CType(resources.GetObject("NumericUpDownSeq1Width.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownSeq1Width.Enabled = CType(resources.GetObject("NumericUpDownSeq1Width.Enabled"), Boolean)
        Me.NumericUpDownSeq1Width.Font = CType(resources.GetObject("NumericUpDownSeq1Width.Font"), System.Drawing.Font)
        Me.NumericUpDownSeq1Width.ImeMode = CType(resources.GetObject("NumericUpDownSeq1Width.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownSeq1Width.Location = CType(resources.GetObject("NumericUpDownSeq1Width.Location"), System.Drawing.Point)
        Me.NumericUpDownSeq1Width.Maximum = New Decimal(New Integer() {511, 0, 0, 0})
        Me.NumericUpDownSeq1Width.Name = "NumericUpDownSeq1Width"
        Me.NumericUpDownSeq1Width.RightToLeft = CType(resources.GetObject("NumericUpDownSeq1Width.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownSeq1Width.Size = CType(resources.GetObject("NumericUpDownSeq1Width.Size"), System.Drawing.Size)
        Me.NumericUpDownSeq1Width.TabIndex = CType(resources.GetObject("NumericUpDownSeq1Width.TabIndex"), Integer)
        Me.NumericUpDownSeq1Width.TextAlign = CType(resources.GetObject("NumericUpDownSeq1Width.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownSeq1Width.ThousandsSeparator = CType(resources.GetObject("NumericUpDownSeq1Width.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownSeq1Width, resources.GetString("NumericUpDownSeq1Width.ToolTip"))
        Me.NumericUpDownSeq1Width.UpDownAlign = CType(resources.GetObject("NumericUpDownSeq1Width.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownSeq1Width.Visible = CType(resources.GetObject("NumericUpDownSeq1Width.Visible"), Boolean)
        '
        'ListViewSequence
        '
        Me.ListViewSequence.AccessibleDescription = resources.GetString("ListViewSequence.AccessibleDescription")
        Me.ListViewSequence.AccessibleName = resources.GetString("ListViewSequence.AccessibleName")
        Me.ListViewSequence.Alignment = CType(resources.GetObject("ListViewSequence.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.ListViewSequence.AllowDrop = True
        Me.ListViewSequence.Anchor = CType(resources.GetObject("ListViewSequence.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListViewSequence.BackgroundImage = CType(resources.GetObject("ListViewSequence.BackgroundImage"), System.Drawing.Image)
        Me.ListViewSequence.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.ListViewSequence.Dock = CType(resources.GetObject("ListViewSequence.Dock"), System.Windows.Forms.DockStyle)
        Me.ListViewSequence.Enabled = CType(resources.GetObject("ListViewSequence.Enabled"), Boolean)
        Me.ListViewSequence.Font = CType(resources.GetObject("ListViewSequence.Font"), System.Drawing.Font)
        Me.ListViewSequence.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListViewSequence.FullRowSelect = True
        Me.ListViewSequence.GridLines = True
        Me.ListViewSequence.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewSequence.HideSelection = False
        Me.ListViewSequence.ImeMode = CType(resources.GetObject("ListViewSequence.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ListViewSequence.LabelWrap = CType(resources.GetObject("ListViewSequence.LabelWrap"), Boolean)
        Me.ListViewSequence.Location = CType(resources.GetObject("ListViewSequence.Location"), System.Drawing.Point)
        Me.ListViewSequence.MultiSelect = False
        Me.ListViewSequence.Name = "ListViewSequence"
        Me.ListViewSequence.RightToLeft = CType(resources.GetObject("ListViewSequence.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ListViewSequence.Size = CType(resources.GetObject("ListViewSequence.Size"), System.Drawing.Size)
        Me.ListViewSequence.TabIndex = CType(resources.GetObject("ListViewSequence.TabIndex"), Integer)
        Me.ListViewSequence.Text = resources.GetString("ListViewSequence.Text")
        Me.ToolTip.SetToolTip(Me.ListViewSequence, resources.GetString("ListViewSequence.ToolTip"))
        Me.ListViewSequence.View = System.Windows.Forms.View.Details
        Me.ListViewSequence.Visible = CType(resources.GetObject("ListViewSequence.Visible"), Boolean)
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = resources.GetString("ColumnHeader7.Text")
        Me.ColumnHeader7.TextAlign = CType(resources.GetObject("ColumnHeader7.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader7.Width = CType(resources.GetObject("ColumnHeader7.Width"), Integer)
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = resources.GetString("ColumnHeader8.Text")
        Me.ColumnHeader8.TextAlign = CType(resources.GetObject("ColumnHeader8.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader8.Width = CType(resources.GetObject("ColumnHeader8.Width"), Integer)
        '
        'StatusBar
        '
        Me.StatusBar.AccessibleDescription = resources.GetString("StatusBar.AccessibleDescription")
        Me.StatusBar.AccessibleName = resources.GetString("StatusBar.AccessibleName")
        Me.StatusBar.Anchor = CType(resources.GetObject("StatusBar.Anchor"), System.Windows.Forms.AnchorStyles)

    End Sub

End Class
