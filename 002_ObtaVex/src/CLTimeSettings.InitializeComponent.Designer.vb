Partial Public Class CLTimeSettings
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CLTimeSettings))
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabPageEasyMode = New System.Windows.Forms.TabPage
        Me.GroupBoxFactor = New System.Windows.Forms.GroupBox
        Me.ButtonReset = New System.Windows.Forms.Button
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.NumericUpDownFaktor9 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFaktor8 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFaktor7 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFaktor6 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFaktor5 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFaktor4 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFaktor3 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFaktor2 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFaktor1 = New System.Windows.Forms.NumericUpDown
        Me.Label55 = New System.Windows.Forms.Label
        Me.GroupBoxMainTime = New System.Windows.Forms.GroupBox
        Me.CheckBoxExpert = New System.Windows.Forms.CheckBox
        Me.RadioButtonRight = New System.Windows.Forms.RadioButton
        Me.RadioButtonMiddle = New System.Windows.Forms.RadioButton
        Me.RadioButtonLeft = New System.Windows.Forms.RadioButton
        Me.TabPageFade = New System.Windows.Forms.TabPage
        Me.GroupBoxFade4 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.NumericUpDownFade4Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade4Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade4Sec = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBoxFade1 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.NumericUpDownFade1Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade1Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade1Sec = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBoxFade2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumericUpDownFade2Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade2Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade2Sec = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBoxFade3 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumericUpDownFade3Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade3Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade3Sec = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBoxFade5 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.NumericUpDownFade5Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade5Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade5Sec = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBoxFade6 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.NumericUpDownFade6Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade6Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade6Sec = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBoxFade8 = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.NumericUpDownFade8Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade8Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade8Sec = New System.Windows.Forms.NumericUpDown
        Me.Label27 = New System.Windows.Forms.Label
        Me.GroupBoxFade7 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.NumericUpDownFade7Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade7Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade7Sec = New System.Windows.Forms.NumericUpDown
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroupBoxFade9 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.NumericUpDownFade9Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade9Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownFade9Sec = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.TabPageHold = New System.Windows.Forms.TabPage
        Me.GroupBoxHold4 = New System.Windows.Forms.GroupBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.NumericUpDownHold4Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold4Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold4Sec = New System.Windows.Forms.NumericUpDown
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBoxHold1 = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.NumericUpDownHold1Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold1Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold1Sec = New System.Windows.Forms.NumericUpDown
        Me.Label33 = New System.Windows.Forms.Label
        Me.GroupBoxHold2 = New System.Windows.Forms.GroupBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.NumericUpDownHold2Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold2Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold2Sec = New System.Windows.Forms.NumericUpDown
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBoxHold3 = New System.Windows.Forms.GroupBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.NumericUpDownHold3Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold3Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold3Sec = New System.Windows.Forms.NumericUpDown
        Me.Label39 = New System.Windows.Forms.Label
        Me.GroupBoxHold5 = New System.Windows.Forms.GroupBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.NumericUpDownHold5Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold5Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold5Sec = New System.Windows.Forms.NumericUpDown
        Me.Label42 = New System.Windows.Forms.Label
        Me.GroupBoxHold6 = New System.Windows.Forms.GroupBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.NumericUpDownHold6Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold6Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold6Sec = New System.Windows.Forms.NumericUpDown
        Me.Label45 = New System.Windows.Forms.Label
        Me.GroupBoxHold8 = New System.Windows.Forms.GroupBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.NumericUpDownHold8Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold8Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold8Sec = New System.Windows.Forms.NumericUpDown
        Me.Label48 = New System.Windows.Forms.Label
        Me.GroupBoxHold7 = New System.Windows.Forms.GroupBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.NumericUpDownHold7Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold7Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold7Sec = New System.Windows.Forms.NumericUpDown
        Me.Label51 = New System.Windows.Forms.Label
        Me.GroupBoxHold9 = New System.Windows.Forms.GroupBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.NumericUpDownHold9Ms = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold9Min = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHold9Sec = New System.Windows.Forms.NumericUpDown
        Me.Label54 = New System.Windows.Forms.Label
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.TabControl.SuspendLayout()
        Me.TabPageEasyMode.SuspendLayout()
        Me.GroupBoxFactor.SuspendLayout()
        CType(Me.NumericUpDownFaktor9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFaktor8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFaktor7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFaktor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFaktor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFaktor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFaktor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFaktor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFaktor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMainTime.SuspendLayout()
        Me.TabPageFade.SuspendLayout()
        Me.GroupBoxFade4.SuspendLayout()
        CType(Me.NumericUpDownFade4Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade4Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade4Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFade1.SuspendLayout()
        CType(Me.NumericUpDownFade1Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade1Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade1Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFade2.SuspendLayout()
        CType(Me.NumericUpDownFade2Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade2Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade2Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFade3.SuspendLayout()
        CType(Me.NumericUpDownFade3Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade3Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade3Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFade5.SuspendLayout()
        CType(Me.NumericUpDownFade5Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade5Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade5Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFade6.SuspendLayout()
        CType(Me.NumericUpDownFade6Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade6Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade6Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFade8.SuspendLayout()
        CType(Me.NumericUpDownFade8Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade8Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade8Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFade7.SuspendLayout()
        CType(Me.NumericUpDownFade7Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade7Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade7Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFade9.SuspendLayout()
        CType(Me.NumericUpDownFade9Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade9Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFade9Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageHold.SuspendLayout()
        Me.GroupBoxHold4.SuspendLayout()
        CType(Me.NumericUpDownHold4Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold4Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold4Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxHold1.SuspendLayout()
        CType(Me.NumericUpDownHold1Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold1Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold1Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxHold2.SuspendLayout()
        CType(Me.NumericUpDownHold2Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold2Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold2Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxHold3.SuspendLayout()
        CType(Me.NumericUpDownHold3Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold3Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold3Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxHold5.SuspendLayout()
        CType(Me.NumericUpDownHold5Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold5Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold5Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxHold6.SuspendLayout()
        CType(Me.NumericUpDownHold6Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold6Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold6Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxHold8.SuspendLayout()
        CType(Me.NumericUpDownHold8Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold8Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold8Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxHold7.SuspendLayout()
        CType(Me.NumericUpDownHold7Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold7Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold7Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxHold9.SuspendLayout()
        CType(Me.NumericUpDownHold9Ms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold9Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHold9Sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.AccessibleDescription = resources.GetString("TabControl.AccessibleDescription")
        Me.TabControl.AccessibleName = resources.GetString("TabControl.AccessibleName")
        Me.TabControl.Alignment = CType(resources.GetObject("TabControl.Alignment"), System.Windows.Forms.TabAlignment)
        Me.TabControl.Anchor = CType(resources.GetObject("TabControl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabControl.Appearance = CType(resources.GetObject("TabControl.Appearance"), System.Windows.Forms.TabAppearance)
        Me.TabControl.BackgroundImage = CType(resources.GetObject("TabControl.BackgroundImage"), System.Drawing.Image)
        Me.TabControl.Controls.Add(Me.TabPageEasyMode)
        Me.TabControl.Controls.Add(Me.TabPageFade)
        Me.TabControl.Controls.Add(Me.TabPageHold)
        Me.TabControl.Dock = CType(resources.GetObject("TabControl.Dock"), System.Windows.Forms.DockStyle)
        Me.TabControl.Enabled = CType(resources.GetObject("TabControl.Enabled"), Boolean)
        Me.TabControl.Font = CType(resources.GetObject("TabControl.Font"), System.Drawing.Font)
        Me.TabControl.ImeMode = CType(resources.GetObject("TabControl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabControl.ItemSize = CType(resources.GetObject("TabControl.ItemSize"), System.Drawing.Size)
        Me.TabControl.Location = CType(resources.GetObject("TabControl.Location"), System.Drawing.Point)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.Padding = CType(resources.GetObject("TabControl.Padding"), System.Drawing.Point)
        Me.TabControl.RightToLeft = CType(resources.GetObject("TabControl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.ShowToolTips = CType(resources.GetObject("TabControl.ShowToolTips"), Boolean)
        Me.TabControl.Size = CType(resources.GetObject("TabControl.Size"), System.Drawing.Size)
        Me.TabControl.TabIndex = CType(resources.GetObject("TabControl.TabIndex"), Integer)
        Me.TabControl.Text = resources.GetString("TabControl.Text")
        Me.TabControl.Visible = CType(resources.GetObject("TabControl.Visible"), Boolean)
        '
        'TabPageEasyMode
        '
        Me.TabPageEasyMode.AccessibleDescription = resources.GetString("TabPageEasyMode.AccessibleDescription")
        Me.TabPageEasyMode.AccessibleName = resources.GetString("TabPageEasyMode.AccessibleName")
        Me.TabPageEasyMode.Anchor = CType(resources.GetObject("TabPageEasyMode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPageEasyMode.AutoScroll = CType(resources.GetObject("TabPageEasyMode.AutoScroll"), Boolean)
        Me.TabPageEasyMode.AutoScrollMargin = CType(resources.GetObject("TabPageEasyMode.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPageEasyMode.AutoScrollMinSize = CType(resources.GetObject("TabPageEasyMode.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPageEasyMode.BackgroundImage = CType(resources.GetObject("TabPageEasyMode.BackgroundImage"), System.Drawing.Image)
        Me.TabPageEasyMode.Controls.Add(Me.GroupBoxFactor)
        Me.TabPageEasyMode.Controls.Add(Me.GroupBoxMainTime)
        Me.TabPageEasyMode.Dock = CType(resources.GetObject("TabPageEasyMode.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPageEasyMode.Enabled = CType(resources.GetObject("TabPageEasyMode.Enabled"), Boolean)
        Me.TabPageEasyMode.Font = CType(resources.GetObject("TabPageEasyMode.Font"), System.Drawing.Font)
        Me.TabPageEasyMode.ImageIndex = CType(resources.GetObject("TabPageEasyMode.ImageIndex"), Integer)
        Me.TabPageEasyMode.ImeMode = CType(resources.GetObject("TabPageEasyMode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPageEasyMode.Location = CType(resources.GetObject("TabPageEasyMode.Location"), System.Drawing.Point)
        Me.TabPageEasyMode.Name = "TabPageEasyMode"
        Me.TabPageEasyMode.RightToLeft = CType(resources.GetObject("TabPageEasyMode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPageEasyMode.Size = CType(resources.GetObject("TabPageEasyMode.Size"), System.Drawing.Size)
        Me.TabPageEasyMode.TabIndex = CType(resources.GetObject("TabPageEasyMode.TabIndex"), Integer)
        Me.TabPageEasyMode.Text = resources.GetString("TabPageEasyMode.Text")
        Me.TabPageEasyMode.ToolTipText = resources.GetString("TabPageEasyMode.ToolTipText")
        Me.TabPageEasyMode.Visible = CType(resources.GetObject("TabPageEasyMode.Visible"), Boolean)
        '
        'GroupBoxFactor
        '
        Me.GroupBoxFactor.AccessibleDescription = resources.GetString("GroupBoxFactor.AccessibleDescription")
        Me.GroupBoxFactor.AccessibleName = resources.GetString("GroupBoxFactor.AccessibleName")
        Me.GroupBoxFactor.Anchor = CType(resources.GetObject("GroupBoxFactor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxFactor.BackgroundImage = CType(resources.GetObject("GroupBoxFactor.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxFactor.Controls.Add(Me.ButtonReset)
        Me.GroupBoxFactor.Controls.Add(Me.Label63)
        Me.GroupBoxFactor.Controls.Add(Me.Label62)
        Me.GroupBoxFactor.Controls.Add(Me.Label61)
        Me.GroupBoxFactor.Controls.Add(Me.Label60)
        Me.GroupBoxFactor.Controls.Add(Me.Label59)
        Me.GroupBoxFactor.Controls.Add(Me.Label58)
        Me.GroupBoxFactor.Controls.Add(Me.Label57)
        Me.GroupBoxFactor.Controls.Add(Me.Label56)
        Me.GroupBoxFactor.Controls.Add(Me.NumericUpDownFaktor9)
        Me.GroupBoxFactor.Controls.Add(Me.NumericUpDownFaktor8)
        Me.GroupBoxFactor.Controls.Add(Me.NumericUpDownFaktor7)
        Me.GroupBoxFactor.Controls.Add(Me.NumericUpDownFaktor6)
        Me.GroupBoxFactor.Controls.Add(Me.NumericUpDownFaktor5)
        Me.GroupBoxFactor.Controls.Add(Me.NumericUpDownFaktor4)
        Me.GroupBoxFactor.Controls.Add(Me.NumericUpDownFaktor3)
        Me.GroupBoxFactor.Controls.Add(Me.NumericUpDownFaktor2)
        Me.GroupBoxFactor.Controls.Add(Me.NumericUpDownFaktor1)
        Me.GroupBoxFactor.Controls.Add(Me.Label55)
        Me.GroupBoxFactor.Dock = CType(resources.GetObject("GroupBoxFactor.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxFactor.Enabled = CType(resources.GetObject("GroupBoxFactor.Enabled"), Boolean)
        Me.GroupBoxFactor.Font = CType(resources.GetObject("GroupBoxFactor.Font"), System.Drawing.Font)
        Me.GroupBoxFactor.ImeMode = CType(resources.GetObject("GroupBoxFactor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxFactor.Location = CType(resources.GetObject("GroupBoxFactor.Location"), System.Drawing.Point)
        Me.GroupBoxFactor.Name = "GroupBoxFactor"
        Me.GroupBoxFactor.RightToLeft = CType(resources.GetObject("GroupBoxFactor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxFactor.Size = CType(resources.GetObject("GroupBoxFactor.Size"), System.Drawing.Size)
        Me.GroupBoxFactor.TabIndex = CType(resources.GetObject("GroupBoxFactor.TabIndex"), Integer)
        Me.GroupBoxFactor.TabStop = False
        Me.GroupBoxFactor.Text = resources.GetString("GroupBoxFactor.Text")
        Me.GroupBoxFactor.Visible = CType(resources.GetObject("GroupBoxFactor.Visible"), Boolean)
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
        Me.ButtonReset.Visible = CType(resources.GetObject("ButtonReset.Visible"), Boolean)
        '
        'Label63
        '
        Me.Label63.AccessibleDescription = resources.GetString("Label63.AccessibleDescription")
        Me.Label63.AccessibleName = resources.GetString("Label63.AccessibleName")
        Me.Label63.Anchor = CType(resources.GetObject("Label63.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label63.AutoSize = CType(resources.GetObject("Label63.AutoSize"), Boolean)
        Me.Label63.Dock = CType(resources.GetObject("Label63.Dock"), System.Windows.Forms.DockStyle)
        Me.Label63.Enabled = CType(resources.GetObject("Label63.Enabled"), Boolean)
        Me.Label63.Font = CType(resources.GetObject("Label63.Font"), System.Drawing.Font)
        Me.Label63.Image = CType(resources.GetObject("Label63.Image"), System.Drawing.Image)
        Me.Label63.ImageAlign = CType(resources.GetObject("Label63.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label63.ImageIndex = CType(resources.GetObject("Label63.ImageIndex"), Integer)
        Me.Label63.ImeMode = CType(resources.GetObject("Label63.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label63.Location = CType(resources.GetObject("Label63.Location"), System.Drawing.Point)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = CType(resources.GetObject("Label63.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label63.Size = CType(resources.GetObject("Label63.Size"), System.Drawing.Size)
        Me.Label63.TabIndex = CType(resources.GetObject("Label63.TabIndex"), Integer)
        Me.Label63.Text = resources.GetString("Label63.Text")
        Me.Label63.TextAlign = CType(resources.GetObject("Label63.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label63.Visible = CType(resources.GetObject("Label63.Visible"), Boolean)
        '
        'Label62
        '
        Me.Label62.AccessibleDescription = resources.GetString("Label62.AccessibleDescription")
        Me.Label62.AccessibleName = resources.GetString("Label62.AccessibleName")
        Me.Label62.Anchor = CType(resources.GetObject("Label62.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label62.AutoSize = CType(resources.GetObject("Label62.AutoSize"), Boolean)
        Me.Label62.Dock = CType(resources.GetObject("Label62.Dock"), System.Windows.Forms.DockStyle)
        Me.Label62.Enabled = CType(resources.GetObject("Label62.Enabled"), Boolean)
        Me.Label62.Font = CType(resources.GetObject("Label62.Font"), System.Drawing.Font)
        Me.Label62.Image = CType(resources.GetObject("Label62.Image"), System.Drawing.Image)
        Me.Label62.ImageAlign = CType(resources.GetObject("Label62.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label62.ImageIndex = CType(resources.GetObject("Label62.ImageIndex"), Integer)
        Me.Label62.ImeMode = CType(resources.GetObject("Label62.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label62.Location = CType(resources.GetObject("Label62.Location"), System.Drawing.Point)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = CType(resources.GetObject("Label62.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label62.Size = CType(resources.GetObject("Label62.Size"), System.Drawing.Size)
        Me.Label62.TabIndex = CType(resources.GetObject("Label62.TabIndex"), Integer)
        Me.Label62.Text = resources.GetString("Label62.Text")
        Me.Label62.TextAlign = CType(resources.GetObject("Label62.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label62.Visible = CType(resources.GetObject("Label62.Visible"), Boolean)
        '
        'Label61
        '
        Me.Label61.AccessibleDescription = resources.GetString("Label61.AccessibleDescription")
        Me.Label61.AccessibleName = resources.GetString("Label61.AccessibleName")
        Me.Label61.Anchor = CType(resources.GetObject("Label61.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label61.AutoSize = CType(resources.GetObject("Label61.AutoSize"), Boolean)
        Me.Label61.Dock = CType(resources.GetObject("Label61.Dock"), System.Windows.Forms.DockStyle)
        Me.Label61.Enabled = CType(resources.GetObject("Label61.Enabled"), Boolean)
        Me.Label61.Font = CType(resources.GetObject("Label61.Font"), System.Drawing.Font)
        Me.Label61.Image = CType(resources.GetObject("Label61.Image"), System.Drawing.Image)
        Me.Label61.ImageAlign = CType(resources.GetObject("Label61.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label61.ImageIndex = CType(resources.GetObject("Label61.ImageIndex"), Integer)
        Me.Label61.ImeMode = CType(resources.GetObject("Label61.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label61.Location = CType(resources.GetObject("Label61.Location"), System.Drawing.Point)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = CType(resources.GetObject("Label61.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label61.Size = CType(resources.GetObject("Label61.Size"), System.Drawing.Size)
        Me.Label61.TabIndex = CType(resources.GetObject("Label61.TabIndex"), Integer)
        Me.Label61.Text = resources.GetString("Label61.Text")
        Me.Label61.TextAlign = CType(resources.GetObject("Label61.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label61.Visible = CType(resources.GetObject("Label61.Visible"), Boolean)
        '
        'Label60
        '
        Me.Label60.AccessibleDescription = resources.GetString("Label60.AccessibleDescription")
        Me.Label60.AccessibleName = resources.GetString("Label60.AccessibleName")
        Me.Label60.Anchor = CType(resources.GetObject("Label60.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label60.AutoSize = CType(resources.GetObject("Label60.AutoSize"), Boolean)
        Me.Label60.Dock = CType(resources.GetObject("Label60.Dock"), System.Windows.Forms.DockStyle)
        Me.Label60.Enabled = CType(resources.GetObject("Label60.Enabled"), Boolean)
        Me.Label60.Font = CType(resources.GetObject("Label60.Font"), System.Drawing.Font)
        Me.Label60.Image = CType(resources.GetObject("Label60.Image"), System.Drawing.Image)
        Me.Label60.ImageAlign = CType(resources.GetObject("Label60.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label60.ImageIndex = CType(resources.GetObject("Label60.ImageIndex"), Integer)
        Me.Label60.ImeMode = CType(resources.GetObject("Label60.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label60.Location = CType(resources.GetObject("Label60.Location"), System.Drawing.Point)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = CType(resources.GetObject("Label60.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label60.Size = CType(resources.GetObject("Label60.Size"), System.Drawing.Size)
        Me.Label60.TabIndex = CType(resources.GetObject("Label60.TabIndex"), Integer)
        Me.Label60.Text = resources.GetString("Label60.Text")
        Me.Label60.TextAlign = CType(resources.GetObject("Label60.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label60.Visible = CType(resources.GetObject("Label60.Visible"), Boolean)
        '
        'Label59
        '
        Me.Label59.AccessibleDescription = resources.GetString("Label59.AccessibleDescription")
        Me.Label59.AccessibleName = resources.GetString("Label59.AccessibleName")
        Me.Label59.Anchor = CType(resources.GetObject("Label59.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label59.AutoSize = CType(resources.GetObject("Label59.AutoSize"), Boolean)
        Me.Label59.Dock = CType(resources.GetObject("Label59.Dock"), System.Windows.Forms.DockStyle)
        Me.Label59.Enabled = CType(resources.GetObject("Label59.Enabled"), Boolean)
        Me.Label59.Font = CType(resources.GetObject("Label59.Font"), System.Drawing.Font)
        Me.Label59.Image = CType(resources.GetObject("Label59.Image"), System.Drawing.Image)
        Me.Label59.ImageAlign = CType(resources.GetObject("Label59.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label59.ImageIndex = CType(resources.GetObject("Label59.ImageIndex"), Integer)
        Me.Label59.ImeMode = CType(resources.GetObject("Label59.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label59.Location = CType(resources.GetObject("Label59.Location"), System.Drawing.Point)
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = CType(resources.GetObject("Label59.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label59.Size = CType(resources.GetObject("Label59.Size"), System.Drawing.Size)
        Me.Label59.TabIndex = CType(resources.GetObject("Label59.TabIndex"), Integer)
        Me.Label59.Text = resources.GetString("Label59.Text")
        Me.Label59.TextAlign = CType(resources.GetObject("Label59.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label59.Visible = CType(resources.GetObject("Label59.Visible"), Boolean)
        '
        'Label58
        '
        Me.Label58.AccessibleDescription = resources.GetString("Label58.AccessibleDescription")
        Me.Label58.AccessibleName = resources.GetString("Label58.AccessibleName")
        Me.Label58.Anchor = CType(resources.GetObject("Label58.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label58.AutoSize = CType(resources.GetObject("Label58.AutoSize"), Boolean)
        Me.Label58.Dock = CType(resources.GetObject("Label58.Dock"), System.Windows.Forms.DockStyle)
        Me.Label58.Enabled = CType(resources.GetObject("Label58.Enabled"), Boolean)
        Me.Label58.Font = CType(resources.GetObject("Label58.Font"), System.Drawing.Font)
        Me.Label58.Image = CType(resources.GetObject("Label58.Image"), System.Drawing.Image)
        Me.Label58.ImageAlign = CType(resources.GetObject("Label58.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label58.ImageIndex = CType(resources.GetObject("Label58.ImageIndex"), Integer)
        Me.Label58.ImeMode = CType(resources.GetObject("Label58.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label58.Location = CType(resources.GetObject("Label58.Location"), System.Drawing.Point)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = CType(resources.GetObject("Label58.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label58.Size = CType(resources.GetObject("Label58.Size"), System.Drawing.Size)
        Me.Label58.TabIndex = CType(resources.GetObject("Label58.TabIndex"), Integer)
        Me.Label58.Text = resources.GetString("Label58.Text")
        Me.Label58.TextAlign = CType(resources.GetObject("Label58.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label58.Visible = CType(resources.GetObject("Label58.Visible"), Boolean)
        '
        'Label57
        '
        Me.Label57.AccessibleDescription = resources.GetString("Label57.AccessibleDescription")
        Me.Label57.AccessibleName = resources.GetString("Label57.AccessibleName")
        Me.Label57.Anchor = CType(resources.GetObject("Label57.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label57.AutoSize = CType(resources.GetObject("Label57.AutoSize"), Boolean)
        Me.Label57.Dock = CType(resources.GetObject("Label57.Dock"), System.Windows.Forms.DockStyle)
        Me.Label57.Enabled = CType(resources.GetObject("Label57.Enabled"), Boolean)
        Me.Label57.Font = CType(resources.GetObject("Label57.Font"), System.Drawing.Font)
        Me.Label57.Image = CType(resources.GetObject("Label57.Image"), System.Drawing.Image)
        Me.Label57.ImageAlign = CType(resources.GetObject("Label57.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label57.ImageIndex = CType(resources.GetObject("Label57.ImageIndex"), Integer)
        Me.Label57.ImeMode = CType(resources.GetObject("Label57.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label57.Location = CType(resources.GetObject("Label57.Location"), System.Drawing.Point)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = CType(resources.GetObject("Label57.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label57.Size = CType(resources.GetObject("Label57.Size"), System.Drawing.Size)
        Me.Label57.TabIndex = CType(resources.GetObject("Label57.TabIndex"), Integer)
        Me.Label57.Text = resources.GetString("Label57.Text")
        Me.Label57.TextAlign = CType(resources.GetObject("Label57.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label57.Visible = CType(resources.GetObject("Label57.Visible"), Boolean)
        '
        'Label56
        '
        Me.Label56.AccessibleDescription = resources.GetString("Label56.AccessibleDescription")
        Me.Label56.AccessibleName = resources.GetString("Label56.AccessibleName")
        Me.Label56.Anchor = CType(resources.GetObject("Label56.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label56.AutoSize = CType(resources.GetObject("Label56.AutoSize"), Boolean)
        Me.Label56.Dock = CType(resources.GetObject("Label56.Dock"), System.Windows.Forms.DockStyle)
        Me.Label56.Enabled = CType(resources.GetObject("Label56.Enabled"), Boolean)
        Me.Label56.Font = CType(resources.GetObject("Label56.Font"), System.Drawing.Font)
        Me.Label56.Image = CType(resources.GetObject("Label56.Image"), System.Drawing.Image)
        Me.Label56.ImageAlign = CType(resources.GetObject("Label56.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label56.ImageIndex = CType(resources.GetObject("Label56.ImageIndex"), Integer)
        Me.Label56.ImeMode = CType(resources.GetObject("Label56.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label56.Location = CType(resources.GetObject("Label56.Location"), System.Drawing.Point)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = CType(resources.GetObject("Label56.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label56.Size = CType(resources.GetObject("Label56.Size"), System.Drawing.Size)
        Me.Label56.TabIndex = CType(resources.GetObject("Label56.TabIndex"), Integer)
        Me.Label56.Text = resources.GetString("Label56.Text")
        Me.Label56.TextAlign = CType(resources.GetObject("Label56.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label56.Visible = CType(resources.GetObject("Label56.Visible"), Boolean)
        '
        'NumericUpDownFaktor9
        '
        Me.NumericUpDownFaktor9.AccessibleDescription = resources.GetString("NumericUpDownFaktor9.AccessibleDescription")
        Me.NumericUpDownFaktor9.AccessibleName = resources.GetString("NumericUpDownFaktor9.AccessibleName")
        Me.NumericUpDownFaktor9.Anchor = CType(resources.GetObject("NumericUpDownFaktor9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownFaktor9.DecimalPlaces = 1
        Me.NumericUpDownFaktor9.Dock = CType(resources.GetObject("NumericUpDownFaktor9.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownFaktor9.Enabled = CType(resources.GetObject("NumericUpDownFaktor9.Enabled"), Boolean)
        Me.NumericUpDownFaktor9.Font = CType(resources.GetObject("NumericUpDownFaktor9.Font"), System.Drawing.Font)
        Me.NumericUpDownFaktor9.ImeMode = CType(resources.GetObject("NumericUpDownFaktor9.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownFaktor9.Location = CType(resources.GetObject("NumericUpDownFaktor9.Location"), System.Drawing.Point)
        Me.NumericUpDownFaktor9.Maximum = New Decimal(New Integer() {6553500, 0, 0, 0})
        Me.NumericUpDownFaktor9.Name = "NumericUpDownFaktor9"
        Me.NumericUpDownFaktor9.RightToLeft = CType(resources.GetObject("NumericUpDownFaktor9.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownFaktor9.Size = CType(resources.GetObject("NumericUpDownFaktor9.Size"), System.Drawing.Size)
        Me.NumericUpDownFaktor9.TabIndex = CType(resources.GetObject("NumericUpDownFaktor9.TabIndex"), Integer)
        Me.NumericUpDownFaktor9.TextAlign = CType(resources.GetObject("NumericUpDownFaktor9.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownFaktor9.ThousandsSeparator = CType(resources.GetObject("NumericUpDownFaktor9.ThousandsSeparator"), Boolean)
        Me.NumericUpDownFaktor9.UpDownAlign = CType(resources.GetObject("NumericUpDownFaktor9.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownFaktor9.Visible = CType(resources.GetObject("NumericUpDownFaktor9.Visible"), Boolean)
        '
        'NumericUpDownFaktor8
        '
        Me.NumericUpDownFaktor8.AccessibleDescription = resources.GetString("NumericUpDownFaktor8.AccessibleDescription")
        Me.NumericUpDownFaktor8.AccessibleName = resources.GetString("NumericUpDownFaktor8.AccessibleName")
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
    End Sub

End Class
