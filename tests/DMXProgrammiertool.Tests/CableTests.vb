Imports Xunit.Abstractions

' Transfers over the virtual cable (the link COM9, the stand-in in its DMX mode): the tests drive
' RS232Communication as MainDialog does (GlobalVariables, Type, SingleElement, the entry point on
' a worker thread).
<Collection("Cable")>
Public Class CableTests
    Implements IDisposable

    Friend ReadOnly cable As Cable
    Private ReadOnly link As New RS232Communication
    ''' <summary>
    ''' Holds the name of the last event the link raised. Transfer clears it first, so Nothing after
    ''' a run means no event ended it.
    ''' </summary>
    Private ended As String

    Public Sub New(ByVal output As ITestOutputHelper)
        cable = New Cable(output, 9, "dmx")
        ' Download_WithoutDevice_EndsInErrorOccured moves this to 8. Setting it here for every
        ' test puts it back to 9 for the next one.
        GlobalVariables.Port = 9
        ' Each handler overwrites ended, so if more than one event fires, the last one is what
        ' Transfer returns.
        AddHandler link.DLDone, Sub() ended = "DLDone"
        AddHandler link.ULDone, Sub() ended = "ULDone"
        AddHandler link.ErrorOccured, Sub() ended = "ErrorOccured"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The tests rotate the shared Mapping. Resetting it to the identity here keeps a rotated
        ' mapping from reaching later tests.
        cable.Dispose()
        For i = 0 To 511
            Mapping(i) = i
        Next
    End Sub

    ' Runs the transfer as MainDialog's StartThread does; the event that ended it.
    Private Function Transfer(ByVal type As RS232Communication.Control, ByVal entry As Threading.ThreadStart) As String
        ' Cleared so that a result left by an earlier transfer in the same test cannot satisfy the
        ' next assertion.
        ended = Nothing
        ' Set before the run because a ThreadStart entry point takes no arguments; the link has to
        ' read what to move from its own fields.
        link.Type = type
        ' ended is read only after Run returns, so the ending event must have been raised by then
        ' for the assertion to see it.
        cable.Run(entry, 45)
        Return ended
    End Function

    ' A mapping that is its own inverse in no place, so a decode that turns it the wrong way fails.
    Private Shared Sub RotateMapping(ByVal by As Integer)
        For i = 0 To 511
            ' With by = 1, Mapping(0) = 1 and Mapping(511) = 512 Mod 512 = 0. With by = 0 the
            ' mapping is the identity again.
            Mapping(i) = (i + by) Mod 512
        Next
    End Sub

    ''' <summary>
    ''' Fills every slot with a fresh element: 512 cues, 63 cue lists and sequences (0 to 62) and 31
    ''' supercues (0 to 30). It also restores the identity mapping.
    ''' </summary>
    Private Shared Sub NewProject()
        For i = 0 To 511
            CueArray(i) = New Cue
            Mapping(i) = i
            If i <= 62 Then
                CueListArray(i) = New CueList
                SequenceArray(i) = New Sequence
            End If
            If i <= 30 Then SuperCueArray(i) = New SuperCue
        Next
    End Sub

    ' The levels cover every byte value, so the pty must pass each one unchanged.
    <Fact>
    Public Sub Cue_UploadedAlone_DownloadsWithTheCues()
        RotateMapping(1)
        ActualCue = New Cue
        For i = 0 To 511
            ' 7 is odd, so i * 7 Mod 256 for i = 0 to 255 hits every byte value once. For example,
            ' i = 37 gives 259 Mod 256 = 3.
            ActualCue.Data(i) = CByte((i * 7) Mod 256)
        Next
        CueNumber = 5
        link.SingleElement = True
        Assert.Equal("ULDone", Transfer(RS232Communication.Control.WriteCue, AddressOf link.Upload))

        Assert.Equal("DLDone", Transfer(RS232Communication.Control.ReadCue, AddressOf link.Download))

        ' The download lands in slot 5 of CueArray, not in ActualCue, so the working cue that was
        ' sent is compared with what came back.
        Assert.Equal(CType(ActualCue.Data, Byte()), CType(CueArray(5).Data, Byte()))
        Assert.True(CueArray(5).Active)
        Assert.False(CueArray(4).Active)
        ' Slot 4 sits next to the uploaded one and must stay inactive and all zero, which catches
        ' a slot number off by one.
        Assert.Equal(New Byte(511) {}, CType(CueArray(4).Data, Byte()))
    End Sub

    <Fact>
    Public Sub Cuelist_UploadedAlone_DownloadsWithStepsTimesAndFlags()
        ActualCuelist = New CueList
        ActualCuelist.Steps = 3
        ' 511 is the highest cue number and needs more than one byte.
        ActualCuelist.CueNumber(1) = 511
        ActualCuelist.CueNumber(2) = 7
        ActualCuelist.FadeingTime(1).Minutes = 1
        ActualCuelist.FadeingTime(1).Seconds = 2
        ActualCuelist.FadeingTime(1).Millis = 500
        ActualCuelist.HoldingTime(2).Seconds = 3
        ActualCuelist.BlackFlag = True
        ' 62 is the last cue-list slot that NewProject creates.
        CueListNumber = 62
        link.SingleElement = True
        Assert.Equal("ULDone", Transfer(RS232Communication.Control.WriteCueList, AddressOf link.Upload))

        Assert.Equal("DLDone", Transfer(RS232Communication.Control.ReadCueList, AddressOf link.Download))

        Dim back As CueList = CueListArray(62)
        Assert.Equal(3, CInt(back.Steps))
        Assert.True(back.BlackFlag And Not back.SingleFlag And back.Active)
        For j = 0 To 2
            ' Only steps 0 to 2 are compared, matching Steps = 3. Step 0 keeps its default values.
            Assert.Equal(ActualCuelist.CueNumber(j), back.CueNumber(j))
            Assert.Equal(ActualCuelist.FadeingTime(j), back.FadeingTime(j))
            Assert.Equal(ActualCuelist.HoldingTime(j), back.HoldingTime(j))
        Next
        Assert.False(CueListArray(61).Active)
    End Sub

    ' The table goes out through Mapping with -1 as &HFFFF; the shifts don't, so ProfMode keeps it.
    <Fact>
    Public Sub Sequence_UploadedAlone_DownloadsWithItsTable()
        RotateMapping(3)
        ActualSequence = New Sequence
        ActualSequence.CueNumber = 300
        ActualSequence.SingleFlag = True
        ActualSequence.FadeingTime.Seconds = 2
        ActualSequence.HoldingTime.Millis = 500
        ActualSequence.ShiftSteps = 4
        ActualSequence.Table(0) = -1
        ' Besides -1, the table holds the top target 511 and one entry in the middle; every other
        ' entry keeps its default.
        ActualSequence.Table(1) = 511
        ActualSequence.Table(100) = 7
        SequenceNumber = 3
        link.SingleElement = True
        Assert.Equal("ULDone", Transfer(RS232Communication.Control.WriteSequence, AddressOf link.Upload))

        Assert.Equal("DLDone", Transfer(RS232Communication.Control.ReadSequence, AddressOf link.Download))

        Dim back As Sequence = SequenceArray(3)
        ' The whole table is compared, so whatever Mapping did to it on the way out must be undone
        ' on the way in.
        Assert.Equal(CType(ActualSequence.Table, Short()), CType(back.Table, Short()))
        Assert.Equal(300, CInt(back.CueNumber))
        Assert.True(back.SingleFlag And Not back.BlackFlag)
        Assert.Equal(ActualSequence.FadeingTime, back.FadeingTime)
        Assert.Equal(ActualSequence.HoldingTime, back.HoldingTime)
        Assert.Equal(4, CInt(back.ShiftSteps))
        Assert.True(back.Active And back.ProfMode)
        Assert.False(SequenceArray(2).Active)
    End Sub

    <Fact>
    Public Sub Supercue_UploadedAlone_DownloadsWithStepTypesAndRepeats()
        ActualSuperCue = New SuperCue
        ActualSuperCue.Steps = 3
        ActualSuperCue.BasicNumber(0) = 2
        ' 62 as a Sequence is the last sequence slot; steps 0 and 2 keep the default type.
        ActualSuperCue.BasicNumber(1) = 62
        ActualSuperCue.BasicType(1) = SuperCue.BasicTypes.Sequence
        ActualSuperCue.BasicNumber(2) = 5
        ' 300 does not fit in a byte.
        ActualSuperCue.Repeats(2) = 300
        ActualSuperCue.SingleFlag = True
        ' 30 is the last supercue slot that NewProject creates.
        SuperCueNumber = 30
        link.SingleElement = True
        Assert.Equal("ULDone", Transfer(RS232Communication.Control.WriteSuperCue, AddressOf link.Upload))

        Assert.Equal("DLDone", Transfer(RS232Communication.Control.ReadSuperCue, AddressOf link.Download))

        Dim back As SuperCue = SuperCueArray(30)
        Assert.Equal(3, CInt(back.Steps))
        Assert.True(back.SingleFlag And Not back.BlackFlag And back.Active)
        For j = 0 To 2
            Assert.Equal(ActualSuperCue.BasicNumber(j), back.BasicNumber(j))
            Assert.Equal(ActualSuperCue.BasicType(j), back.BasicType(j))
            Assert.Equal(ActualSuperCue.Repeats(j), back.Repeats(j))
        Next
        Assert.False(SuperCueArray(29).Active)
    End Sub

    <Fact>
    Public Sub Mapping_UploadedAndDownloaded_ComesBack()
        RotateMapping(5)
        Assert.Equal("ULDone", Transfer(RS232Communication.Control.WriteMapping, AddressOf link.Upload))
        ' Wipes the rotation locally, so only the download can bring back 5 and 4.
        RotateMapping(0)

        Assert.Equal("DLDone", Transfer(RS232Communication.Control.ReadMapping, AddressOf link.Download))

        Assert.Equal(5, Mapping(0))
        ' (511 + 5) Mod 512 = 4.
        Assert.Equal(4, Mapping(511))
    End Sub

    ' Upload active and download all, as the menu items run them: the actives come back with the
    ' mapping and the file name, and what was not active stays so.
    <Fact>
    Public Sub Project_UploadedActivesAndDownloadedAll_ComesBack()
        NewProject()
        CueArray(1).Data(10) = 255
        CueArray(1).Active = True
        CueListArray(0).Steps = 1
        CueListArray(0).CueNumber(0) = 1
        CueListArray(0).Active = True
        SequenceArray(0).CueNumber = 1
        SequenceArray(0).Active = True
        SuperCueArray(0).Steps = 1
        SuperCueArray(0).Active = True
        FileName = "Show.eds"
        ' Only the active elements are sent; the slots set up above are the only active ones after
        ' NewProject.
        link.Actives = True
        Assert.Equal("ULDone", Transfer(RS232Communication.Control.WriteCue, AddressOf link.UploadAll))
        ' The project is wiped and renamed so that every value asserted below can only come from
        ' DownloadAll.
        NewProject()
        FileName = "New Project.eds"

        Assert.Equal("DLDone", Transfer(RS232Communication.Control.ReadCue, AddressOf link.DownloadAll))

        Assert.Equal("Show.eds", FileName)
        Assert.Equal(255, CInt(CueArray(1).Data(10)))
        Assert.Equal(1, CInt(CueListArray(0).CueNumber(0)))
        Assert.Equal(1, CInt(SequenceArray(0).CueNumber))
        Assert.Equal(1, CInt(SuperCueArray(0).Steps))
        Assert.True(CueArray(1).Active And CueListArray(0).Active And SequenceArray(0).Active And SuperCueArray(0).Active)
        ' Or makes the assertion fail if any one of these slots comes back active.
        Assert.False(CueArray(0).Active Or CueListArray(1).Active Or SequenceArray(1).Active Or SuperCueArray(1).Active)
    End Sub

    ' COM8 has no cable and no device behind it.
    <Fact>
    Public Sub Download_WithoutDevice_EndsInErrorOccured()
        ' The cable on port 9 is still running; only the port the link opens changes.
        GlobalVariables.Port = 8

        Assert.Equal("ErrorOccured", Transfer(RS232Communication.Control.ReadCue, AddressOf link.Download))
    End Sub

End Class
