Imports Microsoft.Win32
Imports System.Threading.Thread
Imports System.IO
Imports System.IO.File
Imports System.IO.Stream
Imports System.IO.FileStream
Imports System.IO.BinaryReader
Imports System.IO.BinaryWriter
Imports System.IO.TextWriter
Imports System.IO.TextReader
Imports System.IO.FileMode
Imports System.IO.FileAccess
Imports Microsoft.VisualBasic.Strings
Imports ObtaVex.GlobalVariables
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing.Point
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Pen
Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    ' Performes things which have to be done when transfering is finished
    Private Sub UploadingDone() _
     Handles DLThread.ULDone
        ' Raised on the worker thread (StartThread): the form is reached on its own thread.
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf UploadingDone)) : Exit Sub

        ' After the marshalling above, this runs on the form's thread. The modal box blocks until
        ' it is dismissed, so the form stays in its wait state until StopWait runs.
        MessageBox.Show(Language.GetString("FinishUL"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        StopWait()
    End Sub

    ' Performes things which have to be done when an error in transfering occures
    Private Sub ErrorOccured() _
     Handles DLThread.ErrorOccured
        ' This uses the same marshalling as UploadingDone. When the event is raised on another
        ' thread, the worker-thread call re-enters through Invoke and returns without doing
        ' anything itself.
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf ErrorOccured)) : Exit Sub

        MessageBox.Show(Language.GetString("ErrorDL"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' A failed transfer always leaves the online-cue option unchecked.
        If CheckBoxCueOnline.Checked Then CheckBoxCueOnline.Checked = False
        StopWait()

    End Sub

    ''' <summary>
    ''' StartWait is undone by StopWait. It shows the progress bar from zero, sets the wait cursor
    ''' and disables every control held directly in the form's Controls collection. Controls nested
    ''' inside those are not touched one by one, but they follow their disabled parent.
    ''' </summary>
    Private Sub StartWait()
        'Show the progress bar
        ProgressBarSave.Visible = True
        ProgressBarSave.Value = 0

        'Change the cursor to a clock
        Cursor = Cursors.WaitCursor
        'Disable all controls on the from
        For Each I As Control In Controls
            I.Enabled = False
        Next
    End Sub
    ''' <summary>
    ''' StopWait reverses StartWait and is called by both transfer-end handlers. It re-enables every
    ''' control in Controls, including any that were already disabled before StartWait ran. It also
    ''' hides the progress bar and clears the second status bar panel.
    ''' </summary>
    Private Sub StopWait()

        'Re-enable all controls on the form

        For Each I As Control In Controls
            I.Enabled = True
        Next

        'Change the cursor back to normal
        ProgressBarSave.Visible = False
        StatusBar.Panels(1).Text = ""
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' ResetFocus puts the UI into its state right after a project has been loaded or created.
    ''' Editor buttons are enabled, edit commands are disabled, change flags are cleared, the first
    ''' item of each list is selected and the current indices are set to 0. OpenFile calls it after
    ''' InitLists, because it needs every list view to hold at least one item.
    ''' </summary>
    Private Sub ResetFocus()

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
        ' Cut, copy, delete and paste start out disabled. SetIconsCopyPaste turns them on again
        ' when an editable field gains focus.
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
        Valuechanged.Cue = False
        Valuechanged.CueList = False
        Valuechanged.Sequence = False
        Valuechanged.SuperCue = False
        Valuechanged.All = False


        ' Items(0) throws on an empty list. InitLists fills these lists with fixed counts: 64
        ' cues, 8 cue lists, 16 sequences and 2 super cues.
        ListViewCue.Items(0).Selected = True
        ListViewCue.Items(0).Focused = True

        ListViewCueList.Items(0).Selected = True
        ListViewCueList.Items(0).Focused = True

        ListViewSequence.Items(0).Selected = True
        ListViewSequence.Items(0).Focused = True

        ListViewSuperCue.Items(0).Selected = True
        ListViewSuperCue.Items(0).Focused = True

        ' MultiSelect is switched off while item 0 is selected, so selecting it leaves it as the
        ' only selected entry. It is then switched back on for the user.
        ListViewCueListAdd.MultiSelect = False
        ListViewCueListAdd.Items(0).Selected = True
        ListViewCueListAdd.Items(0).Focused = True
        ListViewCueListAdd.MultiSelect = True

        ' The current indices go back to the first slot of each array, matching the items selected
        ' above.
        CueNumber = 0
        CueListNumber = 0
        SequenceNumber = 0
        SuperCueNumber = 0

        ' The flags are cleared a second time after the selections above, so anything those
        ' selections set is discarded.
        Valuechanged.Cue = False
        Valuechanged.CueList = False
        Valuechanged.Sequence = False
        Valuechanged.SuperCue = False
        Valuechanged.All = False
        ' This matches the SuspendLayout at the start of the method, so all the changes above are
        ' laid out in one pass.
        ResumeLayout()
    End Sub

    ''' <summary>
    ''' OpenFile loads a project file and returns True, or returns False after showing the
    ''' "WrongFile" message. The file starts with an Int32 format number. Next come Int32 fields:
    ''' matrix height and length, channels, the counts of cues, cue lists, sequences and super cues,
    ''' MaxDevices and TimeBase. After those come serialized objects: both channel mappings,
    ''' DeviceRGB, and then each stored object.
    ''' </summary>
    Private Function OpenFile(ByVal Name As String) As Boolean
        Dim TempFileStream As FileStream = Nothing
        Try
            ' FileInfo throws on a malformed path. That case reaches the Catch while
            ' TempFileStream is still Nothing.
            Dim fInfo As New System.IO.FileInfo(Name)
            FileName = fInfo.Name
            Text = Language.GetString("Titel") & " - " & FileName
            FileDate = fInfo.LastWriteTime
            Dim LowLevel As Int32
            'Load Data from hard disk and display on the started surface
            TempFileStream = New FileStream(Name, FileMode.Open, FileAccess.Read)
            Dim TempBinaryReader As New BinaryReader(TempFileStream)
            ' Deserialization resolves types through FileTypesBinder. The formatter and the
            ' BinaryReader read the same stream, so every value must be consumed in exactly the
            ' order it was written.
            Dim bf As New BinaryFormatter With {.Binder = New FileTypesBinder}
            Dim OldDeviceMatrixHeight As Integer 'Nur Wegen Abwärtskompatibilität
            Dim OldDeviceMatrixLength As Integer 'Nur Wegen Abwärtskompatibilität
            Dim Loadcue As Integer
            Dim LoadCueList As Integer
            Dim LoadSequence As Integer
            Dim LoadSuperCue As Integer
            Dim fileformat As Int32
            Dim NewMapping_1() As Integer
            Dim NewMapping_2() As Integer
            ' Formats 1 and 2 differ only in how the mappings are stored. Any other number reaches
            ' the Throw and so the Catch.
            fileformat = TempBinaryReader.ReadInt32
            Select Case fileformat
                Case 1
                    OldDeviceMatrixHeight = TempBinaryReader.ReadInt32
                    OldDeviceMatrixLength = TempBinaryReader.ReadInt32
                    Channels = TempBinaryReader.ReadInt32
                    Loadcue = TempBinaryReader.ReadInt32
                    LoadCueList = TempBinaryReader.ReadInt32
                    LoadSequence = TempBinaryReader.ReadInt32
                    LoadSuperCue = TempBinaryReader.ReadInt32
                    MaxDevices = TempBinaryReader.ReadInt32
                    TimeBase = TempBinaryReader.ReadInt32

                    ReDim NewMapping_1(95)
                    ReDim NewMapping_2(95)

                    ' Deserialize returns Object. If the stored value is not an integer array, the
                    ' assignment throws and control goes to the Catch.
                    NewMapping_1 = bf.Deserialize(TempFileStream)
                    NewMapping_2 = bf.Deserialize(TempFileStream)

                    ' In format 1, each of the 96 mapping entries is rebuilt by calling
                    ' Converts.Search with its index and the stored array.
                    For LowLevel = 0 To 95
                        MappingFile_1(LowLevel) = Converts.Search(LowLevel, NewMapping_1)
                        MappingFile_2(LowLevel) = Converts.Search(LowLevel, NewMapping_2)
                    Next
                    DeviceRGB = bf.Deserialize(TempFileStream)

                    ' Array Clear
                    For LowLevel = 0 To 63
                        ' Every slot is replaced with a fresh object before loading. Slots the
                        ' file does not contain therefore keep default contents, not content from
                        ' the previous project.
                        CueArray(LowLevel) = New Cue
                        If LowLevel <= 7 Then
                            CueListArray(LowLevel) = New CueList
                        End If
                        If LowLevel <= 15 Then
                            SequenceArray(LowLevel) = New Sequence
                        End If
                        If LowLevel <= 1 Then
                            SuperCueArray(LowLevel) = New SuperCue
                        End If
                    Next

                    ' Each stored cue carries its own Number, and that Number picks its slot. It
                    ' must lie in 0 to 63, or the index throws. A later cue with the same Number
                    ' is copied into the same slot after the earlier one. The header count must
                    ' equal the number of cue objects in the stream, or the reads that follow
                    ' become misaligned.
                    For LowLevel = 0 To Loadcue - 1
                        If Loadcue = 0 Then
                            Exit For
                        End If

                        ' Cues are copied into the existing ActualCue object. Cue lists, sequences
                        ' and super cues instead replace the global reference with the
                        ' deserialized object before it is copied into its slot.
                        ActualCue.Copy(bf.Deserialize(TempFileStream))
                        CueArray(ActualCue.Number).Copy(ActualCue)
                    Next

                    For LowLevel = 0 To LoadCueList - 1
                        If LoadCueList = 0 Then
                            Exit For
                        End If
                        ' The Number must lie in 0 to 7 for cue lists, 0 to 15 for sequences and 0
                        ' to 1 for super cues.
                        ActualCuelist = bf.Deserialize(TempFileStream)
                        CueListArray(ActualCuelist.Number).Copy(ActualCuelist)
                    Next

                    For LowLevel = 0 To LoadSequence - 1
                        If LoadSequence = 0 Then
                            Exit For
                        End If
                        ActualSequence = bf.Deserialize(TempFileStream)
                        SequenceArray(ActualSequence.Number).Copy(ActualSequence)
                    Next

                    For LowLevel = 0 To LoadSuperCue - 1
                        If LoadSuperCue = 0 Then
                            Exit For
                        End If
                        ActualSuperCue = bf.Deserialize(TempFileStream)
                        SuperCueArray(ActualSuperCue.Number).Copy(ActualSuperCue)
                    Next
                Case 2
                    OldDeviceMatrixHeight = TempBinaryReader.ReadInt32
                    OldDeviceMatrixLength = TempBinaryReader.ReadInt32
                    Channels = TempBinaryReader.ReadInt32
                    Loadcue = TempBinaryReader.ReadInt32
                    LoadCueList = TempBinaryReader.ReadInt32
                    LoadSequence = TempBinaryReader.ReadInt32
                    LoadSuperCue = TempBinaryReader.ReadInt32
                    MaxDevices = TempBinaryReader.ReadInt32
                    TimeBase = TempBinaryReader.ReadInt32

                    ' Format 2 replaces the mapping arrays outright, so their length comes from
                    ' the file and not from MaxChannels.
                    MappingFile_1 = bf.Deserialize(TempFileStream)
                    MappingFile_2 = bf.Deserialize(TempFileStream)
                    DeviceRGB = bf.Deserialize(TempFileStream)

                    For LowLevel = 0 To 63
                        CueArray(LowLevel) = New Cue
                        If LowLevel <= 7 Then
                            CueListArray(LowLevel) = New CueList
                        End If
                        If LowLevel <= 15 Then
                            SequenceArray(LowLevel) = New Sequence
                        End If
                        If LowLevel <= 1 Then
                            SuperCueArray(LowLevel) = New SuperCue
                        End If
                    Next

                    For LowLevel = 0 To Loadcue - 1
                        If Loadcue = 0 Then
                            Exit For
                        End If

                        ActualCue.Copy(bf.Deserialize(TempFileStream))
                        CueArray(ActualCue.Number).Copy(ActualCue)
                    Next

                    For LowLevel = 0 To LoadCueList - 1
                        If LoadCueList = 0 Then
                            Exit For
                        End If
                        ActualCuelist = bf.Deserialize(TempFileStream)
                        CueListArray(ActualCuelist.Number).Copy(ActualCuelist)
                    Next

                    For LowLevel = 0 To LoadSequence - 1
                        If LoadSequence = 0 Then
                            Exit For
                        End If
                        ActualSequence = bf.Deserialize(TempFileStream)
                        SequenceArray(ActualSequence.Number).Copy(ActualSequence)
                    Next

                    For LowLevel = 0 To LoadSuperCue - 1
                        If LoadSuperCue = 0 Then
                            Exit For
                        End If
                        ActualSuperCue = bf.Deserialize(TempFileStream)
                        SuperCueArray(ActualSuperCue.Number).Copy(ActualSuperCue)
                    Next
                Case Else
                    ' Format numbers other than 1 and 2 are rejected here and reported by the
                    ' Catch like any read error.
                    Throw New Exception
            End Select
            ' Closing the reader also closes the underlying stream. If reading fails before this
            ' point, the Catch closes the stream itself.
            TempBinaryReader.Close()
            SuspendLayout()

            ' The matrix size from the file is assigned only after the whole file has been read.
            ' It is set before InitLists, which computes the simulation size from it.
            DeviceMatrixHeight = OldDeviceMatrixHeight
            DeviceMatrixLength = OldDeviceMatrixLength

            ' InitLists copies the array entries at the current indices into the Actual working
            ' objects. ResetFocus runs afterwards because it selects items that InitLists creates.
            InstallDevice()
            InitLists()
            PanelNew.Show()
            ' Toolbar buttons may be hidden before any project is open, so all of them are shown
            ' once a file loads.
            For Each MyToolBarButton As ToolBarButton In ToolBar.Buttons
                MyToolBarButton.Visible = True
            Next
            ResetFocus()
            OpenFile = True
        Catch ex As Exception
            ' The Catch receives every exception from the steps above, including those from
            ' deserialization and from out-of-range slot numbers.
            If TempFileStream IsNot Nothing Then TempFileStream.Close()
            MessageBox.Show(Language.GetString("WrongFile"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            OpenFile = False
        End Try
    End Function

    ''' <summary>
    ''' This handler runs when any of the listed text or numeric fields gains focus, and it enables
    ''' cut, copy and delete. It only ever turns paste on. When the clipboard holds no text, paste
    ''' keeps its current state, which ResetFocus and InitLists set to disabled.
    ''' </summary>
    Private Sub SetIconsCopyPaste(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TextBoxSuperCue.Enter, TextBoxSequence.Enter, TextBoxCueList.Enter, TextBoxCue.Enter, NumericUpDownSteps.Enter, _
        NumericUpDownSeqHoldSec.Enter, NumericUpDownSeqHoldMs.Enter, _
        NumericUpDownSeqHoldMin.Enter, NumericUpDownSeqFadeSec.Enter, NumericUpDownSeqFadeMs.Enter, NumericUpDownSeqFadeMin.Enter, NumericUpDownSeq1Width.Enter, NumericUpDownSeq1StopAddress.Enter, _
        NumericUpDownSeq1Start.Enter, NumericUpDownRepeats.Enter, NumericUpDownSeqSteps.Enter, NumericUpDownSCSteps.Enter, NumericUpDownRed.Enter, _
        NumericUpDownGreen.Enter, NumericUpDownBlue.Enter, NumericUpDownMonochrome.Enter, NumericUpDownCLFadeSec.Enter, NumericUpDownCLFadeMin.Enter, NumericUpDownCLFadeMs.Enter, NumericUpDownCLHoldSec.Enter, _
        NumericUpDownCLHoldMs.Enter, NumericUpDownCLHoldMin.Enter

        MenuItemCut.Enabled = True
        MenuItemCopy.Enabled = True
        MenuItemDelete.Enabled = True
        ToolBarButtonCut.Enabled = True
        ToolBarButtonCopy.Enabled = True
        ToolBarButtonDelete.Enabled = True

        Dim myCBData As IDataObject = System.Windows.Forms.Clipboard.GetDataObject()

        ' Mono gives Nothing for an empty clipboard.
        If myCBData IsNot Nothing AndAlso myCBData.GetDataPresent(System.Windows.Forms.DataFormats.Text) Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        End If
    End Sub


End Class

' Important: Also Changing these variables when changing in older versions is needed !!!!!

Friend Module GlobalVariables
    'Suppresses Warning messages when set to false
    Friend Warning As Boolean = True
    ''' <summary>
    ''' Result holds MessageBox.Show results, which are DialogResult values, and is compared with
    ''' MsgBoxResult members. This works because both enums use the same numbers, for example Yes =
    ''' 6, Cancel = 2 and OK = 1.
    ''' </summary>
    Friend Result As MsgBoxResult

    'Stores which channel is connected to which DMX-channel.
    Friend MappingFile_1(MaxChannels - 1) As Int32
    ''' <summary>
    ''' Both mapping arrays hold MaxChannels entries, indices 0 to 95. InitValues sets each entry n
    ''' to n, and OpenFile replaces them from the file.
    ''' </summary>
    Friend MappingFile_2(MaxChannels - 1) As Int32

    'Stores the file format of .lvs-files.
    Friend MainFileVersion As Int32 = 2
    ''' <summary>
    ''' InitFolder is set at load to the working directory plus a projects subfolder. FolderName
    ''' falls back to it when the settings cannot be read.
    ''' </summary>
    Friend InitFolder As Object

    'Suppresses exception messages when set to false
    Friend ProfMode As Boolean = False
    Friend RemoteConfigFile As String

    'Shows which devices are RGB devices and which not [Added V1.12, 29.04.2007]
    Friend DeviceRGB(MaxChannels - 1) As Boolean

    ''' <summary>
    ''' ClipboardsValues has one flag per object type plus All. Valuechanged uses it for change
    ''' tracking, and because it is a structure its fields are set directly on that module field.
    ''' </summary>
    Friend Structure ClipboardsValues
        Friend Cue As Boolean
        Friend Color As Boolean
        Friend CueList As Boolean
        Friend CueListEntry As Boolean
        Friend Sequence As Boolean
        Friend SuperCue As Boolean
        Friend SuperCueEntry As Boolean
        ''' <summary>
        ''' The close and New prompts check only All. InitLists clears the per-type flags and leaves
        ''' All alone, while ResetFocus clears All as well.
        ''' </summary>
        Friend All As Boolean
    End Structure

    'Used for tracking, if values were changed or not. They're set up with false in StartAnew in PanelNew.vb
    'And set to true if an edit event accures.
    Friend Valuechanged As ClipboardsValues

    'Used for telling which simulation is presently opened.
    Friend SimulationType As Types
    Public Enum CopySource
        Device
        ListviewCue
        ListviewCueList
        ListViewCueListAdd
        ListViewSequence
        ListViewSuperCue
        ListViewSuperCueSteps
    End Enum

    'Used for telling which screen is actually opened
    Friend Enum Types
        ''' <summary>
        ''' The members take the default values 0 to 3 in the order listed.
        ''' </summary>
        Cue
        Cuelist
        Sequence
        Supercue
    End Enum

    'Is true when Cancel is pressed in Savewarning
    Friend CancelEvent As Boolean = False

#Region "Constants"
    ''' <summary>
    ''' InitValues, InitLists, ResetFocus and OpenFile use literal loop bounds (63, 7, 15, 1, 31 and
    ''' 95), not these constants. Changing a constant therefore requires changing those loops too.
    ''' </summary>
    Friend Const MaxCues As Integer = 64           'Definitions of the arrays...
    Friend Const MaxCueLists As Integer = 8
    Friend Const MaxCueListSteps As Integer = 16
    Friend Const MaxSequences As Integer = 16
    Friend Const MaxSuperCues As Integer = 2
    Friend Const MaxSuperCueSteps As Integer = 32
    Friend Const MaxChannels As Integer = 96
#End Region
#Region "Globale Cue-Variables"
    '**********************************************
    '*************** GLOBALE CUE-VARIABLEN ********
    '**********************************************
    Friend CueArray(MaxCues - 1) As Cue
    ''' <summary>
    ''' InitLists copies CueArray(CueNumber) into ActualCue, so this index must lie in 0 to 63.
    ''' </summary>
    Friend CueNumber As Integer = 0
    Friend ActualCue As New Cue
#End Region
#Region "Why is DeviceNumber defined here?"
    ''' <summary>
    ''' InitLists sets DeviceNumber back to 0 each time the lists are rebuilt.
    ''' </summary>
    Friend DeviceNumber As Integer = 0
#End Region
#Region "Globale CueList-Variables"
    '******************************************************
    '*************** GLOBALE CUELIST-VARIABLEN ********
    '******************************************************
    Friend CueListArray(MaxCueLists - 1) As CueList
    ''' <summary>
    ''' InitLists copies CueListArray(CueListNumber) into ActualCuelist, so this index must lie in 0
    ''' to 7.
    ''' </summary>
    Friend CueListNumber As Integer = 0
    Friend ActualCuelist As New CueList
    Friend CLStart As Integer
    Friend CLCopyStart As Integer
    Friend CLStop As Integer
    Friend CLCopyStop As Integer
    Friend CLMainFadetime As New CueList.TimeArray.Times
    Friend CLMainHoldtime As New CueList.TimeArray.Times
#End Region
#Region "Globale Sequence-Variables"
    '******************************************************
    '*************** GLOBALE SEQUENCE-VARIABLEN ********
    '******************************************************
    Friend SequenceArray(MaxSequences - 1) As Sequence
    ''' <summary>
    ''' SequenceNumber selects the SequenceArray entry copied into ActualSequence, so it must lie in
    ''' 0 to 15.
    ''' </summary>
    Friend SequenceNumber As Integer = 0
    Friend ActualSequence As New Sequence
    Friend SeqMainFadetime As New Sequence.TimeArray.Times
    Friend SeqMainHoldtime As New Sequence.TimeArray.Times
#End Region
#Region "Globale SuperCue-Variables"
    '******************************************************
    '*************** GLOBALE SUPERCUE-VARIABLEN ********
    '******************************************************
    Friend SuperCueArray(MaxSuperCues - 1) As SuperCue
    ''' <summary>
    ''' SuperCueNumber selects the SuperCueArray entry copied into ActualSuperCue, so it must lie in
    ''' 0 to 1.
    ''' </summary>
    Friend SuperCueNumber As Integer = 0
    Friend ActualSuperCue As New SuperCue
    Friend SCStart As Integer
    Friend SCCopyStart As Integer
    Friend SCStop As Integer
    Friend SCCopyStop As Integer
#End Region
#Region "Globale Setup-Variables"
    '******************************************************
    '*************** GLOBALE SETUP-VARIABLEN ********
    '******************************************************
    Friend Channels As Integer = 48 'BaseChannel of the Dmx-Device [will be read from the Dmx-Decive]

    ''' <summary>
    ''' MenuItemNew sets FileName back to this default. OpenFile replaces it with the file name
    ''' without its directory, and the window title shows it.
    ''' </summary>
    Friend FileName As String = "New Project.lvs"
    ''' <summary>
    ''' FolderName comes from Settings.xml, or from InitFolder when that file cannot be read. It is
    ''' written back to the settings when the form closes.
    ''' </summary>
    Friend FolderName As String
    Friend AsciiChar(79) As Char
    Friend Cues As Integer  'Anzahl an Cues
    Friend Cuelists As Integer      'Anzahl an CueListen
    Friend Sequences As Integer     'Anzahl an Sequences
    Friend Supercues As Integer     'Anzahl an Supercues
    Friend Cueliststeps As Integer  'Anzahl an Cuelisteinträgen
    Friend Supercuesteps As Integer 'Anzahl an Supercueeinträgen
    ''' <summary>
    ''' FileDate becomes the file's last write time in OpenFile and the current time in MenuItemNew.
    ''' </summary>
    Friend FileDate As Date = Now   'Dateidatum [lvs-Datei]
    ''' <summary>
    ''' OpenFile overwrites TimeBase from each file header. InitLists uses it as the step size of
    ''' the millisecond fields and sets their maximum to 1000 minus it.
    ''' </summary>
    Friend TimeBase As Integer = 25 'Time base of the CLUT; Will be read from the CLUT and is divider for setting the fade/hold times in the menu
    Friend EIBCommand As Integer 'Shown and set by the shared DefaultSettings dialog
    ''' <summary>
    ''' InternalTimeBase is a read-only alias that always returns the current TimeBase.
    ''' </summary>
    Friend ReadOnly Property InternalTimeBase As Integer 'The shared DefaultSettings dialog reads TimeBase by this name
        Get
            Return TimeBase
        End Get
    End Property

    Friend DeviceMatrixHeight As Integer = 1   'Maxima Devices at every y-point of the Matrix
    Friend DeviceMatrixLength As Integer = 16  'Setup for every y-point
    ''' <summary>
    ''' OpenFile replaces MaxDevices with the value from the file header.
    ''' </summary>
    Friend MaxDevices As Integer = MaxChannels  'The maximum devices on the DMX-bus emerged from lenght and width of the matrix

    ''' <summary>
    ''' Absolute is loaded from Settings.xml at startup and saved back on close, like DeviceSize,
    ''' Port, BaudRate and Warning.
    ''' </summary>
    Friend Absolute As Boolean = True          'Shows, wether the values are relative or absolute. Absolute means, that the mapped devices are given, devices in relative mode will be mapped to the given device as there is no mapping
    Friend DeviceSize As Integer = 25
    ''' <summary>
    ''' InitLists recomputes both simulation sizes from DeviceSize and the matrix. With the defaults
    ''' 25, 16 and 1, the width is (25+5)*16+42 = 522 and the height is (25+5)*1+126 = 156.
    ''' </summary>
    Friend SimulationHeight As Integer = 145
    Friend SimulationWidth As Integer = 472
    'BaudRate for COM-Port
    Friend Port As Integer = 1
    ''' <summary>
    ''' Port and BaudRate are stored in Settings.xml between runs.
    ''' </summary>
    Friend BaudRate As Integer = 9600
#End Region
End Module
