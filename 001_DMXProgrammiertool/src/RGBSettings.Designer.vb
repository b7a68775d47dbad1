<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RGBSettings
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonSelectAll As System.Windows.Forms.Button
    Friend WithEvents ButtonRGB As System.Windows.Forms.Button
    Friend WithEvents ButtonMonochrome As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RGBSettings))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.ButtonSelectAll = New System.Windows.Forms.Button
        Me.ButtonRGB = New System.Windows.Forms.Button
        Me.ButtonMonochrome = New System.Windows.Forms.Button
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = resources.GetString("Panel1.AccessibleDescription")
        Me.Panel1.AccessibleName = resources.GetString("Panel1.AccessibleName")
        Me.Panel1.Anchor = CType(resources.GetObject("Panel1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = CType(resources.GetObject("Panel1.AutoScroll"), Boolean)
        Me.Panel1.AutoScrollMargin = CType(resources.GetObject("Panel1.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel1.AutoScrollMinSize = CType(resources.GetObject("Panel1.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Dock = CType(resources.GetObject("Panel1.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel1.Enabled = CType(resources.GetObject("Panel1.Enabled"), Boolean)
        Me.Panel1.Font = CType(resources.GetObject("Panel1.Font"), System.Drawing.Font)
        Me.Panel1.ImeMode = CType(resources.GetObject("Panel1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel1.Location = CType(resources.GetObject("Panel1.Location"), System.Drawing.Point)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = CType(resources.GetObject("Panel1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel1.Size = CType(resources.GetObject("Panel1.Size"), System.Drawing.Size)
        Me.Panel1.TabIndex = CType(resources.GetObject("Panel1.TabIndex"), Integer)
        Me.Panel1.TabStop = True
        Me.Panel1.Text = resources.GetString("Panel1.Text")
        Me.ToolTip.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        Me.Panel1.Visible = CType(resources.GetObject("Panel1.Visible"), Boolean)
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
        'ButtonRGB
        '
        Me.ButtonRGB.AccessibleDescription = resources.GetString("ButtonRGB.AccessibleDescription")
        Me.ButtonRGB.AccessibleName = resources.GetString("ButtonRGB.AccessibleName")
        Me.ButtonRGB.Anchor = CType(resources.GetObject("ButtonRGB.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonRGB.BackgroundImage = CType(resources.GetObject("ButtonRGB.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRGB.Dock = CType(resources.GetObject("ButtonRGB.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonRGB.Enabled = CType(resources.GetObject("ButtonRGB.Enabled"), Boolean)
        Me.ButtonRGB.FlatStyle = CType(resources.GetObject("ButtonRGB.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonRGB.Font = CType(resources.GetObject("ButtonRGB.Font"), System.Drawing.Font)
        Me.ButtonRGB.Image = CType(resources.GetObject("ButtonRGB.Image"), System.Drawing.Image)
        Me.ButtonRGB.ImageAlign = CType(resources.GetObject("ButtonRGB.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonRGB.ImageIndex = CType(resources.GetObject("ButtonRGB.ImageIndex"), Integer)
        Me.ButtonRGB.ImeMode = CType(resources.GetObject("ButtonRGB.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonRGB.Location = CType(resources.GetObject("ButtonRGB.Location"), System.Drawing.Point)
        Me.ButtonRGB.Name = "ButtonRGB"
        Me.ButtonRGB.RightToLeft = CType(resources.GetObject("ButtonRGB.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonRGB.Size = CType(resources.GetObject("ButtonRGB.Size"), System.Drawing.Size)
        Me.ButtonRGB.TabIndex = CType(resources.GetObject("ButtonRGB.TabIndex"), Integer)
        Me.ButtonRGB.Text = resources.GetString("ButtonRGB.Text")
        Me.ButtonRGB.TextAlign = CType(resources.GetObject("ButtonRGB.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonRGB, resources.GetString("ButtonRGB.ToolTip"))
        Me.ButtonRGB.Visible = CType(resources.GetObject("ButtonRGB.Visible"), Boolean)
        '
        'ButtonMonochrome
        '
        Me.ButtonMonochrome.AccessibleDescription = resources.GetString("ButtonMonochrome.AccessibleDescription")
        Me.ButtonMonochrome.AccessibleName = resources.GetString("ButtonMonochrome.AccessibleName")
        Me.ButtonMonochrome.Anchor = CType(resources.GetObject("ButtonMonochrome.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonMonochrome.BackgroundImage = CType(resources.GetObject("ButtonMonochrome.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMonochrome.Dock = CType(resources.GetObject("ButtonMonochrome.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonMonochrome.Enabled = CType(resources.GetObject("ButtonMonochrome.Enabled"), Boolean)
        Me.ButtonMonochrome.FlatStyle = CType(resources.GetObject("ButtonMonochrome.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonMonochrome.Font = CType(resources.GetObject("ButtonMonochrome.Font"), System.Drawing.Font)
        Me.ButtonMonochrome.Image = CType(resources.GetObject("ButtonMonochrome.Image"), System.Drawing.Image)
        Me.ButtonMonochrome.ImageAlign = CType(resources.GetObject("ButtonMonochrome.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonMonochrome.ImageIndex = CType(resources.GetObject("ButtonMonochrome.ImageIndex"), Integer)
        Me.ButtonMonochrome.ImeMode = CType(resources.GetObject("ButtonMonochrome.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonMonochrome.Location = CType(resources.GetObject("ButtonMonochrome.Location"), System.Drawing.Point)
        Me.ButtonMonochrome.Name = "ButtonMonochrome"
        Me.ButtonMonochrome.RightToLeft = CType(resources.GetObject("ButtonMonochrome.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonMonochrome.Size = CType(resources.GetObject("ButtonMonochrome.Size"), System.Drawing.Size)
        Me.ButtonMonochrome.TabIndex = CType(resources.GetObject("ButtonMonochrome.TabIndex"), Integer)
        Me.ButtonMonochrome.Text = resources.GetString("ButtonMonochrome.Text")
        Me.ButtonMonochrome.TextAlign = CType(resources.GetObject("ButtonMonochrome.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonMonochrome, resources.GetString("ButtonMonochrome.ToolTip"))
        Me.ButtonMonochrome.Visible = CType(resources.GetObject("ButtonMonochrome.Visible"), Boolean)
        '
        'ImageList
        '
        Me.ImageList.ImageSize = CType(resources.GetObject("ImageList.ImageSize"), System.Drawing.Size)
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'RGBSettings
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
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonMonochrome)
        Me.Controls.Add(Me.ButtonRGB)
        Me.Controls.Add(Me.ButtonSelectAll)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.Panel1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "RGBSettings"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ResumeLayout(False)

    End Sub

End Class
