Imports RS232Communication

Partial Public Class MainDialog


#Region "Downloading the programms"

    ''' <summary>
    ''' Lists are reinitialised after every download type except ReadTime and ReadMapping.
    ''' </summary>
    Private Sub DownloadingDone() Handles DLThreat.DLDone
        'Manage what happens if the threat is ready...
        If Not (DLThreat.Type = RS232Communication.Control.ReadTime Or DLThreat.Type = RS232Communication.Control.ReadMapping) Then
            InitLists()
        End If

        MessageBox.Show(Language.GetString("FinishDL"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Information)

        StopWait()
    End Sub

    Private Sub ProgressbarValues(ByVal MaxSteps As Integer, ByVal Value As Integer, ByVal Text As String) Handles DLThreat.ProgressbarAdd
        ' Maximum is set first because a Value above Maximum throws.
        ProgressBarSave.Maximum = MaxSteps
        ProgressBarSave.Value = Value
        StatusBar.Panels(1).Text = Text
    End Sub

#End Region

End Class
