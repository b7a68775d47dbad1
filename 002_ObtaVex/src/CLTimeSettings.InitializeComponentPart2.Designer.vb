Partial Public Class CLTimeSettings
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CLTimeSettings))
        '
        'NumericUpDownFaktor8
        '
        Me.NumericUpDownFaktor8.Anchor = CType(resources.GetObject("NumericUpDownFaktor8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFaktor8.DecimalPlaces = 1
        Me.NumericUpDownFaktor8.Dock = CType(resources.GetObject("NumericUpDownFaktor8.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFaktor8.Enabled = CType(resources.GetObject("NumericUpDownFaktor8.Enabled"), Boolean)
        Me.NumericUpDownFaktor8.Font = CType(resources.GetObject("NumericUpDownFaktor8.Font"), System.Drawing.Font)
        Me.NumericUpDownFaktor8.ImeMode = CType(resources.GetObject("NumericUpDownFaktor8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFaktor8.Location = CType(resources.GetObject("NumericUpDownFaktor8.Location"), System.Drawing.Point)
        Me.NumericUpDownFaktor8.Maximum = New Decimal(New Integer() {6553500, 0, 0, 0})
        Me.NumericUpDownFaktor8.Name = "NumericUpDownFaktor8"
        Me.NumericUpDownFaktor8.RightToLeft = CType(resources.GetObject("NumericUpDownFaktor8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFaktor8.Size = CType(resources.GetObject("NumericUpDownFaktor8.Size"), System.Drawing.Size)
        Me.NumericUpDownFaktor8.TabIndex = CType(resources.GetObject("NumericUpDownFaktor8.TabIndex"), Integer)
        Me.NumericUpDownFaktor8.TextAlign = CType(resources.GetObject("NumericUpDownFaktor8.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFaktor8.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFaktor8.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFaktor8.UpDownAlign = CType(resources.GetObject("NumericUpDownFaktor8.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFaktor8.Visible = CType(resources.GetObject("NumericUpDownFaktor8.Visible"), Boolean)
        '
        'NumericUpDownFaktor7
        '
        Me.NumericUpDownFaktor7.AccessibleDescription = resources.GetString("NumericUpDownFaktor7.AccessibleDescription")
        Me.NumericUpDownFaktor7.AccessibleName = resources.GetString("NumericUpDownFaktor7.AccessibleName")
        Me.NumericUpDownFaktor7.Anchor = CType(resources.GetObject("NumericUpDownFaktor7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFaktor7.DecimalPlaces = 1
        Me.NumericUpDownFaktor7.Dock = CType(resources.GetObject("NumericUpDownFaktor7.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFaktor7.Enabled = CType(resources.GetObject("NumericUpDownFaktor7.Enabled"), Boolean)
        Me.NumericUpDownFaktor7.Font = CType(resources.GetObject("NumericUpDownFaktor7.Font"), System.Drawing.Font)
        Me.NumericUpDownFaktor7.ImeMode = CType(resources.GetObject("NumericUpDownFaktor7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFaktor7.Location = CType(resources.GetObject("NumericUpDownFaktor7.Location"), System.Drawing.Point)
        Me.NumericUpDownFaktor7.Maximum = New Decimal(New Integer() {6553500, 0, 0, 0})
        Me.NumericUpDownFaktor7.Name = "NumericUpDownFaktor7"
        Me.NumericUpDownFaktor7.RightToLeft = CType(resources.GetObject("NumericUpDownFaktor7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFaktor7.Size = CType(resources.GetObject("NumericUpDownFaktor7.Size"), System.Drawing.Size)
        Me.NumericUpDownFaktor7.TabIndex = CType(resources.GetObject("NumericUpDownFaktor7.TabIndex"), Integer)
        Me.NumericUpDownFaktor7.TextAlign = CType(resources.GetObject("NumericUpDownFaktor7.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFaktor7.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFaktor7.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFaktor7.UpDownAlign = CType(resources.GetObject("NumericUpDownFaktor7.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFaktor7.Visible = CType(resources.GetObject("NumericUpDownFaktor7.Visible"), Boolean)
        '
        'NumericUpDownFaktor6
        '
        Me.NumericUpDownFaktor6.AccessibleDescription = resources.GetString("NumericUpDownFaktor6.AccessibleDescription")
        Me.NumericUpDownFaktor6.AccessibleName = resources.GetString("NumericUpDownFaktor6.AccessibleName")
        Me.NumericUpDownFaktor6.Anchor = CType(resources.GetObject("NumericUpDownFaktor6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFaktor6.DecimalPlaces = 1
        Me.NumericUpDownFaktor6.Dock = CType(resources.GetObject("NumericUpDownFaktor6.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFaktor6.Enabled = CType(resources.GetObject("NumericUpDownFaktor6.Enabled"), Boolean)
        Me.NumericUpDownFaktor6.Font = CType(resources.GetObject("NumericUpDownFaktor6.Font"), System.Drawing.Font)
        Me.NumericUpDownFaktor6.ImeMode = CType(resources.GetObject("NumericUpDownFaktor6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFaktor6.Location = CType(resources.GetObject("NumericUpDownFaktor6.Location"), System.Drawing.Point)
        Me.NumericUpDownFaktor6.Maximum = New Decimal(New Integer() {6553500, 0, 0, 0})
        Me.NumericUpDownFaktor6.Name = "NumericUpDownFaktor6"
        Me.NumericUpDownFaktor6.RightToLeft = CType(resources.GetObject("NumericUpDownFaktor6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFaktor6.Size = CType(resources.GetObject("NumericUpDownFaktor6.Size"), System.Drawing.Size)
        Me.NumericUpDownFaktor6.TabIndex = CType(resources.GetObject("NumericUpDownFaktor6.TabIndex"), Integer)
        Me.NumericUpDownFaktor6.TextAlign = CType(resources.GetObject("NumericUpDownFaktor6.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFaktor6.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFaktor6.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFaktor6.UpDownAlign = CType(resources.GetObject("NumericUpDownFaktor6.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFaktor6.Visible = CType(resources.GetObject("NumericUpDownFaktor6.Visible"), Boolean)
        '
        'NumericUpDownFaktor5
        '
        Me.NumericUpDownFaktor5.AccessibleDescription = resources.GetString("NumericUpDownFaktor5.AccessibleDescription")
        Me.NumericUpDownFaktor5.AccessibleName = resources.GetString("NumericUpDownFaktor5.AccessibleName")
        Me.NumericUpDownFaktor5.Anchor = CType(resources.GetObject("NumericUpDownFaktor5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFaktor5.DecimalPlaces = 1
        Me.NumericUpDownFaktor5.Dock = CType(resources.GetObject("NumericUpDownFaktor5.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFaktor5.Enabled = CType(resources.GetObject("NumericUpDownFaktor5.Enabled"), Boolean)
        Me.NumericUpDownFaktor5.Font = CType(resources.GetObject("NumericUpDownFaktor5.Font"), System.Drawing.Font)
        Me.NumericUpDownFaktor5.ImeMode = CType(resources.GetObject("NumericUpDownFaktor5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFaktor5.Location = CType(resources.GetObject("NumericUpDownFaktor5.Location"), System.Drawing.Point)
        Me.NumericUpDownFaktor5.Maximum = New Decimal(New Integer() {6553500, 0, 0, 0})
        Me.NumericUpDownFaktor5.Name = "NumericUpDownFaktor5"
        Me.NumericUpDownFaktor5.RightToLeft = CType(resources.GetObject("NumericUpDownFaktor5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFaktor5.Size = CType(resources.GetObject("NumericUpDownFaktor5.Size"), System.Drawing.Size)
        Me.NumericUpDownFaktor5.TabIndex = CType(resources.GetObject("NumericUpDownFaktor5.TabIndex"), Integer)
        Me.NumericUpDownFaktor5.TextAlign = CType(resources.GetObject("NumericUpDownFaktor5.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFaktor5.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFaktor5.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFaktor5.UpDownAlign = CType(resources.GetObject("NumericUpDownFaktor5.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFaktor5.Visible = CType(resources.GetObject("NumericUpDownFaktor5.Visible"), Boolean)
        '
        'NumericUpDownFaktor4
        '
        Me.NumericUpDownFaktor4.AccessibleDescription = resources.GetString("NumericUpDownFaktor4.AccessibleDescription")
        Me.NumericUpDownFaktor4.AccessibleName = resources.GetString("NumericUpDownFaktor4.AccessibleName")
        Me.NumericUpDownFaktor4.Anchor = CType(resources.GetObject("NumericUpDownFaktor4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFaktor4.DecimalPlaces = 1
        Me.NumericUpDownFaktor4.Dock = CType(resources.GetObject("NumericUpDownFaktor4.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFaktor4.Enabled = CType(resources.GetObject("NumericUpDownFaktor4.Enabled"), Boolean)
        Me.NumericUpDownFaktor4.Font = CType(resources.GetObject("NumericUpDownFaktor4.Font"), System.Drawing.Font)
        Me.NumericUpDownFaktor4.ImeMode = CType(resources.GetObject("NumericUpDownFaktor4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFaktor4.Location = CType(resources.GetObject("NumericUpDownFaktor4.Location"), System.Drawing.Point)
        Me.NumericUpDownFaktor4.Maximum = New Decimal(New Integer() {6553500, 0, 0, 0})
        Me.NumericUpDownFaktor4.Name = "NumericUpDownFaktor4"
        Me.NumericUpDownFaktor4.RightToLeft = CType(resources.GetObject("NumericUpDownFaktor4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFaktor4.Size = CType(resources.GetObject("NumericUpDownFaktor4.Size"), System.Drawing.Size)
        Me.NumericUpDownFaktor4.TabIndex = CType(resources.GetObject("NumericUpDownFaktor4.TabIndex"), Integer)
        Me.NumericUpDownFaktor4.TextAlign = CType(resources.GetObject("NumericUpDownFaktor4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFaktor4.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFaktor4.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFaktor4.UpDownAlign = CType(resources.GetObject("NumericUpDownFaktor4.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFaktor4.Visible = CType(resources.GetObject("NumericUpDownFaktor4.Visible"), Boolean)
        '
        'NumericUpDownFaktor3
        '
        Me.NumericUpDownFaktor3.AccessibleDescription = resources.GetString("NumericUpDownFaktor3.AccessibleDescription")
        Me.NumericUpDownFaktor3.AccessibleName = resources.GetString("NumericUpDownFaktor3.AccessibleName")
        Me.NumericUpDownFaktor3.Anchor = CType(resources.GetObject("NumericUpDownFaktor3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFaktor3.DecimalPlaces = 1
        Me.NumericUpDownFaktor3.Dock = CType(resources.GetObject("NumericUpDownFaktor3.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFaktor3.Enabled = CType(resources.GetObject("NumericUpDownFaktor3.Enabled"), Boolean)
        Me.NumericUpDownFaktor3.Font = CType(resources.GetObject("NumericUpDownFaktor3.Font"), System.Drawing.Font)
        Me.NumericUpDownFaktor3.ImeMode = CType(resources.GetObject("NumericUpDownFaktor3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFaktor3.Location = CType(resources.GetObject("NumericUpDownFaktor3.Location"), System.Drawing.Point)
        Me.NumericUpDownFaktor3.Maximum = New Decimal(New Integer() {6553500, 0, 0, 0})
        Me.NumericUpDownFaktor3.Name = "NumericUpDownFaktor3"
        Me.NumericUpDownFaktor3.RightToLeft = CType(resources.GetObject("NumericUpDownFaktor3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFaktor3.Size = CType(resources.GetObject("NumericUpDownFaktor3.Size"), System.Drawing.Size)
        Me.NumericUpDownFaktor3.TabIndex = CType(resources.GetObject("NumericUpDownFaktor3.TabIndex"), Integer)
        Me.NumericUpDownFaktor3.TextAlign = CType(resources.GetObject("NumericUpDownFaktor3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFaktor3.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFaktor3.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFaktor3.UpDownAlign = CType(resources.GetObject("NumericUpDownFaktor3.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFaktor3.Visible = CType(resources.GetObject("NumericUpDownFaktor3.Visible"), Boolean)
        '
        'NumericUpDownFaktor2
        '
        Me.NumericUpDownFaktor2.AccessibleDescription = resources.GetString("NumericUpDownFaktor2.AccessibleDescription")
        Me.NumericUpDownFaktor2.AccessibleName = resources.GetString("NumericUpDownFaktor2.AccessibleName")
        Me.NumericUpDownFaktor2.Anchor = CType(resources.GetObject("NumericUpDownFaktor2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFaktor2.DecimalPlaces = 1
        Me.NumericUpDownFaktor2.Dock = CType(resources.GetObject("NumericUpDownFaktor2.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFaktor2.Enabled = CType(resources.GetObject("NumericUpDownFaktor2.Enabled"), Boolean)
        Me.NumericUpDownFaktor2.Font = CType(resources.GetObject("NumericUpDownFaktor2.Font"), System.Drawing.Font)
        Me.NumericUpDownFaktor2.ImeMode = CType(resources.GetObject("NumericUpDownFaktor2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFaktor2.Location = CType(resources.GetObject("NumericUpDownFaktor2.Location"), System.Drawing.Point)
        Me.NumericUpDownFaktor2.Maximum = New Decimal(New Integer() {6553500, 0, 0, 0})
        Me.NumericUpDownFaktor2.Name = "NumericUpDownFaktor2"
        Me.NumericUpDownFaktor2.RightToLeft = CType(resources.GetObject("NumericUpDownFaktor2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFaktor2.Size = CType(resources.GetObject("NumericUpDownFaktor2.Size"), System.Drawing.Size)
        Me.NumericUpDownFaktor2.TabIndex = CType(resources.GetObject("NumericUpDownFaktor2.TabIndex"), Integer)
        Me.NumericUpDownFaktor2.TextAlign = CType(resources.GetObject("NumericUpDownFaktor2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFaktor2.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFaktor2.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFaktor2.UpDownAlign = CType(resources.GetObject("NumericUpDownFaktor2.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFaktor2.Visible = CType(resources.GetObject("NumericUpDownFaktor2.Visible"), Boolean)
        '
        'NumericUpDownFaktor1
        '
        Me.NumericUpDownFaktor1.AccessibleDescription = resources.GetString("NumericUpDownFaktor1.AccessibleDescription")
        Me.NumericUpDownFaktor1.AccessibleName = resources.GetString("NumericUpDownFaktor1.AccessibleName")
        Me.NumericUpDownFaktor1.Anchor = CType(resources.GetObject("NumericUpDownFaktor1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFaktor1.DecimalPlaces = 1
        Me.NumericUpDownFaktor1.Dock = CType(resources.GetObject("NumericUpDownFaktor1.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFaktor1.Enabled = CType(resources.GetObject("NumericUpDownFaktor1.Enabled"), Boolean)
        Me.NumericUpDownFaktor1.Font = CType(resources.GetObject("NumericUpDownFaktor1.Font"), System.Drawing.Font)
        Me.NumericUpDownFaktor1.ImeMode = CType(resources.GetObject("NumericUpDownFaktor1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFaktor1.Location = CType(resources.GetObject("NumericUpDownFaktor1.Location"), System.Drawing.Point)
        Me.NumericUpDownFaktor1.Maximum = New Decimal(New Integer() {6553500, 0, 0, 0})
        Me.NumericUpDownFaktor1.Name = "NumericUpDownFaktor1"
        Me.NumericUpDownFaktor1.RightToLeft = CType(resources.GetObject("NumericUpDownFaktor1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFaktor1.Size = CType(resources.GetObject("NumericUpDownFaktor1.Size"), System.Drawing.Size)
        Me.NumericUpDownFaktor1.TabIndex = CType(resources.GetObject("NumericUpDownFaktor1.TabIndex"), Integer)
        Me.NumericUpDownFaktor1.TextAlign = CType(resources.GetObject("NumericUpDownFaktor1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFaktor1.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFaktor1.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFaktor1.UpDownAlign = CType(resources.GetObject("NumericUpDownFaktor1.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFaktor1.Visible = CType(resources.GetObject("NumericUpDownFaktor1.Visible"), Boolean)
        '
        'Label55
        '
        Me.Label55.AccessibleDescription = resources.GetString("Label55.AccessibleDescription")
        Me.Label55.AccessibleName = resources.GetString("Label55.AccessibleName")
        Me.Label55.Anchor = CType(resources.GetObject("Label55.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label55.AutoSize = CType(resources.GetObject("Label55.AutoSize"), Boolean)
        Me.Label55.Dock = CType(resources.GetObject("Label55.Dock"), System.Windows.Forms.DockStyle)
        Me.Label55.Enabled = CType(resources.GetObject("Label55.Enabled"), Boolean)
        Me.Label55.Font = CType(resources.GetObject("Label55.Font"), System.Drawing.Font)
        Me.Label55.Image = CType(resources.GetObject("Label55.Image"), System.Drawing.Image)
        Me.Label55.ImageAlign = CType(resources.GetObject("Label55.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label55.ImageIndex = CType(resources.GetObject("Label55.ImageIndex"), Integer)
        Me.Label55.ImeMode = CType(resources.GetObject("Label55.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label55.Location = CType(resources.GetObject("Label55.Location"), System.Drawing.Point)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = CType(resources.GetObject("Label55.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label55.Size = CType(resources.GetObject("Label55.Size"), System.Drawing.Size)
        Me.Label55.TabIndex = CType(resources.GetObject("Label55.TabIndex"), Integer)
        Me.Label55.Text = resources.GetString("Label55.Text")
        Me.Label55.TextAlign = CType(resources.GetObject("Label55.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label55.Visible = CType(resources.GetObject("Label55.Visible"), Boolean)
        '
        'GroupBoxMainTime
        '
        Me.GroupBoxMainTime.AccessibleDescription = resources.GetString("GroupBoxMainTime.AccessibleDescription")
        Me.GroupBoxMainTime.AccessibleName = resources.GetString("GroupBoxMainTime.AccessibleName")
        Me.GroupBoxMainTime.Anchor = CType(resources.GetObject("GroupBoxMainTime.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxMainTime.BackgroundImage = CType(resources.GetObject("GroupBoxMainTime.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxMainTime.Controls.Add(Me.CheckBoxExpert)
        Me.GroupBoxMainTime.Controls.Add(Me.RadioButtonRight)
        Me.GroupBoxMainTime.Controls.Add(Me.RadioButtonMiddle)
        Me.GroupBoxMainTime.Controls.Add(Me.RadioButtonLeft)
        Me.GroupBoxMainTime.Dock = CType(resources.GetObject("GroupBoxMainTime.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxMainTime.Enabled = CType(resources.GetObject("GroupBoxMainTime.Enabled"), Boolean)
        Me.GroupBoxMainTime.Font = CType(resources.GetObject("GroupBoxMainTime.Font"), System.Drawing.Font)
        Me.GroupBoxMainTime.ImeMode = CType(resources.GetObject("GroupBoxMainTime.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxMainTime.Location = CType(resources.GetObject("GroupBoxMainTime.Location"), System.Drawing.Point)
        Me.GroupBoxMainTime.Name = "GroupBoxMainTime"
        Me.GroupBoxMainTime.RightToLeft = CType(resources.GetObject("GroupBoxMainTime.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxMainTime.Size = CType(resources.GetObject("GroupBoxMainTime.Size"), System.Drawing.Size)
        Me.GroupBoxMainTime.TabIndex = CType(resources.GetObject("GroupBoxMainTime.TabIndex"), Integer)
        Me.GroupBoxMainTime.TabStop = False
        Me.GroupBoxMainTime.Text = resources.GetString("GroupBoxMainTime.Text")
        Me.GroupBoxMainTime.Visible = CType(resources.GetObject("GroupBoxMainTime.Visible"), Boolean)
        '
        'CheckBoxExpert
        '
        Me.CheckBoxExpert.AccessibleDescription = resources.GetString("CheckBoxExpert.AccessibleDescription")
        Me.CheckBoxExpert.AccessibleName = resources.GetString("CheckBoxExpert.AccessibleName")
        Me.CheckBoxExpert.Anchor = CType(resources.GetObject("CheckBoxExpert.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxExpert.Appearance = CType(resources.GetObject("CheckBoxExpert.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxExpert.BackgroundImage = CType(resources.GetObject("CheckBoxExpert.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxExpert.CheckAlign = CType(resources.GetObject("CheckBoxExpert.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxExpert.Dock = CType(resources.GetObject("CheckBoxExpert.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxExpert.Enabled = CType(resources.GetObject("CheckBoxExpert.Enabled"), Boolean)
        Me.CheckBoxExpert.FlatStyle = CType(resources.GetObject("CheckBoxExpert.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxExpert.Font = CType(resources.GetObject("CheckBoxExpert.Font"), System.Drawing.Font)
        Me.CheckBoxExpert.Image = CType(resources.GetObject("CheckBoxExpert.Image"), System.Drawing.Image)
        Me.CheckBoxExpert.ImageAlign = CType(resources.GetObject("CheckBoxExpert.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxExpert.ImageIndex = CType(resources.GetObject("CheckBoxExpert.ImageIndex"), Integer)
        Me.CheckBoxExpert.ImeMode = CType(resources.GetObject("CheckBoxExpert.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxExpert.Location = CType(resources.GetObject("CheckBoxExpert.Location"), System.Drawing.Point)
        Me.CheckBoxExpert.Name = "CheckBoxExpert"
        Me.CheckBoxExpert.RightToLeft = CType(resources.GetObject("CheckBoxExpert.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxExpert.Size = CType(resources.GetObject("CheckBoxExpert.Size"), System.Drawing.Size)
        Me.CheckBoxExpert.TabIndex = CType(resources.GetObject("CheckBoxExpert.TabIndex"), Integer)
        Me.CheckBoxExpert.Text = resources.GetString("CheckBoxExpert.Text")
        Me.CheckBoxExpert.TextAlign = CType(resources.GetObject("CheckBoxExpert.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxExpert.Visible = CType(resources.GetObject("CheckBoxExpert.Visible"), Boolean)
        '
        'RadioButtonRight
        '
        Me.RadioButtonRight.AccessibleDescription = resources.GetString("RadioButtonRight.AccessibleDescription")
        Me.RadioButtonRight.AccessibleName = resources.GetString("RadioButtonRight.AccessibleName")
        Me.RadioButtonRight.Anchor = CType(resources.GetObject("RadioButtonRight.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonRight.Appearance = CType(resources.GetObject("RadioButtonRight.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButtonRight.BackgroundImage = CType(resources.GetObject("RadioButtonRight.BackgroundImage"), System.Drawing.Image)
        Me.RadioButtonRight.CheckAlign = CType(resources.GetObject("RadioButtonRight.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonRight.Dock = CType(resources.GetObject("RadioButtonRight.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButtonRight.Enabled = CType(resources.GetObject("RadioButtonRight.Enabled"), Boolean)
        Me.RadioButtonRight.FlatStyle = CType(resources.GetObject("RadioButtonRight.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonRight.Font = CType(resources.GetObject("RadioButtonRight.Font"), System.Drawing.Font)
        Me.RadioButtonRight.Image = CType(resources.GetObject("RadioButtonRight.Image"), System.Drawing.Image)
        Me.RadioButtonRight.ImageAlign = CType(resources.GetObject("RadioButtonRight.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonRight.ImageIndex = CType(resources.GetObject("RadioButtonRight.ImageIndex"), Integer)
        Me.RadioButtonRight.ImeMode = CType(resources.GetObject("RadioButtonRight.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButtonRight.Location = CType(resources.GetObject("RadioButtonRight.Location"), System.Drawing.Point)
        Me.RadioButtonRight.Name = "RadioButtonRight"
        Me.RadioButtonRight.RightToLeft = CType(resources.GetObject("RadioButtonRight.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RadioButtonRight.Size = CType(resources.GetObject("RadioButtonRight.Size"), System.Drawing.Size)
        Me.RadioButtonRight.TabIndex = CType(resources.GetObject("RadioButtonRight.TabIndex"), Integer)
        Me.RadioButtonRight.Text = resources.GetString("RadioButtonRight.Text")
        Me.RadioButtonRight.TextAlign = CType(resources.GetObject("RadioButtonRight.TextAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonRight.Visible = CType(resources.GetObject("RadioButtonRight.Visible"), Boolean)
        '
        'RadioButtonMiddle
        '
        Me.RadioButtonMiddle.AccessibleDescription = resources.GetString("RadioButtonMiddle.AccessibleDescription")
        Me.RadioButtonMiddle.AccessibleName = resources.GetString("RadioButtonMiddle.AccessibleName")
        Me.RadioButtonMiddle.Anchor = CType(resources.GetObject("RadioButtonMiddle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonMiddle.Appearance = CType(resources.GetObject("RadioButtonMiddle.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButtonMiddle.BackgroundImage = CType(resources.GetObject("RadioButtonMiddle.BackgroundImage"), System.Drawing.Image)
        Me.RadioButtonMiddle.CheckAlign = CType(resources.GetObject("RadioButtonMiddle.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonMiddle.Dock = CType(resources.GetObject("RadioButtonMiddle.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButtonMiddle.Enabled = CType(resources.GetObject("RadioButtonMiddle.Enabled"), Boolean)
        Me.RadioButtonMiddle.FlatStyle = CType(resources.GetObject("RadioButtonMiddle.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonMiddle.Font = CType(resources.GetObject("RadioButtonMiddle.Font"), System.Drawing.Font)
        Me.RadioButtonMiddle.Image = CType(resources.GetObject("RadioButtonMiddle.Image"), System.Drawing.Image)
        Me.RadioButtonMiddle.ImageAlign = CType(resources.GetObject("RadioButtonMiddle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonMiddle.ImageIndex = CType(resources.GetObject("RadioButtonMiddle.ImageIndex"), Integer)
        Me.RadioButtonMiddle.ImeMode = CType(resources.GetObject("RadioButtonMiddle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButtonMiddle.Location = CType(resources.GetObject("RadioButtonMiddle.Location"), System.Drawing.Point)
        Me.RadioButtonMiddle.Name = "RadioButtonMiddle"
        Me.RadioButtonMiddle.RightToLeft = CType(resources.GetObject("RadioButtonMiddle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RadioButtonMiddle.Size = CType(resources.GetObject("RadioButtonMiddle.Size"), System.Drawing.Size)
        Me.RadioButtonMiddle.TabIndex = CType(resources.GetObject("RadioButtonMiddle.TabIndex"), Integer)
        Me.RadioButtonMiddle.Text = resources.GetString("RadioButtonMiddle.Text")
        Me.RadioButtonMiddle.TextAlign = CType(resources.GetObject("RadioButtonMiddle.TextAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonMiddle.Visible = CType(resources.GetObject("RadioButtonMiddle.Visible"), Boolean)
        '
        'RadioButtonLeft
        '
        Me.RadioButtonLeft.AccessibleDescription = resources.GetString("RadioButtonLeft.AccessibleDescription")
        Me.RadioButtonLeft.AccessibleName = resources.GetString("RadioButtonLeft.AccessibleName")
        Me.RadioButtonLeft.Anchor = CType(resources.GetObject("RadioButtonLeft.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonLeft.Appearance = CType(resources.GetObject("RadioButtonLeft.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButtonLeft.BackgroundImage = CType(resources.GetObject("RadioButtonLeft.BackgroundImage"), System.Drawing.Image)
        Me.RadioButtonLeft.CheckAlign = CType(resources.GetObject("RadioButtonLeft.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonLeft.Dock = CType(resources.GetObject("RadioButtonLeft.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButtonLeft.Enabled = CType(resources.GetObject("RadioButtonLeft.Enabled"), Boolean)
        Me.RadioButtonLeft.FlatStyle = CType(resources.GetObject("RadioButtonLeft.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonLeft.Font = CType(resources.GetObject("RadioButtonLeft.Font"), System.Drawing.Font)
        Me.RadioButtonLeft.Image = CType(resources.GetObject("RadioButtonLeft.Image"), System.Drawing.Image)
        Me.RadioButtonLeft.ImageAlign = CType(resources.GetObject("RadioButtonLeft.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonLeft.ImageIndex = CType(resources.GetObject("RadioButtonLeft.ImageIndex"), Integer)
        Me.RadioButtonLeft.ImeMode = CType(resources.GetObject("RadioButtonLeft.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButtonLeft.Location = CType(resources.GetObject("RadioButtonLeft.Location"), System.Drawing.Point)
        Me.RadioButtonLeft.Name = "RadioButtonLeft"
        Me.RadioButtonLeft.RightToLeft = CType(resources.GetObject("RadioButtonLeft.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RadioButtonLeft.Size = CType(resources.GetObject("RadioButtonLeft.Size"), System.Drawing.Size)
        Me.RadioButtonLeft.TabIndex = CType(resources.GetObject("RadioButtonLeft.TabIndex"), Integer)
        Me.RadioButtonLeft.Text = resources.GetString("RadioButtonLeft.Text")
        Me.RadioButtonLeft.TextAlign = CType(resources.GetObject("RadioButtonLeft.TextAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonLeft.Visible = CType(resources.GetObject("RadioButtonLeft.Visible"), Boolean)
        '
        'TabPageFade
        '
        Me.TabPageFade.AccessibleDescription = resources.GetString("TabPageFade.AccessibleDescription")
        Me.TabPageFade.AccessibleName = resources.GetString("TabPageFade.AccessibleName")
        Me.TabPageFade.Anchor = CType(resources.GetObject("TabPageFade.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPageFade.AutoScroll = CType(resources.GetObject("TabPageFade.AutoScroll"), Boolean)
        Me.TabPageFade.AutoScrollMargin = CType(resources.GetObject("TabPageFade.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPageFade.AutoScrollMinSize = CType(resources.GetObject("TabPageFade.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPageFade.BackgroundImage = CType(resources.GetObject("TabPageFade.BackgroundImage"), System.Drawing.Image)
        Me.TabPageFade.Controls.Add(Me.GroupBoxFade4)
        Me.TabPageFade.Controls.Add(Me.GroupBoxFade1)
        Me.TabPageFade.Controls.Add(Me.GroupBoxFade2)
        Me.TabPageFade.Controls.Add(Me.GroupBoxFade3)
        Me.TabPageFade.Controls.Add(Me.GroupBoxFade5)
        Me.TabPageFade.Controls.Add(Me.GroupBoxFade6)
        Me.TabPageFade.Controls.Add(Me.GroupBoxFade8)
        Me.TabPageFade.Controls.Add(Me.GroupBoxFade7)
        Me.TabPageFade.Controls.Add(Me.GroupBoxFade9)
        Me.TabPageFade.Dock = CType(resources.GetObject("TabPageFade.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPageFade.Enabled = CType(resources.GetObject("TabPageFade.Enabled"), Boolean)
        Me.TabPageFade.Font = CType(resources.GetObject("TabPageFade.Font"), System.Drawing.Font)
        Me.TabPageFade.ImageIndex = CType(resources.GetObject("TabPageFade.ImageIndex"), Integer)
        Me.TabPageFade.ImeMode = CType(resources.GetObject("TabPageFade.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPageFade.Location = CType(resources.GetObject("TabPageFade.Location"), System.Drawing.Point)
        Me.TabPageFade.Name = "TabPageFade"
        Me.TabPageFade.RightToLeft = CType(resources.GetObject("TabPageFade.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPageFade.Size = CType(resources.GetObject("TabPageFade.Size"), System.Drawing.Size)
        Me.TabPageFade.TabIndex = CType(resources.GetObject("TabPageFade.TabIndex"), Integer)
        Me.TabPageFade.Text = resources.GetString("TabPageFade.Text")
        Me.TabPageFade.ToolTipText = resources.GetString("TabPageFade.ToolTipText")
        Me.TabPageFade.Visible = CType(resources.GetObject("TabPageFade.Visible"), Boolean)
        '
        'GroupBoxFade4
        '
        Me.GroupBoxFade4.AccessibleDescription = resources.GetString("GroupBoxFade4.AccessibleDescription")
        Me.GroupBoxFade4.AccessibleName = resources.GetString("GroupBoxFade4.AccessibleName")
        Me.GroupBoxFade4.Anchor = CType(resources.GetObject("GroupBoxFade4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxFade4.BackgroundImage = CType(resources.GetObject("GroupBoxFade4.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxFade4.Controls.Add(Me.Label7)
        Me.GroupBoxFade4.Controls.Add(Me.Label8)
        Me.GroupBoxFade4.Controls.Add(Me.NumericUpDownFade4Ms)
        Me.GroupBoxFade4.Controls.Add(Me.NumericUpDownFade4Min)
        Me.GroupBoxFade4.Controls.Add(Me.NumericUpDownFade4Sec)
        Me.GroupBoxFade4.Controls.Add(Me.Label9)
        Me.GroupBoxFade4.Dock = CType(resources.GetObject("GroupBoxFade4.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxFade4.Enabled = CType(resources.GetObject("GroupBoxFade4.Enabled"), Boolean)
        Me.GroupBoxFade4.Font = CType(resources.GetObject("GroupBoxFade4.Font"), System.Drawing.Font)
        Me.GroupBoxFade4.ImeMode = CType(resources.GetObject("GroupBoxFade4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxFade4.Location = CType(resources.GetObject("GroupBoxFade4.Location"), System.Drawing.Point)
        Me.GroupBoxFade4.Name = "GroupBoxFade4"
        Me.GroupBoxFade4.RightToLeft = CType(resources.GetObject("GroupBoxFade4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxFade4.Size = CType(resources.GetObject("GroupBoxFade4.Size"), System.Drawing.Size)
        Me.GroupBoxFade4.TabIndex = CType(resources.GetObject("GroupBoxFade4.TabIndex"), Integer)
        Me.GroupBoxFade4.TabStop = False
        Me.GroupBoxFade4.Text = resources.GetString("GroupBoxFade4.Text")
        Me.GroupBoxFade4.Visible = CType(resources.GetObject("GroupBoxFade4.Visible"), Boolean)
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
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

    End Sub
#End Region
End Class
