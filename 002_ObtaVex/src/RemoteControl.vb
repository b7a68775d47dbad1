''' <summary>
''' Sends single remote commands to the controller. The meaning of the command byte is the
''' controller's own.
''' </summary>
Public Class RemoteControl

    ''' <summary>
    ''' Own link to the controller, opened on Load and closed when the form closes.
    ''' </summary>
    Private WithEvents Remote As RS232Communication
    Private Language As System.Resources.ResourceManager

    Private Sub RemoteControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Language = New System.Resources.ResourceManager("ObtaVex.MainDialogStrings", GetType(MainDialog).Assembly)
        Remote = New RS232Communication()

        Cursor = Cursors.WaitCursor
        Remote.ConnectVario_Sequencer()
        Cursor = Cursors.Default
    End Sub

    Private Sub ButtonSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSend.Click
        Remote.RemoteControl(CByte(NumericUpDownCommand.Value))
    End Sub

    ''' <summary>
    ''' Raised when connecting or sending fails. The link is closed then, so Send stays off.
    ''' </summary>
    Private Sub Remote_ErrorOccured() Handles Remote.ErrorOccured
        MessageBox.Show(Language.GetString("ErrorDL"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        ButtonSend.Enabled = False
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Close()
    End Sub

    Private Sub RemoteControl_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Remote.Close_Vario_Sequencer()
    End Sub

End Class
