Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart9()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainDialog))
        '
        'StatusBar
        '
        Me.StatusBar.BackgroundImage = CType(resources.GetObject("StatusBar.BackgroundImage"), System.Drawing.Image)
        Me.StatusBar.Dock = CType(resources.GetObject("StatusBar.Dock"), System.Windows.Forms.DockStyle)
        Me.StatusBar.Enabled = CType(resources.GetObject("StatusBar.Enabled"), Boolean)
        Me.StatusBar.Font = CType(resources.GetObject("StatusBar.Font"), System.Drawing.Font)
        Me.StatusBar.ImeMode = CType(resources.GetObject("StatusBar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.StatusBar.Location = CType(resources.GetObject("StatusBar.Location"), System.Drawing.Point)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2})
        Me.StatusBar.RightToLeft = CType(resources.GetObject("StatusBar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = CType(resources.GetObject("StatusBar.Size"), System.Drawing.Size)
        Me.StatusBar.SizingGrip = False
        Me.StatusBar.TabIndex = CType(resources.GetObject("StatusBar.TabIndex"), Integer)
        Me.StatusBar.Text = resources.GetString("StatusBar.Text")
        Me.ToolTip.SetToolTip(Me.StatusBar, resources.GetString("StatusBar.ToolTip"))
        Me.StatusBar.Visible = CType(resources.GetObject("StatusBar.Visible"), Boolean)
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Alignment = CType(resources.GetObject("StatusBarPanel1.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Icon = CType(resources.GetObject("StatusBarPanel1.Icon"), System.Drawing.Icon)
        Me.StatusBarPanel1.MinWidth = CType(resources.GetObject("StatusBarPanel1.MinWidth"), Integer)
        Me.StatusBarPanel1.Text = resources.GetString("StatusBarPanel1.Text")
        Me.StatusBarPanel1.ToolTipText = resources.GetString("StatusBarPanel1.ToolTipText")
        Me.StatusBarPanel1.Width = CType(resources.GetObject("StatusBarPanel1.Width"), Integer)
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Alignment = CType(resources.GetObject("StatusBarPanel2.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.StatusBarPanel2.Icon = CType(resources.GetObject("StatusBarPanel2.Icon"), System.Drawing.Icon)
        Me.StatusBarPanel2.MinWidth = CType(resources.GetObject("StatusBarPanel2.MinWidth"), Integer)
        Me.StatusBarPanel2.Text = resources.GetString("StatusBarPanel2.Text")
        Me.StatusBarPanel2.ToolTipText = resources.GetString("StatusBarPanel2.ToolTipText")
        Me.StatusBarPanel2.Width = CType(resources.GetObject("StatusBarPanel2.Width"), Integer)
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Enabled = CType(resources.GetObject("ToolBarButton1.Enabled"), Boolean)
        Me.ToolBarButton1.ImageIndex = CType(resources.GetObject("ToolBarButton1.ImageIndex"), Integer)
        Me.ToolBarButton1.Text = resources.GetString("ToolBarButton1.Text")
        Me.ToolBarButton1.ToolTipText = resources.GetString("ToolBarButton1.ToolTipText")
        Me.ToolBarButton1.Visible = CType(resources.GetObject("ToolBarButton1.Visible"), Boolean)
        '
        'PanelNew
        '
        Me.PanelNew.AccessibleDescription = resources.GetString("PanelNew.AccessibleDescription")
        Me.PanelNew.AccessibleName = resources.GetString("PanelNew.AccessibleName")
        Me.PanelNew.Anchor = CType(resources.GetObject("PanelNew.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PanelNew.AutoScroll = CType(resources.GetObject("PanelNew.AutoScroll"), Boolean)
        Me.PanelNew.AutoScrollMargin = CType(resources.GetObject("PanelNew.AutoScrollMargin"), System.Drawing.Size)
        Me.PanelNew.AutoScrollMinSize = CType(resources.GetObject("PanelNew.AutoScrollMinSize"), System.Drawing.Size)
        Me.PanelNew.BackColor = System.Drawing.Color.White
        Me.PanelNew.BackgroundImage = CType(resources.GetObject("PanelNew.BackgroundImage"), System.Drawing.Image)
        Me.PanelNew.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelNew.Controls.Add(Me.PictureBoxLogo)
        Me.PanelNew.Controls.Add(Me.Label25)
        Me.PanelNew.Dock = CType(resources.GetObject("PanelNew.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelNew.Enabled = CType(resources.GetObject("PanelNew.Enabled"), Boolean)
        Me.PanelNew.Font = CType(resources.GetObject("PanelNew.Font"), System.Drawing.Font)
        Me.PanelNew.ImeMode = CType(resources.GetObject("PanelNew.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PanelNew.Location = CType(resources.GetObject("PanelNew.Location"), System.Drawing.Point)
        Me.PanelNew.Name = "PanelNew"
        Me.PanelNew.RightToLeft = CType(resources.GetObject("PanelNew.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PanelNew.Size = CType(resources.GetObject("PanelNew.Size"), System.Drawing.Size)
        Me.PanelNew.TabIndex = CType(resources.GetObject("PanelNew.TabIndex"), Integer)
        Me.PanelNew.Text = resources.GetString("PanelNew.Text")
        Me.ToolTip.SetToolTip(Me.PanelNew, resources.GetString("PanelNew.ToolTip"))
        Me.PanelNew.Visible = CType(resources.GetObject("PanelNew.Visible"), Boolean)
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.AccessibleDescription = resources.GetString("PictureBoxLogo.AccessibleDescription")
        Me.PictureBoxLogo.AccessibleName = resources.GetString("PictureBoxLogo.AccessibleName")
        Me.PictureBoxLogo.Anchor = CType(resources.GetObject("PictureBoxLogo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxLogo.BackgroundImage = CType(resources.GetObject("PictureBoxLogo.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxLogo.Dock = CType(resources.GetObject("PictureBoxLogo.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBoxLogo.Enabled = CType(resources.GetObject("PictureBoxLogo.Enabled"), Boolean)
        Me.PictureBoxLogo.Font = CType(resources.GetObject("PictureBoxLogo.Font"), System.Drawing.Font)
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.ImeMode = CType(resources.GetObject("PictureBoxLogo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBoxLogo.Location = CType(resources.GetObject("PictureBoxLogo.Location"), System.Drawing.Point)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.RightToLeft = CType(resources.GetObject("PictureBoxLogo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBoxLogo.Size = CType(resources.GetObject("PictureBoxLogo.Size"), System.Drawing.Size)
        Me.PictureBoxLogo.SizeMode = CType(resources.GetObject("PictureBoxLogo.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBoxLogo.TabIndex = CType(resources.GetObject("PictureBoxLogo.TabIndex"), Integer)
        Me.PictureBoxLogo.TabStop = False
        Me.PictureBoxLogo.Text = resources.GetString("PictureBoxLogo.Text")
        Me.ToolTip.SetToolTip(Me.PictureBoxLogo, resources.GetString("PictureBoxLogo.ToolTip"))
        Me.PictureBoxLogo.Visible = CType(resources.GetObject("PictureBoxLogo.Visible"), Boolean)
        '
        'Label25
        '
        Me.Label25.AccessibleDescription = resources.GetString("Label25.AccessibleDescription")
        Me.Label25.AccessibleName = resources.GetString("Label25.AccessibleName")
        Me.Label25.Anchor = CType(resources.GetObject("Label25.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = CType(resources.GetObject("Label25.AutoSize"), Boolean)
        Me.Label25.Dock = CType(resources.GetObject("Label25.Dock"), System.Windows.Forms.DockStyle)
        Me.Label25.Enabled = CType(resources.GetObject("Label25.Enabled"), Boolean)
        Me.Label25.Font = CType(resources.GetObject("Label25.Font"), System.Drawing.Font)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Image = CType(resources.GetObject("Label25.Image"), System.Drawing.Image)
        Me.Label25.ImageAlign = CType(resources.GetObject("Label25.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label25.ImageIndex = CType(resources.GetObject("Label25.ImageIndex"), Integer)
        Me.Label25.ImeMode = CType(resources.GetObject("Label25.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label25.Location = CType(resources.GetObject("Label25.Location"), System.Drawing.Point)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = CType(resources.GetObject("Label25.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label25.Size = CType(resources.GetObject("Label25.Size"), System.Drawing.Size)
        Me.Label25.TabIndex = CType(resources.GetObject("Label25.TabIndex"), Integer)
        Me.Label25.Text = resources.GetString("Label25.Text")
        Me.Label25.TextAlign = CType(resources.GetObject("Label25.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.Label25, resources.GetString("Label25.ToolTip"))
        Me.Label25.Visible = CType(resources.GetObject("Label25.Visible"), Boolean)
        '
        'ProgressBarSave
        '
        Me.ProgressBarSave.AccessibleDescription = resources.GetString("ProgressBarSave.AccessibleDescription")
        Me.ProgressBarSave.AccessibleName = resources.GetString("ProgressBarSave.AccessibleName")
        Me.ProgressBarSave.Anchor = CType(resources.GetObject("ProgressBarSave.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarSave.BackgroundImage = CType(resources.GetObject("ProgressBarSave.BackgroundImage"), System.Drawing.Image)
        Me.ProgressBarSave.Dock = CType(resources.GetObject("ProgressBarSave.Dock"), System.Windows.Forms.DockStyle)
        Me.ProgressBarSave.Enabled = CType(resources.GetObject("ProgressBarSave.Enabled"), Boolean)
        Me.ProgressBarSave.Font = CType(resources.GetObject("ProgressBarSave.Font"), System.Drawing.Font)
        Me.ProgressBarSave.ImeMode = CType(resources.GetObject("ProgressBarSave.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ProgressBarSave.Location = CType(resources.GetObject("ProgressBarSave.Location"), System.Drawing.Point)
        Me.ProgressBarSave.Name = "ProgressBarSave"
        Me.ProgressBarSave.RightToLeft = CType(resources.GetObject("ProgressBarSave.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ProgressBarSave.Size = CType(resources.GetObject("ProgressBarSave.Size"), System.Drawing.Size)
        Me.ProgressBarSave.TabIndex = CType(resources.GetObject("ProgressBarSave.TabIndex"), Integer)
        Me.ProgressBarSave.Text = resources.GetString("ProgressBarSave.Text")
        Me.ToolTip.SetToolTip(Me.ProgressBarSave, resources.GetString("ProgressBarSave.ToolTip"))
        Me.ProgressBarSave.Visible = CType(resources.GetObject("ProgressBarSave.Visible"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.BackColor = System.Drawing.SystemColors.Info
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.ForeColor = System.Drawing.Color.Blue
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
        'ButtonRemote
        '
        Me.ButtonRemote.AccessibleDescription = resources.GetString("ButtonRemote.AccessibleDescription")
        Me.ButtonRemote.AccessibleName = resources.GetString("ButtonRemote.AccessibleName")
        Me.ButtonRemote.Anchor = CType(resources.GetObject("ButtonRemote.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonRemote.BackgroundImage = CType(resources.GetObject("ButtonRemote.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRemote.Dock = CType(resources.GetObject("ButtonRemote.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonRemote.Enabled = CType(resources.GetObject("ButtonRemote.Enabled"), Boolean)
        Me.ButtonRemote.FlatStyle = CType(resources.GetObject("ButtonRemote.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonRemote.Font = CType(resources.GetObject("ButtonRemote.Font"), System.Drawing.Font)
        Me.ButtonRemote.Image = CType(resources.GetObject("ButtonRemote.Image"), System.Drawing.Image)
        Me.ButtonRemote.ImageAlign = CType(resources.GetObject("ButtonRemote.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonRemote.ImageIndex = CType(resources.GetObject("ButtonRemote.ImageIndex"), Integer)
        Me.ButtonRemote.ImeMode = CType(resources.GetObject("ButtonRemote.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonRemote.Location = CType(resources.GetObject("ButtonRemote.Location"), System.Drawing.Point)
        Me.ButtonRemote.Name = "ButtonRemote"
        Me.ButtonRemote.RightToLeft = CType(resources.GetObject("ButtonRemote.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonRemote.Size = CType(resources.GetObject("ButtonRemote.Size"), System.Drawing.Size)
        Me.ButtonRemote.TabIndex = CType(resources.GetObject("ButtonRemote.TabIndex"), Integer)
        Me.ButtonRemote.Text = resources.GetString("ButtonRemote.Text")
        Me.ButtonRemote.TextAlign = CType(resources.GetObject("ButtonRemote.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip.SetToolTip(Me.ButtonRemote, resources.GetString("ButtonRemote.ToolTip"))
        Me.ButtonRemote.Visible = CType(resources.GetObject("ButtonRemote.Visible"), Boolean)
        '
        'MainDialog
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.ProgressBarSave)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.PanelSuperCue)
        Me.Controls.Add(Me.ButtonRemote)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ToolBar)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ListViewCue)
        Me.Controls.Add(Me.PanelSequence)
        Me.Controls.Add(Me.PanelCueList)
        Me.Controls.Add(Me.PanelNew)
        Me.Controls.Add(Me.PanelCue)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.KeyPreview = True
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "MainDialog"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelCue.ResumeLayout(False)
        Me.GroupBoxCue.ResumeLayout(False)
        Me.GroupBoxMonochrome.ResumeLayout(False)
        CType(Me.NumericUpDownMonochrome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarMonochrome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxRGB.ResumeLayout(False)
        CType(Me.NumericUpDownGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownBlue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCueList.ResumeLayout(False)
        Me.GroupBoxCLHolding.ResumeLayout(False)
        CType(Me.NumericUpDownCLHoldSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCLHoldMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCLHoldMs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCLFading.ResumeLayout(False)
        CType(Me.NumericUpDownCLFadeSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCLFadeMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCLFadeMs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCLGlobal.ResumeLayout(False)
        CType(Me.NumericUpDownSteps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSuperCue.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.NumericUpDownSCSteps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.NumericUpDownRepeats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSequence.ResumeLayout(False)
        Me.GroupBoxTime.ResumeLayout(False)
        CType(Me.NumericUpDownSeqFadeMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSeqFadeMs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSeqFadeSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSeqHoldSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSeqHoldMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSeqHoldMs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxGlobal.ResumeLayout(False)
        CType(Me.NumericUpDownSeqSteps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxProfMode.ResumeLayout(False)
        Me.GroupBoxEasyMode.ResumeLayout(False)
        CType(Me.NumericUpDownSeq1StopAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSeq1Start, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSeq1Width, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNew.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
