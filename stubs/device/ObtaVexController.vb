' Part of the device stand-in: its ObtaVex mode, the 96-channel controller that 002_ObtaVex
' programs (64 cues, 8 cue lists, 16 sequences, 2 supercues, two 96-entry mapping tables, the time
' record). Every frame length follows that program's GetSendingBuffer and its DL routines
' (RS232Communication.vb). It says nothing while idle: the PC's Dummy 7F 80 opens a session and is
' answered 00 5F (Connecting reads 2 bytes), Final ends it. Remote and RemoteConfig get no answer.
' Numbers in the log are list numbers (number + 1).

Class ObtaVexController
    Inherits Controller

    Private Shared ReadOnly Connected() As Byte = {0, &H5F}
    Private Const Channels As Integer = 96

    Protected Overrides Sub WaitForSession()
        Dim frame() As Byte
        Log("waits for the PC's Dummy [7F 80]")
        Do
            frame = ReadFrame(Threading.Timeout.Infinite)
            If Kind(frame(0)) = FrameKind.Dummy And CheckOk(frame) Then
                Received(frame, "the session starts")
                Threading.Thread.Sleep(AnswerPause)
                Send(Connected, "ACK")
                Exit Sub
            End If
            Received(frame, "ignored while idle")
        Loop
    End Sub

    ' A PC that connects again without Final (Online, Remote control and a failed transfer close
    ' the port without it) gets its ACK within the session too.
    Protected Overrides Function DummyReply() As Byte()
        Return Connected
    End Function

    Protected Overrides Function AcksRemote() As Boolean
        Return False
    End Function

    Protected Overrides Function FrameLength(ByVal head As List(Of Byte)) As Integer
        Select Case head(0)
            Case &H5F, &H40, &H60, &H7F, &H9F
                ' ACK, NACK, Final, Dummy, ReadTime: code, check.
                Return 2
            Case &H80 To &H83, &H9E, &H20
                ' ReadCue .. ReadSuperCue, ReadMapping: code, number, check; Remote: code,
                ' command, check.
                Return 3
            Case &H0, &H3, &H1E
                ' WriteCue: code, number, 96 channel bytes, check. WriteSuperCue: code, number,
                ' 32 elements of 3 bytes, check. WriteMapping: code, table, 96 entries, check.
                Return 99
            Case &H1
                ' WriteCueList: code, number, 16 steps of 37 bytes, check.
                Return 595
            Case &H2
                ' WriteSequence: code, number, 6 setting bytes, 9 fades and 9 holds of 2 bytes, check.
                Return 45
            Case &H1F
                ' WriteTime: code, channels - 1, 8 file-time bytes, 6 count bytes, 81 name bytes, check.
                Return 98
            Case &H3F
                ' RemoteConfig: code, slot, 2 count bytes, as many data bytes, check.
                If head.Count < 4 Then Return 0
                Return Int16At(head.ToArray(), 2) + 5
            Case Else
                Return -1
        End Select
    End Function

    Protected Overrides Function Kind(ByVal code As Byte) As FrameKind
        Select Case code
            Case &H5F : Return FrameKind.Ack
            Case &H40 : Return FrameKind.Nack
            Case &H60 : Return FrameKind.Final
            Case &H7F : Return FrameKind.Dummy
            Case &H0 To &H3, &H1E, &H1F : Return FrameKind.Write
            Case &H80 To &H83, &H9E, &H9F : Return FrameKind.Read
            Case &H20, &H3F : Return FrameKind.Remote
            Case Else : Return FrameKind.Unknown
        End Select
    End Function

    Protected Overrides Function ElementNumber(ByVal frame() As Byte) As Integer
        Select Case frame(0) And &H7F
            Case &H0 To &H3, &H1E
                If frame(1) < Count(frame(0) And &H7F) Then Return frame(1)
                Return -1
            Case Else
                ' Time, remote and remote config have no number.
                Return 0
        End Select
    End Function

    ''' <summary>How many elements of a kind (a write code) it holds.</summary>
    Private Shared Function Count(ByVal writeCode As Integer) As Integer
        Select Case writeCode
            Case 0 : Return 64
            Case 1 : Return 8
            Case 2 : Return 16
            Case Else : Return 2
        End Select
    End Function

    ''' <summary>
    ''' What a new element of the program uploads as: a cue at 0; a cue list or supercue with no
    ''' steps (the cue lists' fades at one time unit); a sequence on cue 1, rotating, not left,
    ''' one shift step, fades of one unit; the mapping tables that map each channel to itself; a
    ''' time record with no name and no file time, this controller's 96 channels and the counts
    ''' that WriteTime sends.
    ''' </summary>
    Protected Overrides Function EmptyFrame(ByVal writeCode As Byte, ByVal number As Integer) As Byte()
        Dim frame() As Byte
        Select Case writeCode
            Case &H1
                frame = New Byte(594) {}
                For j As Integer = 0 To 15
                    For i As Integer = 0 To 8
                        frame(j * 37 + 3 + i * 2) = 1
                    Next
                Next
            Case &H2
                frame = New Byte(44) {}
                frame(2) = &H40 : frame(3) = &H80 : frame(5) = 1
                For i As Integer = 0 To 8
                    frame(8 + i * 2) = 1
                Next
            Case &H1E
                frame = New Byte(98) {}
                For i As Integer = 0 To 95
                    frame(2 + i) = CByte(i)
                Next
            Case &H1F
                frame = New Byte(97) {}
                frame(1) = Channels - 1
                Dim counts() As Byte = {64, 16, 8, 16, 32, 2}
                counts.CopyTo(frame, 10)
            Case Else
                ' WriteCue, WriteSuperCue.
                frame = New Byte(98) {}
        End Select
        frame(0) = writeCode
        If writeCode <> &H1F Then frame(1) = CByte(number)
        Return WithCheck(frame)
    End Function

    Protected Overrides Function Describe(ByVal frame() As Byte) As String
        Dim names() As String = {"Cue", "CueList", "Sequence", "SuperCue"}
        Select Case frame(0)
            Case &H5F : Return "ACK"
            Case &H40 : Return "NACK"
            Case &H60 : Return "Final"
            Case &H7F : Return "Dummy"
            Case &H0 To &H3 : Return "Write" & names(frame(0)) & " no. " & (frame(1) + 1)
            Case &H80 To &H83 : Return "Read" & names(frame(0) - &H80) & " no. " & (frame(1) + 1)
            Case &H1E : Return "WriteMapping table " & (frame(1) + 1)
            Case &H9E : Return "ReadMapping table " & (frame(1) + 1)
            Case &H1F
                ' The name runs from byte 16 to its 0 or to the check byte.
                Dim ends As Integer = Array.IndexOf(frame, CByte(0), 16, frame.Length - 17)
                If ends < 0 Then ends = frame.Length - 1
                Return "WriteTime """ & Text.Encoding.ASCII.GetString(frame, 16, ends - 16) & """, " & (frame(1) + 1) & " channels"
            Case &H9F : Return "ReadTime"
            Case &H20 : Return "Remote"
            Case &H3F : Return "RemoteConfig"
            Case Else : Return "?"
        End Select
    End Function

    Protected Overrides Function Plays(ByVal frame() As Byte) As String
        If frame(0) = &H20 Then Return "takes command " & frame(1)
        ' RemoteConfig: the levels above 0 as channel=level.
        Dim lit As New List(Of String)
        For i As Integer = 4 To frame.Length - 2
            If frame(i) <> 0 Then lit.Add((i - 3) & "=" & frame(i))
        Next
        Return "takes " & Int16At(frame, 2) & " bytes for slot " & frame(1) & If(frame(1) = 0, " (live levels)", "") & ": " &
            If(lit.Count = 0, "all at 0", lit.Count & " above 0: " & String.Join(" ", lit))
    End Function

End Class
