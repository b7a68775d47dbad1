Partial Class CLTimeSettings
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten kann mit dem Windows Form-Designer vorgenommen werden.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CLTimeSettings))
        'GroupBoxFade3
        '
        Me.GroupBoxFade3.Controls.Add(Me.NumericUpDownFade3Sec)
        Me.GroupBoxFade3.Controls.Add(Me.Label6)
        Me.GroupBoxFade3.Dock = CType(resources.GetObject("GroupBoxFade3.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxFade3.Enabled = CType(resources.GetObject("GroupBoxFade3.Enabled"), Boolean)
        Me.GroupBoxFade3.Font = CType(resources.GetObject("GroupBoxFade3.Font"), System.Drawing.Font)
        Me.GroupBoxFade3.ImeMode = CType(resources.GetObject("GroupBoxFade3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxFade3.Location = CType(resources.GetObject("GroupBoxFade3.Location"), System.Drawing.Point)
        Me.GroupBoxFade3.Name = "GroupBoxFade3"
        Me.GroupBoxFade3.RightToLeft = CType(resources.GetObject("GroupBoxFade3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxFade3.Size = CType(resources.GetObject("GroupBoxFade3.Size"), System.Drawing.Size)
        Me.GroupBoxFade3.TabIndex = CType(resources.GetObject("GroupBoxFade3.TabIndex"), Integer)
        Me.GroupBoxFade3.TabStop = False
        Me.GroupBoxFade3.Text = resources.GetString("GroupBoxFade3.Text")
        Me.GroupBoxFade3.Visible = CType(resources.GetObject("GroupBoxFade3.Visible"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = CType(resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label4.ImageIndex = CType(resources.GetObject("Label4.ImageIndex"), Integer)
        Me.Label4.ImeMode = CType(resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.Point)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = CType(resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label4.Size = CType(resources.GetObject("Label4.Size"), System.Drawing.Size)
        Me.Label4.TabIndex = CType(resources.GetObject("Label4.TabIndex"), Integer)
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = CType(resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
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
        Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
        '
        'NumericUpDownFade3Ms
        '
        Me.NumericUpDownFade3Ms.AccessibleDescription = resources.GetString("NumericUpDownFade3Ms.AccessibleDescription")
        Me.NumericUpDownFade3Ms.AccessibleName = resources.GetString("NumericUpDownFade3Ms.AccessibleName")
        Me.NumericUpDownFade3Ms.Anchor = CType(resources.GetObject("NumericUpDownFade3Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade3Ms.Dock = CType(resources.GetObject("NumericUpDownFade3Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade3Ms.Enabled = CType(resources.GetObject("NumericUpDownFade3Ms.Enabled"), Boolean)
        Me.NumericUpDownFade3Ms.Font = CType(resources.GetObject("NumericUpDownFade3Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownFade3Ms.ImeMode = CType(resources.GetObject("NumericUpDownFade3Ms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade3Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade3Ms.Location = CType(resources.GetObject("NumericUpDownFade3Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownFade3Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownFade3Ms.Name = "NumericUpDownFade3Ms"
        Me.NumericUpDownFade3Ms.RightToLeft = CType(resources.GetObject("NumericUpDownFade3Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade3Ms.Size = CType(resources.GetObject("NumericUpDownFade3Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownFade3Ms.TabIndex = CType(resources.GetObject("NumericUpDownFade3Ms.TabIndex"), Integer)
        Me.NumericUpDownFade3Ms.TextAlign = CType(resources.GetObject("NumericUpDownFade3Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade3Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade3Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade3Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownFade3Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade3Ms.Value = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade3Ms.Visible = CType(resources.GetObject("NumericUpDownFade3Ms.Visible"), Boolean)
        '
        'NumericUpDownFade3Min
        '
        Me.NumericUpDownFade3Min.AccessibleDescription = resources.GetString("NumericUpDownFade3Min.AccessibleDescription")
        Me.NumericUpDownFade3Min.AccessibleName = resources.GetString("NumericUpDownFade3Min.AccessibleName")
        Me.NumericUpDownFade3Min.Anchor = CType(resources.GetObject("NumericUpDownFade3Min.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade3Min.Dock = CType(resources.GetObject("NumericUpDownFade3Min.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade3Min.Enabled = CType(resources.GetObject("NumericUpDownFade3Min.Enabled"), Boolean)
        Me.NumericUpDownFade3Min.Font = CType(resources.GetObject("NumericUpDownFade3Min.Font"), System.Drawing.Font)
        Me.NumericUpDownFade3Min.ImeMode = CType(resources.GetObject("NumericUpDownFade3Min.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade3Min.Location = CType(resources.GetObject("NumericUpDownFade3Min.Location"), System.Drawing.Point)
        Me.NumericUpDownFade3Min.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownFade3Min.Name = "NumericUpDownFade3Min"
        Me.NumericUpDownFade3Min.RightToLeft = CType(resources.GetObject("NumericUpDownFade3Min.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade3Min.Size = CType(resources.GetObject("NumericUpDownFade3Min.Size"), System.Drawing.Size)
        Me.NumericUpDownFade3Min.TabIndex = CType(resources.GetObject("NumericUpDownFade3Min.TabIndex"), Integer)
        Me.NumericUpDownFade3Min.TextAlign = CType(resources.GetObject("NumericUpDownFade3Min.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade3Min.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade3Min.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade3Min.UpDownAlign = CType(resources.GetObject("NumericUpDownFade3Min.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade3Min.Visible = CType(resources.GetObject("NumericUpDownFade3Min.Visible"), Boolean)
        '
        'NumericUpDownFade3Sec
        '
        Me.NumericUpDownFade3Sec.AccessibleDescription = resources.GetString("NumericUpDownFade3Sec.AccessibleDescription")
        Me.NumericUpDownFade3Sec.AccessibleName = resources.GetString("NumericUpDownFade3Sec.AccessibleName")
        Me.NumericUpDownFade3Sec.Anchor = CType(resources.GetObject("NumericUpDownFade3Sec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade3Sec.Dock = CType(resources.GetObject("NumericUpDownFade3Sec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade3Sec.Enabled = CType(resources.GetObject("NumericUpDownFade3Sec.Enabled"), Boolean)
        Me.NumericUpDownFade3Sec.Font = CType(resources.GetObject("NumericUpDownFade3Sec.Font"), System.Drawing.Font)
        Me.NumericUpDownFade3Sec.ImeMode = CType(resources.GetObject("NumericUpDownFade3Sec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade3Sec.Location = CType(resources.GetObject("NumericUpDownFade3Sec.Location"), System.Drawing.Point)
        Me.NumericUpDownFade3Sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownFade3Sec.Name = "NumericUpDownFade3Sec"
        Me.NumericUpDownFade3Sec.RightToLeft = CType(resources.GetObject("NumericUpDownFade3Sec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade3Sec.Size = CType(resources.GetObject("NumericUpDownFade3Sec.Size"), System.Drawing.Size)
        Me.NumericUpDownFade3Sec.TabIndex = CType(resources.GetObject("NumericUpDownFade3Sec.TabIndex"), Integer)
        Me.NumericUpDownFade3Sec.TextAlign = CType(resources.GetObject("NumericUpDownFade3Sec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade3Sec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade3Sec.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade3Sec.UpDownAlign = CType(resources.GetObject("NumericUpDownFade3Sec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade3Sec.Visible = CType(resources.GetObject("NumericUpDownFade3Sec.Visible"), Boolean)
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = resources.GetString("Label6.AccessibleDescription")
        Me.Label6.AccessibleName = resources.GetString("Label6.AccessibleName")
        Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
        Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
        Me.Label6.Enabled = CType(resources.GetObject("Label6.Enabled"), Boolean)
        Me.Label6.Font = CType(resources.GetObject("Label6.Font"), System.Drawing.Font)
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = CType(resources.GetObject("Label6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label6.ImageIndex = CType(resources.GetObject("Label6.ImageIndex"), Integer)
        Me.Label6.ImeMode = CType(resources.GetObject("Label6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.Point)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = CType(resources.GetObject("Label6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label6.Size = CType(resources.GetObject("Label6.Size"), System.Drawing.Size)
        Me.Label6.TabIndex = CType(resources.GetObject("Label6.TabIndex"), Integer)
        Me.Label6.Text = resources.GetString("Label6.Text")
        Me.Label6.TextAlign = CType(resources.GetObject("Label6.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
        '
        'GroupBoxFade5
        '
        Me.GroupBoxFade5.AccessibleDescription = resources.GetString("GroupBoxFade5.AccessibleDescription")
        Me.GroupBoxFade5.AccessibleName = resources.GetString("GroupBoxFade5.AccessibleName")
        Me.GroupBoxFade5.Anchor = CType(resources.GetObject("GroupBoxFade5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxFade5.BackgroundImage = CType(resources.GetObject("GroupBoxFade5.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxFade5.Controls.Add(Me.Label10)
        Me.GroupBoxFade5.Controls.Add(Me.Label11)
        Me.GroupBoxFade5.Controls.Add(Me.NumericUpDownFade5Ms)
        Me.GroupBoxFade5.Controls.Add(Me.NumericUpDownFade5Min)
        Me.GroupBoxFade5.Controls.Add(Me.NumericUpDownFade5Sec)
        Me.GroupBoxFade5.Controls.Add(Me.Label12)
        Me.GroupBoxFade5.Dock = CType(resources.GetObject("GroupBoxFade5.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxFade5.Enabled = CType(resources.GetObject("GroupBoxFade5.Enabled"), Boolean)
        Me.GroupBoxFade5.Font = CType(resources.GetObject("GroupBoxFade5.Font"), System.Drawing.Font)
        Me.GroupBoxFade5.ImeMode = CType(resources.GetObject("GroupBoxFade5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxFade5.Location = CType(resources.GetObject("GroupBoxFade5.Location"), System.Drawing.Point)
        Me.GroupBoxFade5.Name = "GroupBoxFade5"
        Me.GroupBoxFade5.RightToLeft = CType(resources.GetObject("GroupBoxFade5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxFade5.Size = CType(resources.GetObject("GroupBoxFade5.Size"), System.Drawing.Size)
        Me.GroupBoxFade5.TabIndex = CType(resources.GetObject("GroupBoxFade5.TabIndex"), Integer)
        Me.GroupBoxFade5.TabStop = False
        Me.GroupBoxFade5.Text = resources.GetString("GroupBoxFade5.Text")
        Me.GroupBoxFade5.Visible = CType(resources.GetObject("GroupBoxFade5.Visible"), Boolean)
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = resources.GetString("Label10.AccessibleDescription")
        Me.Label10.AccessibleName = resources.GetString("Label10.AccessibleName")
        Me.Label10.Anchor = CType(resources.GetObject("Label10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = CType(resources.GetObject("Label10.AutoSize"), Boolean)
        Me.Label10.Dock = CType(resources.GetObject("Label10.Dock"), System.Windows.Forms.DockStyle)
        Me.Label10.Enabled = CType(resources.GetObject("Label10.Enabled"), Boolean)
        Me.Label10.Font = CType(resources.GetObject("Label10.Font"), System.Drawing.Font)
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = CType(resources.GetObject("Label10.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label10.ImageIndex = CType(resources.GetObject("Label10.ImageIndex"), Integer)
        Me.Label10.ImeMode = CType(resources.GetObject("Label10.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.Point)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = CType(resources.GetObject("Label10.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label10.Size = CType(resources.GetObject("Label10.Size"), System.Drawing.Size)
        Me.Label10.TabIndex = CType(resources.GetObject("Label10.TabIndex"), Integer)
        Me.Label10.Text = resources.GetString("Label10.Text")
        Me.Label10.TextAlign = CType(resources.GetObject("Label10.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label10.Visible = CType(resources.GetObject("Label10.Visible"), Boolean)
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = resources.GetString("Label11.AccessibleDescription")
        Me.Label11.AccessibleName = resources.GetString("Label11.AccessibleName")
        Me.Label11.Anchor = CType(resources.GetObject("Label11.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = CType(resources.GetObject("Label11.AutoSize"), Boolean)
        Me.Label11.Dock = CType(resources.GetObject("Label11.Dock"), System.Windows.Forms.DockStyle)
        Me.Label11.Enabled = CType(resources.GetObject("Label11.Enabled"), Boolean)
        Me.Label11.Font = CType(resources.GetObject("Label11.Font"), System.Drawing.Font)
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
        Me.Label11.Visible = CType(resources.GetObject("Label11.Visible"), Boolean)
        '
        'NumericUpDownFade5Ms
        '
        Me.NumericUpDownFade5Ms.AccessibleDescription = resources.GetString("NumericUpDownFade5Ms.AccessibleDescription")
        Me.NumericUpDownFade5Ms.AccessibleName = resources.GetString("NumericUpDownFade5Ms.AccessibleName")
        Me.NumericUpDownFade5Ms.Anchor = CType(resources.GetObject("NumericUpDownFade5Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade5Ms.Dock = CType(resources.GetObject("NumericUpDownFade5Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade5Ms.Enabled = CType(resources.GetObject("NumericUpDownFade5Ms.Enabled"), Boolean)
        Me.NumericUpDownFade5Ms.Font = CType(resources.GetObject("NumericUpDownFade5Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownFade5Ms.ImeMode = CType(resources.GetObject("NumericUpDownFade5Ms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade5Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade5Ms.Location = CType(resources.GetObject("NumericUpDownFade5Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownFade5Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownFade5Ms.Name = "NumericUpDownFade5Ms"
        Me.NumericUpDownFade5Ms.RightToLeft = CType(resources.GetObject("NumericUpDownFade5Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade5Ms.Size = CType(resources.GetObject("NumericUpDownFade5Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownFade5Ms.TabIndex = CType(resources.GetObject("NumericUpDownFade5Ms.TabIndex"), Integer)
        Me.NumericUpDownFade5Ms.TextAlign = CType(resources.GetObject("NumericUpDownFade5Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade5Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade5Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade5Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownFade5Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade5Ms.Value = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade5Ms.Visible = CType(resources.GetObject("NumericUpDownFade5Ms.Visible"), Boolean)
        '
        'NumericUpDownFade5Min
        '
        Me.NumericUpDownFade5Min.AccessibleDescription = resources.GetString("NumericUpDownFade5Min.AccessibleDescription")
        Me.NumericUpDownFade5Min.AccessibleName = resources.GetString("NumericUpDownFade5Min.AccessibleName")
        Me.NumericUpDownFade5Min.Anchor = CType(resources.GetObject("NumericUpDownFade5Min.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade5Min.Dock = CType(resources.GetObject("NumericUpDownFade5Min.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade5Min.Enabled = CType(resources.GetObject("NumericUpDownFade5Min.Enabled"), Boolean)
        Me.NumericUpDownFade5Min.Font = CType(resources.GetObject("NumericUpDownFade5Min.Font"), System.Drawing.Font)
        Me.NumericUpDownFade5Min.ImeMode = CType(resources.GetObject("NumericUpDownFade5Min.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade5Min.Location = CType(resources.GetObject("NumericUpDownFade5Min.Location"), System.Drawing.Point)
        Me.NumericUpDownFade5Min.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownFade5Min.Name = "NumericUpDownFade5Min"
        Me.NumericUpDownFade5Min.RightToLeft = CType(resources.GetObject("NumericUpDownFade5Min.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade5Min.Size = CType(resources.GetObject("NumericUpDownFade5Min.Size"), System.Drawing.Size)
        Me.NumericUpDownFade5Min.TabIndex = CType(resources.GetObject("NumericUpDownFade5Min.TabIndex"), Integer)
        Me.NumericUpDownFade5Min.TextAlign = CType(resources.GetObject("NumericUpDownFade5Min.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade5Min.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade5Min.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade5Min.UpDownAlign = CType(resources.GetObject("NumericUpDownFade5Min.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade5Min.Visible = CType(resources.GetObject("NumericUpDownFade5Min.Visible"), Boolean)
        '
        'NumericUpDownFade5Sec
        '
        Me.NumericUpDownFade5Sec.AccessibleDescription = resources.GetString("NumericUpDownFade5Sec.AccessibleDescription")
        Me.NumericUpDownFade5Sec.AccessibleName = resources.GetString("NumericUpDownFade5Sec.AccessibleName")
        Me.NumericUpDownFade5Sec.Anchor = CType(resources.GetObject("NumericUpDownFade5Sec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade5Sec.Dock = CType(resources.GetObject("NumericUpDownFade5Sec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade5Sec.Enabled = CType(resources.GetObject("NumericUpDownFade5Sec.Enabled"), Boolean)
        Me.NumericUpDownFade5Sec.Font = CType(resources.GetObject("NumericUpDownFade5Sec.Font"), System.Drawing.Font)
        Me.NumericUpDownFade5Sec.ImeMode = CType(resources.GetObject("NumericUpDownFade5Sec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade5Sec.Location = CType(resources.GetObject("NumericUpDownFade5Sec.Location"), System.Drawing.Point)
        Me.NumericUpDownFade5Sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownFade5Sec.Name = "NumericUpDownFade5Sec"
        Me.NumericUpDownFade5Sec.RightToLeft = CType(resources.GetObject("NumericUpDownFade5Sec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade5Sec.Size = CType(resources.GetObject("NumericUpDownFade5Sec.Size"), System.Drawing.Size)
        Me.NumericUpDownFade5Sec.TabIndex = CType(resources.GetObject("NumericUpDownFade5Sec.TabIndex"), Integer)
        Me.NumericUpDownFade5Sec.TextAlign = CType(resources.GetObject("NumericUpDownFade5Sec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade5Sec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade5Sec.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade5Sec.UpDownAlign = CType(resources.GetObject("NumericUpDownFade5Sec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade5Sec.Visible = CType(resources.GetObject("NumericUpDownFade5Sec.Visible"), Boolean)
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = resources.GetString("Label12.AccessibleDescription")
        Me.Label12.AccessibleName = resources.GetString("Label12.AccessibleName")
        Me.Label12.Anchor = CType(resources.GetObject("Label12.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = CType(resources.GetObject("Label12.AutoSize"), Boolean)
        Me.Label12.Dock = CType(resources.GetObject("Label12.Dock"), System.Windows.Forms.DockStyle)
        Me.Label12.Enabled = CType(resources.GetObject("Label12.Enabled"), Boolean)
        Me.Label12.Font = CType(resources.GetObject("Label12.Font"), System.Drawing.Font)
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
        Me.Label12.Visible = CType(resources.GetObject("Label12.Visible"), Boolean)
        '
        'GroupBoxFade6
        '
        Me.GroupBoxFade6.AccessibleDescription = resources.GetString("GroupBoxFade6.AccessibleDescription")
        Me.GroupBoxFade6.AccessibleName = resources.GetString("GroupBoxFade6.AccessibleName")
        Me.GroupBoxFade6.Anchor = CType(resources.GetObject("GroupBoxFade6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxFade6.BackgroundImage = CType(resources.GetObject("GroupBoxFade6.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxFade6.Controls.Add(Me.Label16)
        Me.GroupBoxFade6.Controls.Add(Me.Label20)
        Me.GroupBoxFade6.Controls.Add(Me.NumericUpDownFade6Ms)
        Me.GroupBoxFade6.Controls.Add(Me.NumericUpDownFade6Min)
        Me.GroupBoxFade6.Controls.Add(Me.NumericUpDownFade6Sec)
        Me.GroupBoxFade6.Controls.Add(Me.Label21)
        Me.GroupBoxFade6.Dock = CType(resources.GetObject("GroupBoxFade6.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxFade6.Enabled = CType(resources.GetObject("GroupBoxFade6.Enabled"), Boolean)
        Me.GroupBoxFade6.Font = CType(resources.GetObject("GroupBoxFade6.Font"), System.Drawing.Font)
        Me.GroupBoxFade6.ImeMode = CType(resources.GetObject("GroupBoxFade6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxFade6.Location = CType(resources.GetObject("GroupBoxFade6.Location"), System.Drawing.Point)
        Me.GroupBoxFade6.Name = "GroupBoxFade6"
        Me.GroupBoxFade6.RightToLeft = CType(resources.GetObject("GroupBoxFade6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxFade6.Size = CType(resources.GetObject("GroupBoxFade6.Size"), System.Drawing.Size)
        Me.GroupBoxFade6.TabIndex = CType(resources.GetObject("GroupBoxFade6.TabIndex"), Integer)
        Me.GroupBoxFade6.TabStop = False
        Me.GroupBoxFade6.Text = resources.GetString("GroupBoxFade6.Text")
        Me.GroupBoxFade6.Visible = CType(resources.GetObject("GroupBoxFade6.Visible"), Boolean)
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = resources.GetString("Label16.AccessibleDescription")
        Me.Label16.AccessibleName = resources.GetString("Label16.AccessibleName")
        Me.Label16.Anchor = CType(resources.GetObject("Label16.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = CType(resources.GetObject("Label16.AutoSize"), Boolean)
        Me.Label16.Dock = CType(resources.GetObject("Label16.Dock"), System.Windows.Forms.DockStyle)
        Me.Label16.Enabled = CType(resources.GetObject("Label16.Enabled"), Boolean)
        Me.Label16.Font = CType(resources.GetObject("Label16.Font"), System.Drawing.Font)
        Me.Label16.Image = CType(resources.GetObject("Label16.Image"), System.Drawing.Image)
        Me.Label16.ImageAlign = CType(resources.GetObject("Label16.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label16.ImageIndex = CType(resources.GetObject("Label16.ImageIndex"), Integer)
        Me.Label16.ImeMode = CType(resources.GetObject("Label16.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.Point)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = CType(resources.GetObject("Label16.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label16.Size = CType(resources.GetObject("Label16.Size"), System.Drawing.Size)
        Me.Label16.TabIndex = CType(resources.GetObject("Label16.TabIndex"), Integer)
        Me.Label16.Text = resources.GetString("Label16.Text")
        Me.Label16.TextAlign = CType(resources.GetObject("Label16.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label16.Visible = CType(resources.GetObject("Label16.Visible"), Boolean)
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
        Me.Label20.Visible = CType(resources.GetObject("Label20.Visible"), Boolean)
        '
        'NumericUpDownFade6Ms
        '
        Me.NumericUpDownFade6Ms.AccessibleDescription = resources.GetString("NumericUpDownFade6Ms.AccessibleDescription")
        Me.NumericUpDownFade6Ms.AccessibleName = resources.GetString("NumericUpDownFade6Ms.AccessibleName")
        Me.NumericUpDownFade6Ms.Anchor = CType(resources.GetObject("NumericUpDownFade6Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade6Ms.Dock = CType(resources.GetObject("NumericUpDownFade6Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade6Ms.Enabled = CType(resources.GetObject("NumericUpDownFade6Ms.Enabled"), Boolean)
        Me.NumericUpDownFade6Ms.Font = CType(resources.GetObject("NumericUpDownFade6Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownFade6Ms.ImeMode = CType(resources.GetObject("NumericUpDownFade6Ms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade6Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade6Ms.Location = CType(resources.GetObject("NumericUpDownFade6Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownFade6Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownFade6Ms.Name = "NumericUpDownFade6Ms"
        Me.NumericUpDownFade6Ms.RightToLeft = CType(resources.GetObject("NumericUpDownFade6Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade6Ms.Size = CType(resources.GetObject("NumericUpDownFade6Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownFade6Ms.TabIndex = CType(resources.GetObject("NumericUpDownFade6Ms.TabIndex"), Integer)
        Me.NumericUpDownFade6Ms.TextAlign = CType(resources.GetObject("NumericUpDownFade6Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade6Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade6Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade6Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownFade6Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade6Ms.Value = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade6Ms.Visible = CType(resources.GetObject("NumericUpDownFade6Ms.Visible"), Boolean)
        '
        'NumericUpDownFade6Min
        '
        Me.NumericUpDownFade6Min.AccessibleDescription = resources.GetString("NumericUpDownFade6Min.AccessibleDescription")
        Me.NumericUpDownFade6Min.AccessibleName = resources.GetString("NumericUpDownFade6Min.AccessibleName")
        Me.NumericUpDownFade6Min.Anchor = CType(resources.GetObject("NumericUpDownFade6Min.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade6Min.Dock = CType(resources.GetObject("NumericUpDownFade6Min.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade6Min.Enabled = CType(resources.GetObject("NumericUpDownFade6Min.Enabled"), Boolean)
        Me.NumericUpDownFade6Min.Font = CType(resources.GetObject("NumericUpDownFade6Min.Font"), System.Drawing.Font)
        Me.NumericUpDownFade6Min.ImeMode = CType(resources.GetObject("NumericUpDownFade6Min.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade6Min.Location = CType(resources.GetObject("NumericUpDownFade6Min.Location"), System.Drawing.Point)
        Me.NumericUpDownFade6Min.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownFade6Min.Name = "NumericUpDownFade6Min"
        Me.NumericUpDownFade6Min.RightToLeft = CType(resources.GetObject("NumericUpDownFade6Min.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade6Min.Size = CType(resources.GetObject("NumericUpDownFade6Min.Size"), System.Drawing.Size)
        Me.NumericUpDownFade6Min.TabIndex = CType(resources.GetObject("NumericUpDownFade6Min.TabIndex"), Integer)
        Me.NumericUpDownFade6Min.TextAlign = CType(resources.GetObject("NumericUpDownFade6Min.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade6Min.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade6Min.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade6Min.UpDownAlign = CType(resources.GetObject("NumericUpDownFade6Min.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade6Min.Visible = CType(resources.GetObject("NumericUpDownFade6Min.Visible"), Boolean)
        '
        'NumericUpDownFade6Sec
        '
        Me.NumericUpDownFade6Sec.AccessibleDescription = resources.GetString("NumericUpDownFade6Sec.AccessibleDescription")
        Me.NumericUpDownFade6Sec.AccessibleName = resources.GetString("NumericUpDownFade6Sec.AccessibleName")
        Me.NumericUpDownFade6Sec.Anchor = CType(resources.GetObject("NumericUpDownFade6Sec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade6Sec.Dock = CType(resources.GetObject("NumericUpDownFade6Sec.Dock"), System.Windows.Forms.DockStyle)
    End Sub

End Class
