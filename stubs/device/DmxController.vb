' Part of the device stand-in: its DMX mode, the 512-channel controller that
' 001_DMXProgrammiertool programs (512 cues, 63 cue lists, 63 sequences, 31 supercues, a
' 512-entry mapping, the time/file record). Every frame length follows that program's
' GetSendingBuffer (RS232Communication.vb). While idle it sends the hello 00 7F 80 every 200 ms;
' the PC's ACK opens a session, Final ends it. Numbers in the log are list numbers (number + 1).

Class DmxController
    Inherits Controller

    Private Shared ReadOnly Hello() As Byte = {0, &H7F, &H80}
    Private Const HelloInterval As Integer = 200

    Protected Overrides Sub WaitForSession()
        Dim frame() As Byte
        Log("-> hello [00 7F 80], again every " & HelloInterval & " ms while idle")
        Do
            Link.Write(Hello)
            frame = ReadFrame(HelloInterval)
            If frame Is Nothing Then Continue Do
            If Kind(frame(0)) = FrameKind.Ack And CheckOk(frame) Then
                Received(frame, "the session starts")
                Exit Sub
            End If
            Received(frame, "ignored while idle")
        Loop
    End Sub

    Protected Overrides Function FrameLength(ByVal head As List(Of Byte)) As Integer
        Select Case head(0)
            Case &H5F, &H40, &H60, &H7F, &H9E, &H9F
                ' ACK, NACK, Final, Dummy, ReadMapping, ReadTime: code, check.
                Return 2
            Case &H80 To &H83, &H20 To &H23
                ' ReadCue .. ReadSuperCue, RemoteCue .. RemoteSuperCue: code, 2 number bytes, check.
                Return 4
            Case &H0
                ' WriteCue: code, 2 number bytes, 512 channel bytes, check.
                Return 516
            Case &H2
                ' WriteSequence: 11 head bytes, 512 two-byte table entries, check.
                Return 1036
            Case &H1E
                ' WriteMapping: code, 512 two-byte entries, check.
                Return 1026
            Case &H1, &H3
                ' WriteCueList, WriteSuperCue: code, 2 number bytes, 2 step-count bytes (flags
                ' &H80 and &H20 in the second), 6 (cue list) or 4 (supercue) bytes per step, check.
                If head.Count < 5 Then Return 0
                Return Steps(head.ToArray()) * If(head(0) = 1, 6, 4) + 6
            Case &H1F
                ' WriteTime: code, the name, 0, 8 file-time bytes, 2 time-base bytes, 14 count
                ' bytes, the EIB byte, check.
                Dim ends As Integer = head.IndexOf(0, 1)
                If ends < 0 Then Return 0
                Return ends + 27
            Case &H3F
                ' RemoteConfig: code, slot 0, 2 count bytes, as many data bytes, check.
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
            Case &H20 To &H23, &H3F : Return FrameKind.Remote
            Case Else : Return FrameKind.Unknown
        End Select
    End Function

    Protected Overrides Function ElementNumber(ByVal frame() As Byte) As Integer
        Dim number As Integer
        Select Case frame(0) And &H7F
            Case &H0 To &H3
                number = Int16At(frame, 1)
            Case &H20 To &H23
                number = Int16At(frame, 1)
            Case Else
                ' Mapping, time and remote config have no number.
                Return 0
        End Select
        If number < Count(CByte(frame(0) And &H3)) Then Return number
        Return -1
    End Function

    ''' <summary>How many elements of a kind (0 cue, 1 cue list, 2 sequence, 3 supercue) it holds.</summary>
    Private Shared Function Count(ByVal kind As Byte) As Integer
        Select Case kind
            Case 0 : Return 512
            Case 3 : Return 31
            Case Else : Return 63
        End Select
    End Function

    ''' <summary>
    ''' Bytes 3 and 4 without the flags &amp;H80 and &amp;H20: the step count of a cue list or
    ''' supercue, the cue number of a sequence.
    ''' </summary>
    Private Shared Function Steps(ByVal frame() As Byte) As Integer
        Return frame(3) Or (CInt(frame(4) And &H5F) << 8)
    End Function

    ''' <summary>
    ''' What a new element of the program uploads as: a cue at 0, a cue list or supercue with no
    ''' steps, a sequence on cue 1 with one step of fade, no hold, one shift step and the table
    ''' that moves no channel, the mapping that maps each channel to itself, and a time record with
    ''' no name, the default time base 250 and the counts WriteTime sends.
    ''' </summary>
    Protected Overrides Function EmptyFrame(ByVal writeCode As Byte, ByVal number As Integer) As Byte()
        Dim frame() As Byte
        Select Case writeCode
            Case &H0
                frame = New Byte(515) {}
            Case &H1, &H3
                frame = New Byte(5) {}
            Case &H2
                frame = New Byte(1035) {}
                frame(5) = 1 : frame(9) = 1
                For i As Integer = 0 To 511
                    frame(11 + i * 2) = CByte(i And &HFF) : frame(12 + i * 2) = CByte(i >> 8)
                Next
            Case &H1E
                frame = New Byte(1025) {}
                For i As Integer = 0 To 511
                    frame(1 + i * 2) = CByte(i And &HFF) : frame(2 + i * 2) = CByte(i >> 8)
                Next
            Case Else
                frame = New Byte(27) {}
                Dim values() As Integer = {250, 512, 512, 173, 63, 63, 512, 31}
                For i As Integer = 0 To values.Length - 1
                    frame(10 + i * 2) = CByte(values(i) And &HFF) : frame(11 + i * 2) = CByte(values(i) >> 8)
                Next
        End Select
        frame(0) = writeCode
        If writeCode <= 3 Then
            frame(1) = CByte(number And &HFF) : frame(2) = CByte(number >> 8)
        End If
        Return WithCheck(frame)
    End Function

    Protected Overrides Function Describe(ByVal frame() As Byte) As String
        Dim names() As String = {"Cue", "CueList", "Sequence", "SuperCue"}
        Select Case frame(0)
            Case &H5F : Return "ACK"
            Case &H40 : Return "NACK"
            Case &H60 : Return "Final"
            Case &H7F : Return "Dummy"
            Case &H0 To &H3 : Return "Write" & names(frame(0)) & " no. " & (Int16At(frame, 1) + 1)
            Case &H80 To &H83 : Return "Read" & names(frame(0) - &H80) & " no. " & (Int16At(frame, 1) + 1)
            Case &H20 To &H23 : Return "Remote" & names(frame(0) - &H20) & " no. " & (Int16At(frame, 1) + 1)
            Case &H1E : Return "WriteMapping"
            Case &H9E : Return "ReadMapping"
            Case &H1F : Return "WriteTime """ & Text.Encoding.ASCII.GetString(frame, 1, Array.IndexOf(frame, CByte(0), 1) - 1) & """"
            Case &H9F : Return "ReadTime"
            Case &H3F : Return "RemoteConfig"
            Case Else : Return "?"
        End Select
    End Function

    Protected Overrides Function Plays(ByVal frame() As Byte) As String
        Dim number As Integer = Int16At(frame, 1)
        Dim element() As Byte
        Select Case frame(0)
            Case &H20
                element = StoredFrame(&H0, number)
                Dim lit As Integer = 0
                For i As Integer = 3 To 514
                    If element(i) <> 0 Then lit += 1
                Next
                Return "plays cue no. " & (number + 1) & " (" & lit & " channels above 0)"
            Case &H21
                Return "plays cue list no. " & (number + 1) & " (" & Steps(StoredFrame(&H1, number)) & " steps)"
            Case &H22
                Return "plays sequence no. " & (number + 1) & " (from cue no. " & (Steps(StoredFrame(&H2, number)) + 1) & ")"
            Case &H23
                Return "plays supercue no. " & (number + 1) & " (" & Steps(StoredFrame(&H3, number)) & " steps)"
            Case Else
                Return "takes " & Int16At(frame, 2) & " config bytes after slot 0 = &H" & frame(1).ToString("X2") &
                    If(frame(1) = 0, " (a preview: " & Hex(frame.Skip(4).Take(Math.Min(16, frame.Length - 5)).ToArray()) & " ...)", "")
        End Select
    End Function

End Class
