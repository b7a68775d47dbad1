Partial Class Simulation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TimerFade As System.Windows.Forms.Timer
    Friend WithEvents ButtonGo As System.Windows.Forms.Button
    Friend WithEvents TimerHold As System.Windows.Forms.Timer
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonSlower As System.Windows.Forms.Button
    Friend WithEvents ButtonFaster As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelFade As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelHold As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Simulation))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TimerFade = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonGo = New System.Windows.Forms.Button
        Me.TimerHold = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.ButtonSlower = New System.Windows.Forms.Button
        Me.ButtonFaster = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelHold = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LabelFade = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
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
        'ButtonSlower
        '
        Me.ButtonSlower.AccessibleDescription = resources.GetString("ButtonSlower.AccessibleDescription")
        Me.ButtonSlower.AccessibleName = resources.GetString("ButtonSlower.AccessibleName")
        Me.ButtonSlower.Anchor = CType(resources.GetObject("ButtonSlower.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonSlower.BackgroundImage = CType(resources.GetObject("ButtonSlower.BackgroundImage"), System.Drawing.Image)
        Me.ButtonSlower.Dock = CType(resources.GetObject("ButtonSlower.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonSlower.Enabled = CType(resources.GetObject("ButtonSlower.Enabled"), Boolean)
        Me.ButtonSlower.FlatStyle = CType(resources.GetObject("ButtonSlower.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonSlower.Font = CType(resources.GetObject("ButtonSlower.Font"), System.Drawing.Font)
        Me.ButtonSlower.Image = CType(resources.GetObject("ButtonSlower.Image"), System.Drawing.Image)
        Me.ButtonSlower.ImageAlign = CType(resources.GetObject("ButtonSlower.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonSlower.ImageIndex = CType(resources.GetObject("ButtonSlower.ImageIndex"), Integer)
        Me.ButtonSlower.ImeMode = CType(resources.GetObject("ButtonSlower.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonSlower.Location = CType(resources.GetObject("ButtonSlower.Location"), System.Drawing.Point)
        Me.ButtonSlower.Name = "ButtonSlower"
        Me.ButtonSlower.RightToLeft = CType(resources.GetObject("ButtonSlower.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonSlower.Size = CType(resources.GetObject("ButtonSlower.Size"), System.Drawing.Size)
        Me.ButtonSlower.TabIndex = CType(resources.GetObject("ButtonSlower.TabIndex"), Integer)
        Me.ButtonSlower.Text = resources.GetString("ButtonSlower.Text")
        Me.ButtonSlower.TextAlign = CType(resources.GetObject("ButtonSlower.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonSlower.Visible = CType(resources.GetObject("ButtonSlower.Visible"), Boolean)
        '
        'ButtonFaster
        '
        Me.ButtonFaster.AccessibleDescription = resources.GetString("ButtonFaster.AccessibleDescription")
        Me.ButtonFaster.AccessibleName = resources.GetString("ButtonFaster.AccessibleName")
        Me.ButtonFaster.Anchor = CType(resources.GetObject("ButtonFaster.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonFaster.BackgroundImage = CType(resources.GetObject("ButtonFaster.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFaster.Dock = CType(resources.GetObject("ButtonFaster.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonFaster.Enabled = CType(resources.GetObject("ButtonFaster.Enabled"), Boolean)
        Me.ButtonFaster.FlatStyle = CType(resources.GetObject("ButtonFaster.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonFaster.Font = CType(resources.GetObject("ButtonFaster.Font"), System.Drawing.Font)
        Me.ButtonFaster.Image = CType(resources.GetObject("ButtonFaster.Image"), System.Drawing.Image)
        Me.ButtonFaster.ImageAlign = CType(resources.GetObject("ButtonFaster.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonFaster.ImageIndex = CType(resources.GetObject("ButtonFaster.ImageIndex"), Integer)
        Me.ButtonFaster.ImeMode = CType(resources.GetObject("ButtonFaster.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonFaster.Location = CType(resources.GetObject("ButtonFaster.Location"), System.Drawing.Point)
        Me.ButtonFaster.Name = "ButtonFaster"
        Me.ButtonFaster.RightToLeft = CType(resources.GetObject("ButtonFaster.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonFaster.Size = CType(resources.GetObject("ButtonFaster.Size"), System.Drawing.Size)
        Me.ButtonFaster.TabIndex = CType(resources.GetObject("ButtonFaster.TabIndex"), Integer)
        Me.ButtonFaster.Text = resources.GetString("ButtonFaster.Text")
        Me.ButtonFaster.TextAlign = CType(resources.GetObject("ButtonFaster.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonFaster.Visible = CType(resources.GetObject("ButtonFaster.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.LabelHold)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.LabelFade)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'LabelHold
        '
        Me.LabelHold.AccessibleDescription = resources.GetString("LabelHold.AccessibleDescription")
        Me.LabelHold.AccessibleName = resources.GetString("LabelHold.AccessibleName")
        Me.LabelHold.Anchor = CType(resources.GetObject("LabelHold.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelHold.AutoSize = CType(resources.GetObject("LabelHold.AutoSize"), Boolean)
        Me.LabelHold.Dock = CType(resources.GetObject("LabelHold.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelHold.Enabled = CType(resources.GetObject("LabelHold.Enabled"), Boolean)
        Me.LabelHold.Font = CType(resources.GetObject("LabelHold.Font"), System.Drawing.Font)
        Me.LabelHold.Image = CType(resources.GetObject("LabelHold.Image"), System.Drawing.Image)
        Me.LabelHold.ImageAlign = CType(resources.GetObject("LabelHold.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelHold.ImageIndex = CType(resources.GetObject("LabelHold.ImageIndex"), Integer)
        Me.LabelHold.ImeMode = CType(resources.GetObject("LabelHold.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelHold.Location = CType(resources.GetObject("LabelHold.Location"), System.Drawing.Point)
        Me.LabelHold.Name = "LabelHold"
        Me.LabelHold.RightToLeft = CType(resources.GetObject("LabelHold.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelHold.Size = CType(resources.GetObject("LabelHold.Size"), System.Drawing.Size)
        Me.LabelHold.TabIndex = CType(resources.GetObject("LabelHold.TabIndex"), Integer)
        Me.LabelHold.Text = resources.GetString("LabelHold.Text")
        Me.LabelHold.TextAlign = CType(resources.GetObject("LabelHold.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelHold.Visible = CType(resources.GetObject("LabelHold.Visible"), Boolean)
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
        'LabelFade
        '
        Me.LabelFade.AccessibleDescription = resources.GetString("LabelFade.AccessibleDescription")
        Me.LabelFade.AccessibleName = resources.GetString("LabelFade.AccessibleName")
        Me.LabelFade.Anchor = CType(resources.GetObject("LabelFade.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelFade.AutoSize = CType(resources.GetObject("LabelFade.AutoSize"), Boolean)
        Me.LabelFade.Dock = CType(resources.GetObject("LabelFade.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelFade.Enabled = CType(resources.GetObject("LabelFade.Enabled"), Boolean)
        Me.LabelFade.Font = CType(resources.GetObject("LabelFade.Font"), System.Drawing.Font)
        Me.LabelFade.Image = CType(resources.GetObject("LabelFade.Image"), System.Drawing.Image)
        Me.LabelFade.ImageAlign = CType(resources.GetObject("LabelFade.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelFade.ImageIndex = CType(resources.GetObject("LabelFade.ImageIndex"), Integer)
        Me.LabelFade.ImeMode = CType(resources.GetObject("LabelFade.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelFade.Location = CType(resources.GetObject("LabelFade.Location"), System.Drawing.Point)
        Me.LabelFade.Name = "LabelFade"
        Me.LabelFade.RightToLeft = CType(resources.GetObject("LabelFade.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelFade.Size = CType(resources.GetObject("LabelFade.Size"), System.Drawing.Size)
        Me.LabelFade.TabIndex = CType(resources.GetObject("LabelFade.TabIndex"), Integer)
        Me.LabelFade.Text = resources.GetString("LabelFade.Text")
        Me.LabelFade.TextAlign = CType(resources.GetObject("LabelFade.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelFade.Visible = CType(resources.GetObject("LabelFade.Visible"), Boolean)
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
        'Simulation
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonSlower)
        Me.Controls.Add(Me.ButtonFaster)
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
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
