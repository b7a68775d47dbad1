Imports RS232Communication

Partial Public Class MainDialog


#Region "Downloading the programms"

    ''' <summary>
    ''' Lists are reinitialised after every download type except ReadTime and ReadMapping.
    ''' </summary>
    Private Sub DownloadingDone() Handles DLThread.DLDone
        ' Raised on the worker thread (StartThread): the form is reached on its own thread.
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf DownloadingDone)) : Return
        'Manage what happens if the threat is ready...
        If Not (DLThread.Type = RS232Communication.Control.ReadTime Or DLThread.Type = RS232Communication.Control.ReadMapping) Then
            InitLists()
        End If

        MessageBox.Show(Language.GetString("FinishDL"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Information)

        StopWait()
    End Sub

    Private Sub ProgressbarValues(ByVal MaxSteps As Integer, ByVal Value As Integer, ByVal Text As String) Handles DLThread.ProgressbarAdd
        If InvokeRequired Then Invoke(New RS232Communication.ProgressbarAddEventHandler(AddressOf ProgressbarValues), MaxSteps, Value, Text) : Return
        ' Maximum is set first because a Value above Maximum throws.
        ProgressBarSave.Maximum = MaxSteps
        ProgressBarSave.Value = Value
        StatusBar.Panels(1).Text = Text
    End Sub

    ''' <summary>
    ''' Runs one transfer of DLThread on a worker thread, so the window repaints meanwhile. Its
    ''' events (DLDone, ULDone, ErrorOccured) end the wait.
    ''' </summary>
    Private Sub StartThread(ByVal Transfer As Threading.ThreadStart)
        StartWait()
        Dim Worker As New Threading.Thread(Transfer)
        Worker.IsBackground = True
        Worker.Start()
    End Sub

    ''' <summary>
    ''' A download overwrites the project, so unsaved changes are offered for saving first, as in
    ''' MenuItemOpenFile_Click. False on Cancel.
    ''' </summary>
    Private Function AskBeforeDownload() As Boolean
        If Valuechanged.All = True Then
            Result = MessageBox.Show(Language.GetString("WarningDL"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            If Result = MsgBoxResult.Yes Then
                MenuItemSave_Click(Nothing, Nothing)
            ElseIf Result = MsgBoxResult.Cancel Then
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub MenuItemDLAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDLAll.Click
        If Not AskBeforeDownload() Then Return
        ' DownloadAll does not read Type, but DownloadingDone does: ReadCue rebuilds the lists.
        DLThread.Type = RS232Communication.Control.ReadCue
        StartThread(AddressOf DLThread.DownloadAll)
    End Sub

    Private Sub MenuItemDL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDLCues.Click, MenuItemDLCuelists.Click, MenuItemDLSequences.Click, MenuItemDLSupercues.Click, MenuItemDLMapping.Click
        If Not AskBeforeDownload() Then Return
        If sender Is MenuItemDLCues Then
            DLThread.Type = RS232Communication.Control.ReadCue
        ElseIf sender Is MenuItemDLCuelists Then
            DLThread.Type = RS232Communication.Control.ReadCueList
        ElseIf sender Is MenuItemDLSequences Then
            DLThread.Type = RS232Communication.Control.ReadSequence
        ElseIf sender Is MenuItemDLSupercues Then
            DLThread.Type = RS232Communication.Control.ReadSuperCue
        Else
            DLThread.Type = RS232Communication.Control.ReadMapping
        End If
        StartThread(AddressOf DLThread.Download)
    End Sub

#End Region

#Region "Uploading the programms"

    Private Sub MenuItemULAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemULAll.Click, MenuItemULActive.Click
        ' UploadAll does not read Type, but UploadingDone does: a write code shows "finished".
        DLThread.Type = RS232Communication.Control.WriteCue
        DLThread.Actives = sender Is MenuItemULActive
        StartThread(AddressOf DLThread.UploadAll)
    End Sub

    ''' <summary>
    ''' The Actual items send the working copy under its number, the All items the stored array.
    ''' The working copy first gets the checks and the table build of MenuItemSimulation_Click.
    ''' </summary>
    Private Sub MenuItemUL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemULActualCue.Click, MenuItemULAllCues.Click, _
            MenuItemULActualCuelist.Click, MenuItemULAllCuelists.Click, MenuItemULActualSequence.Click, MenuItemULAllSequences.Click, _
            MenuItemULActualSupercue.Click, MenuItemULAllSupercues.Click, MenuItemULMapping.Click
        ToolBar.Focus()
        If CancelEvent = True Then Return
        DLThread.SingleElement = sender Is MenuItemULActualCue Or sender Is MenuItemULActualCuelist Or sender Is MenuItemULActualSequence Or sender Is MenuItemULActualSupercue
        If sender Is MenuItemULActualCue Or sender Is MenuItemULAllCues Then
            DLThread.Type = RS232Communication.Control.WriteCue
        ElseIf sender Is MenuItemULActualCuelist Or sender Is MenuItemULAllCuelists Then
            If DLThread.SingleElement AndAlso Not CheckCuelistValues() Then Return
            DLThread.Type = RS232Communication.Control.WriteCueList
        ElseIf sender Is MenuItemULActualSequence Or sender Is MenuItemULAllSequences Then
            If DLThread.SingleElement And ActualSequence.ProfMode = False Then GetSequenceTable()
            DLThread.Type = RS232Communication.Control.WriteSequence
        ElseIf sender Is MenuItemULActualSupercue Or sender Is MenuItemULAllSupercues Then
            If DLThread.SingleElement AndAlso Not CheckSupercueValues() Then Return
            DLThread.Type = RS232Communication.Control.WriteSuperCue
        Else
            DLThread.Type = RS232Communication.Control.WriteMapping
        End If
        StartThread(AddressOf DLThread.Upload)
    End Sub

    ' Sends the cue being edited live.
    Private Sub ButtonPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPreview.Click
        DLThread.Preview = True
        DLThread.Type = RS232Communication.Control.RemoteConfig
        StartThread(AddressOf DLThread.Upload)
    End Sub

    ' Sends a config file as it is (its first byte becomes Slot_0).
    Private Sub MenuItemRemoteConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemRemoteConfig.Click
        OpenFileDialog.Filter = "*.*|*.*"
        OpenFileDialog.InitialDirectory = FolderName
        OpenFileDialog.RestoreDirectory = True
        If OpenFileDialog.ShowDialog() <> DialogResult.OK Then Return
        RemoteConfigFile = OpenFileDialog.FileName
        DLThread.Preview = False
        DLThread.Type = RS232Communication.Control.RemoteConfig
        StartThread(AddressOf DLThread.Upload)
    End Sub

#End Region

End Class
