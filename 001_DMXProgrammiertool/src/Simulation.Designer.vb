Partial Class Simulation
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents TimerHold As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents TimerFade As System.Windows.Forms.Timer
    Friend WithEvents ButtonGo As System.Windows.Forms.Button

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Simulation))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TimerFade = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonGo = New System.Windows.Forms.Button
        Me.TimerHold = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonClose = New System.Windows.Forms.Button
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
        Me.Panel1.Text = resources.GetString("Panel1.Text")
        Me.Panel1.Visible = CType(resources.GetObject("Panel1.Visible"), Boolean)
        '
        'TimerFade
        '
        Me.TimerFade.Interval = 25
        '
        'ButtonGo
        '
        Me.ButtonGo.AccessibleDescription = resources.GetString("ButtonGo.AccessibleDescription")
        Me.ButtonGo.AccessibleName = resources.GetString("ButtonGo.AccessibleName")
        Me.ButtonGo.Anchor = CType(resources.GetObject("ButtonGo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonGo.BackgroundImage = CType(resources.GetObject("ButtonGo.BackgroundImage"), System.Drawing.Image)
        Me.ButtonGo.Dock = CType(resources.GetObject("ButtonGo.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonGo.Enabled = CType(resources.GetObject("ButtonGo.Enabled"), Boolean)
        Me.ButtonGo.FlatStyle = CType(resources.GetObject("ButtonGo.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonGo.Font = CType(resources.GetObject("ButtonGo.Font"), System.Drawing.Font)
        Me.ButtonGo.Image = CType(resources.GetObject("ButtonGo.Image"), System.Drawing.Image)
        Me.ButtonGo.ImageAlign = CType(resources.GetObject("ButtonGo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonGo.ImageIndex = CType(resources.GetObject("ButtonGo.ImageIndex"), Integer)
        Me.ButtonGo.ImeMode = CType(resources.GetObject("ButtonGo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonGo.Location = CType(resources.GetObject("ButtonGo.Location"), System.Drawing.Point)
        Me.ButtonGo.Name = "ButtonGo"
        Me.ButtonGo.RightToLeft = CType(resources.GetObject("ButtonGo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonGo.Size = CType(resources.GetObject("ButtonGo.Size"), System.Drawing.Size)
        Me.ButtonGo.TabIndex = CType(resources.GetObject("ButtonGo.TabIndex"), Integer)
        Me.ButtonGo.Text = resources.GetString("ButtonGo.Text")
        Me.ButtonGo.TextAlign = CType(resources.GetObject("ButtonGo.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonGo.Visible = CType(resources.GetObject("ButtonGo.Visible"), Boolean)
        '
        'TimerHold
        '
        Me.TimerHold.Interval = 25
        '
        'ButtonClose
        '
        Me.ButtonClose.AccessibleDescription = resources.GetString("ButtonClose.AccessibleDescription")
        Me.ButtonClose.AccessibleName = resources.GetString("ButtonClose.AccessibleName")
        Me.ButtonClose.Anchor = CType(resources.GetObject("ButtonClose.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.BackgroundImage = CType(resources.GetObject("ButtonClose.BackgroundImage"), System.Drawing.Image)
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.OK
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
        Me.ButtonClose.Visible = CType(resources.GetObject("ButtonClose.Visible"), Boolean)
        '
        'Simulation
        '
        Me.AcceptButton = Me.ButtonGo
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ButtonGo)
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
        Me.Name = "Simulation"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
