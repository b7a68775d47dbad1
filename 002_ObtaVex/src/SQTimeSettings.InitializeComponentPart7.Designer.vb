Imports System.Resources
Partial Class SQTimeSettings
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As ResourceManager = New ResourceManager(GetType(SQTimeSettings))
        Me.NumericUpDownHold1Sec.TabIndex = CType(resources.GetObject("NumericUpDownHold1Sec.TabIndex"), Integer)
        Me.NumericUpDownHold1Sec.TextAlign = CType(resources.GetObject("NumericUpDownHold1Sec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHold1Sec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHold1Sec.ThousandsSeparator"), Boolean)
        Me.NumericUpDownHold1Sec.UpDownAlign = CType(resources.GetObject("NumericUpDownHold1Sec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownHold1Sec.Visible = CType(resources.GetObject("NumericUpDownHold1Sec.Visible"), Boolean)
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
        Me.Label33.Visible = CType(resources.GetObject("Label33.Visible"), Boolean)
        '
        'GroupBoxHold2
        '
        Me.GroupBoxHold2.AccessibleDescription = resources.GetString("GroupBoxHold2.AccessibleDescription")
        Me.GroupBoxHold2.AccessibleName = resources.GetString("GroupBoxHold2.AccessibleName")
        Me.GroupBoxHold2.Anchor = CType(resources.GetObject("GroupBoxHold2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxHold2.BackgroundImage = CType(resources.GetObject("GroupBoxHold2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxHold2.Controls.Add(Me.Label34)
        Me.GroupBoxHold2.Controls.Add(Me.Label35)
        Me.GroupBoxHold2.Controls.Add(Me.NumericUpDownHold2Ms)
        Me.GroupBoxHold2.Controls.Add(Me.NumericUpDownHold2Min)
        Me.GroupBoxHold2.Controls.Add(Me.NumericUpDownHold2Sec)
        Me.GroupBoxHold2.Controls.Add(Me.Label36)
        Me.GroupBoxHold2.Dock = CType(resources.GetObject("GroupBoxHold2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxHold2.Enabled = CType(resources.GetObject("GroupBoxHold2.Enabled"), Boolean)
        Me.GroupBoxHold2.Font = CType(resources.GetObject("GroupBoxHold2.Font"), System.Drawing.Font)
        Me.GroupBoxHold2.ImeMode = CType(resources.GetObject("GroupBoxHold2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxHold2.Location = CType(resources.GetObject("GroupBoxHold2.Location"), System.Drawing.Point)
        Me.GroupBoxHold2.Name = "GroupBoxHold2"
        Me.GroupBoxHold2.RightToLeft = CType(resources.GetObject("GroupBoxHold2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxHold2.Size = CType(resources.GetObject("GroupBoxHold2.Size"), System.Drawing.Size)
        Me.GroupBoxHold2.TabIndex = CType(resources.GetObject("GroupBoxHold2.TabIndex"), Integer)
        Me.GroupBoxHold2.TabStop = False
        Me.GroupBoxHold2.Text = resources.GetString("GroupBoxHold2.Text")
        Me.GroupBoxHold2.Visible = CType(resources.GetObject("GroupBoxHold2.Visible"), Boolean)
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
        Me.Label34.Visible = CType(resources.GetObject("Label34.Visible"), Boolean)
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
        Me.Label35.Visible = CType(resources.GetObject("Label35.Visible"), Boolean)
        '
        'NumericUpDownHold2Ms
        '
        Me.NumericUpDownHold2Ms.AccessibleDescription = resources.GetString("NumericUpDownHold2Ms.AccessibleDescription")
        Me.NumericUpDownHold2Ms.AccessibleName = resources.GetString("NumericUpDownHold2Ms.AccessibleName")
        Me.NumericUpDownHold2Ms.Anchor = CType(resources.GetObject("NumericUpDownHold2Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHold2Ms.Dock = CType(resources.GetObject("NumericUpDownHold2Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHold2Ms.Enabled = CType(resources.GetObject("NumericUpDownHold2Ms.Enabled"), Boolean)
        Me.NumericUpDownHold2Ms.Font = CType(resources.GetObject("NumericUpDownHold2Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownHold2Ms.ImeMode = CType(resources.GetObject("NumericUpDownHold2Ms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHold2Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownHold2Ms.Location = CType(resources.GetObject("NumericUpDownHold2Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownHold2Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownHold2Ms.Name = "NumericUpDownHold2Ms"
        Me.NumericUpDownHold2Ms.RightToLeft = CType(resources.GetObject("NumericUpDownHold2Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHold2Ms.Size = CType(resources.GetObject("NumericUpDownHold2Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownHold2Ms.TabIndex = CType(resources.GetObject("NumericUpDownHold2Ms.TabIndex"), Integer)
        Me.NumericUpDownHold2Ms.TextAlign = CType(resources.GetObject("NumericUpDownHold2Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHold2Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHold2Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownHold2Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownHold2Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownHold2Ms.Visible = CType(resources.GetObject("NumericUpDownHold2Ms.Visible"), Boolean)
        '
        'NumericUpDownHold2Min
        '
        Me.NumericUpDownHold2Min.AccessibleDescription = resources.GetString("NumericUpDownHold2Min.AccessibleDescription")
        Me.NumericUpDownHold2Min.AccessibleName = resources.GetString("NumericUpDownHold2Min.AccessibleName")
        Me.NumericUpDownHold2Min.Anchor = CType(resources.GetObject("NumericUpDownHold2Min.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHold2Min.Dock = CType(resources.GetObject("NumericUpDownHold2Min.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHold2Min.Enabled = CType(resources.GetObject("NumericUpDownHold2Min.Enabled"), Boolean)
        Me.NumericUpDownHold2Min.Font = CType(resources.GetObject("NumericUpDownHold2Min.Font"), System.Drawing.Font)
        Me.NumericUpDownHold2Min.ImeMode = CType(resources.GetObject("NumericUpDownHold2Min.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHold2Min.Location = CType(resources.GetObject("NumericUpDownHold2Min.Location"), System.Drawing.Point)
        Me.NumericUpDownHold2Min.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownHold2Min.Name = "NumericUpDownHold2Min"
        Me.NumericUpDownHold2Min.RightToLeft = CType(resources.GetObject("NumericUpDownHold2Min.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHold2Min.Size = CType(resources.GetObject("NumericUpDownHold2Min.Size"), System.Drawing.Size)
        Me.NumericUpDownHold2Min.TabIndex = CType(resources.GetObject("NumericUpDownHold2Min.TabIndex"), Integer)
        Me.NumericUpDownHold2Min.TextAlign = CType(resources.GetObject("NumericUpDownHold2Min.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHold2Min.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHold2Min.ThousandsSeparator"), Boolean)
        Me.NumericUpDownHold2Min.UpDownAlign = CType(resources.GetObject("NumericUpDownHold2Min.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownHold2Min.Visible = CType(resources.GetObject("NumericUpDownHold2Min.Visible"), Boolean)
        '
        'NumericUpDownHold2Sec
        '
        Me.NumericUpDownHold2Sec.AccessibleDescription = resources.GetString("NumericUpDownHold2Sec.AccessibleDescription")
        Me.NumericUpDownHold2Sec.AccessibleName = resources.GetString("NumericUpDownHold2Sec.AccessibleName")
        Me.NumericUpDownHold2Sec.Anchor = CType(resources.GetObject("NumericUpDownHold2Sec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHold2Sec.Dock = CType(resources.GetObject("NumericUpDownHold2Sec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHold2Sec.Enabled = CType(resources.GetObject("NumericUpDownHold2Sec.Enabled"), Boolean)
        Me.NumericUpDownHold2Sec.Font = CType(resources.GetObject("NumericUpDownHold2Sec.Font"), System.Drawing.Font)
        Me.NumericUpDownHold2Sec.ImeMode = CType(resources.GetObject("NumericUpDownHold2Sec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHold2Sec.Location = CType(resources.GetObject("NumericUpDownHold2Sec.Location"), System.Drawing.Point)
        Me.NumericUpDownHold2Sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownHold2Sec.Name = "NumericUpDownHold2Sec"
        Me.NumericUpDownHold2Sec.RightToLeft = CType(resources.GetObject("NumericUpDownHold2Sec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHold2Sec.Size = CType(resources.GetObject("NumericUpDownHold2Sec.Size"), System.Drawing.Size)
        Me.NumericUpDownHold2Sec.TabIndex = CType(resources.GetObject("NumericUpDownHold2Sec.TabIndex"), Integer)
        Me.NumericUpDownHold2Sec.TextAlign = CType(resources.GetObject("NumericUpDownHold2Sec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHold2Sec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHold2Sec.ThousandsSeparator"), Boolean)
        Me.NumericUpDownHold2Sec.UpDownAlign = CType(resources.GetObject("NumericUpDownHold2Sec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownHold2Sec.Visible = CType(resources.GetObject("NumericUpDownHold2Sec.Visible"), Boolean)
        '
        'Label36
        '
        Me.Label36.AccessibleDescription = resources.GetString("Label36.AccessibleDescription")
        Me.Label36.AccessibleName = resources.GetString("Label36.AccessibleName")
        Me.Label36.Anchor = CType(resources.GetObject("Label36.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = CType(resources.GetObject("Label36.AutoSize"), Boolean)
        Me.Label36.Dock = CType(resources.GetObject("Label36.Dock"), System.Windows.Forms.DockStyle)
        Me.Label36.Enabled = CType(resources.GetObject("Label36.Enabled"), Boolean)
        Me.Label36.Font = CType(resources.GetObject("Label36.Font"), System.Drawing.Font)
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
        Me.Label36.Visible = CType(resources.GetObject("Label36.Visible"), Boolean)
        '
        'GroupBoxHold3
        '
        Me.GroupBoxHold3.AccessibleDescription = resources.GetString("GroupBoxHold3.AccessibleDescription")
        Me.GroupBoxHold3.AccessibleName = resources.GetString("GroupBoxHold3.AccessibleName")
        Me.GroupBoxHold3.Anchor = CType(resources.GetObject("GroupBoxHold3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxHold3.BackgroundImage = CType(resources.GetObject("GroupBoxHold3.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxHold3.Controls.Add(Me.Label37)
        Me.GroupBoxHold3.Controls.Add(Me.Label38)
        Me.GroupBoxHold3.Controls.Add(Me.NumericUpDownHold3Ms)
        Me.GroupBoxHold3.Controls.Add(Me.NumericUpDownHold3Min)
        Me.GroupBoxHold3.Controls.Add(Me.NumericUpDownHold3Sec)
        Me.GroupBoxHold3.Controls.Add(Me.Label39)
        Me.GroupBoxHold3.Dock = CType(resources.GetObject("GroupBoxHold3.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxHold3.Enabled = CType(resources.GetObject("GroupBoxHold3.Enabled"), Boolean)
        Me.GroupBoxHold3.Font = CType(resources.GetObject("GroupBoxHold3.Font"), System.Drawing.Font)
        Me.GroupBoxHold3.ImeMode = CType(resources.GetObject("GroupBoxHold3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxHold3.Location = CType(resources.GetObject("GroupBoxHold3.Location"), System.Drawing.Point)
        Me.GroupBoxHold3.Name = "GroupBoxHold3"
        Me.GroupBoxHold3.RightToLeft = CType(resources.GetObject("GroupBoxHold3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxHold3.Size = CType(resources.GetObject("GroupBoxHold3.Size"), System.Drawing.Size)
        Me.GroupBoxHold3.TabIndex = CType(resources.GetObject("GroupBoxHold3.TabIndex"), Integer)
        Me.GroupBoxHold3.TabStop = False
        Me.GroupBoxHold3.Text = resources.GetString("GroupBoxHold3.Text")
        Me.GroupBoxHold3.Visible = CType(resources.GetObject("GroupBoxHold3.Visible"), Boolean)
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
        Me.Label37.Visible = CType(resources.GetObject("Label37.Visible"), Boolean)
        '
        'Label38
        '
        Me.Label38.AccessibleDescription = resources.GetString("Label38.AccessibleDescription")
        Me.Label38.AccessibleName = resources.GetString("Label38.AccessibleName")
        Me.Label38.Anchor = CType(resources.GetObject("Label38.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = CType(resources.GetObject("Label38.AutoSize"), Boolean)
        Me.Label38.Dock = CType(resources.GetObject("Label38.Dock"), System.Windows.Forms.DockStyle)
        Me.Label38.Enabled = CType(resources.GetObject("Label38.Enabled"), Boolean)
        Me.Label38.Font = CType(resources.GetObject("Label38.Font"), System.Drawing.Font)
        Me.Label38.Image = CType(resources.GetObject("Label38.Image"), System.Drawing.Image)
        Me.Label38.ImageAlign = CType(resources.GetObject("Label38.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label38.ImageIndex = CType(resources.GetObject("Label38.ImageIndex"), Integer)
        Me.Label38.ImeMode = CType(resources.GetObject("Label38.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label38.Location = CType(resources.GetObject("Label38.Location"), System.Drawing.Point)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = CType(resources.GetObject("Label38.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label38.Size = CType(resources.GetObject("Label38.Size"), System.Drawing.Size)
        Me.Label38.TabIndex = CType(resources.GetObject("Label38.TabIndex"), Integer)
        Me.Label38.Text = resources.GetString("Label38.Text")
        Me.Label38.TextAlign = CType(resources.GetObject("Label38.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label38.Visible = CType(resources.GetObject("Label38.Visible"), Boolean)
        '
        'NumericUpDownHold3Ms
        '
        Me.NumericUpDownHold3Ms.AccessibleDescription = resources.GetString("NumericUpDownHold3Ms.AccessibleDescription")
        Me.NumericUpDownHold3Ms.AccessibleName = resources.GetString("NumericUpDownHold3Ms.AccessibleName")
        Me.NumericUpDownHold3Ms.Anchor = CType(resources.GetObject("NumericUpDownHold3Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHold3Ms.Dock = CType(resources.GetObject("NumericUpDownHold3Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHold3Ms.Enabled = CType(resources.GetObject("NumericUpDownHold3Ms.Enabled"), Boolean)
        Me.NumericUpDownHold3Ms.Font = CType(resources.GetObject("NumericUpDownHold3Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownHold3Ms.ImeMode = CType(resources.GetObject("NumericUpDownHold3Ms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHold3Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownHold3Ms.Location = CType(resources.GetObject("NumericUpDownHold3Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownHold3Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownHold3Ms.Name = "NumericUpDownHold3Ms"
        Me.NumericUpDownHold3Ms.RightToLeft = CType(resources.GetObject("NumericUpDownHold3Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHold3Ms.Size = CType(resources.GetObject("NumericUpDownHold3Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownHold3Ms.TabIndex = CType(resources.GetObject("NumericUpDownHold3Ms.TabIndex"), Integer)
        Me.NumericUpDownHold3Ms.TextAlign = CType(resources.GetObject("NumericUpDownHold3Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHold3Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHold3Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownHold3Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownHold3Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownHold3Ms.Visible = CType(resources.GetObject("NumericUpDownHold3Ms.Visible"), Boolean)
        '
        'NumericUpDownHold3Min
        '
        Me.NumericUpDownHold3Min.AccessibleDescription = resources.GetString("NumericUpDownHold3Min.AccessibleDescription")
        Me.NumericUpDownHold3Min.AccessibleName = resources.GetString("NumericUpDownHold3Min.AccessibleName")
        Me.NumericUpDownHold3Min.Anchor = CType(resources.GetObject("NumericUpDownHold3Min.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHold3Min.Dock = CType(resources.GetObject("NumericUpDownHold3Min.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHold3Min.Enabled = CType(resources.GetObject("NumericUpDownHold3Min.Enabled"), Boolean)
        Me.NumericUpDownHold3Min.Font = CType(resources.GetObject("NumericUpDownHold3Min.Font"), System.Drawing.Font)
        Me.NumericUpDownHold3Min.ImeMode = CType(resources.GetObject("NumericUpDownHold3Min.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHold3Min.Location = CType(resources.GetObject("NumericUpDownHold3Min.Location"), System.Drawing.Point)
        Me.NumericUpDownHold3Min.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownHold3Min.Name = "NumericUpDownHold3Min"
        Me.NumericUpDownHold3Min.RightToLeft = CType(resources.GetObject("NumericUpDownHold3Min.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHold3Min.Size = CType(resources.GetObject("NumericUpDownHold3Min.Size"), System.Drawing.Size)
        Me.NumericUpDownHold3Min.TabIndex = CType(resources.GetObject("NumericUpDownHold3Min.TabIndex"), Integer)
        Me.NumericUpDownHold3Min.TextAlign = CType(resources.GetObject("NumericUpDownHold3Min.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHold3Min.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHold3Min.ThousandsSeparator"), Boolean)
        Me.NumericUpDownHold3Min.UpDownAlign = CType(resources.GetObject("NumericUpDownHold3Min.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownHold3Min.Visible = CType(resources.GetObject("NumericUpDownHold3Min.Visible"), Boolean)
        '
        'NumericUpDownHold3Sec
        '
        Me.NumericUpDownHold3Sec.AccessibleDescription = resources.GetString("NumericUpDownHold3Sec.AccessibleDescription")
        Me.NumericUpDownHold3Sec.AccessibleName = resources.GetString("NumericUpDownHold3Sec.AccessibleName")
        Me.NumericUpDownHold3Sec.Anchor = CType(resources.GetObject("NumericUpDownHold3Sec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHold3Sec.Dock = CType(resources.GetObject("NumericUpDownHold3Sec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHold3Sec.Enabled = CType(resources.GetObject("NumericUpDownHold3Sec.Enabled"), Boolean)
        Me.NumericUpDownHold3Sec.Font = CType(resources.GetObject("NumericUpDownHold3Sec.Font"), System.Drawing.Font)
        Me.NumericUpDownHold3Sec.ImeMode = CType(resources.GetObject("NumericUpDownHold3Sec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHold3Sec.Location = CType(resources.GetObject("NumericUpDownHold3Sec.Location"), System.Drawing.Point)
        Me.NumericUpDownHold3Sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownHold3Sec.Name = "NumericUpDownHold3Sec"
        Me.NumericUpDownHold3Sec.RightToLeft = CType(resources.GetObject("NumericUpDownHold3Sec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHold3Sec.Size = CType(resources.GetObject("NumericUpDownHold3Sec.Size"), System.Drawing.Size)
        Me.NumericUpDownHold3Sec.TabIndex = CType(resources.GetObject("NumericUpDownHold3Sec.TabIndex"), Integer)
        Me.NumericUpDownHold3Sec.TextAlign = CType(resources.GetObject("NumericUpDownHold3Sec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHold3Sec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHold3Sec.ThousandsSeparator"), Boolean)
        Me.NumericUpDownHold3Sec.UpDownAlign = CType(resources.GetObject("NumericUpDownHold3Sec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownHold3Sec.Visible = CType(resources.GetObject("NumericUpDownHold3Sec.Visible"), Boolean)
        '
        'Label39
        '
        Me.Label39.AccessibleDescription = resources.GetString("Label39.AccessibleDescription")
        Me.Label39.AccessibleName = resources.GetString("Label39.AccessibleName")
        Me.Label39.Anchor = CType(resources.GetObject("Label39.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = CType(resources.GetObject("Label39.AutoSize"), Boolean)
        Me.Label39.Dock = CType(resources.GetObject("Label39.Dock"), System.Windows.Forms.DockStyle)
        Me.Label39.Enabled = CType(resources.GetObject("Label39.Enabled"), Boolean)
        Me.Label39.Font = CType(resources.GetObject("Label39.Font"), System.Drawing.Font)
        Me.Label39.Image = CType(resources.GetObject("Label39.Image"), System.Drawing.Image)
        Me.Label39.ImageAlign = CType(resources.GetObject("Label39.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label39.ImageIndex = CType(resources.GetObject("Label39.ImageIndex"), Integer)
        Me.Label39.ImeMode = CType(resources.GetObject("Label39.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label39.Location = CType(resources.GetObject("Label39.Location"), System.Drawing.Point)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = CType(resources.GetObject("Label39.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label39.Size = CType(resources.GetObject("Label39.Size"), System.Drawing.Size)
        Me.Label39.TabIndex = CType(resources.GetObject("Label39.TabIndex"), Integer)
        Me.Label39.Text = resources.GetString("Label39.Text")
        Me.Label39.TextAlign = CType(resources.GetObject("Label39.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label39.Visible = CType(resources.GetObject("Label39.Visible"), Boolean)
        '
        'GroupBoxHold5
        '
        Me.GroupBoxHold5.AccessibleDescription = resources.GetString("GroupBoxHold5.AccessibleDescription")
        Me.GroupBoxHold5.AccessibleName = resources.GetString("GroupBoxHold5.AccessibleName")
        Me.GroupBoxHold5.Anchor = CType(resources.GetObject("GroupBoxHold5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxHold5.BackgroundImage = CType(resources.GetObject("GroupBoxHold5.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxHold5.Controls.Add(Me.Label40)
        Me.GroupBoxHold5.Controls.Add(Me.Label41)
        Me.GroupBoxHold5.Controls.Add(Me.NumericUpDownHold5Ms)
        Me.GroupBoxHold5.Controls.Add(Me.NumericUpDownHold5Min)
        Me.GroupBoxHold5.Controls.Add(Me.NumericUpDownHold5Sec)
        Me.GroupBoxHold5.Controls.Add(Me.Label42)
        Me.GroupBoxHold5.Dock = CType(resources.GetObject("GroupBoxHold5.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxHold5.Enabled = CType(resources.GetObject("GroupBoxHold5.Enabled"), Boolean)
        Me.GroupBoxHold5.Font = CType(resources.GetObject("GroupBoxHold5.Font"), System.Drawing.Font)
        Me.GroupBoxHold5.ImeMode = CType(resources.GetObject("GroupBoxHold5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxHold5.Location = CType(resources.GetObject("GroupBoxHold5.Location"), System.Drawing.Point)
        Me.GroupBoxHold5.Name = "GroupBoxHold5"
        Me.GroupBoxHold5.RightToLeft = CType(resources.GetObject("GroupBoxHold5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxHold5.Size = CType(resources.GetObject("GroupBoxHold5.Size"), System.Drawing.Size)
        Me.GroupBoxHold5.TabIndex = CType(resources.GetObject("GroupBoxHold5.TabIndex"), Integer)
        Me.GroupBoxHold5.TabStop = False
        Me.GroupBoxHold5.Text = resources.GetString("GroupBoxHold5.Text")
        Me.GroupBoxHold5.Visible = CType(resources.GetObject("GroupBoxHold5.Visible"), Boolean)
        '
        'Label40
        '
        Me.Label40.AccessibleDescription = resources.GetString("Label40.AccessibleDescription")
        Me.Label40.AccessibleName = resources.GetString("Label40.AccessibleName")
        Me.Label40.Anchor = CType(resources.GetObject("Label40.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = CType(resources.GetObject("Label40.AutoSize"), Boolean)
        Me.Label40.Dock = CType(resources.GetObject("Label40.Dock"), System.Windows.Forms.DockStyle)
        Me.Label40.Enabled = CType(resources.GetObject("Label40.Enabled"), Boolean)
        Me.Label40.Font = CType(resources.GetObject("Label40.Font"), System.Drawing.Font)
        Me.Label40.Image = CType(resources.GetObject("Label40.Image"), System.Drawing.Image)
        Me.Label40.ImageAlign = CType(resources.GetObject("Label40.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label40.ImageIndex = CType(resources.GetObject("Label40.ImageIndex"), Integer)
        Me.Label40.ImeMode = CType(resources.GetObject("Label40.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label40.Location = CType(resources.GetObject("Label40.Location"), System.Drawing.Point)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = CType(resources.GetObject("Label40.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label40.Size = CType(resources.GetObject("Label40.Size"), System.Drawing.Size)
        Me.Label40.TabIndex = CType(resources.GetObject("Label40.TabIndex"), Integer)
        Me.Label40.Text = resources.GetString("Label40.Text")
        Me.Label40.TextAlign = CType(resources.GetObject("Label40.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label40.Visible = CType(resources.GetObject("Label40.Visible"), Boolean)
        '
        'Label41
        '
        Me.Label41.AccessibleDescription = resources.GetString("Label41.AccessibleDescription")
        Me.Label41.AccessibleName = resources.GetString("Label41.AccessibleName")
        Me.Label41.Anchor = CType(resources.GetObject("Label41.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = CType(resources.GetObject("Label41.AutoSize"), Boolean)
        Me.Label41.Dock = CType(resources.GetObject("Label41.Dock"), System.Windows.Forms.DockStyle)
        Me.Label41.Enabled = CType(resources.GetObject("Label41.Enabled"), Boolean)
        Me.Label41.Font = CType(resources.GetObject("Label41.Font"), System.Drawing.Font)
        Me.Label41.Image = CType(resources.GetObject("Label41.Image"), System.Drawing.Image)
        Me.Label41.ImageAlign = CType(resources.GetObject("Label41.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label41.ImageIndex = CType(resources.GetObject("Label41.ImageIndex"), Integer)
        Me.Label41.ImeMode = CType(resources.GetObject("Label41.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label41.Location = CType(resources.GetObject("Label41.Location"), System.Drawing.Point)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = CType(resources.GetObject("Label41.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label41.Size = CType(resources.GetObject("Label41.Size"), System.Drawing.Size)
        Me.Label41.TabIndex = CType(resources.GetObject("Label41.TabIndex"), Integer)
        Me.Label41.Text = resources.GetString("Label41.Text")
        Me.Label41.TextAlign = CType(resources.GetObject("Label41.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label41.Visible = CType(resources.GetObject("Label41.Visible"), Boolean)
        '
        'NumericUpDownHold5Ms
        '
        Me.NumericUpDownHold5Ms.AccessibleDescription = resources.GetString("NumericUpDownHold5Ms.AccessibleDescription")
        Me.NumericUpDownHold5Ms.AccessibleName = resources.GetString("NumericUpDownHold5Ms.AccessibleName")
        Me.NumericUpDownHold5Ms.Anchor = CType(resources.GetObject("NumericUpDownHold5Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHold5Ms.Dock = CType(resources.GetObject("NumericUpDownHold5Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHold5Ms.Enabled = CType(resources.GetObject("NumericUpDownHold5Ms.Enabled"), Boolean)
        Me.NumericUpDownHold5Ms.Font = CType(resources.GetObject("NumericUpDownHold5Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownHold5Ms.ImeMode = CType(resources.GetObject("NumericUpDownHold5Ms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHold5Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownHold5Ms.Location = CType(resources.GetObject("NumericUpDownHold5Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownHold5Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownHold5Ms.Name = "NumericUpDownHold5Ms"
        Me.NumericUpDownHold5Ms.RightToLeft = CType(resources.GetObject("NumericUpDownHold5Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHold5Ms.Size = CType(resources.GetObject("NumericUpDownHold5Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownHold5Ms.TabIndex = CType(resources.GetObject("NumericUpDownHold5Ms.TabIndex"), Integer)
        Me.NumericUpDownHold5Ms.TextAlign = CType(resources.GetObject("NumericUpDownHold5Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHold5Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHold5Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownHold5Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownHold5Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
    End Sub
End Class
