' Part of the device stand-in: what every controller mode shares. A session reads the PC's frames,
' checks them, keeps every write frame and answers each read from what it kept; a mode
' (DmxController, ObtaVexController) gives the frame layouts, the empty contents and how a
' session starts.
Imports System.Text

MustInherit Class Controller

    Protected Enum FrameKind
        Unknown
        Ack
        Nack
        Final
        Dummy
        Write
        Read
        Remote
    End Enum

    ' Wait before an ACK: CheckAnswer clears its input buffer after the frame went out.
    Protected Const AnswerPause As Integer = 20
    ' Longest wait for the next byte of a frame that has begun.
    Protected Const ByteTimeout As Integer = 2000
    ' A session in which nothing comes for this long ends as if Final had come (the PC waits 20 s
    ' for an answer at most; a transfer that failed closes the port without Final).
    Protected Const SessionTimeout As Integer = 25000

    Protected Shared ReadOnly AckFrame() As Byte = {0, &H5F, &HA0}
    Protected Shared ReadOnly NackFrame() As Byte = {0, &H40, &HBF}

    Protected Link As Link
    ' Every write frame as it came, by WriteKey.
    Private ReadOnly stored As New Dictionary(Of Integer, Byte())
    Private lastReply() As Byte

    ''' <summary>Returns when the PC has opened a session.</summary>
    Protected MustOverride Sub WaitForSession()
    ''' <summary>
    ''' The whole length of the PC frame that Head begins (Head holds at least its first byte),
    ''' 0 while more bytes are needed to tell it, -1 when no frame begins with Head(0).
    ''' </summary>
    Protected MustOverride Function FrameLength(ByVal head As List(Of Byte)) As Integer
    Protected MustOverride Function Kind(ByVal code As Byte) As FrameKind
    ''' <summary>The element a write, read or remote frame names; -1 when it is out of range.</summary>
    Protected MustOverride Function ElementNumber(ByVal frame() As Byte) As Integer
    ''' <summary>The write frame of an element never written: the same layout, empty content.</summary>
    Protected MustOverride Function EmptyFrame(ByVal writeCode As Byte, ByVal number As Integer) As Byte()
    ''' <summary>A short name of the frame for the log, e.g. "WriteCue no. 5".</summary>
    Protected MustOverride Function Describe(ByVal frame() As Byte) As String
    ''' <summary>What the controller would play for a remote frame.</summary>
    Protected MustOverride Function Plays(ByVal frame() As Byte) As String
    ''' <summary>The answer to a Dummy within a session; Nothing where the mode expects none there.</summary>
    Protected Overridable Function DummyReply() As Byte()
        Return Nothing
    End Function
    ''' <summary>Whether a remote frame is answered with ACK.</summary>
    Protected Overridable Function AcksRemote() As Boolean
        Return True
    End Function

    Sub Run(ByVal cable As Link)
        Link = cable
        Try
            Do
                WaitForSession()
                Session()
            Loop
        Catch ex As EndOfStreamException
            Log("the cable is gone; the stand-in ends")
        End Try
    End Sub

    Private Sub Session()
        Dim frame(), reply() As Byte
        Dim number As Integer
        lastReply = Nothing
        Do
            frame = ReadFrame(SessionTimeout)
            If frame Is Nothing Then
                Log("nothing came for " & SessionTimeout \ 1000 & " s: the session ends")
                Exit Sub
            End If
            If Not CheckOk(frame) Then
                Received(frame, "bad checksum")
                Answer(NackFrame, "NACK")
                Continue Do
            End If
            Select Case Kind(frame(0))
                Case FrameKind.Ack
                    Received(frame, "")
                Case FrameKind.Nack
                    Received(frame, "sends its last reply again")
                    If lastReply IsNot Nothing Then Send(lastReply, "the last reply again")
                Case FrameKind.Final
                    Received(frame, "the session ends")
                    Exit Sub
                Case FrameKind.Write
                    If ElementNumber(frame) < 0 Then
                        Received(frame, "number out of range")
                        Answer(NackFrame, "NACK")
                    Else
                        stored(WriteKey(frame(0), ElementNumber(frame))) = frame
                        Received(frame, "stored")
                        Answer(AckFrame, "ACK")
                    End If
                Case FrameKind.Remote
                    If ElementNumber(frame) < 0 Then
                        Received(frame, "number out of range")
                        Answer(NackFrame, "NACK")
                    Else
                        Received(frame, Plays(frame))
                        If AcksRemote() Then Answer(AckFrame, "ACK")
                    End If
                Case FrameKind.Read
                    number = ElementNumber(frame)
                    If number < 0 Then
                        Received(frame, "number out of range")
                        Answer(NackFrame, "NACK")
                    Else
                        Received(frame, "")
                        ' The reply is the stored write frame after a leading 0 (the break).
                        frame = StoredFrame(CByte(frame(0) - &H80), number)
                        reply = New Byte(frame.Length) {}
                        frame.CopyTo(reply, 1)
                        Send(reply, Describe(frame) & If(IsStored(frame(0), number), " as stored", ", never written: empty content"))
                    End If
                Case FrameKind.Dummy
                    If DummyReply() Is Nothing Then
                        Received(frame, "not expected in a session")
                    Else
                        Received(frame, "the PC connects again")
                        Answer(DummyReply(), "ACK")
                    End If
                Case Else
                    Received(frame, "not expected in a session")
            End Select
        Loop
    End Sub

    ''' <summary>
    ''' One PC frame, or Nothing when no byte came within FirstTimeout. Bytes that begin no frame,
    ''' and a frame that stops halfway, are dropped with a log line.
    ''' </summary>
    Protected Function ReadFrame(ByVal firstTimeout As Integer) As Byte()
        Dim head As New List(Of Byte)
        Dim value, length As Integer
        Do
            value = Link.ReadByte(If(head.Count = 0, firstTimeout, ByteTimeout))
            If value < 0 Then
                If head.Count = 0 Then Return Nothing
                Log("<- " & Hex(head.ToArray()) & " (stopped after " & head.Count & " bytes): dropped")
                head.Clear()
                Continue Do
            End If
            head.Add(CByte(value))
            length = FrameLength(head)
            If length < 0 Then
                Log("<- " & Hex(head.ToArray()) & ": begins no frame, dropped")
                head.Clear()
            ElseIf length > 0 And head.Count = length Then
                Return head.ToArray()
            End If
        Loop
    End Function

    ''' <summary>The check byte is Not (XOR of all bytes before it).</summary>
    Protected Shared Function CheckOk(ByVal frame() As Byte) As Boolean
        Dim x As Byte = 0
        For i As Integer = 0 To frame.Length - 2
            x = x Xor frame(i)
        Next
        Return frame(frame.Length - 1) = CByte(x Xor &HFF)
    End Function

    ''' <summary>Sets the check byte (the last one) of Frame and returns it.</summary>
    Protected Shared Function WithCheck(ByVal frame() As Byte) As Byte()
        Dim x As Byte = 0
        For i As Integer = 0 To frame.Length - 2
            x = x Xor frame(i)
        Next
        frame(frame.Length - 1) = CByte(x Xor &HFF)
        Return frame
    End Function

    Protected Shared Function Int16At(ByVal frame() As Byte, ByVal index As Integer) As Integer
        Return frame(index) Or (CInt(frame(index + 1)) << 8)
    End Function

    Private Shared Function WriteKey(ByVal writeCode As Byte, ByVal number As Integer) As Integer
        Return writeCode * 65536 + number
    End Function

    Protected Function IsStored(ByVal writeCode As Byte, ByVal number As Integer) As Boolean
        Return stored.ContainsKey(WriteKey(writeCode, number))
    End Function

    ''' <summary>The write frame kept for the element, or its empty frame.</summary>
    Protected Function StoredFrame(ByVal writeCode As Byte, ByVal number As Integer) As Byte()
        Dim frame() As Byte = Nothing
        If stored.TryGetValue(WriteKey(writeCode, number), frame) Then Return frame
        Return EmptyFrame(writeCode, number)
    End Function

    Private Sub Answer(ByVal frame() As Byte, ByVal text As String)
        Threading.Thread.Sleep(AnswerPause)
        Send(frame, text)
    End Sub

    Protected Sub Send(ByVal frame() As Byte, ByVal text As String)
        Link.Write(frame)
        lastReply = frame
        Log("-> " & text & If(frame.Length > 8, " (" & frame.Length & " bytes)", " [" & Hex(frame) & "]"))
    End Sub

    Protected Sub Received(ByVal frame() As Byte, ByVal text As String)
        Log("<- " & Describe(frame) & If(frame.Length > 8, " (" & frame.Length & " bytes)", " [" & Hex(frame) & "]") & If(text = "", "", ": " & text))
    End Sub

    Protected Shared Sub Log(ByVal text As String)
        Console.WriteLine(Date.Now.ToString("HH:mm:ss.fff") & " " & text)
    End Sub

    Protected Shared Function Hex(ByVal bytes() As Byte) As String
        Dim text As New StringBuilder
        For Each b As Byte In bytes
            If text.Length > 0 Then text.Append(" "c)
            text.Append(b.ToString("X2"))
        Next
        Return text.ToString()
    End Function

End Class
