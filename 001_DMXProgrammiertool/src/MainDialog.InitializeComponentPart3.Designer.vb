Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainDialog))
        '
        'TrackBarMonochrome
        '
        Me.TrackBarMonochrome.BackgroundImage = CType(resources.GetObject("TrackBarMonochrome.BackgroundImage"), System.Drawing.Image)
        Me.TrackBarMonochrome.Dock = CType(resources.GetObject("TrackBarMonochrome.Dock"), System.Windows.Forms.DockStyle)
        Me.TrackBarMonochrome.Enabled = CType(resources.GetObject("TrackBarMonochrome.Enabled"), Boolean)
        Me.TrackBarMonochrome.Font = CType(resources.GetObject("TrackBarMonochrome.Font"), System.Drawing.Font)
        Me.TrackBarMonochrome.ImeMode = CType(resources.GetObject("TrackBarMonochrome.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TrackBarMonochrome.Location = CType(resources.GetObject("TrackBarMonochrome.Location"), System.Drawing.Point)
        Me.TrackBarMonochrome.Maximum = 255
        Me.TrackBarMonochrome.Name = "TrackBarMonochrome"
        Me.TrackBarMonochrome.Orientation = CType(resources.GetObject("TrackBarMonochrome.Orientation"), System.Windows.Forms.Orientation)
        Me.TrackBarMonochrome.RightToLeft = CType(resources.GetObject("TrackBarMonochrome.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TrackBarMonochrome.Size = CType(resources.GetObject("TrackBarMonochrome.Size"), System.Drawing.Size)
        Me.TrackBarMonochrome.TabIndex = CType(resources.GetObject("TrackBarMonochrome.TabIndex"), Integer)
        Me.TrackBarMonochrome.Text = resources.GetString("TrackBarMonochrome.Text")
        Me.TrackBarMonochrome.TickFrequency = 25
        Me.ToolTip.SetToolTip(Me.TrackBarMonochrome, resources.GetString("TrackBarMonochrome.ToolTip"))
        Me.TrackBarMonochrome.Visible = CType(resources.GetObject("TrackBarMonochrome.Visible"), Boolean)
        '
        'GroupBoxRGB
        '
        Me.GroupBoxRGB.AccessibleDescription = resources.GetString("GroupBoxRGB.AccessibleDescription")
        Me.GroupBoxRGB.AccessibleName = resources.GetString("GroupBoxRGB.AccessibleName")
        Me.GroupBoxRGB.Anchor = CType(resources.GetObject("GroupBoxRGB.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxRGB.BackgroundImage = CType(resources.GetObject("GroupBoxRGB.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxRGB.Controls.Add(Me.NumericUpDownGreen)
        Me.GroupBoxRGB.Controls.Add(Me.NumericUpDownRed)
        Me.GroupBoxRGB.Controls.Add(Me.Label3)
        Me.GroupBoxRGB.Controls.Add(Me.Label2)
        Me.GroupBoxRGB.Controls.Add(Me.TrackBarBlue)
        Me.GroupBoxRGB.Controls.Add(Me.TrackBarGreen)
        Me.GroupBoxRGB.Controls.Add(Me.TrackBarRed)
        Me.GroupBoxRGB.Controls.Add(Me.Label1)
        Me.GroupBoxRGB.Controls.Add(Me.NumericUpDownBlue)
        Me.GroupBoxRGB.Dock = CType(resources.GetObject("GroupBoxRGB.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxRGB.Enabled = CType(resources.GetObject("GroupBoxRGB.Enabled"), Boolean)
        Me.GroupBoxRGB.Font = CType(resources.GetObject("GroupBoxRGB.Font"), System.Drawing.Font)
        Me.GroupBoxRGB.ImeMode = CType(resources.GetObject("GroupBoxRGB.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxRGB.Location = CType(resources.GetObject("GroupBoxRGB.Location"), System.Drawing.Point)
        Me.GroupBoxRGB.Name = "GroupBoxRGB"
        Me.GroupBoxRGB.RightToLeft = CType(resources.GetObject("GroupBoxRGB.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxRGB.Size = CType(resources.GetObject("GroupBoxRGB.Size"), System.Drawing.Size)
        Me.GroupBoxRGB.TabIndex = CType(resources.GetObject("GroupBoxRGB.TabIndex"), Integer)
        Me.GroupBoxRGB.TabStop = False
        Me.GroupBoxRGB.Text = resources.GetString("GroupBoxRGB.Text")
        Me.ToolTip.SetToolTip(Me.GroupBoxRGB, resources.GetString("GroupBoxRGB.ToolTip"))
        Me.GroupBoxRGB.Visible = CType(resources.GetObject("GroupBoxRGB.Visible"), Boolean)
        '
        'NumericUpDownGreen
        '
        Me.NumericUpDownGreen.AccessibleDescription = resources.GetString("NumericUpDownGreen.AccessibleDescription")
        Me.NumericUpDownGreen.AccessibleName = resources.GetString("NumericUpDownGreen.AccessibleName")
        Me.NumericUpDownGreen.Anchor = CType(resources.GetObject("NumericUpDownGreen.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownGreen.Dock = CType(resources.GetObject("NumericUpDownGreen.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownGreen.Enabled = CType(resources.GetObject("NumericUpDownGreen.Enabled"), Boolean)
        Me.NumericUpDownGreen.Font = CType(resources.GetObject("NumericUpDownGreen.Font"), System.Drawing.Font)
        Me.NumericUpDownGreen.ImeMode = CType(resources.GetObject("NumericUpDownGreen.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownGreen.Location = CType(resources.GetObject("NumericUpDownGreen.Location"), System.Drawing.Point)
        Me.NumericUpDownGreen.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownGreen.Name = "NumericUpDownGreen"
        Me.NumericUpDownGreen.RightToLeft = CType(resources.GetObject("NumericUpDownGreen.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownGreen.Size = CType(resources.GetObject("NumericUpDownGreen.Size"), System.Drawing.Size)
        Me.NumericUpDownGreen.TabIndex = CType(resources.GetObject("NumericUpDownGreen.TabIndex"), Integer)
        Me.NumericUpDownGreen.TextAlign = CType(resources.GetObject("NumericUpDownGreen.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownGreen.ThousandsSeparator = CType(resources.GetObject("NumericUpDownGreen.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownGreen, resources.GetString("NumericUpDownGreen.ToolTip"))
        Me.NumericUpDownGreen.UpDownAlign = CType(resources.GetObject("NumericUpDownGreen.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownGreen.Visible = CType(resources.GetObject("NumericUpDownGreen.Visible"), Boolean)
        '
        'NumericUpDownRed
        '
        Me.NumericUpDownRed.AccessibleDescription = resources.GetString("NumericUpDownRed.AccessibleDescription")
        Me.NumericUpDownRed.AccessibleName = resources.GetString("NumericUpDownRed.AccessibleName")
        Me.NumericUpDownRed.Anchor = CType(resources.GetObject("NumericUpDownRed.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownRed.Dock = CType(resources.GetObject("NumericUpDownRed.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownRed.Enabled = CType(resources.GetObject("NumericUpDownRed.Enabled"), Boolean)
        Me.NumericUpDownRed.Font = CType(resources.GetObject("NumericUpDownRed.Font"), System.Drawing.Font)
        Me.NumericUpDownRed.ImeMode = CType(resources.GetObject("NumericUpDownRed.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownRed.Location = CType(resources.GetObject("NumericUpDownRed.Location"), System.Drawing.Point)
        Me.NumericUpDownRed.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownRed.Name = "NumericUpDownRed"
        Me.NumericUpDownRed.RightToLeft = CType(resources.GetObject("NumericUpDownRed.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownRed.Size = CType(resources.GetObject("NumericUpDownRed.Size"), System.Drawing.Size)
        Me.NumericUpDownRed.TabIndex = CType(resources.GetObject("NumericUpDownRed.TabIndex"), Integer)
        Me.NumericUpDownRed.TextAlign = CType(resources.GetObject("NumericUpDownRed.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownRed.ThousandsSeparator = CType(resources.GetObject("NumericUpDownRed.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownRed, resources.GetString("NumericUpDownRed.ToolTip"))
        Me.NumericUpDownRed.UpDownAlign = CType(resources.GetObject("NumericUpDownRed.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownRed.Visible = CType(resources.GetObject("NumericUpDownRed.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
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
        Me.ToolTip.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'TrackBarBlue
        '
        Me.TrackBarBlue.AccessibleDescription = resources.GetString("TrackBarBlue.AccessibleDescription")
        Me.TrackBarBlue.AccessibleName = resources.GetString("TrackBarBlue.AccessibleName")
        Me.TrackBarBlue.Anchor = CType(resources.GetObject("TrackBarBlue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TrackBarBlue.BackgroundImage = CType(resources.GetObject("TrackBarBlue.BackgroundImage"), System.Drawing.Image)
        Me.TrackBarBlue.Dock = CType(resources.GetObject("TrackBarBlue.Dock"), System.Windows.Forms.DockStyle)
        Me.TrackBarBlue.Enabled = CType(resources.GetObject("TrackBarBlue.Enabled"), Boolean)
        Me.TrackBarBlue.Font = CType(resources.GetObject("TrackBarBlue.Font"), System.Drawing.Font)
        Me.TrackBarBlue.ImeMode = CType(resources.GetObject("TrackBarBlue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TrackBarBlue.Location = CType(resources.GetObject("TrackBarBlue.Location"), System.Drawing.Point)
        Me.TrackBarBlue.Maximum = 255
        Me.TrackBarBlue.Name = "TrackBarBlue"
        Me.TrackBarBlue.Orientation = CType(resources.GetObject("TrackBarBlue.Orientation"), System.Windows.Forms.Orientation)
        Me.TrackBarBlue.RightToLeft = CType(resources.GetObject("TrackBarBlue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TrackBarBlue.Size = CType(resources.GetObject("TrackBarBlue.Size"), System.Drawing.Size)
        Me.TrackBarBlue.TabIndex = CType(resources.GetObject("TrackBarBlue.TabIndex"), Integer)
        Me.TrackBarBlue.Text = resources.GetString("TrackBarBlue.Text")
        Me.TrackBarBlue.TickFrequency = 25
        Me.ToolTip.SetToolTip(Me.TrackBarBlue, resources.GetString("TrackBarBlue.ToolTip"))
        Me.TrackBarBlue.Visible = CType(resources.GetObject("TrackBarBlue.Visible"), Boolean)
        '
        'TrackBarGreen
        '
        Me.TrackBarGreen.AccessibleDescription = resources.GetString("TrackBarGreen.AccessibleDescription")
        Me.TrackBarGreen.AccessibleName = resources.GetString("TrackBarGreen.AccessibleName")
        Me.TrackBarGreen.Anchor = CType(resources.GetObject("TrackBarGreen.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TrackBarGreen.BackgroundImage = CType(resources.GetObject("TrackBarGreen.BackgroundImage"), System.Drawing.Image)
        Me.TrackBarGreen.Dock = CType(resources.GetObject("TrackBarGreen.Dock"), System.Windows.Forms.DockStyle)
        Me.TrackBarGreen.Enabled = CType(resources.GetObject("TrackBarGreen.Enabled"), Boolean)
        Me.TrackBarGreen.Font = CType(resources.GetObject("TrackBarGreen.Font"), System.Drawing.Font)
        Me.TrackBarGreen.ImeMode = CType(resources.GetObject("TrackBarGreen.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TrackBarGreen.Location = CType(resources.GetObject("TrackBarGreen.Location"), System.Drawing.Point)
        Me.TrackBarGreen.Maximum = 255
        Me.TrackBarGreen.Name = "TrackBarGreen"
        Me.TrackBarGreen.Orientation = CType(resources.GetObject("TrackBarGreen.Orientation"), System.Windows.Forms.Orientation)
        Me.TrackBarGreen.RightToLeft = CType(resources.GetObject("TrackBarGreen.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TrackBarGreen.Size = CType(resources.GetObject("TrackBarGreen.Size"), System.Drawing.Size)
        Me.TrackBarGreen.TabIndex = CType(resources.GetObject("TrackBarGreen.TabIndex"), Integer)
        Me.TrackBarGreen.Text = resources.GetString("TrackBarGreen.Text")
        Me.TrackBarGreen.TickFrequency = 25
        Me.ToolTip.SetToolTip(Me.TrackBarGreen, resources.GetString("TrackBarGreen.ToolTip"))
        Me.TrackBarGreen.Visible = CType(resources.GetObject("TrackBarGreen.Visible"), Boolean)
        '
        'TrackBarRed
        '
        Me.TrackBarRed.AccessibleDescription = resources.GetString("TrackBarRed.AccessibleDescription")
        Me.TrackBarRed.AccessibleName = resources.GetString("TrackBarRed.AccessibleName")
        Me.TrackBarRed.Anchor = CType(resources.GetObject("TrackBarRed.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TrackBarRed.BackgroundImage = CType(resources.GetObject("TrackBarRed.BackgroundImage"), System.Drawing.Image)
        Me.TrackBarRed.Dock = CType(resources.GetObject("TrackBarRed.Dock"), System.Windows.Forms.DockStyle)
        Me.TrackBarRed.Enabled = CType(resources.GetObject("TrackBarRed.Enabled"), Boolean)
        Me.TrackBarRed.Font = CType(resources.GetObject("TrackBarRed.Font"), System.Drawing.Font)
        Me.TrackBarRed.ImeMode = CType(resources.GetObject("TrackBarRed.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TrackBarRed.Location = CType(resources.GetObject("TrackBarRed.Location"), System.Drawing.Point)
        Me.TrackBarRed.Maximum = 255
        Me.TrackBarRed.Name = "TrackBarRed"
        Me.TrackBarRed.Orientation = CType(resources.GetObject("TrackBarRed.Orientation"), System.Windows.Forms.Orientation)
        Me.TrackBarRed.RightToLeft = CType(resources.GetObject("TrackBarRed.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TrackBarRed.Size = CType(resources.GetObject("TrackBarRed.Size"), System.Drawing.Size)
        Me.TrackBarRed.TabIndex = CType(resources.GetObject("TrackBarRed.TabIndex"), Integer)
        Me.TrackBarRed.Text = resources.GetString("TrackBarRed.Text")
        Me.TrackBarRed.TickFrequency = 25
        Me.ToolTip.SetToolTip(Me.TrackBarRed, resources.GetString("TrackBarRed.ToolTip"))
        Me.TrackBarRed.Visible = CType(resources.GetObject("TrackBarRed.Visible"), Boolean)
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
        Me.ToolTip.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'NumericUpDownBlue
        '
        Me.NumericUpDownBlue.AccessibleDescription = resources.GetString("NumericUpDownBlue.AccessibleDescription")
        Me.NumericUpDownBlue.AccessibleName = resources.GetString("NumericUpDownBlue.AccessibleName")
        Me.NumericUpDownBlue.Anchor = CType(resources.GetObject("NumericUpDownBlue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownBlue.Dock = CType(resources.GetObject("NumericUpDownBlue.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownBlue.Enabled = CType(resources.GetObject("NumericUpDownBlue.Enabled"), Boolean)
        Me.NumericUpDownBlue.Font = CType(resources.GetObject("NumericUpDownBlue.Font"), System.Drawing.Font)
        Me.NumericUpDownBlue.ImeMode = CType(resources.GetObject("NumericUpDownBlue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownBlue.Location = CType(resources.GetObject("NumericUpDownBlue.Location"), System.Drawing.Point)
        Me.NumericUpDownBlue.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownBlue.Name = "NumericUpDownBlue"
        Me.NumericUpDownBlue.RightToLeft = CType(resources.GetObject("NumericUpDownBlue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownBlue.Size = CType(resources.GetObject("NumericUpDownBlue.Size"), System.Drawing.Size)
        Me.NumericUpDownBlue.TabIndex = CType(resources.GetObject("NumericUpDownBlue.TabIndex"), Integer)
        Me.NumericUpDownBlue.TextAlign = CType(resources.GetObject("NumericUpDownBlue.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownBlue.ThousandsSeparator = CType(resources.GetObject("NumericUpDownBlue.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownBlue, resources.GetString("NumericUpDownBlue.ToolTip"))
        Me.NumericUpDownBlue.UpDownAlign = CType(resources.GetObject("NumericUpDownBlue.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownBlue.Visible = CType(resources.GetObject("NumericUpDownBlue.Visible"), Boolean)
        '
        'PanelDevice
        '
        Me.PanelDevice.AccessibleDescription = resources.GetString("PanelDevice.AccessibleDescription")
        Me.PanelDevice.AccessibleName = resources.GetString("PanelDevice.AccessibleName")
        Me.PanelDevice.Anchor = CType(resources.GetObject("PanelDevice.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PanelDevice.AutoScroll = CType(resources.GetObject("PanelDevice.AutoScroll"), Boolean)
        Me.PanelDevice.AutoScrollMargin = CType(resources.GetObject("PanelDevice.AutoScrollMargin"), System.Drawing.Size)
        Me.PanelDevice.AutoScrollMinSize = CType(resources.GetObject("PanelDevice.AutoScrollMinSize"), System.Drawing.Size)
        Me.PanelDevice.BackgroundImage = CType(resources.GetObject("PanelDevice.BackgroundImage"), System.Drawing.Image)
        Me.PanelDevice.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelDevice.Dock = CType(resources.GetObject("PanelDevice.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelDevice.Enabled = CType(resources.GetObject("PanelDevice.Enabled"), Boolean)
        Me.PanelDevice.Font = CType(resources.GetObject("PanelDevice.Font"), System.Drawing.Font)
        Me.PanelDevice.ImeMode = CType(resources.GetObject("PanelDevice.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PanelDevice.Location = CType(resources.GetObject("PanelDevice.Location"), System.Drawing.Point)
        Me.PanelDevice.Name = "PanelDevice"
        Me.PanelDevice.RightToLeft = CType(resources.GetObject("PanelDevice.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PanelDevice.Size = CType(resources.GetObject("PanelDevice.Size"), System.Drawing.Size)
        Me.PanelDevice.TabIndex = CType(resources.GetObject("PanelDevice.TabIndex"), Integer)
        Me.PanelDevice.Text = resources.GetString("PanelDevice.Text")
        Me.ToolTip.SetToolTip(Me.PanelDevice, resources.GetString("PanelDevice.ToolTip"))
        Me.PanelDevice.Visible = CType(resources.GetObject("PanelDevice.Visible"), Boolean)
        '
        'ListViewCue
        '
        Me.ListViewCue.AccessibleDescription = resources.GetString("ListViewCue.AccessibleDescription")
        Me.ListViewCue.AccessibleName = resources.GetString("ListViewCue.AccessibleName")
        Me.ListViewCue.Alignment = CType(resources.GetObject("ListViewCue.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.ListViewCue.AllowDrop = True
        Me.ListViewCue.Anchor = CType(resources.GetObject("ListViewCue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListViewCue.BackgroundImage = CType(resources.GetObject("ListViewCue.BackgroundImage"), System.Drawing.Image)
        Me.ListViewCue.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderCue, Me.ColumnHeaderName})
        Me.ListViewCue.Dock = CType(resources.GetObject("ListViewCue.Dock"), System.Windows.Forms.DockStyle)
        Me.ListViewCue.Enabled = CType(resources.GetObject("ListViewCue.Enabled"), Boolean)
        Me.ListViewCue.Font = CType(resources.GetObject("ListViewCue.Font"), System.Drawing.Font)
        Me.ListViewCue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListViewCue.FullRowSelect = True
        Me.ListViewCue.GridLines = True
        Me.ListViewCue.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewCue.HideSelection = False
        Me.ListViewCue.ImeMode = CType(resources.GetObject("ListViewCue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ListViewCue.LabelWrap = CType(resources.GetObject("ListViewCue.LabelWrap"), Boolean)
        Me.ListViewCue.Location = CType(resources.GetObject("ListViewCue.Location"), System.Drawing.Point)
        Me.ListViewCue.MultiSelect = False
        Me.ListViewCue.Name = "ListViewCue"
        Me.ListViewCue.RightToLeft = CType(resources.GetObject("ListViewCue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ListViewCue.Size = CType(resources.GetObject("ListViewCue.Size"), System.Drawing.Size)
        Me.ListViewCue.TabIndex = CType(resources.GetObject("ListViewCue.TabIndex"), Integer)
        Me.ListViewCue.Text = resources.GetString("ListViewCue.Text")
        Me.ToolTip.SetToolTip(Me.ListViewCue, resources.GetString("ListViewCue.ToolTip"))
        Me.ListViewCue.View = System.Windows.Forms.View.Details
        Me.ListViewCue.Visible = CType(resources.GetObject("ListViewCue.Visible"), Boolean)
        '
        'ColumnHeaderCue
        '
        Me.ColumnHeaderCue.Text = resources.GetString("ColumnHeaderCue.Text")
        Me.ColumnHeaderCue.TextAlign = CType(resources.GetObject("ColumnHeaderCue.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeaderCue.Width = CType(resources.GetObject("ColumnHeaderCue.Width"), Integer)
        '
        'ColumnHeaderName
        '
        Me.ColumnHeaderName.Text = resources.GetString("ColumnHeaderName.Text")
        Me.ColumnHeaderName.TextAlign = CType(resources.GetObject("ColumnHeaderName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeaderName.Width = CType(resources.GetObject("ColumnHeaderName.Width"), Integer)
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = resources.GetString("Label6.AccessibleDescription")
        Me.Label6.AccessibleName = resources.GetString("Label6.AccessibleName")
        Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
        Me.Label6.BackColor = System.Drawing.SystemColors.Info
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
        Me.Label6.Enabled = CType(resources.GetObject("Label6.Enabled"), Boolean)
        Me.Label6.Font = CType(resources.GetObject("Label6.Font"), System.Drawing.Font)
        Me.Label6.ForeColor = System.Drawing.Color.Blue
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
        Me.ToolTip.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
        '
        'ToolBar
        '
        Me.ToolBar.AccessibleDescription = resources.GetString("ToolBar.AccessibleDescription")
        Me.ToolBar.AccessibleName = resources.GetString("ToolBar.AccessibleName")
        Me.ToolBar.Anchor = CType(resources.GetObject("ToolBar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ToolBar.Appearance = CType(resources.GetObject("ToolBar.Appearance"), System.Windows.Forms.ToolBarAppearance)
        Me.ToolBar.AutoSize = CType(resources.GetObject("ToolBar.AutoSize"), Boolean)
        Me.ToolBar.BackgroundImage = CType(resources.GetObject("ToolBar.BackgroundImage"), System.Drawing.Image)
        Me.ToolBar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
    End Sub

End Class
