Imports Xunit.Abstractions

' Transfers over the virtual cable (the link COM7, the stand-in in its ObtaVex mode): the tests
' drive RS232Communication as MainDialog does (GlobalVariables, Type, SingleElement, Actives, the
' entry point on a worker thread); the live jobs run through their own forms.
<Collection("Cable")>
Public Class CableTests
    Implements IDisposable

    Private ReadOnly output As ITestOutputHelper
    Private ReadOnly cable As Cable
    Private ReadOnly link As New RS232Communication
    Private ended As String

    Public Sub New(ByVal output As ITestOutputHelper)
        Me.output = output
        cable = New Cable(output, 7, "obtavex")
        GlobalVariables.Port = 7
        GlobalVariables.Channels = 48
        GlobalVariables.TimeBase = 25
        NewProject()
        AddHandler link.DLDone, Sub() ended = "DLDone"
        AddHandler link.ULDone, Sub() ended = "ULDone"
        AddHandler link.ErrorOccured, Sub() ended = "ErrorOccured"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        cable.Dispose()
        NewProject()
    End Sub

    ' Runs Entry as MainDialog's StartThread does; the event that ended it.
    Private Function Run(ByVal entry As Threading.ThreadStart) As String
        ended = Nothing
        cable.Run(entry, 60)
        Return ended
    End Function

    Private Function Transfer(ByVal type As RS232Communication.Control, ByVal entry As Threading.ThreadStart) As String
        link.Type = type
        Return Run(entry)
    End Function

    ' As MainDialog's InitValues: 64 cues, 8 cue lists, 16 sequences, 2 supercues, the identity mapping.
    Private Shared Sub NewProject()
        For i = 0 To 95
            MappingFile_1(i) = i
            MappingFile_2(i) = i
            If i < 64 Then CueArray(i) = New Cue
            If i < 8 Then CueListArray(i) = New CueList
            If i < 16 Then SequenceArray(i) = New Sequence
            If i < 2 Then SuperCueArray(i) = New SuperCue
        Next
    End Sub

    ' A mapping that is its own inverse in no place, so a decode that turns it the wrong way fails.
    Private Shared Sub RotateMapping(ByVal table() As Integer, ByVal by As Integer)
        For i = 0 To 95
            table(i) = (i + by) Mod 96
        Next
    End Sub

    ' The first levels are the bytes a line that is not raw would eat or turn.
    <Fact>
    Public Sub Cue_UploadedAlone_DownloadsWithTheCues()
        Dim sent As New Cue
        Dim special() As Byte = {&HFF, &H11, &H13, &HD, &HA, &H7F, &H80, &H3, &H1C}
        For i = 0 To 95
            sent(i) = If(i < special.Length, special(i), CByte((i * 7) Mod 256))
        Next
        ActualCue = sent
        CueNumber = 63
        link.SingleElement = True
        Assert.Equal("ULDone", Transfer(RS232Communication.Control.WriteCue, AddressOf link.Upload))

        Assert.Equal("DLDone", Transfer(RS232Communication.Control.ReadCue, AddressOf link.Download))

        Assert.Equal(CType(sent.Data, Byte()), CType(CueArray(63).Data, Byte()))
        Assert.True(CueArray(63).Active)
        Assert.False(CueArray(62).Active)
    End Sub

    <Fact>
    Public Sub Cuelist_UploadedAlone_DownloadsWithStepsTimesAndFlags()
        Dim sent As New CueList
        sent.Steps = 3
        sent(0) = 63
        sent(1) = 7
        sent(2) = 1
        sent.FadeingTime(0).Time(0).Minutes = 1
        sent.FadeingTime(0).Time(0).Seconds = 2
        sent.FadeingTime(0).Time(0).Millis = 500
        sent.HoldingTime(2).Time(8).Seconds = 3
        sent.SingleFlag = True
        sent.BlackFlag = True
        ActualCuelist = sent
        CueListNumber = 7
        link.SingleElement = True
        Assert.Equal("ULDone", Transfer(RS232Communication.Control.WriteCueList, AddressOf link.Upload))

        Assert.Equal("DLDone", Transfer(RS232Communication.Control.ReadCueList, AddressOf link.Download))

        Dim back As CueList = CueListArray(7)
        Assert.Equal(3, CInt(back.Steps))
        Assert.True(back.SingleFlag And back.BlackFlag And back.Active)
        For j = 0 To 15
            Assert.Equal(sent(j), back(j))
            For t = 0 To 8
                Assert.Equal(sent.FadeingTime(j).Time(t), back.FadeingTime(j).Time(t))
                Assert.Equal(sent.HoldingTime(j).Time(t), back.HoldingTime(j).Time(t))
            Next
        Next
        Assert.False(CueListArray(6).Active)
    End Sub

    <Fact>
    Public Sub Sequence_UploadedAlone_DownloadsWithItsShift()
        Dim sent As New Sequence
        sent.CueNumber = 40
        sent.SingleFlag = True
        sent.Rotate = Sequence.Rotieren.Black_Snake
        sent.ShiftWidth = 5
        sent.LeftFlag = True
        sent.ShiftSteps = 4
        sent.ShiftStartAddress = 2
        sent.ShiftStopAddress = 90
        sent.FadeingTime.Time(0).Seconds = 2
        sent.HoldingTime.Time(8).Millis = 500
        ActualSequence = sent
        SequenceNumber = 15
        link.SingleElement = True
        Assert.Equal("ULDone", Transfer(RS232Communication.Control.WriteSequence, AddressOf link.Upload))

        Assert.Equal("DLDone", Transfer(RS232Communication.Control.ReadSequence, AddressOf link.Download))

        Dim back As Sequence = SequenceArray(15)
        Assert.Equal({40, 2, 5, 4, 2, 90}, {CInt(back.CueNumber), CInt(back.Rotate), CInt(back.ShiftWidth), CInt(back.ShiftSteps), CInt(back.ShiftStartAddress), CInt(back.ShiftStopAddress)})
        Assert.True(back.SingleFlag And back.LeftFlag And back.Active)
        For t = 0 To 8
            Assert.Equal(sent.FadeingTime.Time(t), back.FadeingTime.Time(t))
            Assert.Equal(sent.HoldingTime.Time(t), back.HoldingTime.Time(t))
        Next
        Assert.False(SequenceArray(14).Active)
    End Sub

    <Fact>
    Public Sub Supercue_UploadedAlone_DownloadsWithStepTypesAndRepeats()
        Dim sent As New SuperCue
        sent.Steps = 3
        sent(0) = 7
        sent(1) = 15
        sent.BasicType(1) = SuperCue.BasicTypes.Sequence
        sent(2) = 1
        sent.Repeats(2) = 255
        sent.SingleFlag = True
        sent.BlackFlag = True
        ActualSuperCue = sent
        SuperCueNumber = 1
        link.SingleElement = True
        Assert.Equal("ULDone", Transfer(RS232Communication.Control.WriteSuperCue, AddressOf link.Upload))

        Assert.Equal("DLDone", Transfer(RS232Communication.Control.ReadSuperCue, AddressOf link.Download))

        Dim back As SuperCue = SuperCueArray(1)
        Assert.Equal(3, CInt(back.Steps))
        Assert.True(back.SingleFlag And back.BlackFlag And back.Active)
        For j = 0 To 2
            Assert.Equal(sent(j), back(j))
            Assert.Equal(sent.BasicType(j), back.BasicType(j))
            Assert.Equal(sent.Repeats(j), back.Repeats(j))
        Next
        Assert.False(SuperCueArray(0).Active)
    End Sub

    ' Two different tables, so that a swap fails too.
    <Fact>
    Public Sub Mapping_UploadedAndDownloaded_ComesBack()
        RotateMapping(MappingFile_1, 5)
        RotateMapping(MappingFile_2, 7)
        Assert.Equal("ULDone", Transfer(RS232Communication.Control.WriteMapping, AddressOf link.Upload))
        NewProject()

        Assert.Equal("DLDone", Transfer(RS232Communication.Control.ReadMapping, AddressOf link.Download))

        Assert.Equal({5, 4}, {MappingFile_1(0), MappingFile_1(95)})
        Assert.Equal({7, 6}, {MappingFile_2(0), MappingFile_2(95)})
    End Sub

    ' Upload all and download all, as the menu items run them: the elements come back with the
    ' time record (channels, file time, file name) and the mapping; what was empty stays so.
    <Fact>
    Public Sub Project_UploadedAllAndDownloadedAll_ComesBack()
        CueArray(63)(0) = 255
        CueArray(63).Active = True
        CueListArray(7).Steps = 1
        CueListArray(7)(0) = 63
        CueListArray(7).Active = True
        SequenceArray(15).CueNumber = 63
        SequenceArray(15).ShiftWidth = 3
        SequenceArray(15).Active = True
        SuperCueArray(1).Steps = 1
        SuperCueArray(1)(0) = 7
        SuperCueArray(1).Active = True
        RotateMapping(MappingFile_1, 1)
        FileName = "Show.lvs"
        link.Actives = False
        Assert.Equal("ULDone", Run(AddressOf link.UploadAll))
        Dim stamp As Date = FileDate
        NewProject()
        FileName = "New Project.lvs"
        FileDate = Date.MinValue
        Channels = 96

        Assert.Equal("DLDone", Transfer(RS232Communication.Control.ReadCue, AddressOf link.DownloadAll))

        Assert.Equal("Show.lvs", FileName.TrimEnd(ChrW(0)))
        Assert.Equal(stamp, FileDate)
        Assert.Equal(48, Channels)
        Assert.Equal(1, MappingFile_1(0))
        Assert.Equal(255, CInt(CueArray(63)(0)))
        Assert.Equal(63, CInt(CueListArray(7)(0)))
        Assert.Equal(63, CInt(SequenceArray(15).CueNumber))
        Assert.Equal(7, CInt(SuperCueArray(1)(0)))
        Assert.True(CueArray(63).Active And CueListArray(7).Active And SequenceArray(15).Active And SuperCueArray(1).Active)
        Assert.False(CueArray(0).Active Or CueListArray(0).Active Or SequenceArray(0).Active Or SuperCueArray(0).Active)
    End Sub

    ' The Online box on the cue editor: while it is ticked, TimerDMX's Tick sends the edited levels
    ' live (no answer is awaited). Load sets the port of its settings.
    <Fact>
    Public Sub Online_SendsTheEditedLevelsLive()
        Using form As New MainDialog
            Messages(AddressOf form.Show)
            GlobalVariables.Port = 7
            form.MenuItemCue.PerformClick()
            ActualCue(0) = 255
            ActualCue(95) = 7

            Assert.Empty(Messages(Sub()
                                      form.CheckBoxCueOnline.Checked = True
                                      RunUntil(Function() False, 1)
                                      form.CheckBoxCueOnline.Checked = False
                                  End Sub))

            Assert.True(cable.Logged("(live levels): 2 above 0: 1=255 96=7"), "No live frame.")
        End Using
    End Sub

    ' The Remote control dialog connects when it opens; Send sends the command byte set. Without
    ' a cable (COM6) the connect fails in the error message and Send is turned off.
    <Fact>
    Public Sub RemoteControl_SendsTheCommand_AndWithoutCableTurnsSendOff()
        Using remote As New RemoteControl
            Assert.Empty(Messages(AddressOf remote.Show))
            remote.NumericUpDownCommand.Value = 5
            Assert.Empty(Messages(AddressOf remote.ButtonSend.PerformClick))
            Assert.True(cable.Logged("Remote [20 05 DA]: takes command 5"), "No remote command.")
            remote.ButtonClose.PerformClick()
        End Using
        GlobalVariables.Port = 6

        Using remote As New RemoteControl
            Assert.Single(Messages(AddressOf remote.Show, count:=1))
            Assert.False(remote.ButtonSend.Enabled)
        End Using
    End Sub

    ' A controller on COM8 switched on 13 s after the transfer starts, when the first Dummy probe's
    ' 10 s wait is over: a later probe connects. (The pty keeps the Dummies sent before it starts,
    ' so a start within that wait would answer the first probe.)
    <Fact>
    Public Sub Connect_DeviceSwitchedOnLate_ConnectsOnALaterProbe()
        GlobalVariables.Port = 8
        Using late As New Cable(output, 8, "obtavex", 13)
            Assert.Null(Run(AddressOf link.ConnectVario_Sequencer))
        End Using
        link.Close_Vario_Sequencer()
    End Sub

    ' COM6 has no cable and no device behind it.
    <Fact>
    Public Sub DownloadAll_WithoutDevice_EndsInErrorOccured()
        GlobalVariables.Port = 6

        Assert.Equal("ErrorOccured", Transfer(RS232Communication.Control.ReadCue, AddressOf link.DownloadAll))
    End Sub

End Class
