Imports System.Threading
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.InteropServices

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    ' ***** Initialisierung *****

    ' ******************************* Upload / Download RS232 Handling ************************************

    Private Sub UploadingDone() Handles DLThread.ULDone
        ' Raised on the worker thread (StartThread): the form is reached on its own thread.
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf UploadingDone)) : Return
        If DLThread.Type = RS232Communication.Control.RemoteCue _
        Or DLThread.Type = RS232Communication.Control.RemoteCuelist _
        Or DLThread.Type = RS232Communication.Control.RemoteSequence _
        Or DLThread.Type = RS232Communication.Control.RemoteSuperCue _
        Or DLThread.Type = RS232Communication.Control.RemoteConfig Then
            System.Threading.Thread.Sleep(2000) ' Wait for timers to end
            StopWait()
        Else
            MessageBox.Show(Language.GetString("FinishUL"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            StopWait()
        End If
    End Sub

    ''' <summary>
    ''' Like UploadingDone, this handler may be raised on the worker thread, so it re-enters itself
    ''' through Invoke. StopWait runs after the message, so a failed transfer does not leave the
    ''' form's controls disabled.
    ''' </summary>
    Private Sub ErrorOccured() Handles DLThread.ErrorOccured
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf ErrorOccured)) : Return
        MessageBox.Show(Language.GetString("ErrorDL"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        StopWait()
    End Sub

    ' ******************************* Work in progress activities *****************************************
    Private Sub StartWait()
        ' Shows the progress bar from zero, sets the wait cursor and disables each direct child of
        ' the form. Controls nested inside those children become unusable through their disabled
        ' parent. Both transfer handlers above end by calling StopWait, which undoes all of this.
        ProgressBarSave.Visible = True
        ProgressBarSave.Value() = 0
        Cursor = Cursors.WaitCursor
        Dim component As Control
        For Each component In Me.Controls
            component.Enabled = False
        Next

    End Sub

    ''' <summary>
    ''' Undoes StartWait by enabling every direct child of the form. It keeps no record of earlier
    ''' states, so a child that was disabled before StartWait comes back enabled.
    ''' </summary>
    Private Sub StopWait()
        Dim component As Control
        For Each component In Me.Controls
            component.Enabled = True
        Next
        ProgressBarSave.Visible = False
        StatusBar.Panels(1).Text = ""
        Cursor = Cursors.Default
    End Sub

    ' ******************************** Set focus after some menu methods *********************************
    Private Sub ResetFocus()
        ' Returns the toolbar, menus and lists to the state of a freshly loaded project. The four
        ' section buttons are enabled and unpushed, the edit and simulation commands are off, and
        ' item 0 is selected in each list. Every list view must already hold items, so InitLists
        ' has to have run at least once before this is called.
        SuspendLayout()
        ToolBarButtonCue.Enabled = True
        ToolBarButtonSequence.Enabled = True
        ToolBarButtonCueList.Enabled = True
        ToolBarButtonSuperCue.Enabled = True

        ToolBarButtonSave.Enabled = True

        ToolBarButtonCue.Pushed = False
        ToolBarButtonSequence.Pushed = False
        ToolBarButtonCueList.Pushed = False
        ToolBarButtonSuperCue.Pushed = False


        ToolBarButtonCopy.Enabled = False
        ToolBarButtonCut.Enabled = False
        ToolBarButtonDelete.Enabled = False
        ToolBarButtonPaste.Enabled = False
        ToolBarButtonSimulation.Enabled = False
        ToolBarButtonPlus.Enabled = False
        ToolBarButtonMinus.Enabled = False

        MenuItemCopy.Enabled = False
        MenuItemCut.Enabled = False
        MenuItemPaste.Enabled = False

        MenuItemDelete.Enabled = False

        ModifyMenu.Enabled = True
        DownloadMenu.Enabled = True
        OptionsMenu.Enabled = True
        MenuItemSave.Enabled = True
        MenuItemSimulation.Enabled = False
        Label4.Text = ""
        Label6.Text = ""

        ListViewCue.Items(0).Selected = True
        ListViewCue.Items(0).Focused = True
        ListViewCueList.Items(0).Selected = True
        ListViewCueList.Items(0).Focused = True
        ListViewSequence.Items(0).Selected = True
        ListViewSequence.Items(0).Focused = True
        ListViewSuperCue.Items(0).Selected = True
        ListViewSuperCue.Items(0).Focused = True

        ListViewCueListAdd.MultiSelect = False
        ListViewCueListAdd.Items(0).Selected = True
        ListViewCueListAdd.Items(0).Focused = True
        ListViewCueListAdd.MultiSelect = True

        ' InitLists copies the working objects from the tables at these numbers. When this runs
        ' before InitValues, as in MenuItemNew_Click, the new project therefore starts on element
        ' 0 of each table.
        CueNumber = 0
        CueListNumber = 0
        SequenceNumber = 0
        SuperCueNumber = 0

        Valuechanged.Cue = False
        Valuechanged.CueList = False
        Valuechanged.Sequence = False
        Valuechanged.SuperCue = False
        ' Clearing All makes the project count as unsaved-free, so the save prompts in the File
        ' menu handlers and in Closing stay silent until the next edit. Resetting CancelEvent
        ' makes the next close ask again.
        Valuechanged.All = False
        CancelEvent = False

        ResumeLayout()
    End Sub

    '  ************************* Open File from Disk *************************************************
    Private Function OpenFile(ByVal Name As String) As Boolean
        ' Reads a version-2 project file. The header holds eleven Int32 values: version, height,
        ' width, channels, the four record counts, EIB command, max devices and time base. After
        ' it come the serialized mapping and RGB arrays, then the counted cues, cue lists,
        ' sequences and super cues in that order. The function returns True once the devices and
        ' lists are rebuilt. On any failure it shows WrongFile and returns False, and the callers
        ' then start an empty project.
        Dim CueCounter As Integer
        Dim OpenReader As System.IO.BinaryReader
        Dim BinaryFile As System.IO.FileStream
        Dim File As System.IO.FileInfo
        Dim Counter As System.Windows.Forms.ToolBarButton
        Dim BinaryConvert As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim Version As Integer
        Dim Cues_Offset As Integer
        Dim Cuelist_Offset As Integer
        Dim Sequences_Offset As Integer
        Dim SuperCues_Offset As Integer
        Dim Width As Integer
        Dim Height As Integer

        Try
            File = New System.IO.FileInfo(Name)
            GlobalVariables.FileName = File.Name
            Text = Language.GetString("Titel") + " - " + FileName
            GlobalVariables.FileDate = File.LastWriteTime
            BinaryFile = New System.IO.FileStream(Name, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            OpenReader = New System.IO.BinaryReader(BinaryFile)
            ' The formatter reads from the same stream as the BinaryReader, starting where the
            ' header reads stopped. The serialized objects must therefore follow the header
            ' directly.
            BinaryConvert = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter() With {.Binder = New FileTypesBinder}
            ' **************** Read Version *************
            Version = OpenReader.ReadInt32
            Select Case Version
                Case 2
                    Height = OpenReader.ReadInt32
                    Width = OpenReader.ReadInt32
                    GlobalVariables.Channels = OpenReader.ReadInt32
                    Cues_Offset = OpenReader.ReadInt32

                    Cuelist_Offset = OpenReader.ReadInt32
                    Sequences_Offset = OpenReader.ReadInt32
                    SuperCues_Offset = OpenReader.ReadInt32
                    GlobalVariables.EIBCommand = OpenReader.ReadInt32
                    GlobalVariables.MaxDevices = OpenReader.ReadInt32
                    GlobalVariables.TimeBase = OpenReader.ReadInt32
                    ' The division is floating point and the result is rounded on assignment to
                    ' Integer. A TimeBase of 250 gives 25, and 255 gives 25.5, which rounds to
                    ' even as 26.
                    GlobalVariables.InternalTimeBase = GlobalVariables.TimeBase / 10
                    ' *************** Read Mapping-Array ************
                    GlobalVariables.Mapping = CType(BinaryConvert.Deserialize(BinaryFile), Integer())
                    ' *************** Read Devices' RGB or Mono ***********
                    GlobalVariables.DeviceRGB = CType(BinaryConvert.Deserialize(BinaryFile), Boolean())
                    ' *************** Initialisiere Arrays vor dem laden ************
                    For CueCounter = 0 To 511
                        ' The tables are reset before loading, so any element the file does not
                        ' list keeps its default values. Mapping and DeviceRGB are instead
                        ' replaced whole by the deserialized arrays.
                        GlobalVariables.CueArray(CueCounter) = New Cue()
                        If CueCounter <= 62 Then
                            GlobalVariables.CueListArray(CueCounter) = New CueList()
                        End If
                        If CueCounter <= 62 Then
                            GlobalVariables.SequenceArray(CueCounter) = New Sequence()
                        End If
                        If CueCounter <= 30 Then
                            GlobalVariables.SuperCueArray(CueCounter) = New SuperCue()
                        End If
                    Next

                    ' ***************** Read Cues ************
                    For CueCounter = 0 To Cues_Offset - 1
                        If Cues_Offset = 0 Then Exit For
                        ' Each record carries its own Number, and that Number picks the slot. So
                        ' the counts say how many records to read, not where they go, and records
                        ' may appear in any order. A Number outside the table throws, which ends
                        ' in the Catch.
                        GlobalVariables.ActualCue.Copy(CType(BinaryConvert.Deserialize(BinaryFile), Cue))
                        GlobalVariables.CueArray(CInt(GlobalVariables.ActualCue.Number)).Copy(GlobalVariables.ActualCue)
                    Next
                    ' ***************** Read Cuelists ************
                    For CueCounter = 0 To Cuelist_Offset - 1
                        If Cuelist_Offset = 0 Then Exit For
                        ' Unlike cues, the deserialized object replaces ActualCuelist itself
                        ' instead of being copied into it. InitLists later copies slot 0 back into
                        ' it.
                        GlobalVariables.ActualCuelist = CType(BinaryConvert.Deserialize(BinaryFile), CueList)
                        GlobalVariables.CueListArray(CInt(GlobalVariables.ActualCuelist.Number)).Copy(GlobalVariables.ActualCuelist)
                    Next
                    ' ***************** Read Sequences ************
                    For CueCounter = 0 To Sequences_Offset - 1
                        If Sequences_Offset = 0 Then Exit For
                        GlobalVariables.ActualSequence = CType(BinaryConvert.Deserialize(BinaryFile), Sequence)
                        GlobalVariables.SequenceArray(CInt(GlobalVariables.ActualSequence.Number)).Copy(GlobalVariables.ActualSequence)
                    Next
                    ' ***************** Read Supercues ************
                    For CueCounter = 0 To SuperCues_Offset - 1
                        If SuperCues_Offset = 0 Then Exit For
                        GlobalVariables.ActualSuperCue = CType(BinaryConvert.Deserialize(BinaryFile), SuperCue)
                        GlobalVariables.SuperCueArray(CInt(GlobalVariables.ActualSuperCue.Number)).Copy(GlobalVariables.ActualSuperCue)
                    Next
                Case Else
                    ' Any version other than 2 jumps to the Catch and is reported as a wrong file.
                    Throw New Exception()
            End Select
            ' Closing the BinaryReader also closes the underlying FileStream, so the file is
            ' released before the UI is rebuilt.
            OpenReader.Close()

            SuspendLayout()
            ' The matrix size is set only after every record is read, and InstallDevice below
            ' builds the devices for this size. The callers dispose the old devices before calling
            ' OpenFile.
            GlobalVariables.DeviceMatrixHeight = Height
            GlobalVariables.DeviceMatrixLength = Width
            ' InitLists takes the working copies at these numbers, and ResetFocus selects element 1.
            GlobalVariables.CueNumber = 0 : GlobalVariables.CueListNumber = 0 : GlobalVariables.SequenceNumber = 0 : GlobalVariables.SuperCueNumber = 0
            InstallDevice()
            InitLists()
            PanelNew.Show()
            For Each Counter In ToolBar.Buttons
                Counter.Visible = True
            Next
            ' ResetFocus clears all change flags, so a freshly opened project counts as unchanged.
            ResetFocus()
            ResumeLayout()
            Return True
        Catch ex As Exception
            If BinaryFile IsNot Nothing Then BinaryFile.Close()
            MessageBox.Show(Language.GetString("WrongFile"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Entering any of the listed edit fields enables cut, copy and delete. Paste is enabled only
    ''' when the clipboard holds text; otherwise it keeps its previous state rather than being
    ''' switched off.
    ''' </summary>
    Private Sub SetIconsCopyPaste(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCueList.Enter, _
            TextBoxSequence.Enter, NumericUpDownSeq1Width.Enter, NumericUpDownSeq1StopAddress.Enter, TextBoxCue.Enter, NumericUpDownBlue.Enter, NumericUpDownGreen.Enter, NumericUpDownRed.Enter, _
            NumericUpDownSeqFadeMin.Enter, NumericUpDownSeqFadeSec.Enter, NumericUpDownSeqFadeMs.Enter, NumericUpDownSeqHoldMin.Enter, _
            NumericUpDownSeqHoldSec.Enter, NumericUpDownSeqHoldMs.Enter, NumericUpDownSeq1Start.Enter, NumericUpDownSeqSteps.Enter, TextBoxSuperCue.Enter, NumericUpDownMonochrome.Enter, _
            NumericUpDownCLFadeMin.Enter, NumericUpDownCLFadeMs.Enter, NumericUpDownCLFadeSec.Enter, NumericUpDownCLHoldMin.Enter, NumericUpDownCLHoldMs.Enter, NumericUpDownCLHoldSec.Enter, _
            NumericUpDownSteps.Enter, NumericUpDownRepeats.Enter, NumericUpDownSCSteps.Enter
        MenuItemCut.Enabled = True
        MenuItemCopy.Enabled = True
        MenuItemDelete.Enabled = True
        ToolBarButtonCut.Enabled = True
        ToolBarButtonCopy.Enabled = True
        ToolBarButtonDelete.Enabled = True
        Dim DataFromClipboard As System.Windows.Forms.IDataObject = Clipboard.GetDataObject()
        ' Mono answers an empty clipboard with Nothing.
        If DataFromClipboard IsNot Nothing AndAlso DataFromClipboard.GetDataPresent(DataFormats.Text) Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        End If
    End Sub

End Class


''' <summary>
''' Shared state used across MainDialog. The Actual objects are working copies of the table entries
''' chosen by the matching Number fields, and InitLists refreshes them.
''' </summary>
Module GlobalVariables

    ''' <summary>
    ''' Used as Valuechanged, this holds one flag per section marking unsaved edits. All is the flag
    ''' that the save prompts test.
    ''' </summary>
    Friend Structure ClipboardsValues
        Friend Cue As Boolean
        Friend Color As Boolean
        Friend CueList As Boolean
        Friend CueListEntry As Boolean
        Friend Sequence As Boolean
        Friend SuperCue As Boolean
        Friend SuperCueEntry As Boolean
        Friend All As Boolean
    End Structure

    Enum CopySource
        Device = 0
        ListviewCue = 1
        ListviewCueList = 2
        ListViewCueListAdd = 3
        ListViewSequence = 4
        ListViewSuperCue = 5
        ListViewSuperCueSteps = 6
    End Enum

    ' ***** Variables that are used all over in the program
    Friend Warning As Boolean = True
    Friend Result As MsgBoxResult
    Friend Valuechanged As ClipboardsValues
    ''' <summary>
    ''' InitValues fills this as an identity map, where entry i holds i. OpenFile replaces it with
    ''' the array stored in the file.
    ''' </summary>
    Friend Mapping(511) As Integer
    ''' <summary>
    ''' This value is written to Settings.xml on close. OpenFile uses its own local Version read
    ''' from the file, which hides this field there.
    ''' </summary>
    Friend Version As Integer = 2
    ''' <summary>
    ''' The fallback folder under the working directory, used as FolderName when Settings.xml cannot
    ''' be loaded.
    ''' </summary>
    Friend InitFolder
    ' **** These are the types of that can be simulated
    Friend Enum Types
        Cue
        Cuelist
        Sequence
        Supercue
    End Enum
    Friend SimulationType As Types

    Friend CancelEvent As Boolean = False
    Friend RemoteConfigFile As String

    Friend Slot_0 As Byte = 145 ' -> 0x91

    ''' <summary>
    ''' Each table is sized to match its constant below, and InitValues and OpenFile fill every slot
    ''' before any list reads it.
    ''' </summary>
    Friend CueArray(511) As Cue
    Friend CueNumber As Integer = 0
    Friend ActualCue As New Cue

    Friend DeviceNumber As Integer = 0
    Friend DeviceRGB(511) As Boolean
    Friend CueListArray(62) As CueList
    Friend CueListNumber As Integer = 0
    Friend ActualCuelist As New CueList

    Friend SequenceArray(62) As Sequence
    Friend SequenceNumber As Integer
    Friend ActualSequence As New Sequence

    ''' <summary>
    ''' MaxSuperCues - 1 is 30, giving 31 entries, the same bound as the loops that fill this table.
    ''' </summary>
    Friend SuperCueArray(MaxSuperCues - 1) As SuperCue
    Friend SuperCueNumber As Integer
    Friend ActualSuperCue As New SuperCue

    Friend Channels As Integer = 512
    Friend EIBCommand As Integer
    Friend FileName As String = "New Project.eds"
    Friend FolderName As String
    Friend AsciiChar(255) As Char
    Friend Cues As Integer
    Friend Cuelists As Integer
    Friend Sequences As Integer
    Friend Supercues As Integer
    Friend Cueliststeps As Integer
    Friend Supercuesteps As Integer
    Friend FileDate As Date = Now
    ''' <summary>
    ''' OpenFile keeps InternalTimeBase at one tenth of TimeBase, as these defaults do.
    ''' InternalTimeBase is also the step of the millisecond spin boxes, so 25 gives a range of 0 to
    ''' 975.
    ''' </summary>
    Friend TimeBase As Integer = 250
    Friend InternalTimeBase As Integer = 25
    ''' <summary>
    ''' The default matrix is 16 devices across and one high. InitLists recomputes the simulation
    ''' size from these values and DeviceSize.
    ''' </summary>
    Friend DeviceMatrixHeight As Integer = 1
    Friend DeviceMatrixLength As Integer = 16
    Friend MaxDevices As Integer = 512
    ''' <summary>
    ''' Absolute, DeviceSize, Port, BaudRate, FolderName and Warning are loaded from Settings.xml at
    ''' start and saved there on close. When loading fails, these defaults stay.
    ''' </summary>
    Friend Absolute As Boolean = True
    Friend DeviceSize As Integer = 25
    ''' <summary>
    ''' These starting values are overwritten by InitLists. With DeviceSize 25 and a 16 by 1 matrix
    ''' it gives a width of 30 * 16 + 42 = 522 and a height of 30 * 1 + 105 = 135.
    ''' </summary>
    Friend SimulationHeight As Integer = 120
    Friend SimulationWidth As Integer = 296
    Friend Port As Integer = 1
    Friend BaudRate As Integer = 38400

    ''' <summary>
    ''' These are counts, so the highest index is one less. MaxCueListSteps is 173, matching the 173
    ''' step rows that InitLists shows for cue list 0.
    ''' </summary>
    Friend Const MaxCues As Integer = 512
    Friend Const MaxCueLists As Integer = 63
    Friend Const MaxCueListSteps As Integer = 173
    Friend Const MaxSequences As Integer = 63
    Friend Const MaxSuperCues As Integer = 31
    Friend Const MaxSuperCueSteps As Integer = 512
    Friend Const MaxChannels As Integer = 512
End Module
