<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MatrixDialog
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownVerDevices As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHorDevices As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxMonochrome As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxRGB As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents TextBoxFilename As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ButtonFolder As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMaxChannels As System.Windows.Forms.ComboBox

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MatrixDialog))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComboBoxMaxChannels = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ButtonFolder = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxFilename = New System.Windows.Forms.TextBox
        Me.CheckBoxMonochrome = New System.Windows.Forms.CheckBox
        Me.CheckBoxRGB = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.NumericUpDownVerDevices = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHorDevices = New System.Windows.Forms.NumericUpDown
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDownVerDevices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHorDevices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.ComboBoxMaxChannels)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.ButtonFolder)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TextBoxFilename)
        Me.GroupBox2.Controls.Add(Me.CheckBoxMonochrome)
        Me.GroupBox2.Controls.Add(Me.CheckBoxRGB)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownVerDevices)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownHorDevices)
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.ToolTip.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'ComboBoxMaxChannels
        '
        Me.ComboBoxMaxChannels.AccessibleDescription = resources.GetString("ComboBoxMaxChannels.AccessibleDescription")
        Me.ComboBoxMaxChannels.AccessibleName = resources.GetString("ComboBoxMaxChannels.AccessibleName")
        Me.ComboBoxMaxChannels.Anchor = CType(resources.GetObject("ComboBoxMaxChannels.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxMaxChannels.BackgroundImage = CType(resources.GetObject("ComboBoxMaxChannels.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxMaxChannels.Dock = CType(resources.GetObject("ComboBoxMaxChannels.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxMaxChannels.Enabled = CType(resources.GetObject("ComboBoxMaxChannels.Enabled"), Boolean)
        Me.ComboBoxMaxChannels.Font = CType(resources.GetObject("ComboBoxMaxChannels.Font"), System.Drawing.Font)
        Me.ComboBoxMaxChannels.ImeMode = CType(resources.GetObject("ComboBoxMaxChannels.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxMaxChannels.IntegralHeight = CType(resources.GetObject("ComboBoxMaxChannels.IntegralHeight"), Boolean)
        Me.ComboBoxMaxChannels.ItemHeight = CType(resources.GetObject("ComboBoxMaxChannels.ItemHeight"), Integer)
        Me.ComboBoxMaxChannels.Items.AddRange(New Object() {resources.GetString("ComboBoxMaxChannels.Items"), resources.GetString("ComboBoxMaxChannels.Items1"), resources.GetString("ComboBoxMaxChannels.Items2")})
        Me.ComboBoxMaxChannels.Location = CType(resources.GetObject("ComboBoxMaxChannels.Location"), System.Drawing.Point)
        Me.ComboBoxMaxChannels.MaxDropDownItems = CType(resources.GetObject("ComboBoxMaxChannels.MaxDropDownItems"), Integer)
        Me.ComboBoxMaxChannels.MaxLength = CType(resources.GetObject("ComboBoxMaxChannels.MaxLength"), Integer)
        Me.ComboBoxMaxChannels.Name = "ComboBoxMaxChannels"
        Me.ComboBoxMaxChannels.RightToLeft = CType(resources.GetObject("ComboBoxMaxChannels.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxMaxChannels.Size = CType(resources.GetObject("ComboBoxMaxChannels.Size"), System.Drawing.Size)
        Me.ComboBoxMaxChannels.TabIndex = CType(resources.GetObject("ComboBoxMaxChannels.TabIndex"), Integer)
        Me.ComboBoxMaxChannels.Text = resources.GetString("ComboBoxMaxChannels.Text")
        Me.ToolTip.SetToolTip(Me.ComboBoxMaxChannels, resources.GetString("ComboBoxMaxChannels.ToolTip"))
        Me.ComboBoxMaxChannels.Visible = CType(resources.GetObject("ComboBoxMaxChannels.Visible"), Boolean)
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
        'ButtonFolder
        '
        Me.ButtonFolder.AccessibleDescription = resources.GetString("ButtonFolder.AccessibleDescription")
        Me.ButtonFolder.AccessibleName = resources.GetString("ButtonFolder.AccessibleName")
        Me.ButtonFolder.Anchor = CType(resources.GetObject("ButtonFolder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonFolder.BackgroundImage = CType(resources.GetObject("ButtonFolder.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFolder.Dock = CType(resources.GetObject("ButtonFolder.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonFolder.Enabled = CType(resources.GetObject("ButtonFolder.Enabled"), Boolean)
        Me.ButtonFolder.FlatStyle = CType(resources.GetObject("ButtonFolder.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonFolder.Font = CType(resources.GetObject("ButtonFolder.Font"), System.Drawing.Font)
        Me.ButtonFolder.Image = CType(resources.GetObject("ButtonFolder.Image"), System.Drawing.Image)
        Me.ButtonFolder.ImageAlign = CType(resources.GetObject("ButtonFolder.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonFolder.ImageIndex = CType(resources.GetObject("ButtonFolder.ImageIndex"), Integer)
        Me.ButtonFolder.ImeMode = CType(resources.GetObject("ButtonFolder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonFolder.Location = CType(resources.GetObject("ButtonFolder.Location"), System.Drawing.Point)
        Me.ButtonFolder.Name = "ButtonFolder"
        Me.ButtonFolder.RightToLeft = CType(resources.GetObject("ButtonFolder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonFolder.Size = CType(resources.GetObject("ButtonFolder.Size"), System.Drawing.Size)
        Me.ButtonFolder.TabIndex = CType(resources.GetObject("ButtonFolder.TabIndex"), Integer)
        Me.ButtonFolder.Text = resources.GetString("ButtonFolder.Text")
        Me.ButtonFolder.TextAlign = CType(resources.GetObject("ButtonFolder.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonFolder, resources.GetString("ButtonFolder.ToolTip"))
        Me.ButtonFolder.Visible = CType(resources.GetObject("ButtonFolder.Visible"), Boolean)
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
        'TextBoxFilename
        '
        Me.TextBoxFilename.AccessibleDescription = resources.GetString("TextBoxFilename.AccessibleDescription")
        Me.TextBoxFilename.AccessibleName = resources.GetString("TextBoxFilename.AccessibleName")
        Me.TextBoxFilename.Anchor = CType(resources.GetObject("TextBoxFilename.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFilename.AutoSize = CType(resources.GetObject("TextBoxFilename.AutoSize"), Boolean)
        Me.TextBoxFilename.BackgroundImage = CType(resources.GetObject("TextBoxFilename.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxFilename.Dock = CType(resources.GetObject("TextBoxFilename.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxFilename.Enabled = CType(resources.GetObject("TextBoxFilename.Enabled"), Boolean)
        Me.TextBoxFilename.Font = CType(resources.GetObject("TextBoxFilename.Font"), System.Drawing.Font)
        Me.TextBoxFilename.ImeMode = CType(resources.GetObject("TextBoxFilename.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxFilename.Location = CType(resources.GetObject("TextBoxFilename.Location"), System.Drawing.Point)
        Me.TextBoxFilename.MaxLength = CType(resources.GetObject("TextBoxFilename.MaxLength"), Integer)
        Me.TextBoxFilename.Multiline = CType(resources.GetObject("TextBoxFilename.Multiline"), Boolean)
        Me.TextBoxFilename.Name = "TextBoxFilename"
        Me.TextBoxFilename.PasswordChar = CType(resources.GetObject("TextBoxFilename.PasswordChar"), Char)
        Me.TextBoxFilename.RightToLeft = CType(resources.GetObject("TextBoxFilename.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxFilename.ScrollBars = CType(resources.GetObject("TextBoxFilename.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxFilename.Size = CType(resources.GetObject("TextBoxFilename.Size"), System.Drawing.Size)
        Me.TextBoxFilename.TabIndex = CType(resources.GetObject("TextBoxFilename.TabIndex"), Integer)
        Me.TextBoxFilename.Text = resources.GetString("TextBoxFilename.Text")
        Me.TextBoxFilename.TextAlign = CType(resources.GetObject("TextBoxFilename.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip.SetToolTip(Me.TextBoxFilename, resources.GetString("TextBoxFilename.ToolTip"))
        Me.TextBoxFilename.Visible = CType(resources.GetObject("TextBoxFilename.Visible"), Boolean)
        Me.TextBoxFilename.WordWrap = CType(resources.GetObject("TextBoxFilename.WordWrap"), Boolean)
        '
        'CheckBoxMonochrome
        '
        Me.CheckBoxMonochrome.AccessibleDescription = resources.GetString("CheckBoxMonochrome.AccessibleDescription")
        Me.CheckBoxMonochrome.AccessibleName = resources.GetString("CheckBoxMonochrome.AccessibleName")
        Me.CheckBoxMonochrome.Anchor = CType(resources.GetObject("CheckBoxMonochrome.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMonochrome.Appearance = CType(resources.GetObject("CheckBoxMonochrome.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxMonochrome.BackgroundImage = CType(resources.GetObject("CheckBoxMonochrome.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxMonochrome.CheckAlign = CType(resources.GetObject("CheckBoxMonochrome.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxMonochrome.Dock = CType(resources.GetObject("CheckBoxMonochrome.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxMonochrome.Enabled = CType(resources.GetObject("CheckBoxMonochrome.Enabled"), Boolean)
        Me.CheckBoxMonochrome.FlatStyle = CType(resources.GetObject("CheckBoxMonochrome.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxMonochrome.Font = CType(resources.GetObject("CheckBoxMonochrome.Font"), System.Drawing.Font)
        Me.CheckBoxMonochrome.Image = CType(resources.GetObject("CheckBoxMonochrome.Image"), System.Drawing.Image)
        Me.CheckBoxMonochrome.ImageAlign = CType(resources.GetObject("CheckBoxMonochrome.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxMonochrome.ImageIndex = CType(resources.GetObject("CheckBoxMonochrome.ImageIndex"), Integer)
        Me.CheckBoxMonochrome.ImeMode = CType(resources.GetObject("CheckBoxMonochrome.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxMonochrome.Location = CType(resources.GetObject("CheckBoxMonochrome.Location"), System.Drawing.Point)
        Me.CheckBoxMonochrome.Name = "CheckBoxMonochrome"
        Me.CheckBoxMonochrome.RightToLeft = CType(resources.GetObject("CheckBoxMonochrome.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxMonochrome.Size = CType(resources.GetObject("CheckBoxMonochrome.Size"), System.Drawing.Size)
        Me.CheckBoxMonochrome.TabIndex = CType(resources.GetObject("CheckBoxMonochrome.TabIndex"), Integer)
        Me.CheckBoxMonochrome.Text = resources.GetString("CheckBoxMonochrome.Text")
        Me.CheckBoxMonochrome.TextAlign = CType(resources.GetObject("CheckBoxMonochrome.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.CheckBoxMonochrome, resources.GetString("CheckBoxMonochrome.ToolTip"))
        Me.CheckBoxMonochrome.Visible = CType(resources.GetObject("CheckBoxMonochrome.Visible"), Boolean)
        '
        'CheckBoxRGB
        '
        Me.CheckBoxRGB.AccessibleDescription = resources.GetString("CheckBoxRGB.AccessibleDescription")
        Me.CheckBoxRGB.AccessibleName = resources.GetString("CheckBoxRGB.AccessibleName")
        Me.CheckBoxRGB.Anchor = CType(resources.GetObject("CheckBoxRGB.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxRGB.Appearance = CType(resources.GetObject("CheckBoxRGB.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxRGB.BackgroundImage = CType(resources.GetObject("CheckBoxRGB.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxRGB.CheckAlign = CType(resources.GetObject("CheckBoxRGB.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxRGB.Dock = CType(resources.GetObject("CheckBoxRGB.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxRGB.Enabled = CType(resources.GetObject("CheckBoxRGB.Enabled"), Boolean)
        Me.CheckBoxRGB.FlatStyle = CType(resources.GetObject("CheckBoxRGB.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxRGB.Font = CType(resources.GetObject("CheckBoxRGB.Font"), System.Drawing.Font)
        Me.CheckBoxRGB.Image = CType(resources.GetObject("CheckBoxRGB.Image"), System.Drawing.Image)
        Me.CheckBoxRGB.ImageAlign = CType(resources.GetObject("CheckBoxRGB.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxRGB.ImageIndex = CType(resources.GetObject("CheckBoxRGB.ImageIndex"), Integer)
        Me.CheckBoxRGB.ImeMode = CType(resources.GetObject("CheckBoxRGB.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxRGB.Location = CType(resources.GetObject("CheckBoxRGB.Location"), System.Drawing.Point)
        Me.CheckBoxRGB.Name = "CheckBoxRGB"
        Me.CheckBoxRGB.RightToLeft = CType(resources.GetObject("CheckBoxRGB.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxRGB.Size = CType(resources.GetObject("CheckBoxRGB.Size"), System.Drawing.Size)
        Me.CheckBoxRGB.TabIndex = CType(resources.GetObject("CheckBoxRGB.TabIndex"), Integer)
        Me.CheckBoxRGB.Text = resources.GetString("CheckBoxRGB.Text")
        Me.CheckBoxRGB.TextAlign = CType(resources.GetObject("CheckBoxRGB.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.CheckBoxRGB, resources.GetString("CheckBoxRGB.ToolTip"))
        Me.CheckBoxRGB.Visible = CType(resources.GetObject("CheckBoxRGB.Visible"), Boolean)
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
        'NumericUpDownVerDevices
        '
        Me.NumericUpDownVerDevices.AccessibleDescription = resources.GetString("NumericUpDownVerDevices.AccessibleDescription")
        Me.NumericUpDownVerDevices.AccessibleName = resources.GetString("NumericUpDownVerDevices.AccessibleName")
        Me.NumericUpDownVerDevices.Anchor = CType(resources.GetObject("NumericUpDownVerDevices.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownVerDevices.Dock = CType(resources.GetObject("NumericUpDownVerDevices.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownVerDevices.Enabled = CType(resources.GetObject("NumericUpDownVerDevices.Enabled"), Boolean)
        Me.NumericUpDownVerDevices.Font = CType(resources.GetObject("NumericUpDownVerDevices.Font"), System.Drawing.Font)
        Me.NumericUpDownVerDevices.ImeMode = CType(resources.GetObject("NumericUpDownVerDevices.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownVerDevices.Location = CType(resources.GetObject("NumericUpDownVerDevices.Location"), System.Drawing.Point)
        Me.NumericUpDownVerDevices.Maximum = New Decimal(New Integer() {96, 0, 0, 0})
        Me.NumericUpDownVerDevices.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownVerDevices.Name = "NumericUpDownVerDevices"
        Me.NumericUpDownVerDevices.RightToLeft = CType(resources.GetObject("NumericUpDownVerDevices.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownVerDevices.Size = CType(resources.GetObject("NumericUpDownVerDevices.Size"), System.Drawing.Size)
        Me.NumericUpDownVerDevices.TabIndex = CType(resources.GetObject("NumericUpDownVerDevices.TabIndex"), Integer)
        Me.NumericUpDownVerDevices.TextAlign = CType(resources.GetObject("NumericUpDownVerDevices.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownVerDevices.ThousandsSeparator = CType(resources.GetObject("NumericUpDownVerDevices.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownVerDevices, resources.GetString("NumericUpDownVerDevices.ToolTip"))
        Me.NumericUpDownVerDevices.UpDownAlign = CType(resources.GetObject("NumericUpDownVerDevices.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownVerDevices.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownVerDevices.Visible = CType(resources.GetObject("NumericUpDownVerDevices.Visible"), Boolean)
        '
        'NumericUpDownHorDevices
        '
        Me.NumericUpDownHorDevices.AccessibleDescription = resources.GetString("NumericUpDownHorDevices.AccessibleDescription")
        Me.NumericUpDownHorDevices.AccessibleName = resources.GetString("NumericUpDownHorDevices.AccessibleName")
        Me.NumericUpDownHorDevices.Anchor = CType(resources.GetObject("NumericUpDownHorDevices.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownHorDevices.Dock = CType(resources.GetObject("NumericUpDownHorDevices.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownHorDevices.Enabled = CType(resources.GetObject("NumericUpDownHorDevices.Enabled"), Boolean)
        Me.NumericUpDownHorDevices.Font = CType(resources.GetObject("NumericUpDownHorDevices.Font"), System.Drawing.Font)
        Me.NumericUpDownHorDevices.ImeMode = CType(resources.GetObject("NumericUpDownHorDevices.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownHorDevices.Location = CType(resources.GetObject("NumericUpDownHorDevices.Location"), System.Drawing.Point)
        Me.NumericUpDownHorDevices.Maximum = New Decimal(New Integer() {96, 0, 0, 0})
        Me.NumericUpDownHorDevices.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownHorDevices.Name = "NumericUpDownHorDevices"
        Me.NumericUpDownHorDevices.RightToLeft = CType(resources.GetObject("NumericUpDownHorDevices.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownHorDevices.Size = CType(resources.GetObject("NumericUpDownHorDevices.Size"), System.Drawing.Size)
        Me.NumericUpDownHorDevices.TabIndex = CType(resources.GetObject("NumericUpDownHorDevices.TabIndex"), Integer)
        Me.NumericUpDownHorDevices.TextAlign = CType(resources.GetObject("NumericUpDownHorDevices.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownHorDevices.ThousandsSeparator = CType(resources.GetObject("NumericUpDownHorDevices.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownHorDevices, resources.GetString("NumericUpDownHorDevices.ToolTip"))
        Me.NumericUpDownHorDevices.UpDownAlign = CType(resources.GetObject("NumericUpDownHorDevices.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownHorDevices.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownHorDevices.Visible = CType(resources.GetObject("NumericUpDownHorDevices.Visible"), Boolean)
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
        'FolderBrowserDialog
        '
        Me.FolderBrowserDialog.Description = resources.GetString("FolderBrowserDialog.Description")
        Me.FolderBrowserDialog.SelectedPath = resources.GetString("FolderBrowserDialog.SelectedPath")
        '
        'ButtonCancel
        '
        Me.ButtonCancel.AccessibleDescription = resources.GetString("ButtonCancel.AccessibleDescription")
        Me.ButtonCancel.AccessibleName = resources.GetString("ButtonCancel.AccessibleName")
        Me.ButtonCancel.Anchor = CType(resources.GetObject("ButtonCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.BackgroundImage = CType(resources.GetObject("ButtonCancel.BackgroundImage"), System.Drawing.Image)
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Dock = CType(resources.GetObject("ButtonCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonCancel.Enabled = CType(resources.GetObject("ButtonCancel.Enabled"), Boolean)
        Me.ButtonCancel.FlatStyle = CType(resources.GetObject("ButtonCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonCancel.Font = CType(resources.GetObject("ButtonCancel.Font"), System.Drawing.Font)
        Me.ButtonCancel.Image = CType(resources.GetObject("ButtonCancel.Image"), System.Drawing.Image)
        Me.ButtonCancel.ImageAlign = CType(resources.GetObject("ButtonCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonCancel.ImageIndex = CType(resources.GetObject("ButtonCancel.ImageIndex"), Integer)
        Me.ButtonCancel.ImeMode = CType(resources.GetObject("ButtonCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonCancel.Location = CType(resources.GetObject("ButtonCancel.Location"), System.Drawing.Point)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.RightToLeft = CType(resources.GetObject("ButtonCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonCancel.Size = CType(resources.GetObject("ButtonCancel.Size"), System.Drawing.Size)
        Me.ButtonCancel.TabIndex = CType(resources.GetObject("ButtonCancel.TabIndex"), Integer)
        Me.ButtonCancel.Text = resources.GetString("ButtonCancel.Text")
        Me.ButtonCancel.TextAlign = CType(resources.GetObject("ButtonCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonCancel, resources.GetString("ButtonCancel.ToolTip"))
        Me.ButtonCancel.Visible = CType(resources.GetObject("ButtonCancel.Visible"), Boolean)
        '
        'MatrixDialog
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.GroupBox2)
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
        Me.Name = "MatrixDialog"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TopMost = True
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.NumericUpDownVerDevices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownHorDevices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
