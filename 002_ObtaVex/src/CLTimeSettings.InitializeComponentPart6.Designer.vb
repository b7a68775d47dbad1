Imports System.ComponentModel

Partial Public Class CLTimeSettings
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CLTimeSettings))
        '
        'NumericUpDownFade9Ms
        '
        Me.NumericUpDownFade9Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade9Ms.Location = CType(resources.GetObject("NumericUpDownFade9Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownFade9Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownFade9Ms.Name = "NumericUpDownFade9Ms"
        Me.NumericUpDownFade9Ms.RightToLeft = CType(resources.GetObject("NumericUpDownFade9Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade9Ms.Size = CType(resources.GetObject("NumericUpDownFade9Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownFade9Ms.TabIndex = CType(resources.GetObject("NumericUpDownFade9Ms.TabIndex"), Integer)
        Me.NumericUpDownFade9Ms.TextAlign = CType(resources.GetObject("NumericUpDownFade9Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade9Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade9Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade9Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownFade9Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade9Ms.Value = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownFade9Ms.Visible = CType(resources.GetObject("NumericUpDownFade9Ms.Visible"), Boolean)
        '
        'NumericUpDownFade9Min
        '
        Me.NumericUpDownFade9Min.AccessibleDescription = resources.GetString("NumericUpDownFade9Min.AccessibleDescription")
        Me.NumericUpDownFade9Min.AccessibleName = resources.GetString("NumericUpDownFade9Min.AccessibleName")
        Me.NumericUpDownFade9Min.Anchor = CType(resources.GetObject("NumericUpDownFade9Min.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade9Min.Dock = CType(resources.GetObject("NumericUpDownFade9Min.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade9Min.Enabled = CType(resources.GetObject("NumericUpDownFade9Min.Enabled"), Boolean)
        Me.NumericUpDownFade9Min.Font = CType(resources.GetObject("NumericUpDownFade9Min.Font"), System.Drawing.Font)
        Me.NumericUpDownFade9Min.ImeMode = CType(resources.GetObject("NumericUpDownFade9Min.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade9Min.Location = CType(resources.GetObject("NumericUpDownFade9Min.Location"), System.Drawing.Point)
        Me.NumericUpDownFade9Min.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownFade9Min.Name = "NumericUpDownFade9Min"
        Me.NumericUpDownFade9Min.RightToLeft = CType(resources.GetObject("NumericUpDownFade9Min.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade9Min.Size = CType(resources.GetObject("NumericUpDownFade9Min.Size"), System.Drawing.Size)
        Me.NumericUpDownFade9Min.TabIndex = CType(resources.GetObject("NumericUpDownFade9Min.TabIndex"), Integer)
        Me.NumericUpDownFade9Min.TextAlign = CType(resources.GetObject("NumericUpDownFade9Min.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade9Min.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade9Min.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade9Min.UpDownAlign = CType(resources.GetObject("NumericUpDownFade9Min.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade9Min.Visible = CType(resources.GetObject("NumericUpDownFade9Min.Visible"), Boolean)
        '
        'NumericUpDownFade9Sec
        '
        Me.NumericUpDownFade9Sec.AccessibleDescription = resources.GetString("NumericUpDownFade9Sec.AccessibleDescription")
        Me.NumericUpDownFade9Sec.AccessibleName = resources.GetString("NumericUpDownFade9Sec.AccessibleName")
        Me.NumericUpDownFade9Sec.Anchor = CType(resources.GetObject("NumericUpDownFade9Sec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFade9Sec.Dock = CType(resources.GetObject("NumericUpDownFade9Sec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFade9Sec.Enabled = CType(resources.GetObject("NumericUpDownFade9Sec.Enabled"), Boolean)
        Me.NumericUpDownFade9Sec.Font = CType(resources.GetObject("NumericUpDownFade9Sec.Font"), System.Drawing.Font)
        Me.NumericUpDownFade9Sec.ImeMode = CType(resources.GetObject("NumericUpDownFade9Sec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFade9Sec.Location = CType(resources.GetObject("NumericUpDownFade9Sec.Location"), System.Drawing.Point)
        Me.NumericUpDownFade9Sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownFade9Sec.Name = "NumericUpDownFade9Sec"
        Me.NumericUpDownFade9Sec.RightToLeft = CType(resources.GetObject("NumericUpDownFade9Sec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFade9Sec.Size = CType(resources.GetObject("NumericUpDownFade9Sec.Size"), System.Drawing.Size)
        Me.NumericUpDownFade9Sec.TabIndex = CType(resources.GetObject("NumericUpDownFade9Sec.TabIndex"), Integer)
        Me.NumericUpDownFade9Sec.TextAlign = CType(resources.GetObject("NumericUpDownFade9Sec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFade9Sec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFade9Sec.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFade9Sec.UpDownAlign = CType(resources.GetObject("NumericUpDownFade9Sec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFade9Sec.Visible = CType(resources.GetObject("NumericUpDownFade9Sec.Visible"), Boolean)
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = resources.GetString("Label15.AccessibleDescription")
        Me.Label15.AccessibleName = resources.GetString("Label15.AccessibleName")
        Me.Label15.Anchor = CType(resources.GetObject("Label15.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = CType(resources.GetObject("Label15.AutoSize"), Boolean)
        Me.Label15.Dock = CType(resources.GetObject("Label15.Dock"), System.Windows.Forms.DockStyle)
        Me.Label15.Enabled = CType(resources.GetObject("Label15.Enabled"), Boolean)
        Me.Label15.Font = CType(resources.GetObject("Label15.Font"), System.Drawing.Font)
        Me.Label15.Image = CType(resources.GetObject("Label15.Image"), System.Drawing.Image)
        Me.Label15.ImageAlign = CType(resources.GetObject("Label15.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label15.ImageIndex = CType(resources.GetObject("Label15.ImageIndex"), Integer)
        Me.Label15.ImeMode = CType(resources.GetObject("Label15.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.Point)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = CType(resources.GetObject("Label15.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label15.Size = CType(resources.GetObject("Label15.Size"), System.Drawing.Size)
        Me.Label15.TabIndex = CType(resources.GetObject("Label15.TabIndex"), Integer)
        Me.Label15.Text = resources.GetString("Label15.Text")
        Me.Label15.TextAlign = CType(resources.GetObject("Label15.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label15.Visible = CType(resources.GetObject("Label15.Visible"), Boolean)
        '
        'TabPageHold
        '
        Me.TabPageHold.AccessibleDescription = resources.GetString("TabPageHold.AccessibleDescription")
        Me.TabPageHold.AccessibleName = resources.GetString("TabPageHold.AccessibleName")
        Me.TabPageHold.Anchor = CType(resources.GetObject("TabPageHold.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPageHold.AutoScroll = CType(resources.GetObject("TabPageHold.AutoScroll"), Boolean)
        Me.TabPageHold.AutoScrollMargin = CType(resources.GetObject("TabPageHold.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPageHold.AutoScrollMinSize = CType(resources.GetObject("TabPageHold.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPageHold.BackgroundImage = CType(resources.GetObject("TabPageHold.BackgroundImage"), System.Drawing.Image)
        Me.TabPageHold.Controls.Add(Me.GroupBoxHold4)
        Me.TabPageHold.Controls.Add(Me.GroupBoxHold1)
        Me.TabPageHold.Controls.Add(Me.GroupBoxHold2)
        Me.TabPageHold.Controls.Add(Me.GroupBoxHold3)
        Me.TabPageHold.Controls.Add(Me.GroupBoxHold5)
        Me.TabPageHold.Controls.Add(Me.GroupBoxHold6)
        Me.TabPageHold.Controls.Add(Me.GroupBoxHold8)
        Me.TabPageHold.Controls.Add(Me.GroupBoxHold7)
        Me.TabPageHold.Controls.Add(Me.GroupBoxHold9)
        Me.TabPageHold.Dock = CType(resources.GetObject("TabPageHold.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPageHold.Enabled = CType(resources.GetObject("TabPageHold.Enabled"), Boolean)
        Me.TabPageHold.Font = CType(resources.GetObject("TabPageHold.Font"), System.Drawing.Font)
        Me.TabPageHold.ImageIndex = CType(resources.GetObject("TabPageHold.ImageIndex"), Integer)
        Me.TabPageHold.ImeMode = CType(resources.GetObject("TabPageHold.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPageHold.Location = CType(resources.GetObject("TabPageHold.Location"), System.Drawing.Point)
        Me.TabPageHold.Name = "TabPageHold"
        Me.TabPageHold.RightToLeft = CType(resources.GetObject("TabPageHold.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPageHold.Size = CType(resources.GetObject("TabPageHold.Size"), System.Drawing.Size)
        Me.TabPageHold.TabIndex = CType(resources.GetObject("TabPageHold.TabIndex"), Integer)
        Me.TabPageHold.Text = resources.GetString("TabPageHold.Text")
        Me.TabPageHold.ToolTipText = resources.GetString("TabPageHold.ToolTipText")
        Me.TabPageHold.Visible = CType(resources.GetObject("TabPageHold.Visible"), Boolean)
        '
        'GroupBoxHold4
        '
        Me.GroupBoxHold4.AccessibleDescription = resources.GetString("GroupBoxHold4.AccessibleDescription")
        Me.GroupBoxHold4.AccessibleName = resources.GetString("GroupBoxHold4.AccessibleName")
        Me.GroupBoxHold4.Anchor = CType(resources.GetObject("GroupBoxHold4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxHold4.BackgroundImage = CType(resources.GetObject("GroupBoxHold4.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxHold4.Controls.Add(Me.Label28)
        Me.GroupBoxHold4.Controls.Add(Me.Label29)
        Me.GroupBoxHold4.Controls.Add(Me.NumericUpDownHold4Ms)
        Me.GroupBoxHold4.Controls.Add(Me.NumericUpDownHold4Min)
        Me.GroupBoxHold4.Controls.Add(Me.NumericUpDownHold4Sec)
        Me.GroupBoxHold4.Controls.Add(Me.Label30)
        Me.GroupBoxHold4.Dock = CType(resources.GetObject("GroupBoxHold4.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxHold4.Enabled = CType(resources.GetObject("GroupBoxHold4.Enabled"), Boolean)
        Me.GroupBoxHold4.Font = CType(resources.GetObject("GroupBoxHold4.Font"), System.Drawing.Font)
        Me.GroupBoxHold4.ImeMode = CType(resources.GetObject("GroupBoxHold4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxHold4.Location = CType(resources.GetObject("GroupBoxHold4.Location"), System.Drawing.Point)
        Me.GroupBoxHold4.Name = "GroupBoxHold4"
        Me.GroupBoxHold4.RightToLeft = CType(resources.GetObject("GroupBoxHold4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxHold4.Size = CType(resources.GetObject("GroupBoxHold4.Size"), System.Drawing.Size)
        Me.GroupBoxHold4.TabIndex = CType(resources.GetObject("GroupBoxHold4.TabIndex"), Integer)
        Me.GroupBoxHold4.TabStop = False
        Me.GroupBoxHold4.Text = resources.GetString("GroupBoxHold4.Text")
        Me.GroupBoxHold4.Visible = CType(resources.GetObject("GroupBoxHold4.Visible"), Boolean)
        '
        'Label28
        '
        Me.Label28.AccessibleDescription = resources.GetString("Label28.AccessibleDescription")
        Me.Label28.AccessibleName = resources.GetString("Label28.AccessibleName")
        Me.Label28.Anchor = CType(resources.GetObject("Label28.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = CType(resources.GetObject("Label28.AutoSize"), Boolean)
        Me.Label28.Dock = CType(resources.GetObject("Label28.Dock"), System.Windows.Forms.DockStyle)
        Me.Label28.Enabled = CType(resources.GetObject("Label28.Enabled"), Boolean)
        Me.Label28.Font = CType(resources.GetObject("Label28.Font"), System.Drawing.Font)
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
        Me.Label28.Visible = CType(resources.GetObject("Label28.Visible"), Boolean)
        '
        'Label29
        '
        Me.Label29.AccessibleDescription = resources.GetString("Label29.AccessibleDescription")
        Me.Label29.AccessibleName = resources.GetString("Label29.AccessibleName")
        Me.Label29.Anchor = CType(resources.GetObject("Label29.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = CType(resources.GetObject("Label29.AutoSize"), Boolean)
        Me.Label29.Dock = CType(resources.GetObject("Label29.Dock"), System.Windows.Forms.DockStyle)
        Me.Label29.Enabled = CType(resources.GetObject("Label29.Enabled"), Boolean)
        Me.Label29.Font = CType(resources.GetObject("Label29.Font"), System.Drawing.Font)
        Me.Label29.Image = CType(resources.GetObject("Label29.Image"), System.Drawing.Image)
        Me.Label29.ImageAlign = CType(resources.GetObject("Label29.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label29.ImageIndex = CType(resources.GetObject("Label29.ImageIndex"), Integer)
        Me.Label29.ImeMode = CType(resources.GetObject("Label29.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label29.Location = CType(resources.GetObject("Label29.Location"), System.Drawing.Point)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = CType(resources.GetObject("Label29.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label29.Size = CType(resources.GetObject("Label29.Size"), System.Drawing.Size)
        Me.Label29.TabIndex = CType(resources.GetObject("Label29.TabIndex"), Integer)
        Me.Label29.Text = resources.GetString("Label29.Text")
        Me.Label29.TextAlign = CType(resources.GetObject("Label29.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label29.Visible = CType(resources.GetObject("Label29.Visible"), Boolean)
        '
        'NumericUpDownHold4Ms
        '
        Me.NumericUpDownHold4Ms.AccessibleDescription = resources.GetString("NumericUpDownHold4Ms.AccessibleDescription")
        Me.NumericUpDownHold4Ms.AccessibleName = resources.GetString("NumericUpDownHold4Ms.AccessibleName")
        Me.NumericUpDownHold4Ms.Anchor = CType(resources.GetObject("NumericUpDownHold4Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHold4Ms.Dock = CType(resources.GetObject("NumericUpDownHold4Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHold4Ms.Enabled = CType(resources.GetObject("NumericUpDownHold4Ms.Enabled"), Boolean)
        Me.NumericUpDownHold4Ms.Font = CType(resources.GetObject("NumericUpDownHold4Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownHold4Ms.ImeMode = CType(resources.GetObject("NumericUpDownHold4Ms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHold4Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownHold4Ms.Location = CType(resources.GetObject("NumericUpDownHold4Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownHold4Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownHold4Ms.Name = "NumericUpDownHold4Ms"
        Me.NumericUpDownHold4Ms.RightToLeft = CType(resources.GetObject("NumericUpDownHold4Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHold4Ms.Size = CType(resources.GetObject("NumericUpDownHold4Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownHold4Ms.TabIndex = CType(resources.GetObject("NumericUpDownHold4Ms.TabIndex"), Integer)
        Me.NumericUpDownHold4Ms.TextAlign = CType(resources.GetObject("NumericUpDownHold4Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHold4Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHold4Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownHold4Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownHold4Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownHold4Ms.Visible = CType(resources.GetObject("NumericUpDownHold4Ms.Visible"), Boolean)
        '
        'NumericUpDownHold4Min
        '
        Me.NumericUpDownHold4Min.AccessibleDescription = resources.GetString("NumericUpDownHold4Min.AccessibleDescription")
        Me.NumericUpDownHold4Min.AccessibleName = resources.GetString("NumericUpDownHold4Min.AccessibleName")
        Me.NumericUpDownHold4Min.Anchor = CType(resources.GetObject("NumericUpDownHold4Min.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHold4Min.Dock = CType(resources.GetObject("NumericUpDownHold4Min.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHold4Min.Enabled = CType(resources.GetObject("NumericUpDownHold4Min.Enabled"), Boolean)
        Me.NumericUpDownHold4Min.Font = CType(resources.GetObject("NumericUpDownHold4Min.Font"), System.Drawing.Font)
        Me.NumericUpDownHold4Min.ImeMode = CType(resources.GetObject("NumericUpDownHold4Min.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHold4Min.Location = CType(resources.GetObject("NumericUpDownHold4Min.Location"), System.Drawing.Point)
        Me.NumericUpDownHold4Min.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownHold4Min.Name = "NumericUpDownHold4Min"
        Me.NumericUpDownHold4Min.RightToLeft = CType(resources.GetObject("NumericUpDownHold4Min.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHold4Min.Size = CType(resources.GetObject("NumericUpDownHold4Min.Size"), System.Drawing.Size)
        Me.NumericUpDownHold4Min.TabIndex = CType(resources.GetObject("NumericUpDownHold4Min.TabIndex"), Integer)
        Me.NumericUpDownHold4Min.TextAlign = CType(resources.GetObject("NumericUpDownHold4Min.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHold4Min.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHold4Min.ThousandsSeparator"), Boolean)
        Me.NumericUpDownHold4Min.UpDownAlign = CType(resources.GetObject("NumericUpDownHold4Min.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownHold4Min.Visible = CType(resources.GetObject("NumericUpDownHold4Min.Visible"), Boolean)
        '
        'NumericUpDownHold4Sec
        '
        Me.NumericUpDownHold4Sec.AccessibleDescription = resources.GetString("NumericUpDownHold4Sec.AccessibleDescription")
        Me.NumericUpDownHold4Sec.AccessibleName = resources.GetString("NumericUpDownHold4Sec.AccessibleName")
        Me.NumericUpDownHold4Sec.Anchor = CType(resources.GetObject("NumericUpDownHold4Sec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHold4Sec.Dock = CType(resources.GetObject("NumericUpDownHold4Sec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHold4Sec.Enabled = CType(resources.GetObject("NumericUpDownHold4Sec.Enabled"), Boolean)
        Me.NumericUpDownHold4Sec.Font = CType(resources.GetObject("NumericUpDownHold4Sec.Font"), System.Drawing.Font)
        Me.NumericUpDownHold4Sec.ImeMode = CType(resources.GetObject("NumericUpDownHold4Sec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHold4Sec.Location = CType(resources.GetObject("NumericUpDownHold4Sec.Location"), System.Drawing.Point)
        Me.NumericUpDownHold4Sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownHold4Sec.Name = "NumericUpDownHold4Sec"
        Me.NumericUpDownHold4Sec.RightToLeft = CType(resources.GetObject("NumericUpDownHold4Sec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHold4Sec.Size = CType(resources.GetObject("NumericUpDownHold4Sec.Size"), System.Drawing.Size)
        Me.NumericUpDownHold4Sec.TabIndex = CType(resources.GetObject("NumericUpDownHold4Sec.TabIndex"), Integer)
        Me.NumericUpDownHold4Sec.TextAlign = CType(resources.GetObject("NumericUpDownHold4Sec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHold4Sec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHold4Sec.ThousandsSeparator"), Boolean)
        Me.NumericUpDownHold4Sec.UpDownAlign = CType(resources.GetObject("NumericUpDownHold4Sec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownHold4Sec.Visible = CType(resources.GetObject("NumericUpDownHold4Sec.Visible"), Boolean)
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
        Me.Label30.Visible = CType(resources.GetObject("Label30.Visible"), Boolean)
        '
        'GroupBoxHold1
        '
        Me.GroupBoxHold1.AccessibleDescription = resources.GetString("GroupBoxHold1.AccessibleDescription")
        Me.GroupBoxHold1.AccessibleName = resources.GetString("GroupBoxHold1.AccessibleName")
        Me.GroupBoxHold1.Anchor = CType(resources.GetObject("GroupBoxHold1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxHold1.BackgroundImage = CType(resources.GetObject("GroupBoxHold1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxHold1.Controls.Add(Me.Label31)
        Me.GroupBoxHold1.Controls.Add(Me.Label32)
        Me.GroupBoxHold1.Controls.Add(Me.NumericUpDownHold1Ms)
        Me.GroupBoxHold1.Controls.Add(Me.NumericUpDownHold1Min)
        Me.GroupBoxHold1.Controls.Add(Me.NumericUpDownHold1Sec)
        Me.GroupBoxHold1.Controls.Add(Me.Label33)
        Me.GroupBoxHold1.Dock = CType(resources.GetObject("GroupBoxHold1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxHold1.Enabled = CType(resources.GetObject("GroupBoxHold1.Enabled"), Boolean)
        Me.GroupBoxHold1.Font = CType(resources.GetObject("GroupBoxHold1.Font"), System.Drawing.Font)
        Me.GroupBoxHold1.ImeMode = CType(resources.GetObject("GroupBoxHold1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxHold1.Location = CType(resources.GetObject("GroupBoxHold1.Location"), System.Drawing.Point)
        Me.GroupBoxHold1.Name = "GroupBoxHold1"
        Me.GroupBoxHold1.RightToLeft = CType(resources.GetObject("GroupBoxHold1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxHold1.Size = CType(resources.GetObject("GroupBoxHold1.Size"), System.Drawing.Size)
        Me.GroupBoxHold1.TabIndex = CType(resources.GetObject("GroupBoxHold1.TabIndex"), Integer)
        Me.GroupBoxHold1.TabStop = False
        Me.GroupBoxHold1.Text = resources.GetString("GroupBoxHold1.Text")
        Me.GroupBoxHold1.Visible = CType(resources.GetObject("GroupBoxHold1.Visible"), Boolean)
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
        Me.Label31.Visible = CType(resources.GetObject("Label31.Visible"), Boolean)
        '
        'Label32
        '
        Me.Label32.AccessibleDescription = resources.GetString("Label32.AccessibleDescription")
        Me.Label32.AccessibleName = resources.GetString("Label32.AccessibleName")
        Me.Label32.Anchor = CType(resources.GetObject("Label32.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = CType(resources.GetObject("Label32.AutoSize"), Boolean)
        Me.Label32.Dock = CType(resources.GetObject("Label32.Dock"), System.Windows.Forms.DockStyle)
        Me.Label32.Enabled = CType(resources.GetObject("Label32.Enabled"), Boolean)
        Me.Label32.Font = CType(resources.GetObject("Label32.Font"), System.Drawing.Font)
        Me.Label32.Image = CType(resources.GetObject("Label32.Image"), System.Drawing.Image)
        Me.Label32.ImageAlign = CType(resources.GetObject("Label32.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label32.ImageIndex = CType(resources.GetObject("Label32.ImageIndex"), Integer)
        Me.Label32.ImeMode = CType(resources.GetObject("Label32.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label32.Location = CType(resources.GetObject("Label32.Location"), System.Drawing.Point)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = CType(resources.GetObject("Label32.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label32.Size = CType(resources.GetObject("Label32.Size"), System.Drawing.Size)
        Me.Label32.TabIndex = CType(resources.GetObject("Label32.TabIndex"), Integer)
        Me.Label32.Text = resources.GetString("Label32.Text")
        Me.Label32.TextAlign = CType(resources.GetObject("Label32.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label32.Visible = CType(resources.GetObject("Label32.Visible"), Boolean)
        '
        'NumericUpDownHold1Ms
        '
        Me.NumericUpDownHold1Ms.AccessibleDescription = resources.GetString("NumericUpDownHold1Ms.AccessibleDescription")
        Me.NumericUpDownHold1Ms.AccessibleName = resources.GetString("NumericUpDownHold1Ms.AccessibleName")
        Me.NumericUpDownHold1Ms.Anchor = CType(resources.GetObject("NumericUpDownHold1Ms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHold1Ms.Dock = CType(resources.GetObject("NumericUpDownHold1Ms.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHold1Ms.Enabled = CType(resources.GetObject("NumericUpDownHold1Ms.Enabled"), Boolean)
        Me.NumericUpDownHold1Ms.Font = CType(resources.GetObject("NumericUpDownHold1Ms.Font"), System.Drawing.Font)
        Me.NumericUpDownHold1Ms.ImeMode = CType(resources.GetObject("NumericUpDownHold1Ms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHold1Ms.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownHold1Ms.Location = CType(resources.GetObject("NumericUpDownHold1Ms.Location"), System.Drawing.Point)
        Me.NumericUpDownHold1Ms.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownHold1Ms.Name = "NumericUpDownHold1Ms"
        Me.NumericUpDownHold1Ms.RightToLeft = CType(resources.GetObject("NumericUpDownHold1Ms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHold1Ms.Size = CType(resources.GetObject("NumericUpDownHold1Ms.Size"), System.Drawing.Size)
        Me.NumericUpDownHold1Ms.TabIndex = CType(resources.GetObject("NumericUpDownHold1Ms.TabIndex"), Integer)
        Me.NumericUpDownHold1Ms.TextAlign = CType(resources.GetObject("NumericUpDownHold1Ms.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHold1Ms.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHold1Ms.ThousandsSeparator"), Boolean)
        Me.NumericUpDownHold1Ms.UpDownAlign = CType(resources.GetObject("NumericUpDownHold1Ms.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownHold1Ms.Visible = CType(resources.GetObject("NumericUpDownHold1Ms.Visible"), Boolean)
        '
        'NumericUpDownHold1Min
        '
        Me.NumericUpDownHold1Min.AccessibleDescription = resources.GetString("NumericUpDownHold1Min.AccessibleDescription")
        Me.NumericUpDownHold1Min.AccessibleName = resources.GetString("NumericUpDownHold1Min.AccessibleName")
        Me.NumericUpDownHold1Min.Anchor = CType(resources.GetObject("NumericUpDownHold1Min.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHold1Min.Dock = CType(resources.GetObject("NumericUpDownHold1Min.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHold1Min.Enabled = CType(resources.GetObject("NumericUpDownHold1Min.Enabled"), Boolean)
        Me.NumericUpDownHold1Min.Font = CType(resources.GetObject("NumericUpDownHold1Min.Font"), System.Drawing.Font)
        Me.NumericUpDownHold1Min.ImeMode = CType(resources.GetObject("NumericUpDownHold1Min.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHold1Min.Location = CType(resources.GetObject("NumericUpDownHold1Min.Location"), System.Drawing.Point)
        Me.NumericUpDownHold1Min.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownHold1Min.Name = "NumericUpDownHold1Min"
        Me.NumericUpDownHold1Min.RightToLeft = CType(resources.GetObject("NumericUpDownHold1Min.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHold1Min.Size = CType(resources.GetObject("NumericUpDownHold1Min.Size"), System.Drawing.Size)
        Me.NumericUpDownHold1Min.TabIndex = CType(resources.GetObject("NumericUpDownHold1Min.TabIndex"), Integer)
        Me.NumericUpDownHold1Min.TextAlign = CType(resources.GetObject("NumericUpDownHold1Min.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHold1Min.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHold1Min.ThousandsSeparator"), Boolean)
        Me.NumericUpDownHold1Min.UpDownAlign = CType(resources.GetObject("NumericUpDownHold1Min.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownHold1Min.Visible = CType(resources.GetObject("NumericUpDownHold1Min.Visible"), Boolean)
        '
        'NumericUpDownHold1Sec
        '
        Me.NumericUpDownHold1Sec.AccessibleDescription = resources.GetString("NumericUpDownHold1Sec.AccessibleDescription")
        Me.NumericUpDownHold1Sec.AccessibleName = resources.GetString("NumericUpDownHold1Sec.AccessibleName")
        Me.NumericUpDownHold1Sec.Anchor = CType(resources.GetObject("NumericUpDownHold1Sec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHold1Sec.Dock = CType(resources.GetObject("NumericUpDownHold1Sec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHold1Sec.Enabled = CType(resources.GetObject("NumericUpDownHold1Sec.Enabled"), Boolean)
        Me.NumericUpDownHold1Sec.Font = CType(resources.GetObject("NumericUpDownHold1Sec.Font"), System.Drawing.Font)
        Me.NumericUpDownHold1Sec.ImeMode = CType(resources.GetObject("NumericUpDownHold1Sec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHold1Sec.Location = CType(resources.GetObject("NumericUpDownHold1Sec.Location"), System.Drawing.Point)
        Me.NumericUpDownHold1Sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownHold1Sec.Name = "NumericUpDownHold1Sec"
        Me.NumericUpDownHold1Sec.RightToLeft = CType(resources.GetObject("NumericUpDownHold1Sec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHold1Sec.Size = CType(resources.GetObject("NumericUpDownHold1Sec.Size"), System.Drawing.Size)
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

    End Sub

End Class
