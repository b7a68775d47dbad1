Partial Class CLTimeSettings
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CLTimeSettings))
        '
        'NumericUpDownFade6Sec
        '
        Me.NumericUpDownFade6Sec.Enabled = CType(resources.GetObject("NumericUpDownFade6Sec.Enabled"), Boolean)
        Me.NumericUpDownFade6Sec.Font = CType(resources.GetObject("NumericUpDownFade6Sec.Font"), System.Drawing.Font)
        Me.NumericUpDownFade6Sec.ImeMode = CType(resources.GetObject("NumericUpDownFade6Sec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade6Sec.Location = CType(resources.GetObject("NumericUpDownFade6Sec.Location"), System.Drawing.Point)
        Me.NumericUpDownFade6Sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownFade6Sec.Name = "NumericUpDownFade6Sec"
        Me.NumericUpDownFade6Sec.RightToLeft = CType(resources.GetObject("NumericUpDownFade6Sec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade6Sec.Size = CType(resources.GetObject("NumericUpDownFade6Sec.Size"), System.Drawing.Size)
        Me.NumericUpDownFade6Sec.TabIndex = CType(resources.GetObject("NumericUpDownFade6Sec.TabIndex"), Integer)
        Me.NumericUpDownFade6Sec.TextAlign = CType(resources.GetObject("NumericUpDownFade6Sec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade6Sec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade6Sec.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade6Sec.UpDownAlign = CType(resources.GetObject("NumericUpDownFade6Sec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade6Sec.Visible = CType(resources.GetObject("NumericUpDownFade6Sec.Visible"), Boolean)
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
        Me.Label21.Visible = CType(resources.GetObject("Label21.Visible"), Boolean)
        '
        'GroupBoxFade8
        '
        Me.GroupBoxFade8.AccessibleDescription = resources.GetString("GroupBoxFade8.AccessibleDescription")
        Me.GroupBoxFade8.AccessibleName = resources.GetString("GroupBoxFade8.AccessibleName")
        Me.GroupBoxFade8.Anchor = CType(resources.GetObject("GroupBoxFade8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxFade8.BackgroundImage = CType(resources.GetObject("GroupBoxFade8.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxFade8.Controls.Add(Me.Label25)
        Me.GroupBoxFade8.Controls.Add(Me.Label26)
        Me.GroupBoxFade8.Controls.Add(Me.NumericUpDownFade8Ms)
        Me.GroupBoxFade8.Controls.Add(Me.NumericUpDownFade8Min)
        Me.GroupBoxFade8.Controls.Add(Me.NumericUpDownFade8Sec)
        Me.GroupBoxFade8.Controls.Add(Me.Label27)
        Me.GroupBoxFade8.Dock = CType(resources.GetObject("GroupBoxFade8.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxFade8.Enabled = CType(resources.GetObject("GroupBoxFade8.Enabled"), Boolean)
        Me.GroupBoxFade8.Font = CType(resources.GetObject("GroupBoxFade8.Font"), System.Drawing.Font)
        Me.GroupBoxFade8.ImeMode = CType(resources.GetObject("GroupBoxFade8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxFade8.Location = CType(resources.GetObject("GroupBoxFade8.Location"), System.Drawing.Point)
        Me.GroupBoxFade8.Name = "GroupBoxFade8"
        Me.GroupBoxFade8.RightToLeft = CType(resources.GetObject("GroupBoxFade8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxFade8.Size = CType(resources.GetObject("GroupBoxFade8.Size"), System.Drawing.Size)
        Me.GroupBoxFade8.TabIndex = CType(resources.GetObject("GroupBoxFade8.TabIndex"), Integer)
        Me.GroupBoxFade8.TabStop = False
        Me.GroupBoxFade8.Text = resources.GetString("GroupBoxFade8.Text")
        Me.GroupBoxFade8.Visible = CType(resources.GetObject("GroupBoxFade8.Visible"), Boolean)
        '
        'Label25
        '
        Me.Label25.AccessibleDescription = resources.GetString("Label25.AccessibleDescription")
        Me.Label25.AccessibleName = resources.GetString("Label25.AccessibleName")
        Me.Label25.Anchor = CType(resources.GetObject("Label25.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = CType(resources.GetObject("Label25.AutoSize"), Boolean)
        Me.Label25.Dock = CType(resources.GetObject("Label25.Dock"), System.Windows.Forms.DockStyle)
        Me.Label25.Enabled = CType(resources.GetObject("Label25.Enabled"), Boolean)
        Me.Label25.Font = CType(resources.GetObject("Label25.Font"), System.Drawing.Font)
        Me.Label25.Image = CType(resources.GetObject("Label25.Image"), System.Drawing.Image)
        Me.Label25.ImageAlign = CType(resources.GetObject("Label25.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label25.ImageIndex = CType(resources.GetObject("Label25.ImageIndex"), Integer)
        Me.Label25.ImeMode = CType(resources.GetObject("Label25.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label25.Location = CType(resources.GetObject("Label25.Location"), System.Drawing.Point)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = CType(resources.GetObject("Label25.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label25.Size = CType(resources.GetObject("Label25.Size"), System.Drawing.Size)
        Me.Label25.TabIndex = CType(resources.GetObject("Label25.TabIndex"), Integer)
        Me.Label25.Text = resources.GetString("Label25.Text")
        Me.Label25.TextAlign = CType(resources.GetObject("Label25.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label25.Visible = CType(resources.GetObject("Label25.Visible"), Boolean)
        '
        'Label26
        '
        Me.Label26.AccessibleDescription = resources.GetString("Label26.AccessibleDescription")
        Me.Label26.AccessibleName = resources.GetString("Label26.AccessibleName")
        Me.Label26.Anchor = CType(resources.GetObject("Label26.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = CType(resources.GetObject("Label26.AutoSize"), Boolean)
        Me.Label26.Dock = CType(resources.GetObject("Label26.Dock"), System.Windows.Forms.DockStyle)
        Me.Label26.Enabled = CType(resources.GetObject("Label26.Enabled"), Boolean)
        Me.Label26.Font = CType(resources.GetObject("Label26.Font"), System.Drawing.Font)
        Me.Label26.Image = CType(resources.GetObject("Label26.Image"), System.Drawing.Image)
        Me.Label26.ImageAlign = CType(resources.GetObject("Label26.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label26.ImageIndex = CType(resources.GetObject("Label26.ImageIndex"), Integer)
        Me.Label26.ImeMode = CType(resources.GetObject("Label26.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label26.Location = CType(resources.GetObject("Label26.Location"), System.Drawing.Point)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = CType(resources.GetObject("Label26.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label26.Size = CType(resources.GetObject("Label26.Size"), System.Drawing.Size)
        Me.Label26.TabIndex = CType(resources.GetObject("Label26.TabIndex"), Integer)
        Me.Label26.Text = resources.GetString("Label26.Text")
        Me.Label26.TextAlign = CType(resources.GetObject("Label26.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label26.Visible = CType(resources.GetObject("Label26.Visible"), Boolean)
        '
        'NumericUpDownFade8Ms
        '
        Me.NumericUpDownFade8Ms.AccessibleDescription = resources.GetString("NumericUpDownFade8Ms.AccessibleDescription")
        Me.NumericUpDownFade8Ms.AccessibleName = resources.GetString("NumericUpDownFade8Ms.AccessibleName")
        Me.NumericUpDownFade8Ms.Anchor = CType(resources.GetObject("NumericUpDownFade8Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade8Ms.Dock = CType(resources.GetObject("NumericUpDownFade8Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade8Ms.Enabled = CType(resources.GetObject("NumericUpDownFade8Ms.Enabled"), Boolean)
        Me.NumericUpDownFade8Ms.Font = CType(resources.GetObject("NumericUpDownFade8Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownFade8Ms.ImeMode = CType(resources.GetObject("NumericUpDownFade8Ms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade8Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade8Ms.Location = CType(resources.GetObject("NumericUpDownFade8Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownFade8Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownFade8Ms.Name = "NumericUpDownFade8Ms"
        Me.NumericUpDownFade8Ms.RightToLeft = CType(resources.GetObject("NumericUpDownFade8Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade8Ms.Size = CType(resources.GetObject("NumericUpDownFade8Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownFade8Ms.TabIndex = CType(resources.GetObject("NumericUpDownFade8Ms.TabIndex"), Integer)
        Me.NumericUpDownFade8Ms.TextAlign = CType(resources.GetObject("NumericUpDownFade8Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade8Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade8Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade8Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownFade8Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade8Ms.Value = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade8Ms.Visible = CType(resources.GetObject("NumericUpDownFade8Ms.Visible"), Boolean)
        '
        'NumericUpDownFade8Min
        '
        Me.NumericUpDownFade8Min.AccessibleDescription = resources.GetString("NumericUpDownFade8Min.AccessibleDescription")
        Me.NumericUpDownFade8Min.AccessibleName = resources.GetString("NumericUpDownFade8Min.AccessibleName")
        Me.NumericUpDownFade8Min.Anchor = CType(resources.GetObject("NumericUpDownFade8Min.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade8Min.Dock = CType(resources.GetObject("NumericUpDownFade8Min.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade8Min.Enabled = CType(resources.GetObject("NumericUpDownFade8Min.Enabled"), Boolean)
        Me.NumericUpDownFade8Min.Font = CType(resources.GetObject("NumericUpDownFade8Min.Font"), System.Drawing.Font)
        Me.NumericUpDownFade8Min.ImeMode = CType(resources.GetObject("NumericUpDownFade8Min.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade8Min.Location = CType(resources.GetObject("NumericUpDownFade8Min.Location"), System.Drawing.Point)
        Me.NumericUpDownFade8Min.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownFade8Min.Name = "NumericUpDownFade8Min"
        Me.NumericUpDownFade8Min.RightToLeft = CType(resources.GetObject("NumericUpDownFade8Min.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade8Min.Size = CType(resources.GetObject("NumericUpDownFade8Min.Size"), System.Drawing.Size)
        Me.NumericUpDownFade8Min.TabIndex = CType(resources.GetObject("NumericUpDownFade8Min.TabIndex"), Integer)
        Me.NumericUpDownFade8Min.TextAlign = CType(resources.GetObject("NumericUpDownFade8Min.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade8Min.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade8Min.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade8Min.UpDownAlign = CType(resources.GetObject("NumericUpDownFade8Min.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade8Min.Visible = CType(resources.GetObject("NumericUpDownFade8Min.Visible"), Boolean)
        '
        'NumericUpDownFade8Sec
        '
        Me.NumericUpDownFade8Sec.AccessibleDescription = resources.GetString("NumericUpDownFade8Sec.AccessibleDescription")
        Me.NumericUpDownFade8Sec.AccessibleName = resources.GetString("NumericUpDownFade8Sec.AccessibleName")
        Me.NumericUpDownFade8Sec.Anchor = CType(resources.GetObject("NumericUpDownFade8Sec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade8Sec.Dock = CType(resources.GetObject("NumericUpDownFade8Sec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade8Sec.Enabled = CType(resources.GetObject("NumericUpDownFade8Sec.Enabled"), Boolean)
        Me.NumericUpDownFade8Sec.Font = CType(resources.GetObject("NumericUpDownFade8Sec.Font"), System.Drawing.Font)
        Me.NumericUpDownFade8Sec.ImeMode = CType(resources.GetObject("NumericUpDownFade8Sec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade8Sec.Location = CType(resources.GetObject("NumericUpDownFade8Sec.Location"), System.Drawing.Point)
        Me.NumericUpDownFade8Sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownFade8Sec.Name = "NumericUpDownFade8Sec"
        Me.NumericUpDownFade8Sec.RightToLeft = CType(resources.GetObject("NumericUpDownFade8Sec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade8Sec.Size = CType(resources.GetObject("NumericUpDownFade8Sec.Size"), System.Drawing.Size)
        Me.NumericUpDownFade8Sec.TabIndex = CType(resources.GetObject("NumericUpDownFade8Sec.TabIndex"), Integer)
        Me.NumericUpDownFade8Sec.TextAlign = CType(resources.GetObject("NumericUpDownFade8Sec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade8Sec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade8Sec.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade8Sec.UpDownAlign = CType(resources.GetObject("NumericUpDownFade8Sec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade8Sec.Visible = CType(resources.GetObject("NumericUpDownFade8Sec.Visible"), Boolean)
        '
        'Label27
        '
        Me.Label27.AccessibleDescription = resources.GetString("Label27.AccessibleDescription")
        Me.Label27.AccessibleName = resources.GetString("Label27.AccessibleName")
        Me.Label27.Anchor = CType(resources.GetObject("Label27.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = CType(resources.GetObject("Label27.AutoSize"), Boolean)
        Me.Label27.Dock = CType(resources.GetObject("Label27.Dock"), System.Windows.Forms.DockStyle)
        Me.Label27.Enabled = CType(resources.GetObject("Label27.Enabled"), Boolean)
        Me.Label27.Font = CType(resources.GetObject("Label27.Font"), System.Drawing.Font)
        Me.Label27.Image = CType(resources.GetObject("Label27.Image"), System.Drawing.Image)
        Me.Label27.ImageAlign = CType(resources.GetObject("Label27.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label27.ImageIndex = CType(resources.GetObject("Label27.ImageIndex"), Integer)
        Me.Label27.ImeMode = CType(resources.GetObject("Label27.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label27.Location = CType(resources.GetObject("Label27.Location"), System.Drawing.Point)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = CType(resources.GetObject("Label27.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label27.Size = CType(resources.GetObject("Label27.Size"), System.Drawing.Size)
        Me.Label27.TabIndex = CType(resources.GetObject("Label27.TabIndex"), Integer)
        Me.Label27.Text = resources.GetString("Label27.Text")
        Me.Label27.TextAlign = CType(resources.GetObject("Label27.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label27.Visible = CType(resources.GetObject("Label27.Visible"), Boolean)
        '
        'GroupBoxFade7
        '
        Me.GroupBoxFade7.AccessibleDescription = resources.GetString("GroupBoxFade7.AccessibleDescription")
        Me.GroupBoxFade7.AccessibleName = resources.GetString("GroupBoxFade7.AccessibleName")
        Me.GroupBoxFade7.Anchor = CType(resources.GetObject("GroupBoxFade7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxFade7.BackgroundImage = CType(resources.GetObject("GroupBoxFade7.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxFade7.Controls.Add(Me.Label22)
        Me.GroupBoxFade7.Controls.Add(Me.Label23)
        Me.GroupBoxFade7.Controls.Add(Me.NumericUpDownFade7Ms)
        Me.GroupBoxFade7.Controls.Add(Me.NumericUpDownFade7Min)
        Me.GroupBoxFade7.Controls.Add(Me.NumericUpDownFade7Sec)
        Me.GroupBoxFade7.Controls.Add(Me.Label24)
        Me.GroupBoxFade7.Dock = CType(resources.GetObject("GroupBoxFade7.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxFade7.Enabled = CType(resources.GetObject("GroupBoxFade7.Enabled"), Boolean)
        Me.GroupBoxFade7.Font = CType(resources.GetObject("GroupBoxFade7.Font"), System.Drawing.Font)
        Me.GroupBoxFade7.ImeMode = CType(resources.GetObject("GroupBoxFade7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxFade7.Location = CType(resources.GetObject("GroupBoxFade7.Location"), System.Drawing.Point)
        Me.GroupBoxFade7.Name = "GroupBoxFade7"
        Me.GroupBoxFade7.RightToLeft = CType(resources.GetObject("GroupBoxFade7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxFade7.Size = CType(resources.GetObject("GroupBoxFade7.Size"), System.Drawing.Size)
        Me.GroupBoxFade7.TabIndex = CType(resources.GetObject("GroupBoxFade7.TabIndex"), Integer)
        Me.GroupBoxFade7.TabStop = False
        Me.GroupBoxFade7.Text = resources.GetString("GroupBoxFade7.Text")
        Me.GroupBoxFade7.Visible = CType(resources.GetObject("GroupBoxFade7.Visible"), Boolean)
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
        Me.Label22.Visible = CType(resources.GetObject("Label22.Visible"), Boolean)
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = resources.GetString("Label23.AccessibleDescription")
        Me.Label23.AccessibleName = resources.GetString("Label23.AccessibleName")
        Me.Label23.Anchor = CType(resources.GetObject("Label23.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = CType(resources.GetObject("Label23.AutoSize"), Boolean)
        Me.Label23.Dock = CType(resources.GetObject("Label23.Dock"), System.Windows.Forms.DockStyle)
        Me.Label23.Enabled = CType(resources.GetObject("Label23.Enabled"), Boolean)
        Me.Label23.Font = CType(resources.GetObject("Label23.Font"), System.Drawing.Font)
        Me.Label23.Image = CType(resources.GetObject("Label23.Image"), System.Drawing.Image)
        Me.Label23.ImageAlign = CType(resources.GetObject("Label23.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label23.ImageIndex = CType(resources.GetObject("Label23.ImageIndex"), Integer)
        Me.Label23.ImeMode = CType(resources.GetObject("Label23.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label23.Location = CType(resources.GetObject("Label23.Location"), System.Drawing.Point)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = CType(resources.GetObject("Label23.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label23.Size = CType(resources.GetObject("Label23.Size"), System.Drawing.Size)
        Me.Label23.TabIndex = CType(resources.GetObject("Label23.TabIndex"), Integer)
        Me.Label23.Text = resources.GetString("Label23.Text")
        Me.Label23.TextAlign = CType(resources.GetObject("Label23.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label23.Visible = CType(resources.GetObject("Label23.Visible"), Boolean)
        '
        'NumericUpDownFade7Ms
        '
        Me.NumericUpDownFade7Ms.AccessibleDescription = resources.GetString("NumericUpDownFade7Ms.AccessibleDescription")
        Me.NumericUpDownFade7Ms.AccessibleName = resources.GetString("NumericUpDownFade7Ms.AccessibleName")
        Me.NumericUpDownFade7Ms.Anchor = CType(resources.GetObject("NumericUpDownFade7Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade7Ms.Dock = CType(resources.GetObject("NumericUpDownFade7Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade7Ms.Enabled = CType(resources.GetObject("NumericUpDownFade7Ms.Enabled"), Boolean)
        Me.NumericUpDownFade7Ms.Font = CType(resources.GetObject("NumericUpDownFade7Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownFade7Ms.ImeMode = CType(resources.GetObject("NumericUpDownFade7Ms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade7Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade7Ms.Location = CType(resources.GetObject("NumericUpDownFade7Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownFade7Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownFade7Ms.Name = "NumericUpDownFade7Ms"
        Me.NumericUpDownFade7Ms.RightToLeft = CType(resources.GetObject("NumericUpDownFade7Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade7Ms.Size = CType(resources.GetObject("NumericUpDownFade7Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownFade7Ms.TabIndex = CType(resources.GetObject("NumericUpDownFade7Ms.TabIndex"), Integer)
        Me.NumericUpDownFade7Ms.TextAlign = CType(resources.GetObject("NumericUpDownFade7Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade7Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade7Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade7Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownFade7Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade7Ms.Value = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade7Ms.Visible = CType(resources.GetObject("NumericUpDownFade7Ms.Visible"), Boolean)
        '
        'NumericUpDownFade7Min
        '
        Me.NumericUpDownFade7Min.AccessibleDescription = resources.GetString("NumericUpDownFade7Min.AccessibleDescription")
        Me.NumericUpDownFade7Min.AccessibleName = resources.GetString("NumericUpDownFade7Min.AccessibleName")
        Me.NumericUpDownFade7Min.Anchor = CType(resources.GetObject("NumericUpDownFade7Min.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade7Min.Dock = CType(resources.GetObject("NumericUpDownFade7Min.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade7Min.Enabled = CType(resources.GetObject("NumericUpDownFade7Min.Enabled"), Boolean)
        Me.NumericUpDownFade7Min.Font = CType(resources.GetObject("NumericUpDownFade7Min.Font"), System.Drawing.Font)
        Me.NumericUpDownFade7Min.ImeMode = CType(resources.GetObject("NumericUpDownFade7Min.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade7Min.Location = CType(resources.GetObject("NumericUpDownFade7Min.Location"), System.Drawing.Point)
        Me.NumericUpDownFade7Min.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownFade7Min.Name = "NumericUpDownFade7Min"
        Me.NumericUpDownFade7Min.RightToLeft = CType(resources.GetObject("NumericUpDownFade7Min.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade7Min.Size = CType(resources.GetObject("NumericUpDownFade7Min.Size"), System.Drawing.Size)
        Me.NumericUpDownFade7Min.TabIndex = CType(resources.GetObject("NumericUpDownFade7Min.TabIndex"), Integer)
        Me.NumericUpDownFade7Min.TextAlign = CType(resources.GetObject("NumericUpDownFade7Min.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade7Min.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade7Min.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade7Min.UpDownAlign = CType(resources.GetObject("NumericUpDownFade7Min.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade7Min.Visible = CType(resources.GetObject("NumericUpDownFade7Min.Visible"), Boolean)
        '
        'NumericUpDownFade7Sec
        '
        Me.NumericUpDownFade7Sec.AccessibleDescription = resources.GetString("NumericUpDownFade7Sec.AccessibleDescription")
        Me.NumericUpDownFade7Sec.AccessibleName = resources.GetString("NumericUpDownFade7Sec.AccessibleName")
        Me.NumericUpDownFade7Sec.Anchor = CType(resources.GetObject("NumericUpDownFade7Sec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade7Sec.Dock = CType(resources.GetObject("NumericUpDownFade7Sec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade7Sec.Enabled = CType(resources.GetObject("NumericUpDownFade7Sec.Enabled"), Boolean)
        Me.NumericUpDownFade7Sec.Font = CType(resources.GetObject("NumericUpDownFade7Sec.Font"), System.Drawing.Font)
        Me.NumericUpDownFade7Sec.ImeMode = CType(resources.GetObject("NumericUpDownFade7Sec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade7Sec.Location = CType(resources.GetObject("NumericUpDownFade7Sec.Location"), System.Drawing.Point)
        Me.NumericUpDownFade7Sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownFade7Sec.Name = "NumericUpDownFade7Sec"
        Me.NumericUpDownFade7Sec.RightToLeft = CType(resources.GetObject("NumericUpDownFade7Sec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade7Sec.Size = CType(resources.GetObject("NumericUpDownFade7Sec.Size"), System.Drawing.Size)
        Me.NumericUpDownFade7Sec.TabIndex = CType(resources.GetObject("NumericUpDownFade7Sec.TabIndex"), Integer)
        Me.NumericUpDownFade7Sec.TextAlign = CType(resources.GetObject("NumericUpDownFade7Sec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade7Sec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade7Sec.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade7Sec.UpDownAlign = CType(resources.GetObject("NumericUpDownFade7Sec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade7Sec.Visible = CType(resources.GetObject("NumericUpDownFade7Sec.Visible"), Boolean)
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
        Me.Label24.Visible = CType(resources.GetObject("Label24.Visible"), Boolean)
        '
        'GroupBoxFade9
        '
        Me.GroupBoxFade9.AccessibleDescription = resources.GetString("GroupBoxFade9.AccessibleDescription")
        Me.GroupBoxFade9.AccessibleName = resources.GetString("GroupBoxFade9.AccessibleName")
        Me.GroupBoxFade9.Anchor = CType(resources.GetObject("GroupBoxFade9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxFade9.BackgroundImage = CType(resources.GetObject("GroupBoxFade9.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxFade9.Controls.Add(Me.Label13)
        Me.GroupBoxFade9.Controls.Add(Me.Label14)
        Me.GroupBoxFade9.Controls.Add(Me.NumericUpDownFade9Ms)
        Me.GroupBoxFade9.Controls.Add(Me.NumericUpDownFade9Min)
        Me.GroupBoxFade9.Controls.Add(Me.NumericUpDownFade9Sec)
        Me.GroupBoxFade9.Controls.Add(Me.Label15)
        Me.GroupBoxFade9.Dock = CType(resources.GetObject("GroupBoxFade9.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxFade9.Enabled = CType(resources.GetObject("GroupBoxFade9.Enabled"), Boolean)
        Me.GroupBoxFade9.Font = CType(resources.GetObject("GroupBoxFade9.Font"), System.Drawing.Font)
        Me.GroupBoxFade9.ImeMode = CType(resources.GetObject("GroupBoxFade9.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxFade9.Location = CType(resources.GetObject("GroupBoxFade9.Location"), System.Drawing.Point)
        Me.GroupBoxFade9.Name = "GroupBoxFade9"
        Me.GroupBoxFade9.RightToLeft = CType(resources.GetObject("GroupBoxFade9.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxFade9.Size = CType(resources.GetObject("GroupBoxFade9.Size"), System.Drawing.Size)
        Me.GroupBoxFade9.TabIndex = CType(resources.GetObject("GroupBoxFade9.TabIndex"), Integer)
        Me.GroupBoxFade9.TabStop = False
        Me.GroupBoxFade9.Text = resources.GetString("GroupBoxFade9.Text")
        Me.GroupBoxFade9.Visible = CType(resources.GetObject("GroupBoxFade9.Visible"), Boolean)
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = resources.GetString("Label13.AccessibleDescription")
        Me.Label13.AccessibleName = resources.GetString("Label13.AccessibleName")
        Me.Label13.Anchor = CType(resources.GetObject("Label13.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = CType(resources.GetObject("Label13.AutoSize"), Boolean)
        Me.Label13.Dock = CType(resources.GetObject("Label13.Dock"), System.Windows.Forms.DockStyle)
        Me.Label13.Enabled = CType(resources.GetObject("Label13.Enabled"), Boolean)
        Me.Label13.Font = CType(resources.GetObject("Label13.Font"), System.Drawing.Font)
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
        Me.Label13.Visible = CType(resources.GetObject("Label13.Visible"), Boolean)
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = resources.GetString("Label14.AccessibleDescription")
        Me.Label14.AccessibleName = resources.GetString("Label14.AccessibleName")
        Me.Label14.Anchor = CType(resources.GetObject("Label14.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = CType(resources.GetObject("Label14.AutoSize"), Boolean)
        Me.Label14.Dock = CType(resources.GetObject("Label14.Dock"), System.Windows.Forms.DockStyle)
        Me.Label14.Enabled = CType(resources.GetObject("Label14.Enabled"), Boolean)
        Me.Label14.Font = CType(resources.GetObject("Label14.Font"), System.Drawing.Font)
        Me.Label14.Image = CType(resources.GetObject("Label14.Image"), System.Drawing.Image)
        Me.Label14.ImageAlign = CType(resources.GetObject("Label14.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label14.ImageIndex = CType(resources.GetObject("Label14.ImageIndex"), Integer)
        Me.Label14.ImeMode = CType(resources.GetObject("Label14.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.Point)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = CType(resources.GetObject("Label14.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label14.Size = CType(resources.GetObject("Label14.Size"), System.Drawing.Size)
        Me.Label14.TabIndex = CType(resources.GetObject("Label14.TabIndex"), Integer)
        Me.Label14.Text = resources.GetString("Label14.Text")
        Me.Label14.TextAlign = CType(resources.GetObject("Label14.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label14.Visible = CType(resources.GetObject("Label14.Visible"), Boolean)
        '
        'NumericUpDownFade9Ms
        '
        Me.NumericUpDownFade9Ms.AccessibleDescription = resources.GetString("NumericUpDownFade9Ms.AccessibleDescription")
        Me.NumericUpDownFade9Ms.AccessibleName = resources.GetString("NumericUpDownFade9Ms.AccessibleName")
        Me.NumericUpDownFade9Ms.Anchor = CType(resources.GetObject("NumericUpDownFade9Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade9Ms.Dock = CType(resources.GetObject("NumericUpDownFade9Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade9Ms.Enabled = CType(resources.GetObject("NumericUpDownFade9Ms.Enabled"), Boolean)
        Me.NumericUpDownFade9Ms.Font = CType(resources.GetObject("NumericUpDownFade9Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownFade9Ms.ImeMode = CType(resources.GetObject("NumericUpDownFade9Ms.ImeMode"), System.Windows.Forms.ImeMode)
    End Sub

End Class
