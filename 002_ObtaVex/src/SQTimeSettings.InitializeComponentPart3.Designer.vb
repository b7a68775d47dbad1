Partial Public Class SQTimeSettings
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SQTimeSettings))
        '
        'Label7
        '
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
        Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = CType(resources.GetObject("Label7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label7.Size = CType(resources.GetObject("Label7.Size"), System.Drawing.Size)
        Me.Label7.TabIndex = CType(resources.GetObject("Label7.TabIndex"), Integer)
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = CType(resources.GetObject("Label7.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
        Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
        Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = CType(resources.GetObject("Label8.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label8.ImageIndex = CType(resources.GetObject("Label8.ImageIndex"), Integer)
        Me.Label8.ImeMode = CType(resources.GetObject("Label8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.Point)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = CType(resources.GetObject("Label8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label8.Size = CType(resources.GetObject("Label8.Size"), System.Drawing.Size)
        Me.Label8.TabIndex = CType(resources.GetObject("Label8.TabIndex"), Integer)
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = CType(resources.GetObject("Label8.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label8.Visible = CType(resources.GetObject("Label8.Visible"), Boolean)
        '
        'NumericUpDownFade4Ms
        '
        Me.NumericUpDownFade4Ms.AccessibleDescription = resources.GetString("NumericUpDownFade4Ms.AccessibleDescription")
        Me.NumericUpDownFade4Ms.AccessibleName = resources.GetString("NumericUpDownFade4Ms.AccessibleName")
        Me.NumericUpDownFade4Ms.Anchor = CType(resources.GetObject("NumericUpDownFade4Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade4Ms.Dock = CType(resources.GetObject("NumericUpDownFade4Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade4Ms.Enabled = CType(resources.GetObject("NumericUpDownFade4Ms.Enabled"), Boolean)
        Me.NumericUpDownFade4Ms.Font = CType(resources.GetObject("NumericUpDownFade4Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownFade4Ms.ImeMode = CType(resources.GetObject("NumericUpDownFade4Ms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade4Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade4Ms.Location = CType(resources.GetObject("NumericUpDownFade4Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownFade4Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownFade4Ms.Name = "NumericUpDownFade4Ms"
        Me.NumericUpDownFade4Ms.RightToLeft = CType(resources.GetObject("NumericUpDownFade4Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade4Ms.Size = CType(resources.GetObject("NumericUpDownFade4Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownFade4Ms.TabIndex = CType(resources.GetObject("NumericUpDownFade4Ms.TabIndex"), Integer)
        Me.NumericUpDownFade4Ms.TextAlign = CType(resources.GetObject("NumericUpDownFade4Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade4Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade4Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade4Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownFade4Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade4Ms.Value = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade4Ms.Visible = CType(resources.GetObject("NumericUpDownFade4Ms.Visible"), Boolean)
        '
        'NumericUpDownFade4Min
        '
        Me.NumericUpDownFade4Min.AccessibleDescription = resources.GetString("NumericUpDownFade4Min.AccessibleDescription")
        Me.NumericUpDownFade4Min.AccessibleName = resources.GetString("NumericUpDownFade4Min.AccessibleName")
        Me.NumericUpDownFade4Min.Anchor = CType(resources.GetObject("NumericUpDownFade4Min.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade4Min.Dock = CType(resources.GetObject("NumericUpDownFade4Min.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade4Min.Enabled = CType(resources.GetObject("NumericUpDownFade4Min.Enabled"), Boolean)
        Me.NumericUpDownFade4Min.Font = CType(resources.GetObject("NumericUpDownFade4Min.Font"), System.Drawing.Font)
        Me.NumericUpDownFade4Min.ImeMode = CType(resources.GetObject("NumericUpDownFade4Min.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade4Min.Location = CType(resources.GetObject("NumericUpDownFade4Min.Location"), System.Drawing.Point)
        Me.NumericUpDownFade4Min.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownFade4Min.Name = "NumericUpDownFade4Min"
        Me.NumericUpDownFade4Min.RightToLeft = CType(resources.GetObject("NumericUpDownFade4Min.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade4Min.Size = CType(resources.GetObject("NumericUpDownFade4Min.Size"), System.Drawing.Size)
        Me.NumericUpDownFade4Min.TabIndex = CType(resources.GetObject("NumericUpDownFade4Min.TabIndex"), Integer)
        Me.NumericUpDownFade4Min.TextAlign = CType(resources.GetObject("NumericUpDownFade4Min.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade4Min.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade4Min.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade4Min.UpDownAlign = CType(resources.GetObject("NumericUpDownFade4Min.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade4Min.Visible = CType(resources.GetObject("NumericUpDownFade4Min.Visible"), Boolean)
        '
        'NumericUpDownFade4Sec
        '
        Me.NumericUpDownFade4Sec.AccessibleDescription = resources.GetString("NumericUpDownFade4Sec.AccessibleDescription")
        Me.NumericUpDownFade4Sec.AccessibleName = resources.GetString("NumericUpDownFade4Sec.AccessibleName")
        Me.NumericUpDownFade4Sec.Anchor = CType(resources.GetObject("NumericUpDownFade4Sec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade4Sec.Dock = CType(resources.GetObject("NumericUpDownFade4Sec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade4Sec.Enabled = CType(resources.GetObject("NumericUpDownFade4Sec.Enabled"), Boolean)
        Me.NumericUpDownFade4Sec.Font = CType(resources.GetObject("NumericUpDownFade4Sec.Font"), System.Drawing.Font)
        Me.NumericUpDownFade4Sec.ImeMode = CType(resources.GetObject("NumericUpDownFade4Sec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade4Sec.Location = CType(resources.GetObject("NumericUpDownFade4Sec.Location"), System.Drawing.Point)
        Me.NumericUpDownFade4Sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownFade4Sec.Name = "NumericUpDownFade4Sec"
        Me.NumericUpDownFade4Sec.RightToLeft = CType(resources.GetObject("NumericUpDownFade4Sec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade4Sec.Size = CType(resources.GetObject("NumericUpDownFade4Sec.Size"), System.Drawing.Size)
        Me.NumericUpDownFade4Sec.TabIndex = CType(resources.GetObject("NumericUpDownFade4Sec.TabIndex"), Integer)
        Me.NumericUpDownFade4Sec.TextAlign = CType(resources.GetObject("NumericUpDownFade4Sec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade4Sec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade4Sec.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade4Sec.UpDownAlign = CType(resources.GetObject("NumericUpDownFade4Sec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade4Sec.Visible = CType(resources.GetObject("NumericUpDownFade4Sec.Visible"), Boolean)
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = resources.GetString("Label9.AccessibleDescription")
        Me.Label9.AccessibleName = resources.GetString("Label9.AccessibleName")
        Me.Label9.Anchor = CType(resources.GetObject("Label9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = CType(resources.GetObject("Label9.AutoSize"), Boolean)
        Me.Label9.Dock = CType(resources.GetObject("Label9.Dock"), System.Windows.Forms.DockStyle)
        Me.Label9.Enabled = CType(resources.GetObject("Label9.Enabled"), Boolean)
        Me.Label9.Font = CType(resources.GetObject("Label9.Font"), System.Drawing.Font)
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.ImageAlign = CType(resources.GetObject("Label9.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label9.ImageIndex = CType(resources.GetObject("Label9.ImageIndex"), Integer)
        Me.Label9.ImeMode = CType(resources.GetObject("Label9.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.Point)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = CType(resources.GetObject("Label9.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label9.Size = CType(resources.GetObject("Label9.Size"), System.Drawing.Size)
        Me.Label9.TabIndex = CType(resources.GetObject("Label9.TabIndex"), Integer)
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.TextAlign = CType(resources.GetObject("Label9.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label9.Visible = CType(resources.GetObject("Label9.Visible"), Boolean)
        '
        'GroupBoxFade1
        '
        Me.GroupBoxFade1.AccessibleDescription = resources.GetString("GroupBoxFade1.AccessibleDescription")
        Me.GroupBoxFade1.AccessibleName = resources.GetString("GroupBoxFade1.AccessibleName")
        Me.GroupBoxFade1.Anchor = CType(resources.GetObject("GroupBoxFade1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxFade1.BackgroundImage = CType(resources.GetObject("GroupBoxFade1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxFade1.Controls.Add(Me.Label17)
        Me.GroupBoxFade1.Controls.Add(Me.Label18)
        Me.GroupBoxFade1.Controls.Add(Me.NumericUpDownFade1Ms)
        Me.GroupBoxFade1.Controls.Add(Me.NumericUpDownFade1Min)
        Me.GroupBoxFade1.Controls.Add(Me.NumericUpDownFade1Sec)
        Me.GroupBoxFade1.Controls.Add(Me.Label19)
        Me.GroupBoxFade1.Dock = CType(resources.GetObject("GroupBoxFade1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxFade1.Enabled = CType(resources.GetObject("GroupBoxFade1.Enabled"), Boolean)
        Me.GroupBoxFade1.Font = CType(resources.GetObject("GroupBoxFade1.Font"), System.Drawing.Font)
        Me.GroupBoxFade1.ImeMode = CType(resources.GetObject("GroupBoxFade1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxFade1.Location = CType(resources.GetObject("GroupBoxFade1.Location"), System.Drawing.Point)
        Me.GroupBoxFade1.Name = "GroupBoxFade1"
        Me.GroupBoxFade1.RightToLeft = CType(resources.GetObject("GroupBoxFade1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxFade1.Size = CType(resources.GetObject("GroupBoxFade1.Size"), System.Drawing.Size)
        Me.GroupBoxFade1.TabIndex = CType(resources.GetObject("GroupBoxFade1.TabIndex"), Integer)
        Me.GroupBoxFade1.TabStop = False
        Me.GroupBoxFade1.Text = resources.GetString("GroupBoxFade1.Text")
        Me.GroupBoxFade1.Visible = CType(resources.GetObject("GroupBoxFade1.Visible"), Boolean)
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = resources.GetString("Label17.AccessibleDescription")
        Me.Label17.AccessibleName = resources.GetString("Label17.AccessibleName")
        Me.Label17.Anchor = CType(resources.GetObject("Label17.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = CType(resources.GetObject("Label17.AutoSize"), Boolean)
        Me.Label17.Dock = CType(resources.GetObject("Label17.Dock"), System.Windows.Forms.DockStyle)
        Me.Label17.Enabled = CType(resources.GetObject("Label17.Enabled"), Boolean)
        Me.Label17.Font = CType(resources.GetObject("Label17.Font"), System.Drawing.Font)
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
        Me.Label18.Font = CType(resources.GetObject("Label18.Font"), System.Drawing.Font)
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
        Me.Label18.Visible = CType(resources.GetObject("Label18.Visible"), Boolean)
        '
        'NumericUpDownFade1Ms
        '
        Me.NumericUpDownFade1Ms.AccessibleDescription = resources.GetString("NumericUpDownFade1Ms.AccessibleDescription")
        Me.NumericUpDownFade1Ms.AccessibleName = resources.GetString("NumericUpDownFade1Ms.AccessibleName")
        Me.NumericUpDownFade1Ms.Anchor = CType(resources.GetObject("NumericUpDownFade1Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade1Ms.Dock = CType(resources.GetObject("NumericUpDownFade1Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade1Ms.Enabled = CType(resources.GetObject("NumericUpDownFade1Ms.Enabled"), Boolean)
        Me.NumericUpDownFade1Ms.Font = CType(resources.GetObject("NumericUpDownFade1Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownFade1Ms.ImeMode = CType(resources.GetObject("NumericUpDownFade1Ms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade1Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade1Ms.Location = CType(resources.GetObject("NumericUpDownFade1Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownFade1Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownFade1Ms.Name = "NumericUpDownFade1Ms"
        Me.NumericUpDownFade1Ms.RightToLeft = CType(resources.GetObject("NumericUpDownFade1Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade1Ms.Size = CType(resources.GetObject("NumericUpDownFade1Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownFade1Ms.TabIndex = CType(resources.GetObject("NumericUpDownFade1Ms.TabIndex"), Integer)
        Me.NumericUpDownFade1Ms.TextAlign = CType(resources.GetObject("NumericUpDownFade1Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade1Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade1Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade1Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownFade1Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade1Ms.Value = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade1Ms.Visible = CType(resources.GetObject("NumericUpDownFade1Ms.Visible"), Boolean)
        '
        'NumericUpDownFade1Min
        '
        Me.NumericUpDownFade1Min.AccessibleDescription = resources.GetString("NumericUpDownFade1Min.AccessibleDescription")
        Me.NumericUpDownFade1Min.AccessibleName = resources.GetString("NumericUpDownFade1Min.AccessibleName")
        Me.NumericUpDownFade1Min.Anchor = CType(resources.GetObject("NumericUpDownFade1Min.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade1Min.Dock = CType(resources.GetObject("NumericUpDownFade1Min.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade1Min.Enabled = CType(resources.GetObject("NumericUpDownFade1Min.Enabled"), Boolean)
        Me.NumericUpDownFade1Min.Font = CType(resources.GetObject("NumericUpDownFade1Min.Font"), System.Drawing.Font)
        Me.NumericUpDownFade1Min.ImeMode = CType(resources.GetObject("NumericUpDownFade1Min.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade1Min.Location = CType(resources.GetObject("NumericUpDownFade1Min.Location"), System.Drawing.Point)
        Me.NumericUpDownFade1Min.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownFade1Min.Name = "NumericUpDownFade1Min"
        Me.NumericUpDownFade1Min.RightToLeft = CType(resources.GetObject("NumericUpDownFade1Min.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade1Min.Size = CType(resources.GetObject("NumericUpDownFade1Min.Size"), System.Drawing.Size)
        Me.NumericUpDownFade1Min.TabIndex = CType(resources.GetObject("NumericUpDownFade1Min.TabIndex"), Integer)
        Me.NumericUpDownFade1Min.TextAlign = CType(resources.GetObject("NumericUpDownFade1Min.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade1Min.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade1Min.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade1Min.UpDownAlign = CType(resources.GetObject("NumericUpDownFade1Min.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade1Min.Visible = CType(resources.GetObject("NumericUpDownFade1Min.Visible"), Boolean)
        '
        'NumericUpDownFade1Sec
        '
        Me.NumericUpDownFade1Sec.AccessibleDescription = resources.GetString("NumericUpDownFade1Sec.AccessibleDescription")
        Me.NumericUpDownFade1Sec.AccessibleName = resources.GetString("NumericUpDownFade1Sec.AccessibleName")
        Me.NumericUpDownFade1Sec.Anchor = CType(resources.GetObject("NumericUpDownFade1Sec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade1Sec.Dock = CType(resources.GetObject("NumericUpDownFade1Sec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade1Sec.Enabled = CType(resources.GetObject("NumericUpDownFade1Sec.Enabled"), Boolean)
        Me.NumericUpDownFade1Sec.Font = CType(resources.GetObject("NumericUpDownFade1Sec.Font"), System.Drawing.Font)
        Me.NumericUpDownFade1Sec.ImeMode = CType(resources.GetObject("NumericUpDownFade1Sec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade1Sec.Location = CType(resources.GetObject("NumericUpDownFade1Sec.Location"), System.Drawing.Point)
        Me.NumericUpDownFade1Sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownFade1Sec.Name = "NumericUpDownFade1Sec"
        Me.NumericUpDownFade1Sec.RightToLeft = CType(resources.GetObject("NumericUpDownFade1Sec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade1Sec.Size = CType(resources.GetObject("NumericUpDownFade1Sec.Size"), System.Drawing.Size)
        Me.NumericUpDownFade1Sec.TabIndex = CType(resources.GetObject("NumericUpDownFade1Sec.TabIndex"), Integer)
        Me.NumericUpDownFade1Sec.TextAlign = CType(resources.GetObject("NumericUpDownFade1Sec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade1Sec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade1Sec.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade1Sec.UpDownAlign = CType(resources.GetObject("NumericUpDownFade1Sec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade1Sec.Visible = CType(resources.GetObject("NumericUpDownFade1Sec.Visible"), Boolean)
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = resources.GetString("Label19.AccessibleDescription")
        Me.Label19.AccessibleName = resources.GetString("Label19.AccessibleName")
        Me.Label19.Anchor = CType(resources.GetObject("Label19.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = CType(resources.GetObject("Label19.AutoSize"), Boolean)
        Me.Label19.Dock = CType(resources.GetObject("Label19.Dock"), System.Windows.Forms.DockStyle)
        Me.Label19.Enabled = CType(resources.GetObject("Label19.Enabled"), Boolean)
        Me.Label19.Font = CType(resources.GetObject("Label19.Font"), System.Drawing.Font)
        Me.Label19.Image = CType(resources.GetObject("Label19.Image"), System.Drawing.Image)
        Me.Label19.ImageAlign = CType(resources.GetObject("Label19.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label19.ImageIndex = CType(resources.GetObject("Label19.ImageIndex"), Integer)
        Me.Label19.ImeMode = CType(resources.GetObject("Label19.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label19.Location = CType(resources.GetObject("Label19.Location"), System.Drawing.Point)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = CType(resources.GetObject("Label19.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label19.Size = CType(resources.GetObject("Label19.Size"), System.Drawing.Size)
        Me.Label19.TabIndex = CType(resources.GetObject("Label19.TabIndex"), Integer)
        Me.Label19.Text = resources.GetString("Label19.Text")
        Me.Label19.TextAlign = CType(resources.GetObject("Label19.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label19.Visible = CType(resources.GetObject("Label19.Visible"), Boolean)
        '
        'GroupBoxFade2
        '
        Me.GroupBoxFade2.AccessibleDescription = resources.GetString("GroupBoxFade2.AccessibleDescription")
        Me.GroupBoxFade2.AccessibleName = resources.GetString("GroupBoxFade2.AccessibleName")
        Me.GroupBoxFade2.Anchor = CType(resources.GetObject("GroupBoxFade2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxFade2.BackgroundImage = CType(resources.GetObject("GroupBoxFade2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxFade2.Controls.Add(Me.Label1)
        Me.GroupBoxFade2.Controls.Add(Me.Label2)
        Me.GroupBoxFade2.Controls.Add(Me.NumericUpDownFade2Ms)
        Me.GroupBoxFade2.Controls.Add(Me.NumericUpDownFade2Min)
        Me.GroupBoxFade2.Controls.Add(Me.NumericUpDownFade2Sec)
        Me.GroupBoxFade2.Controls.Add(Me.Label3)
        Me.GroupBoxFade2.Dock = CType(resources.GetObject("GroupBoxFade2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxFade2.Enabled = CType(resources.GetObject("GroupBoxFade2.Enabled"), Boolean)
        Me.GroupBoxFade2.Font = CType(resources.GetObject("GroupBoxFade2.Font"), System.Drawing.Font)
        Me.GroupBoxFade2.ImeMode = CType(resources.GetObject("GroupBoxFade2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxFade2.Location = CType(resources.GetObject("GroupBoxFade2.Location"), System.Drawing.Point)
        Me.GroupBoxFade2.Name = "GroupBoxFade2"
        Me.GroupBoxFade2.RightToLeft = CType(resources.GetObject("GroupBoxFade2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxFade2.Size = CType(resources.GetObject("GroupBoxFade2.Size"), System.Drawing.Size)
        Me.GroupBoxFade2.TabIndex = CType(resources.GetObject("GroupBoxFade2.TabIndex"), Integer)
        Me.GroupBoxFade2.TabStop = False
        Me.GroupBoxFade2.Text = resources.GetString("GroupBoxFade2.Text")
        Me.GroupBoxFade2.Visible = CType(resources.GetObject("GroupBoxFade2.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'NumericUpDownFade2Ms
        '
        Me.NumericUpDownFade2Ms.AccessibleDescription = resources.GetString("NumericUpDownFade2Ms.AccessibleDescription")
        Me.NumericUpDownFade2Ms.AccessibleName = resources.GetString("NumericUpDownFade2Ms.AccessibleName")
        Me.NumericUpDownFade2Ms.Anchor = CType(resources.GetObject("NumericUpDownFade2Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade2Ms.Dock = CType(resources.GetObject("NumericUpDownFade2Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade2Ms.Enabled = CType(resources.GetObject("NumericUpDownFade2Ms.Enabled"), Boolean)
        Me.NumericUpDownFade2Ms.Font = CType(resources.GetObject("NumericUpDownFade2Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownFade2Ms.ImeMode = CType(resources.GetObject("NumericUpDownFade2Ms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade2Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade2Ms.Location = CType(resources.GetObject("NumericUpDownFade2Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownFade2Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownFade2Ms.Name = "NumericUpDownFade2Ms"
        Me.NumericUpDownFade2Ms.RightToLeft = CType(resources.GetObject("NumericUpDownFade2Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade2Ms.Size = CType(resources.GetObject("NumericUpDownFade2Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownFade2Ms.TabIndex = CType(resources.GetObject("NumericUpDownFade2Ms.TabIndex"), Integer)
        Me.NumericUpDownFade2Ms.TextAlign = CType(resources.GetObject("NumericUpDownFade2Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade2Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade2Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade2Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownFade2Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade2Ms.Value = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade2Ms.Visible = CType(resources.GetObject("NumericUpDownFade2Ms.Visible"), Boolean)
        '
        'NumericUpDownFade2Min
        '
        Me.NumericUpDownFade2Min.AccessibleDescription = resources.GetString("NumericUpDownFade2Min.AccessibleDescription")
        Me.NumericUpDownFade2Min.AccessibleName = resources.GetString("NumericUpDownFade2Min.AccessibleName")
        Me.NumericUpDownFade2Min.Anchor = CType(resources.GetObject("NumericUpDownFade2Min.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade2Min.Dock = CType(resources.GetObject("NumericUpDownFade2Min.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade2Min.Enabled = CType(resources.GetObject("NumericUpDownFade2Min.Enabled"), Boolean)
        Me.NumericUpDownFade2Min.Font = CType(resources.GetObject("NumericUpDownFade2Min.Font"), System.Drawing.Font)
        Me.NumericUpDownFade2Min.ImeMode = CType(resources.GetObject("NumericUpDownFade2Min.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade2Min.Location = CType(resources.GetObject("NumericUpDownFade2Min.Location"), System.Drawing.Point)
        Me.NumericUpDownFade2Min.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownFade2Min.Name = "NumericUpDownFade2Min"
        Me.NumericUpDownFade2Min.RightToLeft = CType(resources.GetObject("NumericUpDownFade2Min.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade2Min.Size = CType(resources.GetObject("NumericUpDownFade2Min.Size"), System.Drawing.Size)
        Me.NumericUpDownFade2Min.TabIndex = CType(resources.GetObject("NumericUpDownFade2Min.TabIndex"), Integer)
        Me.NumericUpDownFade2Min.TextAlign = CType(resources.GetObject("NumericUpDownFade2Min.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade2Min.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade2Min.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade2Min.UpDownAlign = CType(resources.GetObject("NumericUpDownFade2Min.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade2Min.Visible = CType(resources.GetObject("NumericUpDownFade2Min.Visible"), Boolean)
        '
        'NumericUpDownFade2Sec
        '
        Me.NumericUpDownFade2Sec.AccessibleDescription = resources.GetString("NumericUpDownFade2Sec.AccessibleDescription")
        Me.NumericUpDownFade2Sec.AccessibleName = resources.GetString("NumericUpDownFade2Sec.AccessibleName")
        Me.NumericUpDownFade2Sec.Anchor = CType(resources.GetObject("NumericUpDownFade2Sec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade2Sec.Dock = CType(resources.GetObject("NumericUpDownFade2Sec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade2Sec.Enabled = CType(resources.GetObject("NumericUpDownFade2Sec.Enabled"), Boolean)
        Me.NumericUpDownFade2Sec.Font = CType(resources.GetObject("NumericUpDownFade2Sec.Font"), System.Drawing.Font)
        Me.NumericUpDownFade2Sec.ImeMode = CType(resources.GetObject("NumericUpDownFade2Sec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade2Sec.Location = CType(resources.GetObject("NumericUpDownFade2Sec.Location"), System.Drawing.Point)
        Me.NumericUpDownFade2Sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownFade2Sec.Name = "NumericUpDownFade2Sec"
        Me.NumericUpDownFade2Sec.RightToLeft = CType(resources.GetObject("NumericUpDownFade2Sec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade2Sec.Size = CType(resources.GetObject("NumericUpDownFade2Sec.Size"), System.Drawing.Size)
        Me.NumericUpDownFade2Sec.TabIndex = CType(resources.GetObject("NumericUpDownFade2Sec.TabIndex"), Integer)
        Me.NumericUpDownFade2Sec.TextAlign = CType(resources.GetObject("NumericUpDownFade2Sec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade2Sec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade2Sec.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade2Sec.UpDownAlign = CType(resources.GetObject("NumericUpDownFade2Sec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade2Sec.Visible = CType(resources.GetObject("NumericUpDownFade2Sec.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)

    End Sub
#End Region

End Class
