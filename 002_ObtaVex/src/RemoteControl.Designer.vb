<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RemoteControl
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelCommand = New System.Windows.Forms.Label
        Me.NumericUpDownCommand = New System.Windows.Forms.NumericUpDown
        Me.ButtonSend = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        CType(Me.NumericUpDownCommand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelCommand
        '
        Me.LabelCommand.AutoSize = True
        Me.LabelCommand.Location = New System.Drawing.Point(12, 16)
        Me.LabelCommand.Name = "LabelCommand"
        Me.LabelCommand.Size = New System.Drawing.Size(90, 13)
        Me.LabelCommand.TabIndex = 0
        Me.LabelCommand.Text = "Command (0-255):"
        '
        'NumericUpDownCommand
        '
        Me.NumericUpDownCommand.Location = New System.Drawing.Point(120, 12)
        Me.NumericUpDownCommand.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownCommand.Name = "NumericUpDownCommand"
        Me.NumericUpDownCommand.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownCommand.TabIndex = 1
        '
        'ButtonSend
        '
        Me.ButtonSend.Location = New System.Drawing.Point(200, 10)
        Me.ButtonSend.Name = "ButtonSend"
        Me.ButtonSend.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSend.TabIndex = 2
        Me.ButtonSend.Text = "Send"
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(200, 48)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClose.TabIndex = 3
        Me.ButtonClose.Text = "Close"
        '
        'RemoteControl
        '
        Me.AcceptButton = Me.ButtonSend
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(290, 84)
        Me.Controls.Add(Me.LabelCommand)
        Me.Controls.Add(Me.NumericUpDownCommand)
        Me.Controls.Add(Me.ButtonSend)
        Me.Controls.Add(Me.ButtonClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RemoteControl"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Remote Control"
        CType(Me.NumericUpDownCommand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelCommand As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCommand As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonSend As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
End Class
