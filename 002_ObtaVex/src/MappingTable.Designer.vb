Partial Class MappingTable
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Friend WithEvents ColumnHeaderHardwareChannel As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderMappedChannel As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewMapping As System.Windows.Forms.ListView
    Friend WithEvents ButtonUp As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonReset As System.Windows.Forms.Button
    Friend WithEvents RadioButtonFile2 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonSelectAll As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents RadioButtonFile1 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxDublicate As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonDown As System.Windows.Forms.Button

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MappingTable))
        Me.ListViewMapping = New System.Windows.Forms.ListView
        Me.ColumnHeaderHardwareChannel = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeaderMappedChannel = New System.Windows.Forms.ColumnHeader
        Me.ButtonUp = New System.Windows.Forms.Button
        Me.ButtonDown = New System.Windows.Forms.Button
        Me.ButtonSelectAll = New System.Windows.Forms.Button
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.RadioButtonFile1 = New System.Windows.Forms.RadioButton
        Me.RadioButtonFile2 = New System.Windows.Forms.RadioButton
        Me.ButtonReset = New System.Windows.Forms.Button
        Me.CheckBoxDublicate = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'ListViewMapping
        '
        Me.ListViewMapping.AccessibleDescription = resources.GetString("ListViewMapping.AccessibleDescription")
        Me.ListViewMapping.AccessibleName = resources.GetString("ListViewMapping.AccessibleName")
        Me.ListViewMapping.Alignment = CType(resources.GetObject("ListViewMapping.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.ListViewMapping.AllowDrop = True
        Me.ListViewMapping.Anchor = CType(resources.GetObject("ListViewMapping.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListViewMapping.BackgroundImage = CType(resources.GetObject("ListViewMapping.BackgroundImage"), System.Drawing.Image)
        Me.ListViewMapping.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderHardwareChannel, Me.ColumnHeaderMappedChannel})
        Me.ListViewMapping.Dock = CType(resources.GetObject("ListViewMapping.Dock"), System.Windows.Forms.DockStyle)
        Me.ListViewMapping.Enabled = CType(resources.GetObject("ListViewMapping.Enabled"), Boolean)
        Me.ListViewMapping.Font = CType(resources.GetObject("ListViewMapping.Font"), System.Drawing.Font)
        Me.ListViewMapping.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListViewMapping.FullRowSelect = True
        Me.ListViewMapping.GridLines = True
        Me.ListViewMapping.HideSelection = False
        Me.ListViewMapping.ImeMode = CType(resources.GetObject("ListViewMapping.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ListViewMapping.LabelEdit = True
        Me.ListViewMapping.LabelWrap = CType(resources.GetObject("ListViewMapping.LabelWrap"), Boolean)
        Me.ListViewMapping.Location = CType(resources.GetObject("ListViewMapping.Location"), System.Drawing.Point)
        Me.ListViewMapping.Name = "ListViewMapping"
        Me.ListViewMapping.RightToLeft = CType(resources.GetObject("ListViewMapping.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ListViewMapping.Size = CType(resources.GetObject("ListViewMapping.Size"), System.Drawing.Size)
        Me.ListViewMapping.TabIndex = CType(resources.GetObject("ListViewMapping.TabIndex"), Integer)
        Me.ListViewMapping.Text = resources.GetString("ListViewMapping.Text")
        Me.ToolTip.SetToolTip(Me.ListViewMapping, resources.GetString("ListViewMapping.ToolTip"))
        Me.ListViewMapping.View = System.Windows.Forms.View.Details
        Me.ListViewMapping.Visible = CType(resources.GetObject("ListViewMapping.Visible"), Boolean)
        '
        'ColumnHeaderHardwareChannel
        '
        Me.ColumnHeaderHardwareChannel.Text = resources.GetString("ColumnHeaderHardwareChannel.Text")
        Me.ColumnHeaderHardwareChannel.TextAlign = CType(resources.GetObject("ColumnHeaderHardwareChannel.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeaderHardwareChannel.Width = CType(resources.GetObject("ColumnHeaderHardwareChannel.Width"), Integer)
        '
        'ColumnHeaderMappedChannel
        '
        Me.ColumnHeaderMappedChannel.Text = resources.GetString("ColumnHeaderMappedChannel.Text")
        Me.ColumnHeaderMappedChannel.TextAlign = CType(resources.GetObject("ColumnHeaderMappedChannel.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeaderMappedChannel.Width = CType(resources.GetObject("ColumnHeaderMappedChannel.Width"), Integer)
        '
        'ButtonUp
        '
        Me.ButtonUp.AccessibleDescription = resources.GetString("ButtonUp.AccessibleDescription")
        Me.ButtonUp.AccessibleName = resources.GetString("ButtonUp.AccessibleName")
        Me.ButtonUp.Anchor = CType(resources.GetObject("ButtonUp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonUp.BackgroundImage = CType(resources.GetObject("ButtonUp.BackgroundImage"), System.Drawing.Image)
        Me.ButtonUp.Dock = CType(resources.GetObject("ButtonUp.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonUp.Enabled = CType(resources.GetObject("ButtonUp.Enabled"), Boolean)
        Me.ButtonUp.FlatStyle = CType(resources.GetObject("ButtonUp.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonUp.Font = CType(resources.GetObject("ButtonUp.Font"), System.Drawing.Font)
        Me.ButtonUp.Image = CType(resources.GetObject("ButtonUp.Image"), System.Drawing.Image)
        Me.ButtonUp.ImageAlign = CType(resources.GetObject("ButtonUp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonUp.ImageIndex = CType(resources.GetObject("ButtonUp.ImageIndex"), Integer)
        Me.ButtonUp.ImeMode = CType(resources.GetObject("ButtonUp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonUp.Location = CType(resources.GetObject("ButtonUp.Location"), System.Drawing.Point)
        Me.ButtonUp.Name = "ButtonUp"
        Me.ButtonUp.RightToLeft = CType(resources.GetObject("ButtonUp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonUp.Size = CType(resources.GetObject("ButtonUp.Size"), System.Drawing.Size)
        Me.ButtonUp.TabIndex = CType(resources.GetObject("ButtonUp.TabIndex"), Integer)
        Me.ButtonUp.Text = resources.GetString("ButtonUp.Text")
        Me.ButtonUp.TextAlign = CType(resources.GetObject("ButtonUp.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonUp, resources.GetString("ButtonUp.ToolTip"))
        Me.ButtonUp.Visible = CType(resources.GetObject("ButtonUp.Visible"), Boolean)
        '
        'ButtonDown
        '
        Me.ButtonDown.AccessibleDescription = resources.GetString("ButtonDown.AccessibleDescription")
        Me.ButtonDown.AccessibleName = resources.GetString("ButtonDown.AccessibleName")
        Me.ButtonDown.Anchor = CType(resources.GetObject("ButtonDown.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonDown.BackgroundImage = CType(resources.GetObject("ButtonDown.BackgroundImage"), System.Drawing.Image)
        Me.ButtonDown.Dock = CType(resources.GetObject("ButtonDown.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonDown.Enabled = CType(resources.GetObject("ButtonDown.Enabled"), Boolean)
        Me.ButtonDown.FlatStyle = CType(resources.GetObject("ButtonDown.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonDown.Font = CType(resources.GetObject("ButtonDown.Font"), System.Drawing.Font)
        Me.ButtonDown.Image = CType(resources.GetObject("ButtonDown.Image"), System.Drawing.Image)
        Me.ButtonDown.ImageAlign = CType(resources.GetObject("ButtonDown.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonDown.ImageIndex = CType(resources.GetObject("ButtonDown.ImageIndex"), Integer)
        Me.ButtonDown.ImeMode = CType(resources.GetObject("ButtonDown.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonDown.Location = CType(resources.GetObject("ButtonDown.Location"), System.Drawing.Point)
        Me.ButtonDown.Name = "ButtonDown"
        Me.ButtonDown.RightToLeft = CType(resources.GetObject("ButtonDown.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonDown.Size = CType(resources.GetObject("ButtonDown.Size"), System.Drawing.Size)
        Me.ButtonDown.TabIndex = CType(resources.GetObject("ButtonDown.TabIndex"), Integer)
        Me.ButtonDown.Text = resources.GetString("ButtonDown.Text")
        Me.ButtonDown.TextAlign = CType(resources.GetObject("ButtonDown.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonDown, resources.GetString("ButtonDown.ToolTip"))
        Me.ButtonDown.Visible = CType(resources.GetObject("ButtonDown.Visible"), Boolean)
        '
        'ButtonSelectAll
        '
        Me.ButtonSelectAll.AccessibleDescription = resources.GetString("ButtonSelectAll.AccessibleDescription")
        Me.ButtonSelectAll.AccessibleName = resources.GetString("ButtonSelectAll.AccessibleName")
        Me.ButtonSelectAll.Anchor = CType(resources.GetObject("ButtonSelectAll.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonSelectAll.BackgroundImage = CType(resources.GetObject("ButtonSelectAll.BackgroundImage"), System.Drawing.Image)
        Me.ButtonSelectAll.Dock = CType(resources.GetObject("ButtonSelectAll.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonSelectAll.Enabled = CType(resources.GetObject("ButtonSelectAll.Enabled"), Boolean)
        Me.ButtonSelectAll.FlatStyle = CType(resources.GetObject("ButtonSelectAll.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonSelectAll.Font = CType(resources.GetObject("ButtonSelectAll.Font"), System.Drawing.Font)
        Me.ButtonSelectAll.Image = CType(resources.GetObject("ButtonSelectAll.Image"), System.Drawing.Image)
        Me.ButtonSelectAll.ImageAlign = CType(resources.GetObject("ButtonSelectAll.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonSelectAll.ImageIndex = CType(resources.GetObject("ButtonSelectAll.ImageIndex"), Integer)
        Me.ButtonSelectAll.ImeMode = CType(resources.GetObject("ButtonSelectAll.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonSelectAll.Location = CType(resources.GetObject("ButtonSelectAll.Location"), System.Drawing.Point)
        Me.ButtonSelectAll.Name = "ButtonSelectAll"
        Me.ButtonSelectAll.RightToLeft = CType(resources.GetObject("ButtonSelectAll.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonSelectAll.Size = CType(resources.GetObject("ButtonSelectAll.Size"), System.Drawing.Size)
        Me.ButtonSelectAll.TabIndex = CType(resources.GetObject("ButtonSelectAll.TabIndex"), Integer)
        Me.ButtonSelectAll.Text = resources.GetString("ButtonSelectAll.Text")
        Me.ButtonSelectAll.TextAlign = CType(resources.GetObject("ButtonSelectAll.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonSelectAll, resources.GetString("ButtonSelectAll.ToolTip"))
        Me.ButtonSelectAll.Visible = CType(resources.GetObject("ButtonSelectAll.Visible"), Boolean)
        '
        'ButtonClose
        '
        Me.ButtonClose.AccessibleDescription = resources.GetString("ButtonClose.AccessibleDescription")
        Me.ButtonClose.AccessibleName = resources.GetString("ButtonClose.AccessibleName")
        Me.ButtonClose.Anchor = CType(resources.GetObject("ButtonClose.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.BackgroundImage = CType(resources.GetObject("ButtonClose.BackgroundImage"), System.Drawing.Image)
        Me.ButtonClose.Dock = CType(resources.GetObject("ButtonClose.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonClose.Enabled = CType(resources.GetObject("ButtonClose.Enabled"), Boolean)
        Me.ButtonClose.FlatStyle = CType(resources.GetObject("ButtonClose.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonClose.Font = CType(resources.GetObject("ButtonClose.Font"), System.Drawing.Font)
        Me.ButtonClose.Image = CType(resources.GetObject("ButtonClose.Image"), System.Drawing.Image)
        Me.ButtonClose.ImageAlign = CType(resources.GetObject("ButtonClose.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonClose.ImageIndex = CType(resources.GetObject("ButtonClose.ImageIndex"), Integer)
        Me.ButtonClose.ImeMode = CType(resources.GetObject("ButtonClose.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonClose.Location = CType(resources.GetObject("ButtonClose.Location"), System.Drawing.Point)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.RightToLeft = CType(resources.GetObject("ButtonClose.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonClose.Size = CType(resources.GetObject("ButtonClose.Size"), System.Drawing.Size)
        Me.ButtonClose.TabIndex = CType(resources.GetObject("ButtonClose.TabIndex"), Integer)
        Me.ButtonClose.Text = resources.GetString("ButtonClose.Text")
        Me.ButtonClose.TextAlign = CType(resources.GetObject("ButtonClose.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonClose, resources.GetString("ButtonClose.ToolTip"))
        Me.ButtonClose.Visible = CType(resources.GetObject("ButtonClose.Visible"), Boolean)
        '
        'RadioButtonFile1
        '
        Me.RadioButtonFile1.AccessibleDescription = resources.GetString("RadioButtonFile1.AccessibleDescription")
        Me.RadioButtonFile1.AccessibleName = resources.GetString("RadioButtonFile1.AccessibleName")
        Me.RadioButtonFile1.Anchor = CType(resources.GetObject("RadioButtonFile1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonFile1.Appearance = CType(resources.GetObject("RadioButtonFile1.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButtonFile1.BackgroundImage = CType(resources.GetObject("RadioButtonFile1.BackgroundImage"), System.Drawing.Image)
        Me.RadioButtonFile1.CheckAlign = CType(resources.GetObject("RadioButtonFile1.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonFile1.Checked = True
        Me.RadioButtonFile1.Dock = CType(resources.GetObject("RadioButtonFile1.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButtonFile1.Enabled = CType(resources.GetObject("RadioButtonFile1.Enabled"), Boolean)
        Me.RadioButtonFile1.FlatStyle = CType(resources.GetObject("RadioButtonFile1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonFile1.Font = CType(resources.GetObject("RadioButtonFile1.Font"), System.Drawing.Font)
        Me.RadioButtonFile1.Image = CType(resources.GetObject("RadioButtonFile1.Image"), System.Drawing.Image)
        Me.RadioButtonFile1.ImageAlign = CType(resources.GetObject("RadioButtonFile1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonFile1.ImageIndex = CType(resources.GetObject("RadioButtonFile1.ImageIndex"), Integer)
        Me.RadioButtonFile1.ImeMode = CType(resources.GetObject("RadioButtonFile1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButtonFile1.Location = CType(resources.GetObject("RadioButtonFile1.Location"), System.Drawing.Point)
        Me.RadioButtonFile1.Name = "RadioButtonFile1"
        Me.RadioButtonFile1.RightToLeft = CType(resources.GetObject("RadioButtonFile1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RadioButtonFile1.Size = CType(resources.GetObject("RadioButtonFile1.Size"), System.Drawing.Size)
        Me.RadioButtonFile1.TabIndex = CType(resources.GetObject("RadioButtonFile1.TabIndex"), Integer)
        Me.RadioButtonFile1.TabStop = True
        Me.RadioButtonFile1.Text = resources.GetString("RadioButtonFile1.Text")
        Me.RadioButtonFile1.TextAlign = CType(resources.GetObject("RadioButtonFile1.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.RadioButtonFile1, resources.GetString("RadioButtonFile1.ToolTip"))
        Me.RadioButtonFile1.Visible = CType(resources.GetObject("RadioButtonFile1.Visible"), Boolean)
        '
        'RadioButtonFile2
        '
        Me.RadioButtonFile2.AccessibleDescription = resources.GetString("RadioButtonFile2.AccessibleDescription")
        Me.RadioButtonFile2.AccessibleName = resources.GetString("RadioButtonFile2.AccessibleName")
        Me.RadioButtonFile2.Anchor = CType(resources.GetObject("RadioButtonFile2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonFile2.Appearance = CType(resources.GetObject("RadioButtonFile2.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButtonFile2.BackgroundImage = CType(resources.GetObject("RadioButtonFile2.BackgroundImage"), System.Drawing.Image)
        Me.RadioButtonFile2.CheckAlign = CType(resources.GetObject("RadioButtonFile2.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonFile2.Dock = CType(resources.GetObject("RadioButtonFile2.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButtonFile2.Enabled = CType(resources.GetObject("RadioButtonFile2.Enabled"), Boolean)
        Me.RadioButtonFile2.FlatStyle = CType(resources.GetObject("RadioButtonFile2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonFile2.Font = CType(resources.GetObject("RadioButtonFile2.Font"), System.Drawing.Font)
        Me.RadioButtonFile2.Image = CType(resources.GetObject("RadioButtonFile2.Image"), System.Drawing.Image)
        Me.RadioButtonFile2.ImageAlign = CType(resources.GetObject("RadioButtonFile2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonFile2.ImageIndex = CType(resources.GetObject("RadioButtonFile2.ImageIndex"), Integer)
        Me.RadioButtonFile2.ImeMode = CType(resources.GetObject("RadioButtonFile2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButtonFile2.Location = CType(resources.GetObject("RadioButtonFile2.Location"), System.Drawing.Point)
        Me.RadioButtonFile2.Name = "RadioButtonFile2"
        Me.RadioButtonFile2.RightToLeft = CType(resources.GetObject("RadioButtonFile2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RadioButtonFile2.Size = CType(resources.GetObject("RadioButtonFile2.Size"), System.Drawing.Size)
        Me.RadioButtonFile2.TabIndex = CType(resources.GetObject("RadioButtonFile2.TabIndex"), Integer)
        Me.RadioButtonFile2.Text = resources.GetString("RadioButtonFile2.Text")
        Me.RadioButtonFile2.TextAlign = CType(resources.GetObject("RadioButtonFile2.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.RadioButtonFile2, resources.GetString("RadioButtonFile2.ToolTip"))
        Me.RadioButtonFile2.Visible = CType(resources.GetObject("RadioButtonFile2.Visible"), Boolean)
        '
        'ButtonReset
        '
        Me.ButtonReset.AccessibleDescription = resources.GetString("ButtonReset.AccessibleDescription")
        Me.ButtonReset.AccessibleName = resources.GetString("ButtonReset.AccessibleName")
        Me.ButtonReset.Anchor = CType(resources.GetObject("ButtonReset.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonReset.BackgroundImage = CType(resources.GetObject("ButtonReset.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReset.Dock = CType(resources.GetObject("ButtonReset.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonReset.Enabled = CType(resources.GetObject("ButtonReset.Enabled"), Boolean)
        Me.ButtonReset.FlatStyle = CType(resources.GetObject("ButtonReset.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonReset.Font = CType(resources.GetObject("ButtonReset.Font"), System.Drawing.Font)
        Me.ButtonReset.Image = CType(resources.GetObject("ButtonReset.Image"), System.Drawing.Image)
        Me.ButtonReset.ImageAlign = CType(resources.GetObject("ButtonReset.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonReset.ImageIndex = CType(resources.GetObject("ButtonReset.ImageIndex"), Integer)
        Me.ButtonReset.ImeMode = CType(resources.GetObject("ButtonReset.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonReset.Location = CType(resources.GetObject("ButtonReset.Location"), System.Drawing.Point)
        Me.ButtonReset.Name = "ButtonReset"
        Me.ButtonReset.RightToLeft = CType(resources.GetObject("ButtonReset.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonReset.Size = CType(resources.GetObject("ButtonReset.Size"), System.Drawing.Size)
        Me.ButtonReset.TabIndex = CType(resources.GetObject("ButtonReset.TabIndex"), Integer)
        Me.ButtonReset.Text = resources.GetString("ButtonReset.Text")
        Me.ButtonReset.TextAlign = CType(resources.GetObject("ButtonReset.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonReset, resources.GetString("ButtonReset.ToolTip"))
        Me.ButtonReset.Visible = CType(resources.GetObject("ButtonReset.Visible"), Boolean)
        '
        'CheckBoxDublicate
        '
        Me.CheckBoxDublicate.AccessibleDescription = resources.GetString("CheckBoxDublicate.AccessibleDescription")
        Me.CheckBoxDublicate.AccessibleName = resources.GetString("CheckBoxDublicate.AccessibleName")
        Me.CheckBoxDublicate.Anchor = CType(resources.GetObject("CheckBoxDublicate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxDublicate.Appearance = CType(resources.GetObject("CheckBoxDublicate.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxDublicate.BackgroundImage = CType(resources.GetObject("CheckBoxDublicate.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxDublicate.CheckAlign = CType(resources.GetObject("CheckBoxDublicate.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxDublicate.Checked = True
        Me.CheckBoxDublicate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDublicate.Dock = CType(resources.GetObject("CheckBoxDublicate.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxDublicate.Enabled = CType(resources.GetObject("CheckBoxDublicate.Enabled"), Boolean)
        Me.CheckBoxDublicate.FlatStyle = CType(resources.GetObject("CheckBoxDublicate.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxDublicate.Font = CType(resources.GetObject("CheckBoxDublicate.Font"), System.Drawing.Font)
        Me.CheckBoxDublicate.Image = CType(resources.GetObject("CheckBoxDublicate.Image"), System.Drawing.Image)
        Me.CheckBoxDublicate.ImageAlign = CType(resources.GetObject("CheckBoxDublicate.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxDublicate.ImageIndex = CType(resources.GetObject("CheckBoxDublicate.ImageIndex"), Integer)
        Me.CheckBoxDublicate.ImeMode = CType(resources.GetObject("CheckBoxDublicate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxDublicate.Location = CType(resources.GetObject("CheckBoxDublicate.Location"), System.Drawing.Point)
        Me.CheckBoxDublicate.Name = "CheckBoxDublicate"
        Me.CheckBoxDublicate.RightToLeft = CType(resources.GetObject("CheckBoxDublicate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxDublicate.Size = CType(resources.GetObject("CheckBoxDublicate.Size"), System.Drawing.Size)
        Me.CheckBoxDublicate.TabIndex = CType(resources.GetObject("CheckBoxDublicate.TabIndex"), Integer)
        Me.CheckBoxDublicate.Text = resources.GetString("CheckBoxDublicate.Text")
        Me.CheckBoxDublicate.TextAlign = CType(resources.GetObject("CheckBoxDublicate.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.CheckBoxDublicate, resources.GetString("CheckBoxDublicate.ToolTip"))
        Me.CheckBoxDublicate.Visible = CType(resources.GetObject("CheckBoxDublicate.Visible"), Boolean)
        '
        'MappingTable
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.CheckBoxDublicate)
        Me.Controls.Add(Me.RadioButtonFile1)
        Me.Controls.Add(Me.RadioButtonFile2)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonReset)
        Me.Controls.Add(Me.ButtonSelectAll)
        Me.Controls.Add(Me.ButtonDown)
        Me.Controls.Add(Me.ButtonUp)
        Me.Controls.Add(Me.ListViewMapping)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "MappingTable"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ResumeLayout(False)

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
