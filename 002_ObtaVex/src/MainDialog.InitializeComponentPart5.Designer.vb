Partial Class MainDialog
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainDialog))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem
        '
        'Label10
        '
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
        'Label9
        '
        Me.Label9.AccessibleDescription = resources.GetString("Label9.AccessibleDescription")
        Me.Label9.AccessibleName = resources.GetString("Label9.AccessibleName")
        Me.Label9.Anchor = CType(resources.GetObject("Label9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = CType(resources.GetObject("Label9.AutoSize"), Boolean)
        Me.Label9.Dock = CType(resources.GetObject("Label9.Dock"), System.Windows.Forms.DockStyle)
        Me.Label9.Enabled = CType(resources.GetObject("Label9.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label9, resources.GetString("Label9.Error"))
        Me.Label9.Font = CType(resources.GetObject("Label9.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label9, CType(resources.GetObject("Label9.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label9, CType(resources.GetObject("Label9.IconPadding"), Integer))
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
        'Label8
        '
        Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
        Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label8, resources.GetString("Label8.Error"))
        Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label8, CType(resources.GetObject("Label8.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label8, CType(resources.GetObject("Label8.IconPadding"), Integer))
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
        'NumericUpDownCLFadeSec
        '
        Me.NumericUpDownCLFadeSec.AccessibleDescription = resources.GetString("NumericUpDownCLFadeSec.AccessibleDescription")
        Me.NumericUpDownCLFadeSec.AccessibleName = resources.GetString("NumericUpDownCLFadeSec.AccessibleName")
        Me.NumericUpDownCLFadeSec.Anchor = CType(resources.GetObject("NumericUpDownCLFadeSec.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownCLFadeSec.Dock = CType(resources.GetObject("NumericUpDownCLFadeSec.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownCLFadeSec.Enabled = CType(resources.GetObject("NumericUpDownCLFadeSec.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.NumericUpDownCLFadeSec, resources.GetString("NumericUpDownCLFadeSec.Error"))
        Me.NumericUpDownCLFadeSec.Font = CType(resources.GetObject("NumericUpDownCLFadeSec.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.NumericUpDownCLFadeSec, CType(resources.GetObject("NumericUpDownCLFadeSec.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.NumericUpDownCLFadeSec, CType(resources.GetObject("NumericUpDownCLFadeSec.IconPadding"), Integer))
        Me.NumericUpDownCLFadeSec.ImeMode = CType(resources.GetObject("NumericUpDownCLFadeSec.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownCLFadeSec.Location = CType(resources.GetObject("NumericUpDownCLFadeSec.Location"), System.Drawing.Point)
        Me.NumericUpDownCLFadeSec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownCLFadeSec.Name = "NumericUpDownCLFadeSec"
        Me.NumericUpDownCLFadeSec.RightToLeft = CType(resources.GetObject("NumericUpDownCLFadeSec.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownCLFadeSec.Size = CType(resources.GetObject("NumericUpDownCLFadeSec.Size"), System.Drawing.Size)
        Me.NumericUpDownCLFadeSec.TabIndex = CType(resources.GetObject("NumericUpDownCLFadeSec.TabIndex"), Integer)
        Me.NumericUpDownCLFadeSec.TextAlign = CType(resources.GetObject("NumericUpDownCLFadeSec.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownCLFadeSec.ThousandsSeparator = CType(resources.GetObject("NumericUpDownCLFadeSec.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownCLFadeSec, resources.GetString("NumericUpDownCLFadeSec.ToolTip"))
        Me.NumericUpDownCLFadeSec.UpDownAlign = CType(resources.GetObject("NumericUpDownCLFadeSec.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownCLFadeSec.Visible = CType(resources.GetObject("NumericUpDownCLFadeSec.Visible"), Boolean)
        '
        'NumericUpDownCLFadeMin
        '
        Me.NumericUpDownCLFadeMin.AccessibleDescription = resources.GetString("NumericUpDownCLFadeMin.AccessibleDescription")
        Me.NumericUpDownCLFadeMin.AccessibleName = resources.GetString("NumericUpDownCLFadeMin.AccessibleName")
        Me.NumericUpDownCLFadeMin.Anchor = CType(resources.GetObject("NumericUpDownCLFadeMin.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownCLFadeMin.Dock = CType(resources.GetObject("NumericUpDownCLFadeMin.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownCLFadeMin.Enabled = CType(resources.GetObject("NumericUpDownCLFadeMin.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.NumericUpDownCLFadeMin, resources.GetString("NumericUpDownCLFadeMin.Error"))
        Me.NumericUpDownCLFadeMin.Font = CType(resources.GetObject("NumericUpDownCLFadeMin.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.NumericUpDownCLFadeMin, CType(resources.GetObject("NumericUpDownCLFadeMin.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.NumericUpDownCLFadeMin, CType(resources.GetObject("NumericUpDownCLFadeMin.IconPadding"), Integer))
        Me.NumericUpDownCLFadeMin.ImeMode = CType(resources.GetObject("NumericUpDownCLFadeMin.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownCLFadeMin.Location = CType(resources.GetObject("NumericUpDownCLFadeMin.Location"), System.Drawing.Point)
        Me.NumericUpDownCLFadeMin.Maximum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.NumericUpDownCLFadeMin.Name = "NumericUpDownCLFadeMin"
        Me.NumericUpDownCLFadeMin.RightToLeft = CType(resources.GetObject("NumericUpDownCLFadeMin.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownCLFadeMin.Size = CType(resources.GetObject("NumericUpDownCLFadeMin.Size"), System.Drawing.Size)
        Me.NumericUpDownCLFadeMin.TabIndex = CType(resources.GetObject("NumericUpDownCLFadeMin.TabIndex"), Integer)
        Me.NumericUpDownCLFadeMin.TextAlign = CType(resources.GetObject("NumericUpDownCLFadeMin.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownCLFadeMin.ThousandsSeparator = CType(resources.GetObject("NumericUpDownCLFadeMin.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownCLFadeMin, resources.GetString("NumericUpDownCLFadeMin.ToolTip"))
        Me.NumericUpDownCLFadeMin.UpDownAlign = CType(resources.GetObject("NumericUpDownCLFadeMin.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownCLFadeMin.Visible = CType(resources.GetObject("NumericUpDownCLFadeMin.Visible"), Boolean)
        '
        'NumericUpDownCLFadeMs
        '
        Me.NumericUpDownCLFadeMs.AccessibleDescription = resources.GetString("NumericUpDownCLFadeMs.AccessibleDescription")
        Me.NumericUpDownCLFadeMs.AccessibleName = resources.GetString("NumericUpDownCLFadeMs.AccessibleName")
        Me.NumericUpDownCLFadeMs.Anchor = CType(resources.GetObject("NumericUpDownCLFadeMs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownCLFadeMs.Dock = CType(resources.GetObject("NumericUpDownCLFadeMs.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownCLFadeMs.Enabled = CType(resources.GetObject("NumericUpDownCLFadeMs.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.NumericUpDownCLFadeMs, resources.GetString("NumericUpDownCLFadeMs.Error"))
        Me.NumericUpDownCLFadeMs.Font = CType(resources.GetObject("NumericUpDownCLFadeMs.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.NumericUpDownCLFadeMs, CType(resources.GetObject("NumericUpDownCLFadeMs.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.NumericUpDownCLFadeMs, CType(resources.GetObject("NumericUpDownCLFadeMs.IconPadding"), Integer))
        Me.NumericUpDownCLFadeMs.ImeMode = CType(resources.GetObject("NumericUpDownCLFadeMs.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownCLFadeMs.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownCLFadeMs.Location = CType(resources.GetObject("NumericUpDownCLFadeMs.Location"), System.Drawing.Point)
        Me.NumericUpDownCLFadeMs.Maximum = New Decimal(New Integer() {975, 0, 0, 0})
        Me.NumericUpDownCLFadeMs.Name = "NumericUpDownCLFadeMs"
        Me.NumericUpDownCLFadeMs.RightToLeft = CType(resources.GetObject("NumericUpDownCLFadeMs.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownCLFadeMs.Size = CType(resources.GetObject("NumericUpDownCLFadeMs.Size"), System.Drawing.Size)
        Me.NumericUpDownCLFadeMs.TabIndex = CType(resources.GetObject("NumericUpDownCLFadeMs.TabIndex"), Integer)
        Me.NumericUpDownCLFadeMs.TextAlign = CType(resources.GetObject("NumericUpDownCLFadeMs.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownCLFadeMs.ThousandsSeparator = CType(resources.GetObject("NumericUpDownCLFadeMs.ThousandsSeparator"), Boolean)
        Me.ToolTip.SetToolTip(Me.NumericUpDownCLFadeMs, resources.GetString("NumericUpDownCLFadeMs.ToolTip"))
        Me.NumericUpDownCLFadeMs.UpDownAlign = CType(resources.GetObject("NumericUpDownCLFadeMs.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownCLFadeMs.Visible = CType(resources.GetObject("NumericUpDownCLFadeMs.Visible"), Boolean)
        '
        'ListViewCueListAdd
        '
        Me.ListViewCueListAdd.AccessibleDescription = resources.GetString("ListViewCueListAdd.AccessibleDescription")
        Me.ListViewCueListAdd.AccessibleName = resources.GetString("ListViewCueListAdd.AccessibleName")
        Me.ListViewCueListAdd.Alignment = CType(resources.GetObject("ListViewCueListAdd.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.ListViewCueListAdd.AllowDrop = True
        Me.ListViewCueListAdd.Anchor = CType(resources.GetObject("ListViewCueListAdd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListViewCueListAdd.BackgroundImage = CType(resources.GetObject("ListViewCueListAdd.BackgroundImage"), System.Drawing.Image)
        Me.ListViewCueListAdd.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader9})
        Me.ListViewCueListAdd.Dock = CType(resources.GetObject("ListViewCueListAdd.Dock"), System.Windows.Forms.DockStyle)
        Me.ListViewCueListAdd.Enabled = CType(resources.GetObject("ListViewCueListAdd.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.ListViewCueListAdd, resources.GetString("ListViewCueListAdd.Error"))
        Me.ListViewCueListAdd.Font = CType(resources.GetObject("ListViewCueListAdd.Font"), System.Drawing.Font)
        Me.ListViewCueListAdd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListViewCueListAdd.FullRowSelect = True
        Me.ListViewCueListAdd.GridLines = True
        Me.ListViewCueListAdd.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewCueListAdd.HideSelection = False
        Me.ErrorProviderTime.SetIconAlignment(Me.ListViewCueListAdd, CType(resources.GetObject("ListViewCueListAdd.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.ListViewCueListAdd, CType(resources.GetObject("ListViewCueListAdd.IconPadding"), Integer))
        Me.ListViewCueListAdd.ImeMode = CType(resources.GetObject("ListViewCueListAdd.ImeMode"), System.Windows.Forms.ImeMode)
        ListViewItem1 = CType(resources.GetObject("ListViewCueListAdd.Items"), System.Windows.Forms.ListViewItem)
        Me.ListViewCueListAdd.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.ListViewCueListAdd.LabelWrap = CType(resources.GetObject("ListViewCueListAdd.LabelWrap"), Boolean)
        Me.ListViewCueListAdd.Location = CType(resources.GetObject("ListViewCueListAdd.Location"), System.Drawing.Point)
        Me.ListViewCueListAdd.Name = "ListViewCueListAdd"
        Me.ListViewCueListAdd.RightToLeft = CType(resources.GetObject("ListViewCueListAdd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ListViewCueListAdd.Size = CType(resources.GetObject("ListViewCueListAdd.Size"), System.Drawing.Size)
        Me.ListViewCueListAdd.TabIndex = CType(resources.GetObject("ListViewCueListAdd.TabIndex"), Integer)
        Me.ListViewCueListAdd.Text = resources.GetString("ListViewCueListAdd.Text")
        Me.ToolTip.SetToolTip(Me.ListViewCueListAdd, resources.GetString("ListViewCueListAdd.ToolTip"))
        Me.ListViewCueListAdd.View = System.Windows.Forms.View.Details
        Me.ListViewCueListAdd.Visible = CType(resources.GetObject("ListViewCueListAdd.Visible"), Boolean)
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = resources.GetString("ColumnHeader1.Text")
        Me.ColumnHeader1.TextAlign = CType(resources.GetObject("ColumnHeader1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader1.Width = CType(resources.GetObject("ColumnHeader1.Width"), Integer)
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = resources.GetString("ColumnHeader2.Text")
        Me.ColumnHeader2.TextAlign = CType(resources.GetObject("ColumnHeader2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader2.Width = CType(resources.GetObject("ColumnHeader2.Width"), Integer)
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = resources.GetString("ColumnHeader5.Text")
        Me.ColumnHeader5.TextAlign = CType(resources.GetObject("ColumnHeader5.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader5.Width = CType(resources.GetObject("ColumnHeader5.Width"), Integer)
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = resources.GetString("ColumnHeader6.Text")
        Me.ColumnHeader6.TextAlign = CType(resources.GetObject("ColumnHeader6.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader6.Width = CType(resources.GetObject("ColumnHeader6.Width"), Integer)
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = resources.GetString("ColumnHeader9.Text")
        Me.ColumnHeader9.TextAlign = CType(resources.GetObject("ColumnHeader9.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader9.Width = CType(resources.GetObject("ColumnHeader9.Width"), Integer)
        '
        'ListViewCueList
        '
        Me.ListViewCueList.AccessibleDescription = resources.GetString("ListViewCueList.AccessibleDescription")
        Me.ListViewCueList.AccessibleName = resources.GetString("ListViewCueList.AccessibleName")
        Me.ListViewCueList.Alignment = CType(resources.GetObject("ListViewCueList.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.ListViewCueList.AllowDrop = True
        Me.ListViewCueList.Anchor = CType(resources.GetObject("ListViewCueList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListViewCueList.BackgroundImage = CType(resources.GetObject("ListViewCueList.BackgroundImage"), System.Drawing.Image)
        Me.ListViewCueList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListViewCueList.Dock = CType(resources.GetObject("ListViewCueList.Dock"), System.Windows.Forms.DockStyle)
        Me.ListViewCueList.Enabled = CType(resources.GetObject("ListViewCueList.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.ListViewCueList, resources.GetString("ListViewCueList.Error"))
        Me.ListViewCueList.Font = CType(resources.GetObject("ListViewCueList.Font"), System.Drawing.Font)
        Me.ListViewCueList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListViewCueList.FullRowSelect = True
        Me.ListViewCueList.GridLines = True
        Me.ListViewCueList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewCueList.HideSelection = False
        Me.ErrorProviderTime.SetIconAlignment(Me.ListViewCueList, CType(resources.GetObject("ListViewCueList.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.ListViewCueList, CType(resources.GetObject("ListViewCueList.IconPadding"), Integer))
        Me.ListViewCueList.ImeMode = CType(resources.GetObject("ListViewCueList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ListViewCueList.LabelWrap = CType(resources.GetObject("ListViewCueList.LabelWrap"), Boolean)
        Me.ListViewCueList.Location = CType(resources.GetObject("ListViewCueList.Location"), System.Drawing.Point)
        Me.ListViewCueList.MultiSelect = False
        Me.ListViewCueList.Name = "ListViewCueList"
        Me.ListViewCueList.RightToLeft = CType(resources.GetObject("ListViewCueList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ListViewCueList.Size = CType(resources.GetObject("ListViewCueList.Size"), System.Drawing.Size)
        Me.ListViewCueList.TabIndex = CType(resources.GetObject("ListViewCueList.TabIndex"), Integer)
        Me.ListViewCueList.Text = resources.GetString("ListViewCueList.Text")
        Me.ToolTip.SetToolTip(Me.ListViewCueList, resources.GetString("ListViewCueList.ToolTip"))
        Me.ListViewCueList.View = System.Windows.Forms.View.Details
        Me.ListViewCueList.Visible = CType(resources.GetObject("ListViewCueList.Visible"), Boolean)
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = resources.GetString("ColumnHeader3.Text")
        Me.ColumnHeader3.TextAlign = CType(resources.GetObject("ColumnHeader3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader3.Width = CType(resources.GetObject("ColumnHeader3.Width"), Integer)
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = resources.GetString("ColumnHeader4.Text")
        Me.ColumnHeader4.TextAlign = CType(resources.GetObject("ColumnHeader4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader4.Width = CType(resources.GetObject("ColumnHeader4.Width"), Integer)
        '
        'GroupBoxCLGlobal
        '
        Me.GroupBoxCLGlobal.AccessibleDescription = resources.GetString("GroupBoxCLGlobal.AccessibleDescription")
        Me.GroupBoxCLGlobal.AccessibleName = resources.GetString("GroupBoxCLGlobal.AccessibleName")
        Me.GroupBoxCLGlobal.Anchor = CType(resources.GetObject("GroupBoxCLGlobal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxCLGlobal.BackgroundImage = CType(resources.GetObject("GroupBoxCLGlobal.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxCLGlobal.Controls.Add(Me.ButtonAdvanced)
        Me.GroupBoxCLGlobal.Controls.Add(Me.Label23)
        Me.GroupBoxCLGlobal.Controls.Add(Me.Label29)
        Me.GroupBoxCLGlobal.Controls.Add(Me.CheckBoxCLBlack)
        Me.GroupBoxCLGlobal.Controls.Add(Me.CheckBoxCLSingle)
        Me.GroupBoxCLGlobal.Controls.Add(Me.NumericUpDownSteps)
        Me.GroupBoxCLGlobal.Controls.Add(Me.TextBoxCueList)
        Me.GroupBoxCLGlobal.Dock = CType(resources.GetObject("GroupBoxCLGlobal.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxCLGlobal.Enabled = CType(resources.GetObject("GroupBoxCLGlobal.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.GroupBoxCLGlobal, resources.GetString("GroupBoxCLGlobal.Error"))
        Me.GroupBoxCLGlobal.Font = CType(resources.GetObject("GroupBoxCLGlobal.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.GroupBoxCLGlobal, CType(resources.GetObject("GroupBoxCLGlobal.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.GroupBoxCLGlobal, CType(resources.GetObject("GroupBoxCLGlobal.IconPadding"), Integer))
        Me.GroupBoxCLGlobal.ImeMode = CType(resources.GetObject("GroupBoxCLGlobal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxCLGlobal.Location = CType(resources.GetObject("GroupBoxCLGlobal.Location"), System.Drawing.Point)
        Me.GroupBoxCLGlobal.Name = "GroupBoxCLGlobal"
        Me.GroupBoxCLGlobal.RightToLeft = CType(resources.GetObject("GroupBoxCLGlobal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxCLGlobal.Size = CType(resources.GetObject("GroupBoxCLGlobal.Size"), System.Drawing.Size)
        Me.GroupBoxCLGlobal.TabIndex = CType(resources.GetObject("GroupBoxCLGlobal.TabIndex"), Integer)
        Me.GroupBoxCLGlobal.TabStop = False
        Me.GroupBoxCLGlobal.Text = resources.GetString("GroupBoxCLGlobal.Text")
        Me.ToolTip.SetToolTip(Me.GroupBoxCLGlobal, resources.GetString("GroupBoxCLGlobal.ToolTip"))
        Me.GroupBoxCLGlobal.Visible = CType(resources.GetObject("GroupBoxCLGlobal.Visible"), Boolean)
        '
        'ButtonAdvanced
        '
        Me.ButtonAdvanced.AccessibleDescription = resources.GetString("ButtonAdvanced.AccessibleDescription")
        Me.ButtonAdvanced.AccessibleName = resources.GetString("ButtonAdvanced.AccessibleName")
        Me.ButtonAdvanced.Anchor = CType(resources.GetObject("ButtonAdvanced.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonAdvanced.BackgroundImage = CType(resources.GetObject("ButtonAdvanced.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAdvanced.Dock = CType(resources.GetObject("ButtonAdvanced.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonAdvanced.Enabled = CType(resources.GetObject("ButtonAdvanced.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.ButtonAdvanced, resources.GetString("ButtonAdvanced.Error"))
        Me.ButtonAdvanced.FlatStyle = CType(resources.GetObject("ButtonAdvanced.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonAdvanced.Font = CType(resources.GetObject("ButtonAdvanced.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.ButtonAdvanced, CType(resources.GetObject("ButtonAdvanced.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.ButtonAdvanced, CType(resources.GetObject("ButtonAdvanced.IconPadding"), Integer))
        Me.ButtonAdvanced.Image = CType(resources.GetObject("ButtonAdvanced.Image"), System.Drawing.Image)
        Me.ButtonAdvanced.ImageAlign = CType(resources.GetObject("ButtonAdvanced.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonAdvanced.ImageIndex = CType(resources.GetObject("ButtonAdvanced.ImageIndex"), Integer)
        Me.ButtonAdvanced.ImeMode = CType(resources.GetObject("ButtonAdvanced.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonAdvanced.Location = CType(resources.GetObject("ButtonAdvanced.Location"), System.Drawing.Point)
        Me.ButtonAdvanced.Name = "ButtonAdvanced"
        Me.ButtonAdvanced.RightToLeft = CType(resources.GetObject("ButtonAdvanced.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonAdvanced.Size = CType(resources.GetObject("ButtonAdvanced.Size"), System.Drawing.Size)
        Me.ButtonAdvanced.TabIndex = CType(resources.GetObject("ButtonAdvanced.TabIndex"), Integer)
        Me.ButtonAdvanced.Text = resources.GetString("ButtonAdvanced.Text")
        Me.ButtonAdvanced.TextAlign = CType(resources.GetObject("ButtonAdvanced.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonAdvanced, resources.GetString("ButtonAdvanced.ToolTip"))
        Me.ButtonAdvanced.Visible = CType(resources.GetObject("ButtonAdvanced.Visible"), Boolean)
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = resources.GetString("Label23.AccessibleDescription")
        Me.Label23.AccessibleName = resources.GetString("Label23.AccessibleName")
        Me.Label23.Anchor = CType(resources.GetObject("Label23.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = CType(resources.GetObject("Label23.AutoSize"), Boolean)
        Me.Label23.Dock = CType(resources.GetObject("Label23.Dock"), System.Windows.Forms.DockStyle)
        Me.Label23.Enabled = CType(resources.GetObject("Label23.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label23, resources.GetString("Label23.Error"))
        Me.Label23.Font = CType(resources.GetObject("Label23.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label23, CType(resources.GetObject("Label23.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label23, CType(resources.GetObject("Label23.IconPadding"), Integer))
        Me.Label23.Image = CType(resources.GetObject("Label23.Image"), System.Drawing.Image)
        Me.Label23.ImageAlign = CType(resources.GetObject("Label23.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label23.ImageIndex = CType(resources.GetObject("Label23.ImageIndex"), Integer)
        Me.Label23.ImeMode = CType(resources.GetObject("Label23.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label23.Location = CType(resources.GetObject("Label23.Location"), System.Drawing.Point)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = CType(resources.GetObject("Label23.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label23.Size = CType(resources.GetObject("Label23.Size"), System.Drawing.Size)
        Me.Label23.TabIndex = CType(resources.GetObject("Label23.TabIndex"), Integer)
        Me.Label23.Text = resources.GetString("Label23.Text")
        Me.Label23.TextAlign = CType(resources.GetObject("Label23.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label23, resources.GetString("Label23.ToolTip"))
        Me.Label23.Visible = CType(resources.GetObject("Label23.Visible"), Boolean)
        '
        'Label29
        '
        Me.Label29.AccessibleDescription = resources.GetString("Label29.AccessibleDescription")
        Me.Label29.AccessibleName = resources.GetString("Label29.AccessibleName")
        Me.Label29.Anchor = CType(resources.GetObject("Label29.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = CType(resources.GetObject("Label29.AutoSize"), Boolean)
        Me.Label29.Dock = CType(resources.GetObject("Label29.Dock"), System.Windows.Forms.DockStyle)
        Me.Label29.Enabled = CType(resources.GetObject("Label29.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.Label29, resources.GetString("Label29.Error"))
        Me.Label29.Font = CType(resources.GetObject("Label29.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.Label29, CType(resources.GetObject("Label29.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.Label29, CType(resources.GetObject("Label29.IconPadding"), Integer))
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
        Me.ToolTip.SetToolTip(Me.Label29, resources.GetString("Label29.ToolTip"))
        Me.Label29.Visible = CType(resources.GetObject("Label29.Visible"), Boolean)
        '
        'CheckBoxCLBlack
        '
        Me.CheckBoxCLBlack.AccessibleDescription = resources.GetString("CheckBoxCLBlack.AccessibleDescription")
        Me.CheckBoxCLBlack.AccessibleName = resources.GetString("CheckBoxCLBlack.AccessibleName")
        Me.CheckBoxCLBlack.Anchor = CType(resources.GetObject("CheckBoxCLBlack.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxCLBlack.Appearance = CType(resources.GetObject("CheckBoxCLBlack.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxCLBlack.BackgroundImage = CType(resources.GetObject("CheckBoxCLBlack.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxCLBlack.CheckAlign = CType(resources.GetObject("CheckBoxCLBlack.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxCLBlack.Dock = CType(resources.GetObject("CheckBoxCLBlack.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxCLBlack.Enabled = CType(resources.GetObject("CheckBoxCLBlack.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.CheckBoxCLBlack, resources.GetString("CheckBoxCLBlack.Error"))
        Me.CheckBoxCLBlack.FlatStyle = CType(resources.GetObject("CheckBoxCLBlack.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxCLBlack.Font = CType(resources.GetObject("CheckBoxCLBlack.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.CheckBoxCLBlack, CType(resources.GetObject("CheckBoxCLBlack.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.CheckBoxCLBlack, CType(resources.GetObject("CheckBoxCLBlack.IconPadding"), Integer))
        Me.CheckBoxCLBlack.Image = CType(resources.GetObject("CheckBoxCLBlack.Image"), System.Drawing.Image)
        Me.CheckBoxCLBlack.ImageAlign = CType(resources.GetObject("CheckBoxCLBlack.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxCLBlack.ImageIndex = CType(resources.GetObject("CheckBoxCLBlack.ImageIndex"), Integer)
        Me.CheckBoxCLBlack.ImeMode = CType(resources.GetObject("CheckBoxCLBlack.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxCLBlack.Location = CType(resources.GetObject("CheckBoxCLBlack.Location"), System.Drawing.Point)
        Me.CheckBoxCLBlack.Name = "CheckBoxCLBlack"
        Me.CheckBoxCLBlack.RightToLeft = CType(resources.GetObject("CheckBoxCLBlack.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxCLBlack.Size = CType(resources.GetObject("CheckBoxCLBlack.Size"), System.Drawing.Size)
        Me.CheckBoxCLBlack.TabIndex = CType(resources.GetObject("CheckBoxCLBlack.TabIndex"), Integer)
        Me.CheckBoxCLBlack.Text = resources.GetString("CheckBoxCLBlack.Text")
        Me.CheckBoxCLBlack.TextAlign = CType(resources.GetObject("CheckBoxCLBlack.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.CheckBoxCLBlack, resources.GetString("CheckBoxCLBlack.ToolTip"))
        Me.CheckBoxCLBlack.Visible = CType(resources.GetObject("CheckBoxCLBlack.Visible"), Boolean)
        '
        'CheckBoxCLSingle
        '
        Me.CheckBoxCLSingle.AccessibleDescription = resources.GetString("CheckBoxCLSingle.AccessibleDescription")
        Me.CheckBoxCLSingle.AccessibleName = resources.GetString("CheckBoxCLSingle.AccessibleName")
        Me.CheckBoxCLSingle.Anchor = CType(resources.GetObject("CheckBoxCLSingle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxCLSingle.Appearance = CType(resources.GetObject("CheckBoxCLSingle.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxCLSingle.BackgroundImage = CType(resources.GetObject("CheckBoxCLSingle.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxCLSingle.CheckAlign = CType(resources.GetObject("CheckBoxCLSingle.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxCLSingle.Dock = CType(resources.GetObject("CheckBoxCLSingle.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxCLSingle.Enabled = CType(resources.GetObject("CheckBoxCLSingle.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.CheckBoxCLSingle, resources.GetString("CheckBoxCLSingle.Error"))
        Me.CheckBoxCLSingle.FlatStyle = CType(resources.GetObject("CheckBoxCLSingle.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxCLSingle.Font = CType(resources.GetObject("CheckBoxCLSingle.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.CheckBoxCLSingle, CType(resources.GetObject("CheckBoxCLSingle.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.CheckBoxCLSingle, CType(resources.GetObject("CheckBoxCLSingle.IconPadding"), Integer))
        Me.CheckBoxCLSingle.Image = CType(resources.GetObject("CheckBoxCLSingle.Image"), System.Drawing.Image)
        Me.CheckBoxCLSingle.ImageAlign = CType(resources.GetObject("CheckBoxCLSingle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxCLSingle.ImageIndex = CType(resources.GetObject("CheckBoxCLSingle.ImageIndex"), Integer)
        Me.CheckBoxCLSingle.ImeMode = CType(resources.GetObject("CheckBoxCLSingle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxCLSingle.Location = CType(resources.GetObject("CheckBoxCLSingle.Location"), System.Drawing.Point)
        Me.CheckBoxCLSingle.Name = "CheckBoxCLSingle"
        Me.CheckBoxCLSingle.RightToLeft = CType(resources.GetObject("CheckBoxCLSingle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxCLSingle.Size = CType(resources.GetObject("CheckBoxCLSingle.Size"), System.Drawing.Size)
        Me.CheckBoxCLSingle.TabIndex = CType(resources.GetObject("CheckBoxCLSingle.TabIndex"), Integer)
        Me.CheckBoxCLSingle.Text = resources.GetString("CheckBoxCLSingle.Text")
        Me.CheckBoxCLSingle.TextAlign = CType(resources.GetObject("CheckBoxCLSingle.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.CheckBoxCLSingle, resources.GetString("CheckBoxCLSingle.ToolTip"))
        Me.CheckBoxCLSingle.Visible = CType(resources.GetObject("CheckBoxCLSingle.Visible"), Boolean)
        '
        'NumericUpDownSteps
        '
        Me.NumericUpDownSteps.AccessibleDescription = resources.GetString("NumericUpDownSteps.AccessibleDescription")
        Me.NumericUpDownSteps.AccessibleName = resources.GetString("NumericUpDownSteps.AccessibleName")
        Me.NumericUpDownSteps.Anchor = CType(resources.GetObject("NumericUpDownSteps.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownSteps.Dock = CType(resources.GetObject("NumericUpDownSteps.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownSteps.Enabled = CType(resources.GetObject("NumericUpDownSteps.Enabled"), Boolean)
        Me.ErrorProviderTime.SetError(Me.NumericUpDownSteps, resources.GetString("NumericUpDownSteps.Error"))
        Me.NumericUpDownSteps.Font = CType(resources.GetObject("NumericUpDownSteps.Font"), System.Drawing.Font)
        Me.ErrorProviderTime.SetIconAlignment(Me.NumericUpDownSteps, CType(resources.GetObject("NumericUpDownSteps.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProviderTime.SetIconPadding(Me.NumericUpDownSteps, CType(resources.GetObject("NumericUpDownSteps.IconPadding"), Integer))
        Me.NumericUpDownSteps.ImeMode = CType(resources.GetObject("NumericUpDownSteps.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownSteps.Location = CType(resources.GetObject("NumericUpDownSteps.Location"), System.Drawing.Point)
    End Sub

End Class
