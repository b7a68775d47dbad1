''' <summary>
''' Moves cue, cuelist, sequence, supercue, mapping and settings data between this program and a
''' device over a serial port, one checksummed frame at a time. The Friend entry points Download,
''' DownloadAll, Upload and UploadAll each open the port through Connecting, run one or more
''' transfer steps, send a Final frame and close the port. They report the outcome through DLDone,
''' ULDone or ErrorOccured instead of throwing. GetSendingBuffer builds every outgoing frame and
''' Send writes it after a line break. Download steps check each reply and answer ACK or NACK, while
''' upload steps wait for the device's ACK through CheckAnswer. The field Type chooses the
''' operation, and frames are filled from and stored into shared state such as Mapping, CueArray and
''' FileName.
''' </summary>
Public Class RS232Communication

#Region " Eigenschaften & Variablen "

    ''' <summary>
    ''' Serial port object, created anew by each RS232Open call. Every send, read and close in the
    ''' class goes through it, so Connecting must run before any transfer step.
    ''' </summary>
    Private WithEvents moRS232 As Rs232
    ''' <summary>
    ''' Completion events: DLDone after a finished download and ULDone after a finished upload.
    ''' ErrorOccured follows any exception in an entry point, once the port has been closed.
    ''' </summary>
    Event DLDone()
    Event ErrorOccured()
    Event ULDone()
    ''' <summary>
    ''' Raised with the highest index, the current index and a label. The element steps raise it
    ''' once with Value 0 at the start and again after each element is done.
    ''' </summary>
    Event ProgressbarAdd(ByVal MaxSteps As Integer, ByVal Value As Integer, ByVal Text As String)
    Private number As Integer
    ''' <summary>
    ''' SingleElement makes Upload send only the current Actual element under its number. Actives
    ''' makes UploadAll skip elements whose Active flag is not True.
    ''' </summary>
    Friend SingleElement, Actives As Boolean
    ''' <summary>
    ''' Chooses the operation for Download and Upload. Its default Nothing is 0, which is WriteCue:
    ''' Upload then sends all cues, while Download matches no case and only connects and sends
    ''' Final.
    ''' </summary>
    Friend Type As Control = Nothing
    ''' <summary>
    ''' When True, a RemoteConfig frame is built from ActualCue; when False, it is built from the
    ''' bytes of RemoteConfigFile.
    ''' </summary>
    Friend Preview As Boolean = False

#End Region

#Region " Commands "

    ''' <summary>
    ''' Each value equals the code byte that GetSendingBuffer writes first into the frame, e.g.
    ''' WriteMapping 30 = &amp;H1E and ACK 95 = &amp;H5F. Each Read code is its Write code plus 128
    ''' (ReadCue 128 = WriteCue 0 + &amp;H80), which DLElement relies on when it matches a reply
    ''' against Request - &amp;H80.
    ''' </summary>
    Friend Enum Control
        WriteCue = 0
        WriteCueList = 1
        WriteSequence = 2
        WriteSuperCue = 3
        WriteMapping = 30
        WriteTime = 31
        RemoteCue = 32
        RemoteCuelist = 33
        RemoteSequence = 34
        RemoteSuperCue = 35
        RemoteConfig = 63
        ReadCue = 128
        ReadCueList = 129
        ReadSequence = 130
        ReadSuperCue = 131
        ReadMapping = 158
        ReadTime = 159
        ''' <summary>
        ''' Handshake codes: ACK &amp;H5F, NACK &amp;H40, Dummy &amp;H7F (the byte Connecting waits
        ''' for) and Final &amp;H60. The entry points send Final before closing the port, except in
        ''' Upload's WriteTime case.
        ''' </summary>
        ACK = 95
        NACK = 64
        Dummy = 127
        Final = 96
    End Enum

#End Region

#Region " RS232 Öffnen und Konfigurieren "

    ''' <summary>
    ''' Creates a new Rs232 object and opens it with the shared Port and BaudRate, 8 data bits, even
    ''' parity, one stop bit and no XON/XOFF. Timeout is set to 20000 in the Rs232 class's units.
    ''' </summary>
    Private Sub RS232Open()
        moRS232 = New Rs232
        Try
            With moRS232
                .UseXonXoff = False
                .Port = Port
                .BaudRate = BaudRate
                .DataBit = 8
                .StopBit = Rs232.DataStopBit.StopBit_1
                .Parity = Rs232.DataParity.Parity_Even
                .Timeout = 20000
                .Open()
                .Rts = True
                .Dtr = True
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region " Allgemeine Routinen "

    ''' <summary>
    ''' Builds one complete frame for the command in sender: code byte first, then the payload, then
    ''' a checksum in the last byte. ListNumber is the element number for read and write frames.
    ''' Value is the element and is read late-bound, so it must have the members each case uses
    ''' (Data, Steps, CueNumber, FadeingTime and so on). ReDim buffer(n) gives n + 1 bytes, which
    ''' leaves the last index for the checksum.
    ''' </summary>
    Private Function GetSendingBuffer(ByVal sender As Control, Optional ByVal ListNumber As Integer = 0, Optional ByVal Value As Object = Nothing) As Byte()
        Dim buffer() As Byte, checksum As Byte
        Dim buffer_number() As Byte = Converts.IntToBytes(ListNumber)
        Dim i, index, j, length As Integer
        Dim table(), value_table() As Integer
        Dim value_b() As Byte
        Dim len As Integer
        'Working with files:
        Dim file_reader As IO.BinaryReader
        Dim file_stream As IO.FileStream
        Select Case sender

#Region " Normal Write Commands of TX "

            ' Two-byte handshake frames. The checksum step at the end replaces the values set here
            ' and yields the same result: for ACK, &H5F alone inverted is &HA0.
            Case Control.ACK
                ReDim buffer(1)
                buffer(0) = &H5F
                checksum = &HA0
            Case Control.NACK
                ReDim buffer(1)
                buffer(0) = &H40
                checksum = &HBF
            Case Control.Dummy
                ReDim buffer(1)
                buffer(0) = &H7F
                checksum = &H80
            Case Control.Final
                ReDim buffer(1)
                buffer(0) = &H60
                checksum = &H9F

            ' Read requests are 4 bytes: the code, the two bytes of ListNumber from
            ' Converts.IntToBytes and the checksum.
            Case Control.ReadCue
                ReDim buffer(3)
                buffer(0) = &H80 : buffer(1) = buffer_number(0) : buffer(2) = buffer_number(1)
            Case Control.ReadCueList
                ReDim buffer(3)
                buffer(0) = &H81 : buffer(1) = buffer_number(0) : buffer(2) = buffer_number(1)
            Case Control.ReadSequence
                ReDim buffer(3)
                buffer(0) = &H82 : buffer(1) = buffer_number(0) : buffer(2) = buffer_number(1)
            Case Control.ReadSuperCue
                ReDim buffer(3)
                buffer(0) = &H83 : buffer(1) = buffer_number(0) : buffer(2) = buffer_number(1)
            ' ReadMapping and ReadTime carry no number, only the code and the checksum.
            Case Control.ReadMapping
                ReDim buffer(1)
                buffer(0) = &H9E
            Case Control.ReadTime
                ReDim buffer(1)
                buffer(0) = &H9F

            ' 516 bytes: code 0, the number at 1 and 2, 512 channel values at 3 to 514 and the
            ' checksum at 515. Frame position i takes the cue value at the index Converts.Search
            ' finds for i in Mapping, so the channel order sent depends on the current Mapping.
            Case Control.WriteCue
                ReDim buffer(515)
                buffer(0) = 0 : buffer(1) = buffer_number(0) : buffer(2) = buffer_number(1)
                For i = 0 To 511
                    buffer(3 + i) = CByte(Value.Data(Converts.Search(i, Mapping)))
                Next i

            ' Steps*6+6 bytes: code 1, the number at 1-2, the step count at 3-4, six bytes per
            ' step from 5 and the checksum last. For 2 steps, length is 17, the steps fill 5-10
            ' and 11-16, and the checksum is at 17.
            Case Control.WriteCueList

                'Get length
                length = CInt(Value.Steps * 6 + 5)
                'Redim and fill with standard format
                ReDim buffer(length)
                buffer(0) = 1
                buffer_number.CopyTo(buffer, 1)
                'Get steps: high byte and low byte
                buffer_number = Converts.IntToBytes(CInt(Value.Steps))
                buffer(3) = buffer_number(0)
                buffer(4) = buffer_number(1)
                ' The flags share byte 4 with the step count, as bits &H80 and &H20. DLCuelists
                ' reads the count back with those bits cleared by And &H5F.
                If Value.BlackFlag = True Then buffer(4) = buffer(4) Or &H80
                If Value.SingleFlag = True Then buffer(4) = buffer(4) Or &H20
                ' Each step holds the cue number, the fade time and the hold time as two-byte
                ' values. Converts.ConvertTime packs each time from minutes, seconds and
                ' milliseconds, and DLCuelists unpacks it with the one-argument overload.
                For j = 0 To Value.Steps - 1
                    'Get cuenumber: high byte and low byte
                    buffer_number = Converts.IntToBytes(CInt(Value.CueNumber(j)))
                    buffer_number.CopyTo(buffer, j * 6 + 5)
                    'Get time in ms and sec
                    index = CInt(Value.FadeingTime(j).Minutes)
                    i = CInt(Value.FadeingTime(j).Seconds)
                    len = CInt(Value.FadeingTime(j).Millis)
                    value_b = Converts.IntToBytes(Converts.ConvertTime(index, i, len))
                    value_b.CopyTo(buffer, j * 6 + 7)

                    'Get time in ms and sec
                    index = CInt(Value.HoldingTime(j).Minutes)
                    i = CInt(Value.HoldingTime(j).Seconds)
                    len = CInt(Value.HoldingTime(j).Millis)
                    value_b = Converts.IntToBytes(Converts.ConvertTime(index, i, len))
                    value_b.CopyTo(buffer, j * 6 + 9)
                Next j
            ' Fixed 1036 bytes: code 2, number at 1-2, cue number at 3-4, fade time at 5-6, hold
            ' time at 7-8 and shift steps at 9-10. A 1024-byte table of 512 two-byte entries fills
            ' 11-1034, and the checksum is at 1035.
            Case Control.WriteSequence
                'Get length
                length = 1035
                'Redim and fill with standard format
                ReDim buffer(1035), value_b(1023), table(511), value_table(511)
                buffer(0) = 2 : buffer_number.CopyTo(buffer, 1)
                'Get cuenumber: high byte and low byte
                buffer_number = Converts.IntToBytes(CInt(Value.cuenumber))
                buffer_number.CopyTo(buffer, 3)
                ' The flags go into byte 4, the second byte of the cue number, as in the cuelist
                ' frame.
                If Value.BlackFlag = True Then buffer(4) = buffer(4) Or &H80
                If Value.SingleFlag = True Then buffer(4) = buffer(4) Or &H20
                'Get time in ms and sec
                buffer_number = Converts.IntToBytes(Converts.ConvertTime(CInt(Value.FadeingTime.Minutes), CInt(Value.FadeingTime.Seconds), CInt(Value.FadeingTime.Millis)))
                buffer_number.CopyTo(buffer, 5)
                buffer_number = Converts.IntToBytes(Converts.ConvertTime(CInt(Value.HoldingTime.Minutes), CInt(Value.HoldingTime.Seconds), CInt(Value.HoldingTime.Millis)))
                buffer_number.CopyTo(buffer, 7)
                buffer_number = Converts.IntToBytes(CInt(Value.ShiftSteps))
                buffer_number.CopyTo(buffer, 9)
                'Fill table
                For i = 0 To 511
                    ' An entry below zero is sent as &HFF &HFF. Any other table value is
                    ' translated through Mapping before it is split into two bytes. Entries are
                    ' gathered in value_b and copied into the frame in one block.
                    If Value.table(Converts.Search(i, Mapping)) < 0 Then
                        buffer_number(0) = &HFF : buffer_number(1) = &HFF
                    Else
                        buffer_number = Converts.IntToBytes(Mapping(Value.table(Converts.Search(i, Mapping))))
                    End If
                    buffer_number.CopyTo(value_b, i * 2)
                Next i
                value_b.CopyTo(buffer, 11)
            ' Steps*4+6 bytes: code 3, the number at 1-2, the step count with flags at 3-4, four
            ' bytes per step from 5 and the checksum last. Each step has its element number at
            ' j*4+5 and j*4+6 and its repeat count at j*4+7 and j*4+8.
            Case Control.WriteSuperCue
                'Get length
                length = CInt(Value.Steps * 4 + 5)
                'Redim and fill with standard format
                ReDim buffer(length)
                buffer(0) = 3 : buffer_number.CopyTo(buffer, 1)
                'Get steps: high byte and low byte
                buffer_number = Converts.IntToBytes(CInt(Value.Steps))
                buffer(3) = buffer_number(0)
                buffer(4) = buffer_number(1)
                If Value.BlackFlag = True Then buffer(4) = buffer(4) Or &H80
                If Value.SingleFlag = True Then buffer(4) = buffer(4) Or &H20
                For j = 0 To Value.Steps - 1
                    'Get cuenumber or cuelistnumber: high byte and low byte
                    buffer_number = Converts.IntToBytes(CInt(Value.BasicNumber(j)))
                    buffer_number.CopyTo(buffer, j * 4 + 5)
                    'Get black
                    If Value.BasicType(j) = 0 Then
                        buffer(j * 4 + 6) = buffer(j * 4 + 6) Or &H0
                    Else
                        buffer(j * 4 + 6) = buffer(j * 4 + 6) Or &H10
                    End If
                    'Get repeat
                    buffer_number = Converts.IntToBytes(CInt(Value.Repeats(j)))
                    buffer_number.CopyTo(buffer, j * 4 + 7)
                Next j
            ' 1026 bytes: code &H1E, then Mapping(0) to Mapping(511) as two-byte values from byte
            ' 1, then the checksum at 1025.
            Case Control.WriteMapping
                ReDim buffer(1025)
                buffer(0) = &H1E
                For i = 0 To 511
                    buffer_number = Converts.IntToBytes(Mapping(i))
                    buffer_number.CopyTo(buffer, i * 2 + 1)
                Next i
            ' FileName.Length + 28 bytes: code &H1F, the name bytes from 1, then from
            ' FileName.Length + 2 the 8-byte file time, TimeBase, seven fixed two-byte values and
            ' the EIBCommand byte. The checksum is at FileName.Length + 27. Byte FileName.Length +
            ' 1 lies between the name and the file time and no later write here touches it; DLTime
            ' reads the name up to a zero byte.
            Case Control.WriteTime
                ReDim buffer(27 + FileName.Length)
                buffer(0) = &H1F
                Converts.StringToBytes(FileName).CopyTo(buffer, 1)
                ' Sending the settings frame stamps FileDate with the current time as a side
                ' effect.
                FileDate = Now
                ' The 64-bit value of ToFileTime is stored least significant byte first in eight
                ' bytes. DLTime rebuilds it with Converts.BytesToLong and Date.FromFileTime.
                buffer(FileName.Length + 2) = CByte((FileDate.ToFileTime) And &HFFL)
                buffer(FileName.Length + 3) = CByte((FileDate.ToFileTime And &HFF00L) >> 8)
                buffer(FileName.Length + 4) = CByte((FileDate.ToFileTime And &HFF0000L) >> 16)
                buffer(FileName.Length + 5) = CByte((FileDate.ToFileTime >> 24) And &HFFL)
                buffer(FileName.Length + 6) = CByte((FileDate.ToFileTime And &HFF00000000L) >> 32)
                buffer(FileName.Length + 7) = CByte((FileDate.ToFileTime And &HFF0000000000L) >> 40)
                buffer(FileName.Length + 8) = CByte((FileDate.ToFileTime And &HFF000000000000L) >> 48)
                buffer(FileName.Length + 9) = CByte((FileDate.ToFileTime And &HFF00000000000000L) >> 56)
                buffer_number = Converts.IntToBytes(TimeBase)
                buffer_number.CopyTo(buffer, FileName.Length + 10)
                ' DLTime reads these fixed values back, in order, as Channels (512), Cues (512),
                ' Cueliststeps (173), Cuelists (63), Sequences (63), Supercuesteps (512) and
                ' Supercues (31).
                buffer_number = Converts.IntToBytes(512)
                buffer_number.CopyTo(buffer, FileName.Length + 12)

                buffer_number = Converts.IntToBytes(512)
                buffer_number.CopyTo(buffer, FileName.Length + 14)
                buffer_number = Converts.IntToBytes(173)
                buffer_number.CopyTo(buffer, FileName.Length + 16)
                buffer_number = Converts.IntToBytes(63)
                buffer_number.CopyTo(buffer, FileName.Length + 18)
                buffer_number = Converts.IntToBytes(63)
                buffer_number.CopyTo(buffer, FileName.Length + 20)
                buffer_number = Converts.IntToBytes(512)
                buffer_number.CopyTo(buffer, FileName.Length + 22)
                buffer_number = Converts.IntToBytes(31)
                buffer_number.CopyTo(buffer, FileName.Length + 24)
                ' EIBCommand fills the single byte before the checksum, which DLTime reads as byte
                ' 16 of its 18-byte block.
                buffer(FileName.Length + 26) = CByte(EIBCommand)

            ' Remote frames are 4 bytes: code &H20 to &H23, then the two bytes of the current
            ' CueNumber, CueListNumber, SequenceNumber or SuperCueNumber. ListNumber is not used
            ' here.
            Case Control.RemoteCue
                ReDim buffer(3)
                buffer(0) = &H20 : buffer_number = Converts.IntToBytes(CueNumber)
                buffer(1) = buffer_number(0) : buffer(2) = buffer_number(1)
            Case Control.RemoteCuelist
                ReDim buffer(3)
                buffer(0) = &H21 : buffer_number = Converts.IntToBytes(CueListNumber)
                buffer(1) = buffer_number(0) : buffer(2) = buffer_number(1)
            Case Control.RemoteSequence
                ReDim buffer(3)
                buffer(0) = &H22 : buffer_number = Converts.IntToBytes(SequenceNumber)
                buffer(1) = buffer_number(0) : buffer(2) = buffer_number(1)
            Case Control.RemoteSuperCue
                ReDim buffer(3)
                buffer(0) = &H23 : buffer_number = Converts.IntToBytes(SuperCueNumber)
                buffer(1) = buffer_number(0) : buffer(2) = buffer_number(1)

            ' Both sources give the same shape: code &H3F, a slot byte, a two-byte data count, the
            ' data, then the checksum.
            Case Control.RemoteConfig
                If Preview Then ' Preview
                    'Redim and fill with standard format
                    ReDim buffer(4 + 512)
                    buffer(0) = &H3F
                    ' Preview always sends slot 0 and 512 channel values from ActualCue in Mapping
                    ' order, and it stores 0 in the shared Slot_0.
                    Slot_0 = 0 : buffer(1) = Slot_0
                    buffer_number = Converts.IntToBytes(512)
                    buffer(2) = buffer_number(0) : buffer(3) = buffer_number(1)
                    For i = 0 To 512 - 1
                        buffer(i + 4) = ActualCue.Data(Converts.Search(i, Mapping))
                    Next
                Else ' File
                    'Read file
                    file_stream = New IO.FileStream(RemoteConfigFile, IO.FileMode.Open, IO.FileAccess.Read)
                    file_reader = New IO.BinaryReader(file_stream)
                    Try
                        'Redim and fill with standard format
                        ReDim buffer(3 + file_stream.Length)
                        buffer(0) = &H3F
                        Slot_0 = file_reader.ReadByte : buffer(1) = Slot_0
                        buffer_number = Converts.IntToBytes(CInt(file_stream.Length - 1))
                        buffer(2) = buffer_number(0) : buffer(3) = buffer_number(1)
                        For i = 0 To file_stream.Length - 2
                            buffer(i + 4) = file_reader.ReadByte
                        Next
                    Finally
                        ' Closing the reader also closes file_stream, even when a read throws.
                        file_reader.Close()
                    End Try
                End If

#End Region

        End Select
        ' Common checksum: XOR of every byte except the last, inverted and stored in the last
        ' byte. For a Final frame, &H60 alone gives Not &H60 = &H9F.
        checksum = buffer(0)
        'Checksumme bilden
        For j = 1 To buffer.Length - 2
            checksum = buffer(j) Xor checksum
        Next j
        buffer(buffer.Length - 1) = Not checksum
        Return buffer
    End Function

    ''' <summary>
    ''' Writes a frame after a break condition, one byte per Write call. A failed write repeats the
    ''' same byte by stepping i back. Failures are counted over the whole frame, and the 129th
    ''' throws.
    ''' </summary>
    Private Sub Send(ByVal Buffer() As Byte)
        Dim retry As Integer
        Dim error_byte(0) As Byte
        Try
            Break()
            For i As Integer = 0 To Buffer.Length - 1
                error_byte(0) = Buffer(i)
                If Not moRS232.Write(error_byte) Then
                    i -= 1
                    retry += 1
                    If retry > 128 Then Throw New ApplicationException("Write error Send()")
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sets and clears a break condition on the line, pausing 1 ms before setting it and 1 ms
    ''' before clearing it. Send does this before every frame.
    ''' </summary>
    Private Sub Break()
        Try
            Threading.Thread.Sleep(1)
            moRS232.SetBreak()
            Threading.Thread.Sleep(1)
            moRS232.ClearBreak()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Opens the port and waits for the device. Up to five times it clears the input, reads 3 bytes
    ''' and checks byte 1. &amp;H7F (the Dummy code) is answered with ACK and ends the wait;
    ''' anything else gets NACK and another try. After five misses it throws, so no entry point goes
    ''' on without this handshake.
    ''' </summary>
    Private Sub Connecting()
        Try
            RS232Open()
            For i As Integer = 0 To 4
                moRS232.ClearInputBuffer()
                moRS232.Read(3)
                If moRS232.InputStream(1) = &H7F Then ' Connection to EIB could be made
                    Send(GetSendingBuffer(Control.ACK))
                    Exit Sub
                Else ' No Connection to EIB could be made
                    Send(GetSendingBuffer(Control.NACK))
                End If
            Next
            Throw New ApplicationException("Connection Error")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region " Download "

    ''' <summary>
    ''' Asks up to ten times for the mapping. A reply is 1027 bytes: a leading byte, the code
    ''' &amp;H1E at 1, 512 two-byte entries from 2 and the checksum. A wrong code or failed parity
    ''' check gets NACK, and a good reply gets ACK before Mapping is overwritten.
    ''' </summary>
    Private Sub DLMapping()
        Try
            For i As Integer = 0 To 9
                Send(GetSendingBuffer(Control.ReadMapping))
                moRS232.Read(2 * 512 + 3)
                If moRS232.InputStream(1) <> &H1E Or Not Converts.ParityCheck(moRS232.InputStream) Then
                    Send(GetSendingBuffer(Control.NACK))
                    moRS232.ClearInputBuffer()
                Else
                    Send(GetSendingBuffer(Control.ACK))
                    For j As Integer = 0 To 512 - 1
                        ' Entry j is rebuilt from reply bytes 2 + 2j and 3 + 2j, which mirrors
                        ' WriteMapping with the reply's one-byte offset.
                        Mapping(j) = Converts.BytesToInt(moRS232.InputStream(2 + j * 2), moRS232.InputStream(3 + j * 2))
                    Next j
                    Exit Sub
                End If
            Next
            Throw New ApplicationException("Reading error.")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads the settings frame that the WriteTime case writes: the code, a zero-terminated name,
    ''' the 8-byte file time and an 18-byte block of counts. There is a single attempt; a wrong code
    ''' gets NACK and falls through to the exception. The shared settings are set only after the
    ''' ACK.
    ''' </summary>
    Private Sub DLTime()
        Dim buffer(286) As Byte
        Dim tmpString(255) As Char, strlength As Integer
        Dim j As Integer
        Try
            Send(GetSendingBuffer(Control.ReadTime))
            ' Only the leading byte and the code are read first, because the name length is not
            ' known until its zero byte arrives.
            moRS232.Read(2)
            If moRS232.InputStream(1) <> &H1F Then
                Send(GetSendingBuffer(Control.NACK))
                moRS232.ClearInputBuffer()
            Else
                Send(GetSendingBuffer(Control.ACK))
                moRS232.InputStream.CopyTo(buffer, 0)
                ' The name is read one byte at a time, up to 256 bytes, until a zero byte. A zero
                ' at the first position gives an empty FileName. Settings' OK resizes AsciiChar to the
                ' current name, so it is sized for 256 again here.
                ReDim AsciiChar(255)
                For j = 0 To 255
                    moRS232.Read(1) : moRS232.InputStream.CopyTo(buffer, 2 + j)
                    If moRS232.InputStream(0) = 0 Then
                        strlength = j : Exit For
                    Else
                        AsciiChar(j) = Convert.ToChar(moRS232.InputStream(0))
                    End If
                Next j
                ' strlength is the name length. If 256 bytes arrive without a zero, strlength
                ' stays 0 and FileName becomes empty.
                ReDim tmpString(strlength - 1)
                Array.Copy(AsciiChar, tmpString, strlength)
                FileName = Convert.ToString(New String(tmpString))
                moRS232.Read(8) : moRS232.InputStream.CopyTo(buffer, 2 + j)
                FileDate = Date.FromFileTime(Converts.BytesToLong(moRS232.InputStream))
                ' The 18-byte block holds two-byte values at 0-15, EIBCommand at 16 and the
                ' checksum at 17.
                moRS232.Read(18) : moRS232.InputStream.CopyTo(buffer, 10 + j)
                TimeBase = Converts.BytesToInt(moRS232.InputStream(0), moRS232.InputStream(1))
                ' InternalTimeBase is TimeBase divided by 10 and rounded by CInt: 100 gives 10,
                ' and 25 gives 2 because 2.5 rounds to even.
                InternalTimeBase = CInt(TimeBase / 10)
                Channels = Converts.BytesToInt(moRS232.InputStream(2), moRS232.InputStream(3))
                Cues = Converts.BytesToInt(moRS232.InputStream(4), moRS232.InputStream(5))
                Cueliststeps = Converts.BytesToInt(moRS232.InputStream(6), moRS232.InputStream(7))
                Cuelists = Converts.BytesToInt(moRS232.InputStream(8), moRS232.InputStream(9))
                Sequences = Converts.BytesToInt(moRS232.InputStream(10), moRS232.InputStream(11))
                Supercuesteps = Converts.BytesToInt(moRS232.InputStream(12), moRS232.InputStream(13))
                Supercues = Converts.BytesToInt(moRS232.InputStream(14), moRS232.InputStream(15))
                EIBCommand = moRS232.InputStream(16)
                Exit Sub
            End If
            Throw New ApplicationException("Reading error.")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Downloads cues 0 to 511 and replaces the CueArray entries. Channel positions are translated
    ''' through Mapping, so Mapping must match the device's before this runs.
    ''' </summary>
    Private Sub DLCues()
        Dim reply() As Byte
        Dim retry, i, j As Integer
        Dim DLCue As Cue
        RaiseEvent ProgressbarAdd(511, 0, "Downloading Cues...")
        Try
            For i = 0 To 511
                ' The reply is 517 bytes: the 516-byte WriteCue frame after the leading 0.
                reply = DLElement(Control.ReadCue, i, 517, 0, retry)
                DLCue = New Cue
                For j = 0 To 511
                    ' Reply byte 4 + j holds the channel that the upload took through Mapping.
                    DLCue.Data(Converts.Search(j, Mapping)) = reply(4 + j)
                Next j
                ' A cue that matches the frame of a New Cue byte for byte is treated as unused and
                ' left inactive with no name. Any other cue becomes active under the placeholder
                ' name.
                DLCue.Active = Not IsNewElement(reply, GetSendingBuffer(Control.WriteCue, i, New Cue))
                If DLCue.Active = True Then DLCue.Name = "no name"
                DLCue.Number = i
                CueArray(i) = DLCue
                RaiseEvent ProgressbarAdd(511, i, "Downloading Cues...")
            Next i
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Downloads cuelists 0 to 62 into CueListArray. Each request reads a 6-byte head and then the
    ''' steps it names.
    ''' </summary>
    Private Sub DLCuelists()
        Dim reply() As Byte, time() As Integer
        Dim retry, i, j As Integer
        Dim DLCuelist As CueList
        RaiseEvent ProgressbarAdd(62, 0, "Downloading Cuelists...")
        Try
            For i = 0 To 62
                ' The reply is Steps*6+7 bytes, 6 per step from byte 6.
                reply = DLElement(Control.ReadCueList, i, 6, 6, retry)
                DLCuelist = New CueList
                ' &H5F clears the Black (&H80) and Single (&H20) bits, which share byte 5 with the
                ' step count.
                DLCuelist.Steps = Converts.BytesToInt(reply(4), reply(5) And &H5F)
                DLCuelist.BlackFlag = (reply(5) And &H80) <> 0
                DLCuelist.SingleFlag = (reply(5) And &H20) <> 0
                For j = 0 To DLCuelist.Steps - 1
                    DLCuelist.CueNumber(j) = Converts.BytesToInt(reply(j * 6 + 6), reply(j * 6 + 7))
                    ' The one-argument Converts.ConvertTime returns minutes, seconds and
                    ' milliseconds at indices 0, 1 and 2.
                    time = Converts.ConvertTime(Converts.BytesToInt(reply(j * 6 + 8), reply(j * 6 + 9)))
                    DLCuelist.FadeingTime(j).Minutes = time(0)
                    DLCuelist.FadeingTime(j).Seconds = time(1)
                    DLCuelist.FadeingTime(j).Millis = time(2)
                    time = Converts.ConvertTime(Converts.BytesToInt(reply(j * 6 + 10), reply(j * 6 + 11)))
                    DLCuelist.HoldingTime(j).Minutes = time(0)
                    DLCuelist.HoldingTime(j).Seconds = time(1)
                    DLCuelist.HoldingTime(j).Millis = time(2)
                Next j
                DLCuelist.Active = Not IsNewElement(reply, GetSendingBuffer(Control.WriteCueList, i, New CueList))
                If DLCuelist.Active = True Then DLCuelist.Name = "no name"
                DLCuelist.Number = i
                CueListArray(i) = DLCuelist
                RaiseEvent ProgressbarAdd(62, i, "Downloading Cuelists...")
            Next i
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Downloads sequences 0 to 62 into SequenceArray. Each reply is laid out as the WriteSequence
    ''' frame shifted by one byte.
    ''' </summary>
    Private Sub DLSequences()
        Dim reply() As Byte, time() As Integer
        Dim retry, i, j, entry As Integer
        Dim DLSequence As Sequence
        RaiseEvent ProgressbarAdd(62, 0, "Downloading Sequences...")
        Try
            For i = 0 To 62
                ' The reply is 1037 bytes: the 1036-byte WriteSequence frame after the leading 0.
                reply = DLElement(Control.ReadSequence, i, 1037, 0, retry)
                DLSequence = New Sequence
                ' Byte 5 carries the flags as well as part of the cue number, so it is masked
                ' before the number is built.
                DLSequence.CueNumber = Converts.BytesToInt(reply(4), reply(5) And &H5F)
                DLSequence.BlackFlag = (reply(5) And &H80) <> 0
                DLSequence.SingleFlag = (reply(5) And &H20) <> 0
                time = Converts.ConvertTime(Converts.BytesToInt(reply(6), reply(7)))
                DLSequence.FadeingTime.Minutes = time(0)
                DLSequence.FadeingTime.Seconds = time(1)
                DLSequence.FadeingTime.Millis = time(2)
                time = Converts.ConvertTime(Converts.BytesToInt(reply(8), reply(9)))
                DLSequence.HoldingTime.Minutes = time(0)
                DLSequence.HoldingTime.Seconds = time(1)
                DLSequence.HoldingTime.Millis = time(2)
                DLSequence.ShiftSteps = Converts.BytesToInt(reply(10), reply(11))
                For j = 0 To 511
                    ' &HFFFF is a negative entry; any other value is the Mapping value of the target.
                    entry = Converts.BytesToInt(reply(12 + j * 2), reply(13 + j * 2))
                    If entry = &HFFFF Then
                        DLSequence.Table(Converts.Search(j, Mapping)) = -1
                    Else
                        DLSequence.Table(Converts.Search(j, Mapping)) = Converts.Search(entry, Mapping)
                    End If
                Next j
                DLSequence.Active = Not IsNewElement(reply, GetSendingBuffer(Control.WriteSequence, i, New Sequence))
                ' The shifts are not transferred, so ProfMode keeps the table from being rebuilt.
                If DLSequence.Active = True Then
                    DLSequence.Name = "no name"
                    DLSequence.ProfMode = True
                End If
                DLSequence.Number = i
                SequenceArray(i) = DLSequence
                RaiseEvent ProgressbarAdd(62, i, "Downloading Sequences...")
            Next i
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Downloads supercues 0 to 30 into SuperCueArray, reading a 6-byte head and then four bytes
    ''' per step.
    ''' </summary>
    Private Sub DLSupercues()
        Dim reply() As Byte
        Dim retry, i, j As Integer
        Dim DLSuperCue As SuperCue
        RaiseEvent ProgressbarAdd(30, 0, "Downloading Supercues...")
        Try
            For i = 0 To 30
                ' The reply is Steps*4+7 bytes, 4 per step from byte 6.
                reply = DLElement(Control.ReadSuperCue, i, 6, 4, retry)
                DLSuperCue = New SuperCue
                DLSuperCue.Steps = Converts.BytesToInt(reply(4), reply(5) And &H5F)
                DLSuperCue.BlackFlag = (reply(5) And &H80) <> 0
                DLSuperCue.SingleFlag = (reply(5) And &H20) <> 0
                For j = 0 To DLSuperCue.Steps - 1
                    ' &H10 in the high number byte marks a sequence step.
                    DLSuperCue.BasicNumber(j) = Converts.BytesToInt(reply(j * 4 + 6), reply(j * 4 + 7) And &HEF)
                    If (reply(j * 4 + 7) And &H10) <> 0 Then
                        DLSuperCue.BasicType(j) = SuperCue.BasicTypes.Sequence
                    Else
                        DLSuperCue.BasicType(j) = SuperCue.BasicTypes.Cuelist
                    End If
                    ' Repeats are the last two bytes of each four-byte step.
                    DLSuperCue.Repeats(j) = Converts.BytesToInt(reply(j * 4 + 8), reply(j * 4 + 9))
                Next j
                DLSuperCue.Active = Not IsNewElement(reply, GetSendingBuffer(Control.WriteSuperCue, i, New SuperCue))
                If DLSuperCue.Active = True Then DLSuperCue.Name = "no name"
                DLSuperCue.Number = i
                SuperCueArray(i) = DLSuperCue
                RaiseEvent ProgressbarAdd(30, i, "Downloading Supercues...")
            Next i
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Requests element Number and returns its reply once it passes, after ACK. The reply is
    ''' Length bytes, or with StepBytes > 0 a Length-byte head whose bytes 4 and 5 give the step
    ''' count (flags masked out), then StepBytes per step and the checksum. A short reply, another
    ''' code or number, or a failed parity check gets NACK, a cleared input buffer and a new
    ''' request; Retry counts the failures of the whole download, and more than 50 abort it, as
    ''' in Upload.
    ''' </summary>
    Private Function DLElement(ByVal Request As Control, ByVal Number As Integer, ByVal Length As Integer, ByVal StepBytes As Integer, ByRef Retry As Integer) As Byte()
        Dim reply() As Byte
        Dim rest As Integer
        Do
            ' Leftover input is dropped before each request, so the following reads start with the
            ' new reply.
            moRS232.ClearInputBuffer()
            Send(GetSendingBuffer(Request, Number))
            If moRS232.Read(Length) = Length Then
                reply = moRS232.InputStream
                ' Only the code of the matching write frame and the requested number are accepted.
                ' For ReadCueList (&H81), byte 1 must be 1.
                If reply(1) = Request - &H80 And Converts.BytesToInt(reply(2), reply(3)) = Number Then
                    If StepBytes > 0 Then
                        ' rest covers the steps and the checksum. A cuelist with 3 steps at 6
                        ' bytes each gives 19 more bytes, 25 in all, after which reply is grown
                        ' and filled.
                        rest = Converts.BytesToInt(reply(4), reply(5) And &H5F) * StepBytes + 1
                        ReDim Preserve reply(Length + rest - 1)
                        If moRS232.Read(rest) = rest Then
                            moRS232.InputStream.CopyTo(reply, Length)
                        Else
                            ' A short tail sets reply to Nothing, so the check below fails and the
                            ' request is repeated.
                            reply = Nothing
                        End If
                    End If
                    If Not reply Is Nothing AndAlso Converts.ParityCheck(reply) Then
                        Send(GetSendingBuffer(Control.ACK))
                        Return reply
                    End If
                End If
            End If
            Send(GetSendingBuffer(Control.NACK))
            moRS232.ClearInputBuffer()
            Retry += 1
            If Retry > 50 Then Throw New ApplicationException("Reading error.")
        Loop
    End Function

    ''' <summary>
    ''' The frames carry no active flag and no name: an element reads as active when its reply
    ''' differs from the frame of a new element (reply byte k = frame byte k-1).
    ''' </summary>
    Private Function IsNewElement(ByVal Reply() As Byte, ByVal Frame() As Byte) As Boolean
        ' The reply must be exactly one byte longer than the frame, and any other length counts as
        ' an existing element. The comparison includes the checksum byte and skips reply byte 0.
        If Reply.Length <> Frame.Length + 1 Then Return False
        For k As Integer = 0 To Frame.Length - 1
            If Reply(k + 1) <> Frame(k) Then Return False
        Next k
        Return True
    End Function

#End Region

#Region " Upload "

    ''' <summary>
    ''' Sends the frames for elements 0 to Length of TransmitObject and waits for each ACK. With
    ''' TransmitObject Nothing, one frame without number or value is sent instead, and Length is
    ''' then 0. SendText stays Nothing for frame types other than the four element writes.
    ''' </summary>
    Private Sub Upload(ByVal TransmitFrame As Control, ByVal TransmitObject As Object, ByVal Length As Integer, Optional ByVal Active As Boolean = False)
        Dim retry As Integer
        Dim i As Integer
        Dim SendText As String
        Select Case TransmitFrame
            Case Control.WriteCue
                SendText = "Uploading Cues..."
            Case Control.WriteCueList
                SendText = "Uploading Cuelists..."
            Case Control.WriteSequence
                SendText = "Uploading Sequences..."
            Case Control.WriteSuperCue
                SendText = "Uploading Supercues..."
        End Select
        RaiseEvent ProgressbarAdd(Length, 0, SendText)
        Try
            ' The bound is inclusive: Length 511 sends 512 cues, 62 sends 63 cuelists or
            ' sequences, and 30 sends 31 supercues.
            For i = 0 To Length
                If Active Then
                    ' Inactive elements are skipped with neither a frame nor a progress event.
                    If TransmitObject(i).Active <> True Then Continue For
                End If
                If TransmitObject Is Nothing Then
                    Send(GetSendingBuffer(TransmitFrame))
                Else
                    Send(GetSendingBuffer(TransmitFrame, i, TransmitObject(i)))
                End If
                ' A missing or bad answer repeats the same element by stepping i back. Failures
                ' are counted over the whole call, and the 51st throws.
                If Not CheckAnswer() Then
                    i -= 1
                    retry += 1
                    If retry > 50 Then Throw New ApplicationException("Too many errors")
                Else
                    RaiseEvent ProgressbarAdd(Length, i, SendText)
                End If
                moRS232.ClearInputBuffer()
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sends one element under Number up to ten times and stops at the first accepted answer. After
    ''' ten failed answers it throws.
    ''' </summary>
    Private Sub UploadSingle(ByVal TransmitFrame As Control, ByVal TransmitObject As Object, ByVal Number As Integer)
        Dim c As Integer
        Try
            For c = 0 To 9
                Send(GetSendingBuffer(TransmitFrame, Number, TransmitObject))
                If CheckAnswer() Then Exit Sub
            Next c
            Throw New ApplicationException("Sending Error")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Accepts a 3-byte answer whose byte 1 is the ACK code &amp;H5F and that passes
    ''' Converts.ParityCheck. The input buffer is cleared first, and a read of no bytes fails at
    ''' once.
    ''' </summary>
    Private Function CheckAnswer() As Boolean
        moRS232.ClearInputBuffer()
        'Read Answer
        If moRS232.Read(3) = 0 Then Return False
        If moRS232.InputStream(1) <> &H5F Or Not Converts.ParityCheck(moRS232.InputStream) Then
            moRS232.ClearInputBuffer()
            Return False
        End If
        Return True
    End Function

#End Region

#Region " NonThreads "

    ''' <summary>
    ''' Connects, runs the one download step chosen by Type, ends with Final and closes the port.
    ''' Write and remote values of Type match no case, so only the handshake and Final are sent.
    ''' </summary>
    Friend Sub Download()
        Try
            Connecting()
            Select Case Type
                Case Control.ReadCue
                    DLCues()
                Case Control.ReadCueList
                    DLCuelists()
                Case Control.ReadSequence
                    DLSequences()
                Case Control.ReadSuperCue
                    DLSupercues()
                Case Control.ReadMapping
                    DLMapping()
                Case Control.ReadTime
                    DLTime()
            End Select
            Send(GetSendingBuffer(Control.Final))
            moRS232.Close()
            RaiseEvent DLDone()
        Catch ex As Exception
            ' Errors are not passed on. The port is closed if still open and ErrorOccured is
            ' raised, so callers learn of a failure only through that event.
            If moRS232.IsOpen Then moRS232.Close()
            RaiseEvent ErrorOccured()
        End Try
    End Sub

    ''' <summary>
    ''' Downloads everything in one session in a fixed order. Mapping is read before the cue and
    ''' sequence steps because those steps translate channel positions through it.
    ''' </summary>
    Friend Sub DownloadAll()
        Try
            Connecting()
            DLTime()
            DLMapping()
            DLCues()
            DLCuelists()
            DLSequences()
            DLSupercues()
            Send(GetSendingBuffer(Control.Final))
            moRS232.Close()
            RaiseEvent DLDone()
        Catch ex As Exception
            If moRS232.IsOpen Then moRS232.Close()
            RaiseEvent ErrorOccured()
        End Try
    End Sub

    ''' <summary>
    ''' Connects and sends what Type names: one element when SingleElement is set, otherwise the
    ''' whole array, or a single settings, mapping or remote frame.
    ''' </summary>
    Friend Sub Upload()
        Try
            Connecting()

            Select Case Type
                Case Control.WriteCue
                    If SingleElement Then
                        UploadSingle(Control.WriteCue, ActualCue, CueNumber)
                    Else
                        Upload(Control.WriteCue, CueArray, 511)
                    End If
                Case Control.WriteCueList
                    If SingleElement Then
                        UploadSingle(Control.WriteCueList, ActualCuelist, CueListNumber)
                    Else
                        Upload(Control.WriteCueList, CueListArray, 62)
                    End If
                Case Control.WriteSequence
                    If SingleElement Then
                        UploadSingle(Control.WriteSequence, ActualSequence, SequenceNumber)
                    Else
                        Upload(Control.WriteSequence, SequenceArray, 62)
                    End If
                Case Control.WriteSuperCue
                    If SingleElement Then
                        UploadSingle(Control.WriteSuperCue, ActualSuperCue, SuperCueNumber)
                    Else
                        Upload(Control.WriteSuperCue, SuperCueArray, 30)
                    End If
                Case Control.WriteMapping
                    Upload(Control.WriteMapping, Nothing, Nothing)
                ' The settings case closes the port and returns here, so no Final frame is sent
                ' and ULDone is not raised for it.
                Case Control.WriteTime
                    Upload(Control.WriteTime, Nothing, Nothing)
                    moRS232.Close()
                    Exit Sub
                Case Control.RemoteCue
                    Upload(Control.RemoteCue, Nothing, Nothing)
                Case Control.RemoteCuelist
                    Upload(Control.RemoteCuelist, Nothing, Nothing)
                Case Control.RemoteSequence
                    Upload(Control.RemoteSequence, Nothing, Nothing)
                Case Control.RemoteSuperCue
                    Upload(Control.RemoteSuperCue, Nothing, Nothing)
                Case Control.RemoteConfig
                    Upload(Control.RemoteConfig, Nothing, Nothing)
            End Select
            Send(GetSendingBuffer(Control.Final))
            moRS232.Close()
            RaiseEvent ULDone()
        Catch ex As Exception
            If moRS232.IsOpen Then moRS232.Close()
            RaiseEvent ErrorOccured()
        End Try
    End Sub

    ''' <summary>
    ''' Uploads all element arrays, then the mapping and the settings, in one session; with Actives
    ''' set, only active elements are sent. The element frames are built with the Mapping held in
    ''' memory, the same one sent afterwards.
    ''' </summary>
    Friend Sub UploadAll()
        Try
            Connecting()
            Upload(Control.WriteCue, CueArray, 511, Actives)
            Upload(Control.WriteCueList, CueListArray, 62, Actives)
            Upload(Control.WriteSequence, SequenceArray, 62, Actives)
            Upload(Control.WriteSuperCue, SuperCueArray, 30, Actives)
            Upload(Control.WriteMapping, Nothing, Nothing)
            Upload(Control.WriteTime, Nothing, Nothing)
            Send(GetSendingBuffer(Control.Final))
            moRS232.Close()
            RaiseEvent ULDone()
        Catch ex As Exception
            If moRS232.IsOpen Then moRS232.Close()
            RaiseEvent ErrorOccured()
        End Try
    End Sub

#End Region

End Class
