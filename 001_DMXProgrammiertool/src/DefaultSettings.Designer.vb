Partial Class DefaultSettings
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPageRS232 As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPort As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents TabPageColors As System.Windows.Forms.TabPage
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents TextBoxSCSteps As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonRel As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAbs As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPageSettings As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSequences As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCuelists As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCues As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxChannels As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFileDate As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCLSteps As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSupercues As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDowneib As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxWarnings As System.Windows.Forms.CheckBox
    Friend WithEvents Groupbox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents TextBoxTimeBase As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DefaultSettings))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageColors = New System.Windows.Forms.TabPage
        Me.Groupbox2 = New System.Windows.Forms.GroupBox
        Me.CheckBoxWarnings = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButtonRel = New System.Windows.Forms.RadioButton
        Me.RadioButtonAbs = New System.Windows.Forms.RadioButton
        Me.TabPageRS232 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBoxBaudRate = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBoxPort = New System.Windows.Forms.ComboBox
        Me.TabPageSettings = New System.Windows.Forms.TabPage
        Me.TextBoxTimeBase = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.NumericUpDowneib = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBoxSCSteps = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxCLSteps = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBoxSupercues = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxSequences = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxCuelists = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxCues = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxChannels = New System.Windows.Forms.TextBox
        Me.TextBoxFileDate = New System.Windows.Forms.TextBox
        Me.TextBoxFileName = New System.Windows.Forms.TextBox
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPageColors.SuspendLayout()
        Me.Groupbox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPageRS232.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPageSettings.SuspendLayout()
        CType(Me.NumericUpDowneib, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = resources.GetString("TabControl1.AccessibleDescription")
        Me.TabControl1.AccessibleName = resources.GetString("TabControl1.AccessibleName")
        Me.TabControl1.Alignment = CType(resources.GetObject("TabControl1.Alignment"), System.Windows.Forms.TabAlignment)
        Me.TabControl1.Anchor = CType(resources.GetObject("TabControl1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = CType(resources.GetObject("TabControl1.Appearance"), System.Windows.Forms.TabAppearance)
        Me.TabControl1.BackgroundImage = CType(resources.GetObject("TabControl1.BackgroundImage"), System.Drawing.Image)
        Me.TabControl1.Controls.Add(Me.TabPageColors)
        Me.TabControl1.Controls.Add(Me.TabPageRS232)
        Me.TabControl1.Controls.Add(Me.TabPageSettings)
        Me.TabControl1.Dock = CType(resources.GetObject("TabControl1.Dock"), System.Windows.Forms.DockStyle)
        Me.TabControl1.Enabled = CType(resources.GetObject("TabControl1.Enabled"), Boolean)
        Me.TabControl1.Font = CType(resources.GetObject("TabControl1.Font"), System.Drawing.Font)
        Me.TabControl1.ImeMode = CType(resources.GetObject("TabControl1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabControl1.ItemSize = CType(resources.GetObject("TabControl1.ItemSize"), System.Drawing.Size)
        Me.TabControl1.Location = CType(resources.GetObject("TabControl1.Location"), System.Drawing.Point)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = CType(resources.GetObject("TabControl1.Padding"), System.Drawing.Point)
        Me.TabControl1.RightToLeft = CType(resources.GetObject("TabControl1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = CType(resources.GetObject("TabControl1.ShowToolTips"), Boolean)
        Me.TabControl1.Size = CType(resources.GetObject("TabControl1.Size"), System.Drawing.Size)
        Me.TabControl1.TabIndex = CType(resources.GetObject("TabControl1.TabIndex"), Integer)
        Me.TabControl1.Text = resources.GetString("TabControl1.Text")
        Me.ToolTip.SetToolTip(Me.TabControl1, resources.GetString("TabControl1.ToolTip"))
        Me.TabControl1.Visible = CType(resources.GetObject("TabControl1.Visible"), Boolean)
        '
        'TabPageColors
        '
        Me.TabPageColors.AccessibleDescription = resources.GetString("TabPageColors.AccessibleDescription")
        Me.TabPageColors.AccessibleName = resources.GetString("TabPageColors.AccessibleName")
        Me.TabPageColors.Anchor = CType(resources.GetObject("TabPageColors.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPageColors.AutoScroll = CType(resources.GetObject("TabPageColors.AutoScroll"), Boolean)
        Me.TabPageColors.AutoScrollMargin = CType(resources.GetObject("TabPageColors.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPageColors.AutoScrollMinSize = CType(resources.GetObject("TabPageColors.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPageColors.BackgroundImage = CType(resources.GetObject("TabPageColors.BackgroundImage"), System.Drawing.Image)
        Me.TabPageColors.Controls.Add(Me.Groupbox2)
        Me.TabPageColors.Controls.Add(Me.GroupBox1)
        Me.TabPageColors.Dock = CType(resources.GetObject("TabPageColors.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPageColors.Enabled = CType(resources.GetObject("TabPageColors.Enabled"), Boolean)
        Me.TabPageColors.Font = CType(resources.GetObject("TabPageColors.Font"), System.Drawing.Font)
        Me.TabPageColors.ImageIndex = CType(resources.GetObject("TabPageColors.ImageIndex"), Integer)
        Me.TabPageColors.ImeMode = CType(resources.GetObject("TabPageColors.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPageColors.Location = CType(resources.GetObject("TabPageColors.Location"), System.Drawing.Point)
        Me.TabPageColors.Name = "TabPageColors"
        Me.TabPageColors.RightToLeft = CType(resources.GetObject("TabPageColors.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPageColors.Size = CType(resources.GetObject("TabPageColors.Size"), System.Drawing.Size)
        Me.TabPageColors.TabIndex = CType(resources.GetObject("TabPageColors.TabIndex"), Integer)
        Me.TabPageColors.Text = resources.GetString("TabPageColors.Text")
        Me.ToolTip.SetToolTip(Me.TabPageColors, resources.GetString("TabPageColors.ToolTip"))
        Me.TabPageColors.ToolTipText = resources.GetString("TabPageColors.ToolTipText")
        Me.TabPageColors.Visible = CType(resources.GetObject("TabPageColors.Visible"), Boolean)
        '
        'Groupbox2
        '
        Me.Groupbox2.AccessibleDescription = resources.GetString("Groupbox2.AccessibleDescription")
        Me.Groupbox2.AccessibleName = resources.GetString("Groupbox2.AccessibleName")
        Me.Groupbox2.Anchor = CType(resources.GetObject("Groupbox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Groupbox2.BackgroundImage = CType(resources.GetObject("Groupbox2.BackgroundImage"), System.Drawing.Image)
        Me.Groupbox2.Controls.Add(Me.CheckBoxWarnings)
        Me.Groupbox2.Dock = CType(resources.GetObject("Groupbox2.Dock"), System.Windows.Forms.DockStyle)
        Me.Groupbox2.Enabled = CType(resources.GetObject("Groupbox2.Enabled"), Boolean)
        Me.Groupbox2.Font = CType(resources.GetObject("Groupbox2.Font"), System.Drawing.Font)
        Me.Groupbox2.ImeMode = CType(resources.GetObject("Groupbox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Groupbox2.Location = CType(resources.GetObject("Groupbox2.Location"), System.Drawing.Point)
        Me.Groupbox2.Name = "Groupbox2"
        Me.Groupbox2.RightToLeft = CType(resources.GetObject("Groupbox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Groupbox2.Size = CType(resources.GetObject("Groupbox2.Size"), System.Drawing.Size)
        Me.Groupbox2.TabIndex = CType(resources.GetObject("Groupbox2.TabIndex"), Integer)
        Me.Groupbox2.TabStop = False
        Me.Groupbox2.Text = resources.GetString("Groupbox2.Text")
        Me.ToolTip.SetToolTip(Me.Groupbox2, resources.GetString("Groupbox2.ToolTip"))
        Me.Groupbox2.Visible = CType(resources.GetObject("Groupbox2.Visible"), Boolean)
        '
        'CheckBoxWarnings
        '
        Me.CheckBoxWarnings.AccessibleDescription = resources.GetString("CheckBoxWarnings.AccessibleDescription")
        Me.CheckBoxWarnings.AccessibleName = resources.GetString("CheckBoxWarnings.AccessibleName")
        Me.CheckBoxWarnings.Anchor = CType(resources.GetObject("CheckBoxWarnings.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxWarnings.Appearance = CType(resources.GetObject("CheckBoxWarnings.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxWarnings.BackgroundImage = CType(resources.GetObject("CheckBoxWarnings.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxWarnings.CheckAlign = CType(resources.GetObject("CheckBoxWarnings.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxWarnings.Dock = CType(resources.GetObject("CheckBoxWarnings.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxWarnings.Enabled = CType(resources.GetObject("CheckBoxWarnings.Enabled"), Boolean)
        Me.CheckBoxWarnings.FlatStyle = CType(resources.GetObject("CheckBoxWarnings.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxWarnings.Font = CType(resources.GetObject("CheckBoxWarnings.Font"), System.Drawing.Font)
        Me.CheckBoxWarnings.Image = CType(resources.GetObject("CheckBoxWarnings.Image"), System.Drawing.Image)
        Me.CheckBoxWarnings.ImageAlign = CType(resources.GetObject("CheckBoxWarnings.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxWarnings.ImageIndex = CType(resources.GetObject("CheckBoxWarnings.ImageIndex"), Integer)
        Me.CheckBoxWarnings.ImeMode = CType(resources.GetObject("CheckBoxWarnings.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxWarnings.Location = CType(resources.GetObject("CheckBoxWarnings.Location"), System.Drawing.Point)
        Me.CheckBoxWarnings.Name = "CheckBoxWarnings"
        Me.CheckBoxWarnings.RightToLeft = CType(resources.GetObject("CheckBoxWarnings.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxWarnings.Size = CType(resources.GetObject("CheckBoxWarnings.Size"), System.Drawing.Size)
        Me.CheckBoxWarnings.TabIndex = CType(resources.GetObject("CheckBoxWarnings.TabIndex"), Integer)
        Me.CheckBoxWarnings.Text = resources.GetString("CheckBoxWarnings.Text")
        Me.CheckBoxWarnings.TextAlign = CType(resources.GetObject("CheckBoxWarnings.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.CheckBoxWarnings, resources.GetString("CheckBoxWarnings.ToolTip"))
        Me.CheckBoxWarnings.Visible = CType(resources.GetObject("CheckBoxWarnings.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.RadioButtonRel)
        Me.GroupBox1.Controls.Add(Me.RadioButtonAbs)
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
        Me.ToolTip.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'RadioButtonRel
        '
        Me.RadioButtonRel.AccessibleDescription = resources.GetString("RadioButtonRel.AccessibleDescription")
        Me.RadioButtonRel.AccessibleName = resources.GetString("RadioButtonRel.AccessibleName")
        Me.RadioButtonRel.Anchor = CType(resources.GetObject("RadioButtonRel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonRel.Appearance = CType(resources.GetObject("RadioButtonRel.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButtonRel.BackgroundImage = CType(resources.GetObject("RadioButtonRel.BackgroundImage"), System.Drawing.Image)
        Me.RadioButtonRel.CheckAlign = CType(resources.GetObject("RadioButtonRel.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonRel.Dock = CType(resources.GetObject("RadioButtonRel.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButtonRel.Enabled = CType(resources.GetObject("RadioButtonRel.Enabled"), Boolean)
        Me.RadioButtonRel.FlatStyle = CType(resources.GetObject("RadioButtonRel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonRel.Font = CType(resources.GetObject("RadioButtonRel.Font"), System.Drawing.Font)
        Me.RadioButtonRel.Image = CType(resources.GetObject("RadioButtonRel.Image"), System.Drawing.Image)
        Me.RadioButtonRel.ImageAlign = CType(resources.GetObject("RadioButtonRel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonRel.ImageIndex = CType(resources.GetObject("RadioButtonRel.ImageIndex"), Integer)
        Me.RadioButtonRel.ImeMode = CType(resources.GetObject("RadioButtonRel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButtonRel.Location = CType(resources.GetObject("RadioButtonRel.Location"), System.Drawing.Point)
        Me.RadioButtonRel.Name = "RadioButtonRel"
        Me.RadioButtonRel.RightToLeft = CType(resources.GetObject("RadioButtonRel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RadioButtonRel.Size = CType(resources.GetObject("RadioButtonRel.Size"), System.Drawing.Size)
        Me.RadioButtonRel.TabIndex = CType(resources.GetObject("RadioButtonRel.TabIndex"), Integer)
        Me.RadioButtonRel.TabStop = True
        Me.RadioButtonRel.Text = resources.GetString("RadioButtonRel.Text")
        Me.RadioButtonRel.TextAlign = CType(resources.GetObject("RadioButtonRel.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.RadioButtonRel, resources.GetString("RadioButtonRel.ToolTip"))
        Me.RadioButtonRel.Visible = CType(resources.GetObject("RadioButtonRel.Visible"), Boolean)
        '
        'RadioButtonAbs
        '
        Me.RadioButtonAbs.AccessibleDescription = resources.GetString("RadioButtonAbs.AccessibleDescription")
        Me.RadioButtonAbs.AccessibleName = resources.GetString("RadioButtonAbs.AccessibleName")
        Me.RadioButtonAbs.Anchor = CType(resources.GetObject("RadioButtonAbs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonAbs.Appearance = CType(resources.GetObject("RadioButtonAbs.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButtonAbs.BackgroundImage = CType(resources.GetObject("RadioButtonAbs.BackgroundImage"), System.Drawing.Image)
        Me.RadioButtonAbs.CheckAlign = CType(resources.GetObject("RadioButtonAbs.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonAbs.Dock = CType(resources.GetObject("RadioButtonAbs.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButtonAbs.Enabled = CType(resources.GetObject("RadioButtonAbs.Enabled"), Boolean)
        Me.RadioButtonAbs.FlatStyle = CType(resources.GetObject("RadioButtonAbs.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonAbs.Font = CType(resources.GetObject("RadioButtonAbs.Font"), System.Drawing.Font)
        Me.RadioButtonAbs.Image = CType(resources.GetObject("RadioButtonAbs.Image"), System.Drawing.Image)
        Me.RadioButtonAbs.ImageAlign = CType(resources.GetObject("RadioButtonAbs.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonAbs.ImageIndex = CType(resources.GetObject("RadioButtonAbs.ImageIndex"), Integer)
        Me.RadioButtonAbs.ImeMode = CType(resources.GetObject("RadioButtonAbs.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButtonAbs.Location = CType(resources.GetObject("RadioButtonAbs.Location"), System.Drawing.Point)
        Me.RadioButtonAbs.Name = "RadioButtonAbs"
        Me.RadioButtonAbs.RightToLeft = CType(resources.GetObject("RadioButtonAbs.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RadioButtonAbs.Size = CType(resources.GetObject("RadioButtonAbs.Size"), System.Drawing.Size)
        Me.RadioButtonAbs.TabIndex = CType(resources.GetObject("RadioButtonAbs.TabIndex"), Integer)
        Me.RadioButtonAbs.TabStop = True
        Me.RadioButtonAbs.Text = resources.GetString("RadioButtonAbs.Text")
        Me.RadioButtonAbs.TextAlign = CType(resources.GetObject("RadioButtonAbs.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.RadioButtonAbs, resources.GetString("RadioButtonAbs.ToolTip"))
        Me.RadioButtonAbs.Visible = CType(resources.GetObject("RadioButtonAbs.Visible"), Boolean)
        '
        'TabPageRS232
        '
        Me.TabPageRS232.AccessibleDescription = resources.GetString("TabPageRS232.AccessibleDescription")
        Me.TabPageRS232.AccessibleName = resources.GetString("TabPageRS232.AccessibleName")
        Me.TabPageRS232.Anchor = CType(resources.GetObject("TabPageRS232.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPageRS232.AutoScroll = CType(resources.GetObject("TabPageRS232.AutoScroll"), Boolean)
        Me.TabPageRS232.AutoScrollMargin = CType(resources.GetObject("TabPageRS232.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPageRS232.AutoScrollMinSize = CType(resources.GetObject("TabPageRS232.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPageRS232.BackgroundImage = CType(resources.GetObject("TabPageRS232.BackgroundImage"), System.Drawing.Image)
        Me.TabPageRS232.Controls.Add(Me.GroupBox3)
        Me.TabPageRS232.Dock = CType(resources.GetObject("TabPageRS232.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPageRS232.Enabled = CType(resources.GetObject("TabPageRS232.Enabled"), Boolean)
        Me.TabPageRS232.Font = CType(resources.GetObject("TabPageRS232.Font"), System.Drawing.Font)
        Me.TabPageRS232.ImageIndex = CType(resources.GetObject("TabPageRS232.ImageIndex"), Integer)
        Me.TabPageRS232.ImeMode = CType(resources.GetObject("TabPageRS232.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPageRS232.Location = CType(resources.GetObject("TabPageRS232.Location"), System.Drawing.Point)
        Me.TabPageRS232.Name = "TabPageRS232"
        Me.TabPageRS232.RightToLeft = CType(resources.GetObject("TabPageRS232.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPageRS232.Size = CType(resources.GetObject("TabPageRS232.Size"), System.Drawing.Size)
        Me.TabPageRS232.TabIndex = CType(resources.GetObject("TabPageRS232.TabIndex"), Integer)
        Me.TabPageRS232.Text = resources.GetString("TabPageRS232.Text")
        Me.ToolTip.SetToolTip(Me.TabPageRS232, resources.GetString("TabPageRS232.ToolTip"))
        Me.TabPageRS232.ToolTipText = resources.GetString("TabPageRS232.ToolTipText")
        Me.TabPageRS232.Visible = CType(resources.GetObject("TabPageRS232.Visible"), Boolean)
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = resources.GetString("GroupBox3.AccessibleDescription")
        Me.GroupBox3.AccessibleName = resources.GetString("GroupBox3.AccessibleName")
        Me.GroupBox3.Anchor = CType(resources.GetObject("GroupBox3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackgroundImage = CType(resources.GetObject("GroupBox3.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.ComboBoxBaudRate)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.ComboBoxPort)
        Me.GroupBox3.Dock = CType(resources.GetObject("GroupBox3.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox3.Enabled = CType(resources.GetObject("GroupBox3.Enabled"), Boolean)
        Me.GroupBox3.Font = CType(resources.GetObject("GroupBox3.Font"), System.Drawing.Font)
        Me.GroupBox3.ImeMode = CType(resources.GetObject("GroupBox3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox3.Location = CType(resources.GetObject("GroupBox3.Location"), System.Drawing.Point)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = CType(resources.GetObject("GroupBox3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox3.Size = CType(resources.GetObject("GroupBox3.Size"), System.Drawing.Size)
        Me.GroupBox3.TabIndex = CType(resources.GetObject("GroupBox3.TabIndex"), Integer)
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = resources.GetString("GroupBox3.Text")
        Me.ToolTip.SetToolTip(Me.GroupBox3, resources.GetString("GroupBox3.ToolTip"))
        Me.GroupBox3.Visible = CType(resources.GetObject("GroupBox3.Visible"), Boolean)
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
        Me.ToolTip.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
        '
        'ComboBoxBaudRate
        '
        Me.ComboBoxBaudRate.AccessibleDescription = resources.GetString("ComboBoxBaudRate.AccessibleDescription")
        Me.ComboBoxBaudRate.AccessibleName = resources.GetString("ComboBoxBaudRate.AccessibleName")
        Me.ComboBoxBaudRate.Anchor = CType(resources.GetObject("ComboBoxBaudRate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBaudRate.BackgroundImage = CType(resources.GetObject("ComboBoxBaudRate.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxBaudRate.Dock = CType(resources.GetObject("ComboBoxBaudRate.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxBaudRate.Enabled = CType(resources.GetObject("ComboBoxBaudRate.Enabled"), Boolean)
        Me.ComboBoxBaudRate.Font = CType(resources.GetObject("ComboBoxBaudRate.Font"), System.Drawing.Font)
        Me.ComboBoxBaudRate.ImeMode = CType(resources.GetObject("ComboBoxBaudRate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxBaudRate.IntegralHeight = CType(resources.GetObject("ComboBoxBaudRate.IntegralHeight"), Boolean)
        Me.ComboBoxBaudRate.ItemHeight = CType(resources.GetObject("ComboBoxBaudRate.ItemHeight"), Integer)
        Me.ComboBoxBaudRate.Items.AddRange(New Object() {resources.GetString("ComboBoxBaudRate.Items"), resources.GetString("ComboBoxBaudRate.Items1"), resources.GetString("ComboBoxBaudRate.Items2"), resources.GetString("ComboBoxBaudRate.Items3"), resources.GetString("ComboBoxBaudRate.Items4"), resources.GetString("ComboBoxBaudRate.Items5"), resources.GetString("ComboBoxBaudRate.Items6"), resources.GetString("ComboBoxBaudRate.Items7")})
        Me.ComboBoxBaudRate.Location = CType(resources.GetObject("ComboBoxBaudRate.Location"), System.Drawing.Point)
        Me.ComboBoxBaudRate.MaxDropDownItems = CType(resources.GetObject("ComboBoxBaudRate.MaxDropDownItems"), Integer)
        Me.ComboBoxBaudRate.MaxLength = CType(resources.GetObject("ComboBoxBaudRate.MaxLength"), Integer)
        Me.ComboBoxBaudRate.Name = "ComboBoxBaudRate"
        Me.ComboBoxBaudRate.RightToLeft = CType(resources.GetObject("ComboBoxBaudRate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxBaudRate.Size = CType(resources.GetObject("ComboBoxBaudRate.Size"), System.Drawing.Size)
        Me.ComboBoxBaudRate.TabIndex = CType(resources.GetObject("ComboBoxBaudRate.TabIndex"), Integer)
        Me.ComboBoxBaudRate.Text = resources.GetString("ComboBoxBaudRate.Text")
        Me.ToolTip.SetToolTip(Me.ComboBoxBaudRate, resources.GetString("ComboBoxBaudRate.ToolTip"))
        Me.ComboBoxBaudRate.Visible = CType(resources.GetObject("ComboBoxBaudRate.Visible"), Boolean)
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
        Me.ToolTip.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
        '
        'ComboBoxPort
        '
        Me.ComboBoxPort.AccessibleDescription = resources.GetString("ComboBoxPort.AccessibleDescription")
        Me.ComboBoxPort.AccessibleName = resources.GetString("ComboBoxPort.AccessibleName")
        Me.ComboBoxPort.Anchor = CType(resources.GetObject("ComboBoxPort.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxPort.BackgroundImage = CType(resources.GetObject("ComboBoxPort.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxPort.Dock = CType(resources.GetObject("ComboBoxPort.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxPort.Enabled = CType(resources.GetObject("ComboBoxPort.Enabled"), Boolean)
        Me.ComboBoxPort.Font = CType(resources.GetObject("ComboBoxPort.Font"), System.Drawing.Font)
        Me.ComboBoxPort.ImeMode = CType(resources.GetObject("ComboBoxPort.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxPort.IntegralHeight = CType(resources.GetObject("ComboBoxPort.IntegralHeight"), Boolean)
        Me.ComboBoxPort.ItemHeight = CType(resources.GetObject("ComboBoxPort.ItemHeight"), Integer)
        Me.ComboBoxPort.Items.AddRange(New Object() {resources.GetString("ComboBoxPort.Items"), resources.GetString("ComboBoxPort.Items1"), resources.GetString("ComboBoxPort.Items2"), resources.GetString("ComboBoxPort.Items3")})
        Me.ComboBoxPort.Location = CType(resources.GetObject("ComboBoxPort.Location"), System.Drawing.Point)
        Me.ComboBoxPort.MaxDropDownItems = CType(resources.GetObject("ComboBoxPort.MaxDropDownItems"), Integer)
        Me.ComboBoxPort.MaxLength = CType(resources.GetObject("ComboBoxPort.MaxLength"), Integer)
        Me.ComboBoxPort.Name = "ComboBoxPort"
        Me.ComboBoxPort.RightToLeft = CType(resources.GetObject("ComboBoxPort.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxPort.Size = CType(resources.GetObject("ComboBoxPort.Size"), System.Drawing.Size)
        Me.ComboBoxPort.TabIndex = CType(resources.GetObject("ComboBoxPort.TabIndex"), Integer)
        Me.ComboBoxPort.Text = resources.GetString("ComboBoxPort.Text")
        Me.ToolTip.SetToolTip(Me.ComboBoxPort, resources.GetString("ComboBoxPort.ToolTip"))
        Me.ComboBoxPort.Visible = CType(resources.GetObject("ComboBoxPort.Visible"), Boolean)
        '
        'TabPageSettings
        '
        Me.TabPageSettings.AccessibleDescription = resources.GetString("TabPageSettings.AccessibleDescription")
        Me.TabPageSettings.AccessibleName = resources.GetString("TabPageSettings.AccessibleName")
        Me.TabPageSettings.Anchor = CType(resources.GetObject("TabPageSettings.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPageSettings.AutoScroll = CType(resources.GetObject("TabPageSettings.AutoScroll"), Boolean)
        Me.TabPageSettings.AutoScrollMargin = CType(resources.GetObject("TabPageSettings.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPageSettings.AutoScrollMinSize = CType(resources.GetObject("TabPageSettings.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPageSettings.BackgroundImage = CType(resources.GetObject("TabPageSettings.BackgroundImage"), System.Drawing.Image)
        Me.TabPageSettings.Controls.Add(Me.TextBoxTimeBase)
        Me.TabPageSettings.Controls.Add(Me.Label13)
        Me.TabPageSettings.Controls.Add(Me.NumericUpDowneib)
        Me.TabPageSettings.Controls.Add(Me.Label12)
        Me.TabPageSettings.Controls.Add(Me.Label11)
        Me.TabPageSettings.Controls.Add(Me.TextBoxSCSteps)
        Me.TabPageSettings.Controls.Add(Me.Label10)
        Me.TabPageSettings.Controls.Add(Me.TextBoxCLSteps)
        Me.TabPageSettings.Controls.Add(Me.Label9)
        Me.TabPageSettings.Controls.Add(Me.TextBoxSupercues)
        Me.TabPageSettings.Controls.Add(Me.Label8)
        Me.TabPageSettings.Controls.Add(Me.TextBoxSequences)
        Me.TabPageSettings.Controls.Add(Me.Label7)
        Me.TabPageSettings.Controls.Add(Me.TextBoxCuelists)
        Me.TabPageSettings.Controls.Add(Me.Label4)
        Me.TabPageSettings.Controls.Add(Me.TextBoxCues)
        Me.TabPageSettings.Controls.Add(Me.Label3)
        Me.TabPageSettings.Controls.Add(Me.Label2)
        Me.TabPageSettings.Controls.Add(Me.Label1)
        Me.TabPageSettings.Controls.Add(Me.TextBoxChannels)
        Me.TabPageSettings.Controls.Add(Me.TextBoxFileDate)
        Me.TabPageSettings.Controls.Add(Me.TextBoxFileName)
        Me.TabPageSettings.Dock = CType(resources.GetObject("TabPageSettings.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPageSettings.Enabled = CType(resources.GetObject("TabPageSettings.Enabled"), Boolean)
        Me.TabPageSettings.Font = CType(resources.GetObject("TabPageSettings.Font"), System.Drawing.Font)
        Me.TabPageSettings.ImageIndex = CType(resources.GetObject("TabPageSettings.ImageIndex"), Integer)
        Me.TabPageSettings.ImeMode = CType(resources.GetObject("TabPageSettings.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPageSettings.Location = CType(resources.GetObject("TabPageSettings.Location"), System.Drawing.Point)
        Me.TabPageSettings.Name = "TabPageSettings"
        Me.TabPageSettings.RightToLeft = CType(resources.GetObject("TabPageSettings.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPageSettings.Size = CType(resources.GetObject("TabPageSettings.Size"), System.Drawing.Size)
        Me.TabPageSettings.TabIndex = CType(resources.GetObject("TabPageSettings.TabIndex"), Integer)
        Me.TabPageSettings.Text = resources.GetString("TabPageSettings.Text")
        Me.ToolTip.SetToolTip(Me.TabPageSettings, resources.GetString("TabPageSettings.ToolTip"))
        Me.TabPageSettings.ToolTipText = resources.GetString("TabPageSettings.ToolTipText")
        Me.TabPageSettings.Visible = CType(resources.GetObject("TabPageSettings.Visible"), Boolean)
        '
        'TextBoxTimeBase
        '
        Me.TextBoxTimeBase.AccessibleDescription = resources.GetString("TextBoxTimeBase.AccessibleDescription")
        Me.TextBoxTimeBase.AccessibleName = resources.GetString("TextBoxTimeBase.AccessibleName")
        Me.TextBoxTimeBase.Anchor = CType(resources.GetObject("TextBoxTimeBase.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTimeBase.AutoSize = CType(resources.GetObject("TextBoxTimeBase.AutoSize"), Boolean)
        Me.TextBoxTimeBase.BackgroundImage = CType(resources.GetObject("TextBoxTimeBase.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxTimeBase.Dock = CType(resources.GetObject("TextBoxTimeBase.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxTimeBase.Enabled = CType(resources.GetObject("TextBoxTimeBase.Enabled"), Boolean)
        Me.TextBoxTimeBase.Font = CType(resources.GetObject("TextBoxTimeBase.Font"), System.Drawing.Font)
        Me.TextBoxTimeBase.ImeMode = CType(resources.GetObject("TextBoxTimeBase.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxTimeBase.Location = CType(resources.GetObject("TextBoxTimeBase.Location"), System.Drawing.Point)
        Me.TextBoxTimeBase.MaxLength = CType(resources.GetObject("TextBoxTimeBase.MaxLength"), Integer)
        Me.TextBoxTimeBase.Multiline = CType(resources.GetObject("TextBoxTimeBase.Multiline"), Boolean)
        Me.TextBoxTimeBase.Name = "TextBoxTimeBase"
        Me.TextBoxTimeBase.PasswordChar = CType(resources.GetObject("TextBoxTimeBase.PasswordChar"), Char)
        Me.TextBoxTimeBase.ReadOnly = True
        Me.TextBoxTimeBase.RightToLeft = CType(resources.GetObject("TextBoxTimeBase.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxTimeBase.ScrollBars = CType(resources.GetObject("TextBoxTimeBase.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxTimeBase.Size = CType(resources.GetObject("TextBoxTimeBase.Size"), System.Drawing.Size)
        Me.TextBoxTimeBase.TabIndex = CType(resources.GetObject("TextBoxTimeBase.TabIndex"), Integer)
        Me.TextBoxTimeBase.TabStop = False
        Me.TextBoxTimeBase.Text = resources.GetString("TextBoxTimeBase.Text")
        Me.TextBoxTimeBase.TextAlign = CType(resources.GetObject("TextBoxTimeBase.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip.SetToolTip(Me.TextBoxTimeBase, resources.GetString("TextBoxTimeBase.ToolTip"))
        Me.TextBoxTimeBase.Visible = CType(resources.GetObject("TextBoxTimeBase.Visible"), Boolean)
        Me.TextBoxTimeBase.WordWrap = CType(resources.GetObject("TextBoxTimeBase.WordWrap"), Boolean)
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = resources.GetString("Label13.AccessibleDescription")
        Me.Label13.AccessibleName = resources.GetString("Label13.AccessibleName")
        Me.Label13.Anchor = CType(resources.GetObject("Label13.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = CType(resources.GetObject("Label13.AutoSize"), Boolean)
        Me.Label13.Dock = CType(resources.GetObject("Label13.Dock"), System.Windows.Forms.DockStyle)
        Me.Label13.Enabled = CType(resources.GetObject("Label13.Enabled"), Boolean)
        Me.Label13.Font = CType(resources.GetObject("Label13.Font"), System.Drawing.Font)
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.ImageAlign = CType(resources.GetObject("Label13.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label13.ImageIndex = CType(resources.GetObject("Label13.ImageIndex"), Integer)
        Me.Label13.ImeMode = CType(resources.GetObject("Label13.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.Point)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = CType(resources.GetObject("Label13.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label13.Size = CType(resources.GetObject("Label13.Size"), System.Drawing.Size)
        Me.Label13.TabIndex = CType(resources.GetObject("Label13.TabIndex"), Integer)
        Me.Label13.Text = resources.GetString("Label13.Text")
        Me.Label13.TextAlign = CType(resources.GetObject("Label13.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        Me.Label13.Visible = CType(resources.GetObject("Label13.Visible"), Boolean)
        '
        'NumericUpDowneib
        '
        Me.NumericUpDowneib.AccessibleDescription = resources.GetString("NumericUpDowneib.AccessibleDescription")
        Me.NumericUpDowneib.AccessibleName = resources.GetString("NumericUpDowneib.AccessibleName")
        Me.NumericUpDowneib.Anchor = CType(resources.GetObject("NumericUpDowneib.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDowneib.Dock = CType(resources.GetObject("NumericUpDowneib.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDowneib.Enabled = CType(resources.GetObject("NumericUpDowneib.Enabled"), Boolean)
        Me.NumericUpDowneib.Font = CType(resources.GetObject("NumericUpDowneib.Font"), System.Drawing.Font)
        Me.NumericUpDowneib.ImeMode = CType(resources.GetObject("NumericUpDowneib.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDowneib.Location = CType(resources.GetObject("NumericUpDowneib.Location"), System.Drawing.Point)
        Me.NumericUpDowneib.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDowneib.Name = "NumericUpDowneib"
        Me.NumericUpDowneib.RightToLeft = CType(resources.GetObject("NumericUpDowneib.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDowneib.Size = CType(resources.GetObject("NumericUpDowneib.Size"), System.Drawing.Size)
        Me.NumericUpDowneib.TabIndex = CType(resources.GetObject("NumericUpDowneib.TabIndex"), Integer)
        Me.NumericUpDowneib.TextAlign = CType(resources.GetObject("NumericUpDowneib.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDowneib.ThousandsSeparator = CType(resources.GetObject("NumericUpDowneib.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDowneib, resources.GetString("NumericUpDowneib.ToolTip"))
        Me.NumericUpDowneib.UpDownAlign = CType(resources.GetObject("NumericUpDowneib.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDowneib.Visible = CType(resources.GetObject("NumericUpDowneib.Visible"), Boolean)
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
        Me.ToolTip.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        Me.Label12.Visible = CType(resources.GetObject("Label12.Visible"), Boolean)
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
        Me.ToolTip.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        Me.Label11.Visible = CType(resources.GetObject("Label11.Visible"), Boolean)
        '
        'TextBoxSCSteps
        '
        Me.TextBoxSCSteps.AccessibleDescription = resources.GetString("TextBoxSCSteps.AccessibleDescription")
        Me.TextBoxSCSteps.AccessibleName = resources.GetString("TextBoxSCSteps.AccessibleName")
        Me.TextBoxSCSteps.Anchor = CType(resources.GetObject("TextBoxSCSteps.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSCSteps.AutoSize = CType(resources.GetObject("TextBoxSCSteps.AutoSize"), Boolean)
        Me.TextBoxSCSteps.BackgroundImage = CType(resources.GetObject("TextBoxSCSteps.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxSCSteps.Dock = CType(resources.GetObject("TextBoxSCSteps.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxSCSteps.Enabled = CType(resources.GetObject("TextBoxSCSteps.Enabled"), Boolean)
        Me.TextBoxSCSteps.Font = CType(resources.GetObject("TextBoxSCSteps.Font"), System.Drawing.Font)
        Me.TextBoxSCSteps.ImeMode = CType(resources.GetObject("TextBoxSCSteps.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxSCSteps.Location = CType(resources.GetObject("TextBoxSCSteps.Location"), System.Drawing.Point)
        Me.TextBoxSCSteps.MaxLength = CType(resources.GetObject("TextBoxSCSteps.MaxLength"), Integer)
        Me.TextBoxSCSteps.Multiline = CType(resources.GetObject("TextBoxSCSteps.Multiline"), Boolean)
        Me.TextBoxSCSteps.Name = "TextBoxSCSteps"
        Me.TextBoxSCSteps.PasswordChar = CType(resources.GetObject("TextBoxSCSteps.PasswordChar"), Char)
        Me.TextBoxSCSteps.ReadOnly = True
        Me.TextBoxSCSteps.RightToLeft = CType(resources.GetObject("TextBoxSCSteps.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxSCSteps.ScrollBars = CType(resources.GetObject("TextBoxSCSteps.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxSCSteps.Size = CType(resources.GetObject("TextBoxSCSteps.Size"), System.Drawing.Size)
        Me.TextBoxSCSteps.TabIndex = CType(resources.GetObject("TextBoxSCSteps.TabIndex"), Integer)
        Me.TextBoxSCSteps.TabStop = False
        Me.TextBoxSCSteps.Text = resources.GetString("TextBoxSCSteps.Text")
        Me.TextBoxSCSteps.TextAlign = CType(resources.GetObject("TextBoxSCSteps.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip.SetToolTip(Me.TextBoxSCSteps, resources.GetString("TextBoxSCSteps.ToolTip"))
        Me.TextBoxSCSteps.Visible = CType(resources.GetObject("TextBoxSCSteps.Visible"), Boolean)
        Me.TextBoxSCSteps.WordWrap = CType(resources.GetObject("TextBoxSCSteps.WordWrap"), Boolean)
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
        Me.ToolTip.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
        Me.Label10.Visible = CType(resources.GetObject("Label10.Visible"), Boolean)
        '
        'TextBoxCLSteps
        '
        Me.TextBoxCLSteps.AccessibleDescription = resources.GetString("TextBoxCLSteps.AccessibleDescription")
        Me.TextBoxCLSteps.AccessibleName = resources.GetString("TextBoxCLSteps.AccessibleName")
        Me.TextBoxCLSteps.Anchor = CType(resources.GetObject("TextBoxCLSteps.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCLSteps.AutoSize = CType(resources.GetObject("TextBoxCLSteps.AutoSize"), Boolean)
        Me.TextBoxCLSteps.BackgroundImage = CType(resources.GetObject("TextBoxCLSteps.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxCLSteps.Dock = CType(resources.GetObject("TextBoxCLSteps.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxCLSteps.Enabled = CType(resources.GetObject("TextBoxCLSteps.Enabled"), Boolean)
        Me.TextBoxCLSteps.Font = CType(resources.GetObject("TextBoxCLSteps.Font"), System.Drawing.Font)
        Me.TextBoxCLSteps.ImeMode = CType(resources.GetObject("TextBoxCLSteps.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxCLSteps.Location = CType(resources.GetObject("TextBoxCLSteps.Location"), System.Drawing.Point)
        Me.TextBoxCLSteps.MaxLength = CType(resources.GetObject("TextBoxCLSteps.MaxLength"), Integer)
        Me.TextBoxCLSteps.Multiline = CType(resources.GetObject("TextBoxCLSteps.Multiline"), Boolean)
        Me.TextBoxCLSteps.Name = "TextBoxCLSteps"
        Me.TextBoxCLSteps.PasswordChar = CType(resources.GetObject("TextBoxCLSteps.PasswordChar"), Char)
        Me.TextBoxCLSteps.ReadOnly = True
        Me.TextBoxCLSteps.RightToLeft = CType(resources.GetObject("TextBoxCLSteps.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxCLSteps.ScrollBars = CType(resources.GetObject("TextBoxCLSteps.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxCLSteps.Size = CType(resources.GetObject("TextBoxCLSteps.Size"), System.Drawing.Size)
        Me.TextBoxCLSteps.TabIndex = CType(resources.GetObject("TextBoxCLSteps.TabIndex"), Integer)
        Me.TextBoxCLSteps.TabStop = False
        Me.TextBoxCLSteps.Text = resources.GetString("TextBoxCLSteps.Text")
        Me.TextBoxCLSteps.TextAlign = CType(resources.GetObject("TextBoxCLSteps.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip.SetToolTip(Me.TextBoxCLSteps, resources.GetString("TextBoxCLSteps.ToolTip"))
        Me.TextBoxCLSteps.Visible = CType(resources.GetObject("TextBoxCLSteps.Visible"), Boolean)
        Me.TextBoxCLSteps.WordWrap = CType(resources.GetObject("TextBoxCLSteps.WordWrap"), Boolean)
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = resources.GetString("Label9.AccessibleDescription")
        Me.Label9.AccessibleName = resources.GetString("Label9.AccessibleName")
        Me.Label9.Anchor = CType(resources.GetObject("Label9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = CType(resources.GetObject("Label9.AutoSize"), Boolean)
        Me.Label9.Dock = CType(resources.GetObject("Label9.Dock"), System.Windows.Forms.DockStyle)
        Me.Label9.Enabled = CType(resources.GetObject("Label9.Enabled"), Boolean)
        Me.Label9.Font = CType(resources.GetObject("Label9.Font"), System.Drawing.Font)
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.ImageAlign = CType(resources.GetObject("Label9.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label9.ImageIndex = CType(resources.GetObject("Label9.ImageIndex"), Integer)
        Me.Label9.ImeMode = CType(resources.GetObject("Label9.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.Point)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = CType(resources.GetObject("Label9.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label9.Size = CType(resources.GetObject("Label9.Size"), System.Drawing.Size)
        Me.Label9.TabIndex = CType(resources.GetObject("Label9.TabIndex"), Integer)
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.TextAlign = CType(resources.GetObject("Label9.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        Me.Label9.Visible = CType(resources.GetObject("Label9.Visible"), Boolean)
        '
        'TextBoxSupercues
        '
        Me.TextBoxSupercues.AccessibleDescription = resources.GetString("TextBoxSupercues.AccessibleDescription")
        Me.TextBoxSupercues.AccessibleName = resources.GetString("TextBoxSupercues.AccessibleName")
        Me.TextBoxSupercues.Anchor = CType(resources.GetObject("TextBoxSupercues.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSupercues.AutoSize = CType(resources.GetObject("TextBoxSupercues.AutoSize"), Boolean)
        Me.TextBoxSupercues.BackgroundImage = CType(resources.GetObject("TextBoxSupercues.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxSupercues.Dock = CType(resources.GetObject("TextBoxSupercues.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxSupercues.Enabled = CType(resources.GetObject("TextBoxSupercues.Enabled"), Boolean)
        Me.TextBoxSupercues.Font = CType(resources.GetObject("TextBoxSupercues.Font"), System.Drawing.Font)
        Me.TextBoxSupercues.ImeMode = CType(resources.GetObject("TextBoxSupercues.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxSupercues.Location = CType(resources.GetObject("TextBoxSupercues.Location"), System.Drawing.Point)
        Me.TextBoxSupercues.MaxLength = CType(resources.GetObject("TextBoxSupercues.MaxLength"), Integer)
        Me.TextBoxSupercues.Multiline = CType(resources.GetObject("TextBoxSupercues.Multiline"), Boolean)
        Me.TextBoxSupercues.Name = "TextBoxSupercues"
        Me.TextBoxSupercues.PasswordChar = CType(resources.GetObject("TextBoxSupercues.PasswordChar"), Char)
        Me.TextBoxSupercues.ReadOnly = True
        Me.TextBoxSupercues.RightToLeft = CType(resources.GetObject("TextBoxSupercues.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxSupercues.ScrollBars = CType(resources.GetObject("TextBoxSupercues.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxSupercues.Size = CType(resources.GetObject("TextBoxSupercues.Size"), System.Drawing.Size)
        Me.TextBoxSupercues.TabIndex = CType(resources.GetObject("TextBoxSupercues.TabIndex"), Integer)
        Me.TextBoxSupercues.TabStop = False
        Me.TextBoxSupercues.Text = resources.GetString("TextBoxSupercues.Text")
        Me.TextBoxSupercues.TextAlign = CType(resources.GetObject("TextBoxSupercues.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip.SetToolTip(Me.TextBoxSupercues, resources.GetString("TextBoxSupercues.ToolTip"))
        Me.TextBoxSupercues.Visible = CType(resources.GetObject("TextBoxSupercues.Visible"), Boolean)
        Me.TextBoxSupercues.WordWrap = CType(resources.GetObject("TextBoxSupercues.WordWrap"), Boolean)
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
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.Point)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = CType(resources.GetObject("Label8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label8.Size = CType(resources.GetObject("Label8.Size"), System.Drawing.Size)
        Me.Label8.TabIndex = CType(resources.GetObject("Label8.TabIndex"), Integer)
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = CType(resources.GetObject("Label8.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        Me.Label8.Visible = CType(resources.GetObject("Label8.Visible"), Boolean)
        '
        'TextBoxSequences
        '
        Me.TextBoxSequences.AccessibleDescription = resources.GetString("TextBoxSequences.AccessibleDescription")
        Me.TextBoxSequences.AccessibleName = resources.GetString("TextBoxSequences.AccessibleName")
        Me.TextBoxSequences.Anchor = CType(resources.GetObject("TextBoxSequences.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSequences.AutoSize = CType(resources.GetObject("TextBoxSequences.AutoSize"), Boolean)
        Me.TextBoxSequences.BackgroundImage = CType(resources.GetObject("TextBoxSequences.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxSequences.Dock = CType(resources.GetObject("TextBoxSequences.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxSequences.Enabled = CType(resources.GetObject("TextBoxSequences.Enabled"), Boolean)
        Me.TextBoxSequences.Font = CType(resources.GetObject("TextBoxSequences.Font"), System.Drawing.Font)
        Me.TextBoxSequences.ImeMode = CType(resources.GetObject("TextBoxSequences.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxSequences.Location = CType(resources.GetObject("TextBoxSequences.Location"), System.Drawing.Point)
        Me.TextBoxSequences.MaxLength = CType(resources.GetObject("TextBoxSequences.MaxLength"), Integer)
        Me.TextBoxSequences.Multiline = CType(resources.GetObject("TextBoxSequences.Multiline"), Boolean)
        Me.TextBoxSequences.Name = "TextBoxSequences"
        Me.TextBoxSequences.PasswordChar = CType(resources.GetObject("TextBoxSequences.PasswordChar"), Char)
        Me.TextBoxSequences.ReadOnly = True
        Me.TextBoxSequences.RightToLeft = CType(resources.GetObject("TextBoxSequences.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxSequences.ScrollBars = CType(resources.GetObject("TextBoxSequences.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxSequences.Size = CType(resources.GetObject("TextBoxSequences.Size"), System.Drawing.Size)
        Me.TextBoxSequences.TabIndex = CType(resources.GetObject("TextBoxSequences.TabIndex"), Integer)
        Me.TextBoxSequences.TabStop = False
        Me.TextBoxSequences.Text = resources.GetString("TextBoxSequences.Text")
        Me.TextBoxSequences.TextAlign = CType(resources.GetObject("TextBoxSequences.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip.SetToolTip(Me.TextBoxSequences, resources.GetString("TextBoxSequences.ToolTip"))
        Me.TextBoxSequences.Visible = CType(resources.GetObject("TextBoxSequences.Visible"), Boolean)
        Me.TextBoxSequences.WordWrap = CType(resources.GetObject("TextBoxSequences.WordWrap"), Boolean)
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
        Me.ToolTip.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
        '
        'TextBoxCuelists
        '
        Me.TextBoxCuelists.AccessibleDescription = resources.GetString("TextBoxCuelists.AccessibleDescription")
        Me.TextBoxCuelists.AccessibleName = resources.GetString("TextBoxCuelists.AccessibleName")
        Me.TextBoxCuelists.Anchor = CType(resources.GetObject("TextBoxCuelists.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCuelists.AutoSize = CType(resources.GetObject("TextBoxCuelists.AutoSize"), Boolean)
        Me.TextBoxCuelists.BackgroundImage = CType(resources.GetObject("TextBoxCuelists.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxCuelists.Dock = CType(resources.GetObject("TextBoxCuelists.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxCuelists.Enabled = CType(resources.GetObject("TextBoxCuelists.Enabled"), Boolean)
        Me.TextBoxCuelists.Font = CType(resources.GetObject("TextBoxCuelists.Font"), System.Drawing.Font)
        Me.TextBoxCuelists.ImeMode = CType(resources.GetObject("TextBoxCuelists.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxCuelists.Location = CType(resources.GetObject("TextBoxCuelists.Location"), System.Drawing.Point)
        Me.TextBoxCuelists.MaxLength = CType(resources.GetObject("TextBoxCuelists.MaxLength"), Integer)
        Me.TextBoxCuelists.Multiline = CType(resources.GetObject("TextBoxCuelists.Multiline"), Boolean)
        Me.TextBoxCuelists.Name = "TextBoxCuelists"
        Me.TextBoxCuelists.PasswordChar = CType(resources.GetObject("TextBoxCuelists.PasswordChar"), Char)
        Me.TextBoxCuelists.ReadOnly = True
        Me.TextBoxCuelists.RightToLeft = CType(resources.GetObject("TextBoxCuelists.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxCuelists.ScrollBars = CType(resources.GetObject("TextBoxCuelists.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxCuelists.Size = CType(resources.GetObject("TextBoxCuelists.Size"), System.Drawing.Size)
        Me.TextBoxCuelists.TabIndex = CType(resources.GetObject("TextBoxCuelists.TabIndex"), Integer)
        Me.TextBoxCuelists.TabStop = False
        Me.TextBoxCuelists.Text = resources.GetString("TextBoxCuelists.Text")
        Me.TextBoxCuelists.TextAlign = CType(resources.GetObject("TextBoxCuelists.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip.SetToolTip(Me.TextBoxCuelists, resources.GetString("TextBoxCuelists.ToolTip"))
        Me.TextBoxCuelists.Visible = CType(resources.GetObject("TextBoxCuelists.Visible"), Boolean)
        Me.TextBoxCuelists.WordWrap = CType(resources.GetObject("TextBoxCuelists.WordWrap"), Boolean)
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
        Me.ToolTip.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
        '
        'TextBoxCues
        '
        Me.TextBoxCues.AccessibleDescription = resources.GetString("TextBoxCues.AccessibleDescription")
        Me.TextBoxCues.AccessibleName = resources.GetString("TextBoxCues.AccessibleName")
        Me.TextBoxCues.Anchor = CType(resources.GetObject("TextBoxCues.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCues.AutoSize = CType(resources.GetObject("TextBoxCues.AutoSize"), Boolean)
        Me.TextBoxCues.BackgroundImage = CType(resources.GetObject("TextBoxCues.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxCues.Dock = CType(resources.GetObject("TextBoxCues.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxCues.Enabled = CType(resources.GetObject("TextBoxCues.Enabled"), Boolean)
        Me.TextBoxCues.Font = CType(resources.GetObject("TextBoxCues.Font"), System.Drawing.Font)
        Me.TextBoxCues.ImeMode = CType(resources.GetObject("TextBoxCues.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxCues.Location = CType(resources.GetObject("TextBoxCues.Location"), System.Drawing.Point)
        Me.TextBoxCues.MaxLength = CType(resources.GetObject("TextBoxCues.MaxLength"), Integer)
        Me.TextBoxCues.Multiline = CType(resources.GetObject("TextBoxCues.Multiline"), Boolean)
        Me.TextBoxCues.Name = "TextBoxCues"
        Me.TextBoxCues.PasswordChar = CType(resources.GetObject("TextBoxCues.PasswordChar"), Char)
        Me.TextBoxCues.ReadOnly = True
        Me.TextBoxCues.RightToLeft = CType(resources.GetObject("TextBoxCues.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxCues.ScrollBars = CType(resources.GetObject("TextBoxCues.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxCues.Size = CType(resources.GetObject("TextBoxCues.Size"), System.Drawing.Size)
        Me.TextBoxCues.TabIndex = CType(resources.GetObject("TextBoxCues.TabIndex"), Integer)
        Me.TextBoxCues.TabStop = False
        Me.TextBoxCues.Text = resources.GetString("TextBoxCues.Text")
        Me.TextBoxCues.TextAlign = CType(resources.GetObject("TextBoxCues.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip.SetToolTip(Me.TextBoxCues, resources.GetString("TextBoxCues.ToolTip"))
        Me.TextBoxCues.Visible = CType(resources.GetObject("TextBoxCues.Visible"), Boolean)
        Me.TextBoxCues.WordWrap = CType(resources.GetObject("TextBoxCues.WordWrap"), Boolean)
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
        'TextBoxChannels
        '
        Me.TextBoxChannels.AccessibleDescription = resources.GetString("TextBoxChannels.AccessibleDescription")
        Me.TextBoxChannels.AccessibleName = resources.GetString("TextBoxChannels.AccessibleName")
        Me.TextBoxChannels.Anchor = CType(resources.GetObject("TextBoxChannels.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxChannels.AutoSize = CType(resources.GetObject("TextBoxChannels.AutoSize"), Boolean)
        Me.TextBoxChannels.BackgroundImage = CType(resources.GetObject("TextBoxChannels.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxChannels.Dock = CType(resources.GetObject("TextBoxChannels.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxChannels.Enabled = CType(resources.GetObject("TextBoxChannels.Enabled"), Boolean)
        Me.TextBoxChannels.Font = CType(resources.GetObject("TextBoxChannels.Font"), System.Drawing.Font)
        Me.TextBoxChannels.ImeMode = CType(resources.GetObject("TextBoxChannels.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxChannels.Location = CType(resources.GetObject("TextBoxChannels.Location"), System.Drawing.Point)
        Me.TextBoxChannels.MaxLength = CType(resources.GetObject("TextBoxChannels.MaxLength"), Integer)
        Me.TextBoxChannels.Multiline = CType(resources.GetObject("TextBoxChannels.Multiline"), Boolean)
        Me.TextBoxChannels.Name = "TextBoxChannels"
        Me.TextBoxChannels.PasswordChar = CType(resources.GetObject("TextBoxChannels.PasswordChar"), Char)
        Me.TextBoxChannels.ReadOnly = True
        Me.TextBoxChannels.RightToLeft = CType(resources.GetObject("TextBoxChannels.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxChannels.ScrollBars = CType(resources.GetObject("TextBoxChannels.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxChannels.Size = CType(resources.GetObject("TextBoxChannels.Size"), System.Drawing.Size)
        Me.TextBoxChannels.TabIndex = CType(resources.GetObject("TextBoxChannels.TabIndex"), Integer)
        Me.TextBoxChannels.TabStop = False
        Me.TextBoxChannels.Text = resources.GetString("TextBoxChannels.Text")
        Me.TextBoxChannels.TextAlign = CType(resources.GetObject("TextBoxChannels.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip.SetToolTip(Me.TextBoxChannels, resources.GetString("TextBoxChannels.ToolTip"))
        Me.TextBoxChannels.Visible = CType(resources.GetObject("TextBoxChannels.Visible"), Boolean)
        Me.TextBoxChannels.WordWrap = CType(resources.GetObject("TextBoxChannels.WordWrap"), Boolean)
        '
        'TextBoxFileDate
        '
        Me.TextBoxFileDate.AccessibleDescription = resources.GetString("TextBoxFileDate.AccessibleDescription")
        Me.TextBoxFileDate.AccessibleName = resources.GetString("TextBoxFileDate.AccessibleName")
        Me.TextBoxFileDate.Anchor = CType(resources.GetObject("TextBoxFileDate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileDate.AutoSize = CType(resources.GetObject("TextBoxFileDate.AutoSize"), Boolean)
        Me.TextBoxFileDate.BackgroundImage = CType(resources.GetObject("TextBoxFileDate.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxFileDate.Dock = CType(resources.GetObject("TextBoxFileDate.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxFileDate.Enabled = CType(resources.GetObject("TextBoxFileDate.Enabled"), Boolean)
        Me.TextBoxFileDate.Font = CType(resources.GetObject("TextBoxFileDate.Font"), System.Drawing.Font)
        Me.TextBoxFileDate.ImeMode = CType(resources.GetObject("TextBoxFileDate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxFileDate.Location = CType(resources.GetObject("TextBoxFileDate.Location"), System.Drawing.Point)
        Me.TextBoxFileDate.MaxLength = CType(resources.GetObject("TextBoxFileDate.MaxLength"), Integer)
        Me.TextBoxFileDate.Multiline = CType(resources.GetObject("TextBoxFileDate.Multiline"), Boolean)
        Me.TextBoxFileDate.Name = "TextBoxFileDate"
        Me.TextBoxFileDate.PasswordChar = CType(resources.GetObject("TextBoxFileDate.PasswordChar"), Char)
        Me.TextBoxFileDate.ReadOnly = True
        Me.TextBoxFileDate.RightToLeft = CType(resources.GetObject("TextBoxFileDate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxFileDate.ScrollBars = CType(resources.GetObject("TextBoxFileDate.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxFileDate.Size = CType(resources.GetObject("TextBoxFileDate.Size"), System.Drawing.Size)
        Me.TextBoxFileDate.TabIndex = CType(resources.GetObject("TextBoxFileDate.TabIndex"), Integer)
        Me.TextBoxFileDate.TabStop = False
        Me.TextBoxFileDate.Text = resources.GetString("TextBoxFileDate.Text")
        Me.TextBoxFileDate.TextAlign = CType(resources.GetObject("TextBoxFileDate.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip.SetToolTip(Me.TextBoxFileDate, resources.GetString("TextBoxFileDate.ToolTip"))
        Me.TextBoxFileDate.Visible = CType(resources.GetObject("TextBoxFileDate.Visible"), Boolean)
        Me.TextBoxFileDate.WordWrap = CType(resources.GetObject("TextBoxFileDate.WordWrap"), Boolean)
        '
        'TextBoxFileName
        '
        Me.TextBoxFileName.AccessibleDescription = resources.GetString("TextBoxFileName.AccessibleDescription")
        Me.TextBoxFileName.AccessibleName = resources.GetString("TextBoxFileName.AccessibleName")
        Me.TextBoxFileName.Anchor = CType(resources.GetObject("TextBoxFileName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName.AutoSize = CType(resources.GetObject("TextBoxFileName.AutoSize"), Boolean)
        Me.TextBoxFileName.BackgroundImage = CType(resources.GetObject("TextBoxFileName.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxFileName.Dock = CType(resources.GetObject("TextBoxFileName.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxFileName.Enabled = CType(resources.GetObject("TextBoxFileName.Enabled"), Boolean)
        Me.TextBoxFileName.Font = CType(resources.GetObject("TextBoxFileName.Font"), System.Drawing.Font)
        Me.TextBoxFileName.ImeMode = CType(resources.GetObject("TextBoxFileName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxFileName.Location = CType(resources.GetObject("TextBoxFileName.Location"), System.Drawing.Point)
        Me.TextBoxFileName.MaxLength = CType(resources.GetObject("TextBoxFileName.MaxLength"), Integer)
        Me.TextBoxFileName.Multiline = CType(resources.GetObject("TextBoxFileName.Multiline"), Boolean)
        Me.TextBoxFileName.Name = "TextBoxFileName"
        Me.TextBoxFileName.PasswordChar = CType(resources.GetObject("TextBoxFileName.PasswordChar"), Char)
        Me.TextBoxFileName.RightToLeft = CType(resources.GetObject("TextBoxFileName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxFileName.ScrollBars = CType(resources.GetObject("TextBoxFileName.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxFileName.Size = CType(resources.GetObject("TextBoxFileName.Size"), System.Drawing.Size)
        Me.TextBoxFileName.TabIndex = CType(resources.GetObject("TextBoxFileName.TabIndex"), Integer)
        Me.TextBoxFileName.Text = resources.GetString("TextBoxFileName.Text")
        Me.TextBoxFileName.TextAlign = CType(resources.GetObject("TextBoxFileName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip.SetToolTip(Me.TextBoxFileName, resources.GetString("TextBoxFileName.ToolTip"))
        Me.TextBoxFileName.Visible = CType(resources.GetObject("TextBoxFileName.Visible"), Boolean)
        Me.TextBoxFileName.WordWrap = CType(resources.GetObject("TextBoxFileName.WordWrap"), Boolean)
        '
        'ButtonClose
        '
        Me.ButtonClose.AccessibleDescription = resources.GetString("ButtonClose.AccessibleDescription")
        Me.ButtonClose.AccessibleName = resources.GetString("ButtonClose.AccessibleName")
        Me.ButtonClose.Anchor = CType(resources.GetObject("ButtonClose.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.BackgroundImage = CType(resources.GetObject("ButtonClose.BackgroundImage"), System.Drawing.Image)
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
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
        'ButtonOK
        '
        Me.ButtonOK.AccessibleDescription = resources.GetString("ButtonOK.AccessibleDescription")
        Me.ButtonOK.AccessibleName = resources.GetString("ButtonOK.AccessibleName")
        Me.ButtonOK.Anchor = CType(resources.GetObject("ButtonOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonOK.BackgroundImage = CType(resources.GetObject("ButtonOK.BackgroundImage"), System.Drawing.Image)
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Dock = CType(resources.GetObject("ButtonOK.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonOK.Enabled = CType(resources.GetObject("ButtonOK.Enabled"), Boolean)
        Me.ButtonOK.FlatStyle = CType(resources.GetObject("ButtonOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonOK.Font = CType(resources.GetObject("ButtonOK.Font"), System.Drawing.Font)
        Me.ButtonOK.Image = CType(resources.GetObject("ButtonOK.Image"), System.Drawing.Image)
        Me.ButtonOK.ImageAlign = CType(resources.GetObject("ButtonOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonOK.ImageIndex = CType(resources.GetObject("ButtonOK.ImageIndex"), Integer)
        Me.ButtonOK.ImeMode = CType(resources.GetObject("ButtonOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonOK.Location = CType(resources.GetObject("ButtonOK.Location"), System.Drawing.Point)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.RightToLeft = CType(resources.GetObject("ButtonOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonOK.Size = CType(resources.GetObject("ButtonOK.Size"), System.Drawing.Size)
        Me.ButtonOK.TabIndex = CType(resources.GetObject("ButtonOK.TabIndex"), Integer)
        Me.ButtonOK.Text = resources.GetString("ButtonOK.Text")
        Me.ButtonOK.TextAlign = CType(resources.GetObject("ButtonOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonOK, resources.GetString("ButtonOK.ToolTip"))
        Me.ButtonOK.Visible = CType(resources.GetObject("ButtonOK.Visible"), Boolean)
        '
        'DefaultSettings
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonClose)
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
        Me.Name = "DefaultSettings"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageColors.ResumeLayout(False)
        Me.Groupbox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPageRS232.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPageSettings.ResumeLayout(False)
        CType(Me.NumericUpDowneib, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
