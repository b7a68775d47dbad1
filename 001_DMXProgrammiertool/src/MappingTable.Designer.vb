Partial Class MappingTable
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ColumnHeaderHardwareChannel As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderMappedChannel As System.Windows.Forms.ColumnHeader

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ListViewMapping As System.Windows.Forms.ListView
    Friend WithEvents ButtonUp As System.Windows.Forms.Button
    Friend WithEvents ButtonDown As System.Windows.Forms.Button
    Friend WithEvents ButtonSelectAll As System.Windows.Forms.Button
    Friend WithEvents ButtonReset As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MappingTable))
        Me.ListViewMapping = New System.Windows.Forms.ListView
        Me.ColumnHeaderHardwareChannel = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeaderMappedChannel = New System.Windows.Forms.ColumnHeader
        Me.ButtonUp = New System.Windows.Forms.Button
        Me.ButtonDown = New System.Windows.Forms.Button
        Me.ButtonSelectAll = New System.Windows.Forms.Button
        Me.ButtonReset = New System.Windows.Forms.Button
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonClose = New System.Windows.Forms.Button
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
        'MappingTable
        '
        Me.AcceptButton = Me.ButtonClose
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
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

End Class
