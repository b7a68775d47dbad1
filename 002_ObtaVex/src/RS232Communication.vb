' Talks to a device over a serial line using byte frames. The Download and Upload entry points
' each open the port and handshake in Connecting, run one or more transfers, send a Final frame
' and close the port. They report the outcome through ULDone, DLDone or ErrorOccured instead of
' throwing. GetSendingBuffer builds every frame as a Control code, an index or payload and a
' trailing inverted XOR checksum, and Send writes it byte by byte after a line break. Uploads wait
' for an ACK through CheckAnswer, while downloads decode each reply into the shared Actual...
' objects and copy them into arrays such as CueArray, answering ACK or NACK.
' ConnectVario_Sequencer leaves the port open for RemoteControl and Vario_DMX_Data until
' Close_Vario_Sequencer runs.
Imports System.IO
Imports System.Threading

Partial Public Class RS232Communication

#Region "Declarations"

    ''' <summary>
    ''' Raised by Upload and UploadAll only after the Final frame has been sent and the port closed;
    ''' DLDone is the matching event for Download and DownloadAll.
    ''' </summary>
    Event ULDone()
    Event DLDone()
    ''' <summary>
    ''' MaxSteps is the count or last index given to the transfer, and Value is the index of the
    ''' element just accepted, 0 before the first. Text is the phase label; time, mapping and remote
    ''' config uploads pass Nothing because Upload sets no label for those frames.
    ''' </summary>
    Event ProgressbarAdd(ByVal MaxSteps As Integer, ByVal Value As Integer, ByVal Text As String)
    ''' <summary>
    ''' Raised in place of an exception by the public transfer and connect methods, after the port
    ''' has been closed if it was open; the exception itself is not passed on.
    ''' </summary>
    Event ErrorOccured()

#End Region

#Region "Variables"

    ''' <summary>
    ''' A new object is created by every RS232Open call, so each Connecting gets a fresh port; every
    ''' Read leaves its bytes in InputStream, which the answer checks index from 0.
    ''' </summary>
    Private WithEvents moRS232 As Rs232

    Private number As Integer

    ''' <summary>
    ''' When True, Upload sends only the Actual... element under its selected number through
    ''' UploadSingle instead of the whole array.
    ''' </summary>
    Friend SingleElement As Boolean
    ''' <summary>
    ''' Passed to Upload as its Active flag by UploadAll, so only elements whose Active property is
    ''' True are sent.
    ''' </summary>
    Friend Actives As Boolean


    ''' <summary>
    ''' Frame kind that Download and Upload dispatch on; its default is 0, WriteCue. Download reacts
    ''' only to Read codes and Upload only to write codes, so any other value just connects and
    ''' sends Final.
    ''' </summary>
    Friend Type As New Control
    ''' <summary>
    ''' Class-level counter: Send uses it as its byte loop index and DLTime resets it, so it changes
    ''' with every frame sent; the other loops in this class declare their own i.
    ''' </summary>
    Friend i As Integer

    ''' <summary>
    ''' Holds the slot byte of the last RemoteConfig frame built: 0 in preview, otherwise the first
    ''' byte of the config file.
    ''' </summary>
    Friend Slot_0 As Byte = 0
    ''' <summary>
    ''' Selects the RemoteConfig payload: True builds it from ActualCue through MappingFile_1, False
    ''' reads RemoteConfigFile.
    ''' </summary>
    Friend Preview As Boolean = False


#End Region

#Region "Functions & Sub's"

#Region "Connection"

    ''' <summary>
    ''' Byte 0 of every frame. Each Read code is its write code plus 128, that is with bit 7 set:
    ''' WriteCue 0 pairs with ReadCue 128, WriteMapping 30 with ReadMapping 158 and WriteTime 31
    ''' with ReadTime 159. Download replies carry the write code in their byte 1.
    ''' </summary>
    Friend Enum Control
        WriteCue = 0
        WriteCueList = 1
        WriteSequence = 2
        WriteSuperCue = 3

        WriteMapping = 30
        WriteTime = 31
        Remote = 32
        RemoteConfig = 63

        ReadCue = 128
        ReadCueList = 129
        ReadSequence = 130
        ReadSuperCue = 131

        ReadMapping = 158
        ReadTime = 159

        ''' <summary>
        ''' Handshake codes make frames of only the code and its checksum. Dummy is the probe
        ''' Connecting sends, Final ends every transfer session, and ACK or NACK answer each
        ''' download reply.
        ''' </summary>
        ACK = 95
        NACK = 64
        Dummy = 127
        Final = 96

    End Enum

    ''' <summary>
    ''' Builds a new port object with 8 data bits, one stop bit, even parity and no XON/XOFF, taking
    ''' Port and BaudRate, then opens it and raises RTS and DTR. Connecting is its only caller and
    ''' waits two seconds after it before the first probe.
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
                .Timeout = 10000
            End With

            If moRS232.IsOpen = True Then Exit Sub
            With moRS232
                .Open()
                .Rts = True
                .Dtr = True
            End With
        Catch e As Exception
            Throw e
        End Try
    End Sub

#End Region

#Region "ByteArray Functions"

    ''' <summary>
    ''' Builds one complete frame: byte 0 is the Control code, byte 1 usually the index, then the
    ''' payload, and the last byte a checksum filled in after the Select. Value is late bound and
    ''' must be the object the frame expects: a cue, cue list, sequence or supercue for the write
    ''' frames, a byte for Remote. Every array is sized so its last slot is left for the checksum; a
    ''' code with no case leaves RValue Nothing and the checksum step throws.
    ''' </summary>
    Private Function GetSendingBuffer(ByVal sender As Control, Optional ByVal ListNumber As Integer = 0, Optional ByVal Value As Object = Nothing) As Byte()
        Dim RValue() As Byte

        Dim StartFlag As Byte
        Dim i As Integer
        Dim j As Integer
        Dim value1() As Byte


        ' Only element 0 of this converted index goes into the frames; value1 is reused further
        ' down for other converted fields.
        value1 = Converts.IntToBytes(ListNumber)
        Select Case sender

            Case Control.ACK
                ' ReDim RValue(1) gives two slots, the code and the checksum.
                ReDim RValue(1)
                RValue(0) = Control.ACK

                StartFlag = Control.ACK Xor &HFF

            Case Control.NACK
                ReDim RValue(1)
                RValue(0) = Control.NACK

                StartFlag = Control.NACK Xor &HFF

            Case Control.Dummy
                ReDim RValue(1)
                RValue(0) = Control.Dummy

                StartFlag = Control.Dummy Xor &HFF

            Case Control.Final
                ReDim RValue(1)
                RValue(0) = Control.Final

                StartFlag = Control.Final Xor &HFF

            ' Read requests are three bytes: code, element index and checksum. For ReadCue with
            ' index 5 that is 128, 5 and Not (128 Xor 5) = 122.
            Case Control.ReadCue
                ReDim RValue(2)
                RValue(0) = Control.ReadCue
                RValue(1) = value1(0)

                StartFlag = Control.ReadCue Xor &HFF

            Case Control.ReadCueList
                ReDim RValue(2)
                RValue(0) = Control.ReadCueList
                RValue(1) = value1(0)

                StartFlag = Control.ReadCueList Xor &HFF

            Case Control.ReadSequence
                ReDim RValue(2)
                RValue(0) = Control.ReadSequence
                RValue(1) = value1(0)

                StartFlag = Control.ReadSequence Xor &HFF

            Case Control.ReadSuperCue
                ReDim RValue(2)
                RValue(0) = Control.ReadSuperCue
                RValue(1) = value1(0)

                StartFlag = Control.ReadSuperCue Xor &HFF

            Case Control.ReadMapping
                ReDim RValue(2)
                RValue(0) = Control.ReadMapping
                RValue(1) = value1(0)

                StartFlag = Control.ReadMapping Xor &HFF

            Case Control.ReadTime
                ' ReadTime carries no index, only the code and its checksum.
                ReDim RValue(1)
                RValue(0) = Control.ReadTime

                StartFlag = Control.ReadTime Xor &HFF

            Case Control.WriteCue
                ' 99 bytes: code, index, the 96 channel values of Value.Data at 2-97 and the
                ' checksum at 98.
                ReDim RValue(98)
                RValue(0) = Control.WriteCue
                RValue(1) = value1(0)

                For j = 0 To 95
                    RValue(2 + j) = Value.Data(j)
                Next j

                StartFlag = Control.WriteCue Xor &HFF

            Case Control.WriteCueList
                ' 595 bytes: code, index, 16 steps of 37 bytes from offset 2 and the checksum at
                ' 594. Step j starts at j * 37 + 2 with its cue byte, followed by nine fade times
                ' at +1 to +18 and nine hold times at +19 to +36, two bytes each. Step 1, for
                ' example, begins at 39 and its first hold time sits at 58.
                ReDim RValue(594)
                RValue(0) = Control.WriteCueList
                RValue(1) = value1(0)
                For j = 0 To 15
                    ' Only bits 0-5 of the cue number are kept, so cue numbers run 0-63; bits 6
                    ' and 7 are reserved for the flags of the last step.
                    RValue(j * 37 + 2) = Value.Cuenumber(j) And &H3FS
                    ' Only the step whose number equals Steps gets flags. SingleFlag sets bit 6,
                    ' BlackFlag bit 7, and a list with neither flag also gets bit 7, so the last
                    ' step always carries at least one of the two bits, which DLCuelists uses to
                    ' find Steps.
                    If Value.Steps = j + 1 Then
                        If Value.SingleFlag = True Then
                            RValue(j * 37 + 2) = RValue(j * 37 + 2) Or &H40S
                        End If

                        If Value.BlackFlag = True Then
                            RValue(j * 37 + 2) = RValue(j * 37 + 2) Or &H80S
                        End If
                        If Value.BlackFlag = False And Value.SingleFlag = False Then
                            RValue(j * 37 + 2) = RValue(j * 37 + 2) Or &H80S
                        End If
                    End If

                    ' Each time is turned into one integer by ConvertTime and then into bytes; the
                    ' nine slots are laid two bytes apart.
                    For i = 0 To 8
                        value1 = Converts.IntToBytes(Converts.ConvertTime(Value.FadeingTime(j).Time(i).Minutes, Value.FadeingTime(j).Time(i).Seconds, Value.FadeingTime(j).Time(i).Millis))
                        value1.CopyTo(RValue, j * 37 + 3 + i * 2)
                    Next i

                    For i = 0 To 8
                        value1 = Converts.IntToBytes(Converts.ConvertTime(Value.HoldingTime(j).Time(i).Minutes, Value.HoldingTime(j).Time(i).Seconds, Value.HoldingTime(j).Time(i).Millis))
                        value1.CopyTo(RValue, j * 37 + 21 + i * 2)
                    Next i
                Next j

                StartFlag = Control.WriteCueList Xor &HFF

            Case Control.WriteSequence

                ' 45 bytes: code and index, then the cue byte, shift byte, rotate byte, shift
                ' steps, start and stop address at 2-7. Nine fade times follow at 8-25, nine hold
                ' times at 26-43, and the checksum sits at 44.
                ReDim RValue(44)
                RValue(0) = Control.WriteSequence
                RValue(1) = value1(0)
                value1 = Converts.IntToBytes(Value.cuenumber)
                RValue(2) = value1(0) 'cuenumber und Richtung

                ' Bits 6 and 7 of byte 2 carry flags, so the cue number must stay below 64;
                ' DLSequences masks it back with &H3F.
                If Value.SingleFlag = True Then
                    RValue(2) = RValue(2) Or &H80S '1 till 0 reverse
                End If
                ' Rotate 0 sets bit 6 and Rotate 1 leaves it clear. Rotate 2 also leaves it clear
                ' but sets byte 4 to 1. DLSequences reads bit 6 first and then lets a nonzero byte
                ' 4 override it, so all three values come back.
                If Value.Rotate = 0 Then
                    RValue(2) = RValue(2) Or &H40S
                ElseIf Value.Rotate = 1 Then
                    RValue(2) = RValue(2) Or &H0S
                End If

                value1 = Converts.IntToBytes(Value.ShiftWidth)
                RValue(3) = value1(0) 'Shift muss addiert werden

                ' The shift width must fit bits 0-6 (0-127), since bit 7 set means LeftFlag is
                ' False.
                If Value.LeftFlag = False Then
                    RValue(3) = RValue(3) Or &H80S
                End If

                If Value.Rotate = 2 Then
                    RValue(4) = &H1S
                Else
                    RValue(4) = 0
                End If

                value1 = Converts.IntToBytes(Value.ShiftSteps)
                RValue(5) = value1(0)
                value1 = Converts.IntToBytes(Value.ShiftStartAddress)
                RValue(6) = value1(0)
                value1 = Converts.IntToBytes(Value.ShiftStopAddress)
                RValue(7) = value1(0)

                ' Fade slot i lands at 8 + 2i and hold slot i at 26 + 2i, so hold slot 8 fills
                ' bytes 42 and 43, next to the checksum.
                For i = 0 To 8
                    value1 = Converts.IntToBytes(Converts.ConvertTime(Value.FadeingTime.Time(i).Minutes, Value.FadeingTime.Time(i).Seconds, Value.FadeingTime.Time(i).Millis))
                    value1.CopyTo(RValue, 8 + i * 2)
                Next i

                For i = 0 To 8
                    value1 = Converts.IntToBytes(Converts.ConvertTime(Value.HoldingTime.Time(i).Minutes, Value.HoldingTime.Time(i).Seconds, Value.HoldingTime.Time(i).Millis))
                    value1.CopyTo(RValue, 26 + i * 2)
                Next i

                StartFlag = Control.WriteSequence Xor &HFF

            Case Control.WriteSuperCue

                ' 99 bytes: code, index, 32 elements of three bytes from offset 2 and the checksum
                ' at 98. Element j holds its number byte at j * 3 + 2, an end-marker byte at j * 3
                ' + 3 and its repeat count at j * 3 + 4, so element 31 ends at 97.
                ReDim RValue(98)
                RValue(0) = Control.WriteSuperCue
                RValue(1) = value1(0)

                For j = 0 To 31
                    RValue(j * 3 + 2) = Value.Basicnumber(j)
                    ' Bit 6 of the number byte flags a Basictype of 1, which DLSupercues reads
                    ' back as SuperCue.BasicTypes.Sequence. Bit 7 is reserved for SingleFlag on
                    ' the last element, so numbers must stay below 64.
                    If Value.Basictype(j) = 1 Then
                        RValue(j * 3 + 2) = RValue(j * 3 + 2) Or &H40S
                    End If

                    ' On the last element, SingleFlag sets bit 7 of the number byte, and BlackFlag
                    ' or neither flag sets the end-marker byte to 1. Single alone therefore has
                    ' bit 7 without a marker. The marker stays 0 on all earlier elements because
                    ' ReDim zeroes the array.
                    If Value.Steps = j + 1 Then
                        If Value.SingleFlag = True Then
                            RValue(j * 3 + 2) = RValue(j * 3 + 2) Or &H80S
                        End If

                        If Value.BlackFlag = True Then
                            RValue(j * 3 + 3) = &H1S
                        End If

                        If Value.BlackFlag = False And Value.SingleFlag = False Then
                            RValue(j * 3 + 3) = &H1S
                        End If
                    End If
                    RValue(j * 3 + 4) = Value.Repeats(j)
                Next

                StartFlag = Control.WriteSuperCue Xor &HFF

            Case Control.WriteTime

                ' 98 bytes: code, channel count minus one, the current time as an eight-byte file
                ' time at 2-9, six fixed size bytes at 10-15, the name from offset 16 and the
                ' checksum at 97. DLTime reads the same fields one byte further on.
                ReDim RValue(97)
                RValue(0) = Control.WriteTime

                value1 = Converts.IntToBytes(Channels - 1)
                RValue(1) = value1(0)

                ' Sending the time also overwrites FileDate with the moment of sending.
                FileDate = Now()
                ' The file time is split least significant byte first, bytes 2-9 taking shifts of
                ' 0, 8 and so on up to 56 bits; byte 5 shifts before masking, which yields the
                ' same byte.
                RValue(2) = FileDate.ToFileTime() And &HFFL
                RValue(3) = (FileDate.ToFileTime() And &HFF00L) >> 8
                RValue(4) = (FileDate.ToFileTime() And &HFF0000L) >> 16
                RValue(5) = (FileDate.ToFileTime() >> 24) And &HFFL
                RValue(6) = (FileDate.ToFileTime() And &HFF00000000L) >> 32
                RValue(7) = (FileDate.ToFileTime() And &HFF0000000000L) >> 40
                RValue(8) = (FileDate.ToFileTime() And &HFF000000000000L) >> 48
                RValue(9) = (FileDate.ToFileTime() And &HFF00000000000000L) >> 56

                value1 = Converts.IntToBytes(64)
                RValue(10) = value1(0)     'Sequencen
                value1 = Converts.IntToBytes(16)
                RValue(11) = value1(0)     'Cuelists
                value1 = Converts.IntToBytes(8)
                RValue(12) = value1(0)     'Supercues
                value1 = Converts.IntToBytes(16)
                RValue(13) = value1(0)     'Cues
                value1 = Converts.IntToBytes(32)
                RValue(14) = value1(0)     'Supercue Elements
                value1 = Converts.IntToBytes(2)
                RValue(15) = value1(0)     'Groups

                ' The name bytes must fit between offset 16 and the checksum at 97, at most 81
                ' bytes, or CopyTo throws. DLTime reads back 80 characters and cuts them at the
                ' first zero character.
                value1 = Converts.StringToBytes(FileName)
                value1.CopyTo(RValue, 16)

                StartFlag = Control.WriteTime Xor &HFF

            Case Control.WriteMapping

                ' 99 bytes: code, table index, 96 entries and the checksum. Index 0 fills the
                ' entries from MappingFile_1 and index 1 from MappingFile_2. Value is not read in
                ' this case, and any other index leaves the entries at zero.
                ReDim RValue(98)
                RValue(0) = Control.WriteMapping
                RValue(1) = value1(0)

                'Mappingtabelle U1 und U2

                If value1(0) = 0 Then
                    For i = 0 To 95
                        ' Entry i is what Converts.Search returns for position i and the table;
                        ' DLMapping applies the same call to the received bytes to rebuild the
                        ' table.
                        RValue(i + 2) = Converts.Search(i, MappingFile_1)
                    Next i
                ElseIf value1(0) = 1 Then
                    For i = 0 To 95
                        RValue(i + 2) = Converts.Search(i, MappingFile_2)
                    Next i
                End If

                StartFlag = Control.WriteMapping Xor &HFF

            Case Control.Remote

                ' Three bytes: code 32, the command byte and the checksum; CByte throws if Value
                ' does not convert to 0-255.
                ReDim RValue(2)
                RValue(0) = Control.Remote
                RValue(1) = CByte(Value)

                StartFlag = Control.Remote Xor &HFF

            Case Control.RemoteConfig

                If Preview = True Then
                    ' 101 bytes: code, slot 0, the entry count 96 in bytes 2 and 3, and the 96
                    ' values of ActualCue ordered by Converts.Search over MappingFile_1 at 4-99.
                    ' The checksum sits at 100.
                    ReDim RValue(100)
                    RValue(0) = Control.RemoteConfig

                    'Play Slot 1

                    Slot_0 = &H0S
                    RValue(1) = Slot_0
                    value1 = Converts.IntToBytes(96)
                    RValue(2) = value1(0)
                    RValue(3) = value1(1)

                    For i = 0 To 95
                        RValue(i + 4) = ActualCue(Converts.Search(i, MappingFile_1))
                    Next

                    StartFlag = Control.RemoteConfig Xor &HFF
                Else

                    ' The frame is the file length plus four bytes. The first file byte becomes
                    ' the slot byte, bytes 2 and 3 carry the remaining length, and the rest of the
                    ' file follows from offset 4. A 10-byte file gives a 14-byte frame with length
                    ' 9, data at 4-12 and the checksum at 13. An empty file makes the first
                    ' ReadByte throw.
                    Using f As New FileStream(RemoteConfigFile, FileMode.Open, FileAccess.Read)
                        Dim reader As BinaryReader = New BinaryReader(f)

                        ReDim RValue(CInt(3 + f.Length))

                        RValue(0) = Control.RemoteConfig

                        'Play Slot 1
                        Slot_0 = reader.ReadByte
                        RValue(1) = Slot_0

                        ' Bytes 2 and 3 take elements 0 and 1 of the converted count, in the order
                        ' IntToBytes returns them.
                        value1 = Converts.IntToBytes(CInt(f.Length - 1))
                        RValue(2) = value1(0)
                        RValue(3) = value1(1)

                        For i = 0 To CInt(f.Length - 2)
                            RValue(i + 4) = reader.ReadByte
                        Next
                    End Using

                End If
        End Select

        'Parity
        StartFlag = RValue(0)
        ' The checksum is the XOR of every byte before the last, stored inverted in the last byte.
        ' An ACK frame becomes 95 and Not 95 = 160, a Final frame 96 and 159, and a Dummy frame
        ' 127 and 128.
        For i = 1 To RValue.Length - 2
            StartFlag = StartFlag Xor RValue(i)
        Next i
        RValue(RValue.Length - 1) = Not StartFlag

        Return RValue
    End Function

#End Region

#Region "Send, Break, Connecting"

    ''' <summary>
    ''' Precedes every frame with a line break, then writes it one byte at a time. A byte whose
    ''' Write returns False is tried again by stepping the counter back. j counts failures over the
    ''' whole frame, so the 129th failed write throws. The port must already be open, which
    ''' Connecting or ConnectVario_Sequencer provides.
    ''' </summary>
    Private Sub Send(ByVal Buffer() As Byte)
        Dim j As Integer

        Dim value As Byte() = New Byte(0) {}

        Try
            Break()
            ' The loop counter is the class field i, not a local, so each call leaves it at the
            ' frame length.
            For i = 0 To Buffer.Length - 1
                value(0) = Buffer(i)

                If moRS232.Write(value) = False Then
                    i -= 1
                    j += 1
                    If j > 128 Then
                        Throw New ApplicationException("Write error Send()")
                    End If
                End If
            Next i

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sleeps 1 ms, holds the line in the break state for about 10 ms and clears it again; Send
    ''' calls this before every frame.
    ''' </summary>
    Private Sub Break()
        Try
            Thread.Sleep(1)
            moRS232.SetBreak()
            Thread.Sleep(10)
            moRS232.ClearBreak()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Opens the port and waits two seconds. It then probes up to 20 times with a Dummy frame,
    ''' reading two bytes and accepting when byte 1 of the reply is ACK. Each try clears the input
    ''' buffer first, so an earlier byte cannot be taken as the answer.
    ''' </summary>
    Private Sub Connecting()
        Dim k As Integer


        Try

            RS232Open()

            Thread.Sleep(2000)

            For k = 0 To 19 Step 1
                moRS232.ClearInputBuffer()
                Send(GetSendingBuffer(Control.Dummy))
                moRS232.Read(2)
                If moRS232.InputStream(1) = Control.ACK Then
                    Exit For
                End If
            Next k

            ' k reaches 20 only when the loop ran out without Exit For, that is when no probe was
            ' answered.
            If k = 20 Then
                Throw New ApplicationException("Connection Error")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sends elements 0 to Length inclusive, so Length is the last index and 63 sends 64 cues.
    ''' TransmitObject is late bound and indexed per element. With Active set, elements whose Active
    ''' is False are skipped with neither a frame nor progress, which needs a non-Nothing
    ''' TransmitObject.
    ''' </summary>
    Private Sub Upload(ByVal TransmitFrame As Control, ByVal TransmitObject As Object, ByVal Length As Integer, Optional ByVal Active As Boolean = False)
        Dim i As Integer
        Dim j As Integer
        Dim Text As String


        Select Case TransmitFrame
            Case Control.WriteCue : Text = "Uploading Cues..."
            Case Control.WriteCueList : Text = "Uploading Cuelists..."
            Case Control.WriteSequence : Text = "Uploading Sequences..."
            Case Control.WriteSuperCue : Text = "Uploading Supercues..."
        End Select
        RaiseEvent ProgressbarAdd(Length, 0, Text)

        Try
            For i = 0 To Length Step 1

                If Active = True Then
                    If TransmitObject(i).Active = True Then
                    Else
                        Continue For
                    End If
                End If

                ' Nothing comes only from the time, remote config and mapping calls, which pass
                ' Length 0 and so send one frame built from the code with index 0.
                If TransmitObject Is Nothing Then
                    Send(GetSendingBuffer(TransmitFrame))
                Else
                    Send(GetSendingBuffer(TransmitFrame, i, TransmitObject(i)))
                End If

                ' A missing or wrong answer resends the same element by stepping i back. j is not
                ' reset between elements, so more than 50 failures over the whole transfer throw.
                If CheckAnswer() = False Then
                    i -= 1
                    j += 1
                    If j > 50 Then
                        Throw New ApplicationException("Too many errors")
                    End If
                Else
                    moRS232.ClearInputBuffer()
                    ' Progress reports the index just accepted against Length, so the last report
                    ' for 63 cues is 63 of 63.
                    RaiseEvent ProgressbarAdd(Length, i, Text)
                End If
            Next i
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sends one element under index Number, trying up to ten times until CheckAnswer accepts; i
    ''' ends at 10 only when every try failed. TransmitObject becomes the frame's Value, while
    ''' mapping frames take their table from the index instead.
    ''' </summary>
    Private Sub UploadSingle(ByVal TransmitFrame As Control, ByVal TransmitObject As Object, ByVal Number As Integer)
        Dim i As Integer

        Try
            For i = 0 To 9 Step 1
                Send(GetSendingBuffer(TransmitFrame, Number, TransmitObject))
                If CheckAnswer() = True Then Exit For
            Next i
            If i = 10 Then
                Throw New ApplicationException("Sending Error")
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Discards older input, then reads a three-byte answer. The answer is good only when its byte
    ''' 1 is ACK and Converts.ParityCheck accepts the buffer; Or evaluates both tests.
    ''' </summary>
    Private Function CheckAnswer() As Boolean
        moRS232.ClearInputBuffer()
        ' A Read result of Nothing counts as no answer and returns False before InputStream is
        ' looked at.
        If moRS232.Read(3) = Nothing Then
            Return False
        End If

        If moRS232.InputStream(1) <> Control.ACK Or Not Converts.ParityCheck(moRS232.InputStream) Then
            moRS232.ClearInputBuffer()
            Return False
        End If

        Return True
    End Function

#End Region

#Region "Download"

    ''' <summary>
    ''' Reads cues 0-63 as 100-byte replies. Reply byte k holds frame byte k - 1 of the WriteCue
    ''' layout: byte 1 must be 0, the WriteCue code, and the 96 channel bytes sit at 3-98. A bad
    ''' reply is answered with NACK and the same index is read again; more than 50 bad replies
    ''' throw, as in Upload.
    ''' </summary>
    Private Sub DLCues()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim Active As Boolean

        RaiseEvent ProgressbarAdd(64, 0, "Downloading Cues...")

        Try
            For i = 0 To 63
                moRS232.ClearInputBuffer()
                Send(GetSendingBuffer(Control.ReadCue, i))

                ' The whole reply is read in one call; the code and parity tests below decide
                ' whether it is used.
                moRS232.Read(100)

                If moRS232.InputStream(1) <> 0 Or Not Converts.ParityCheck(moRS232.InputStream) Then
                    i -= 1
                    j += 1
                    Send(GetSendingBuffer(Control.NACK))
                    If j > 50 Then
                        Throw New ApplicationException("Too many errors")
                    End If
                Else
                    Send(GetSendingBuffer(Control.ACK))

                    ' A new Cue is built for each index, filled from reply bytes 3-98, then handed
                    ' to CueArray(i).Copy; ActualCue is left holding the last cue accepted.
                    ActualCue = New Cue
                    Active = False
                    For k = 0 To 95
                        ActualCue(k) = moRS232.InputStream(k + 3)
                        If moRS232.InputStream(k + 3) <> 0 Then Active = True
                    Next k

                    ' Names are not transferred. A cue with any channel above zero counts as
                    ' active and gets the placeholder name, an all-black one as unused.
                    If Active = True Then
                        ActualCue.Active = True
                        ActualCue.Name = "no name"
                    End If

                    CueArray(i).Copy(ActualCue)
                    RaiseEvent ProgressbarAdd(64, i, "Downloading Cues...")
                End If

                ' Every pass, accepted or not, clears input and waits 100 ms before the next
                ' request.
                moRS232.ClearInputBuffer()
                Thread.Sleep(100)
            Next i

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads cue lists 0-7 as 596-byte replies with code 1 (WriteCueList) in byte 1. Step n takes
    ''' 37 bytes from reply byte n * 37 + 3: the cue byte, nine fade and nine hold times. Only the
    ''' last step carries flags in bits 6 and 7 of its cue byte, and it gives the step count.
    ''' </summary>
    Private Sub DLCuelists()
        Dim i As Integer
        Dim j As Integer
        Dim n As Integer
        Dim t As Integer
        Dim CueByte As Integer
        Dim Time() As Integer

        RaiseEvent ProgressbarAdd(8, 0, "Downloading Cuelists...")

        Try
            For i = 0 To 7
                moRS232.ClearInputBuffer()
                Send(GetSendingBuffer(Control.ReadCueList, i))

                moRS232.Read(596)

                If moRS232.InputStream(1) <> 1 Or Not Converts.ParityCheck(moRS232.InputStream) Then
                    i -= 1
                    j += 1
                    Send(GetSendingBuffer(Control.NACK))
                    If j > 50 Then
                        Throw New ApplicationException("Too many errors")
                    End If
                Else
                    Send(GetSendingBuffer(Control.ACK))

                    ' A new CueList for each index, filled from the 16 blocks of 37 bytes in the
                    ' reply.
                    ActualCuelist = New CueList

                    For n = 0 To 15
                        CueByte = moRS232.InputStream(n * 37 + 3)
                        ActualCuelist(n) = CueByte And &H3F
                        ' The upload sets bit 6 for SingleFlag and bit 7 for BlackFlag or for no
                        ' flag at all, so both bits mean single with blackout.
                        If (CueByte And &HC0) <> 0 Then
                            ActualCuelist.Steps = n + 1
                            ActualCuelist.SingleFlag = (CueByte And &H40) = &H40
                            ActualCuelist.BlackFlag = (CueByte And &HC0) = &HC0
                        End If

                        ' Fades decode with True and holds with False, as in DLSequences.
                        For t = 0 To 8
                            ' BytesToInt combines the two bytes of each time in reply order, and
                            ' ConvertTime returns minutes, seconds and milliseconds at 0, 1 and 2.
                            ' For step 0 and t 0 the fade bytes are 4 and 5 and the hold bytes 22
                            ' and 23.
                            Time = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(n * 37 + 4 + t * 2), moRS232.InputStream(n * 37 + 5 + t * 2)), True)
                            ActualCuelist.FadeingTime(n).Time(t).Minutes = Time(0)
                            ActualCuelist.FadeingTime(n).Time(t).Seconds = Time(1)
                            ActualCuelist.FadeingTime(n).Time(t).Millis = Time(2)

                            Time = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(n * 37 + 22 + t * 2), moRS232.InputStream(n * 37 + 23 + t * 2)), False)
                            ActualCuelist.HoldingTime(n).Time(t).Minutes = Time(0)
                            ActualCuelist.HoldingTime(n).Time(t).Seconds = Time(1)
                            ActualCuelist.HoldingTime(n).Time(t).Millis = Time(2)
                        Next t
                    Next n

                    ' Names are not transferred. A list with steps counts as active, keeps the
                    ' downloaded times as expert settings and gets the placeholder name.
                    If ActualCuelist.Steps <> 0 Then
                        ActualCuelist.Active = True
                        ActualCuelist.ProfMode = True
                        ActualCuelist.Name = "no name"
                    End If

                    ' Copied into the slot of the index that was requested.
                    CueListArray(i).Copy(ActualCuelist)
                    RaiseEvent ProgressbarAdd(8, i, "Downloading Cuelists...")
                End If

                moRS232.ClearInputBuffer()
                Thread.Sleep(100)
            Next i

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads sequences 0-15 as 46-byte replies. Reply byte k holds frame byte k - 1 of the
    ''' WriteSequence layout, and byte 1 must be 2, the WriteSequence code. A bad reply is answered
    ''' with NACK and the same index is read again; more than 50 bad replies throw, as in Upload.
    ''' </summary>
    Private Sub DLSequences()
        Dim i As Integer
        Dim j As Integer

        RaiseEvent ProgressbarAdd(16, 0, "Downloading Sequences...")

        Try
            For i = 0 To 15
                moRS232.ClearInputBuffer()
                Send(GetSendingBuffer(Control.ReadSequence, i))

                moRS232.Read(46)

                If moRS232.InputStream(1) <> 2 Or Not Converts.ParityCheck(moRS232.InputStream) Then
                    i -= 1
                    j += 1
                    Send(GetSendingBuffer(Control.NACK))
                    If j > 50 Then
                        Throw New ApplicationException("Too many errors")
                    End If
                Else
                    Send(GetSendingBuffer(Control.ACK))

                    ' Reply byte 3 is the cue byte, 4 the shift byte, 5 the rotate byte and 6-8
                    ' the steps, start and stop, each one past its frame offset.
                    ActualSequence = New Sequence

                    ActualSequence.CueNumber = moRS232.InputStream(3) And &H3F
                    If (moRS232.InputStream(3) And &H80S) = &H80S Then
                        ActualSequence.SingleFlag = True
                    End If

                    If (moRS232.InputStream(3) And &H40S) = &H40S Then
                        ActualSequence.Rotate = 0
                    Else
                        ActualSequence.Rotate = 1
                    End If

                    ActualSequence.ShiftWidth = moRS232.InputStream(4) And &H7F
                    If (moRS232.InputStream(4) And &H80S) = &H80S Then
                        ActualSequence.LeftFlag = False
                    Else
                        ActualSequence.LeftFlag = True
                    End If

                    If (moRS232.InputStream(5) And &HFFS) <> 0 Then
                        ActualSequence.Rotate = 2
                    End If

                    ActualSequence.ShiftSteps = moRS232.InputStream(6)
                    ActualSequence.ShiftStartAddress = moRS232.InputStream(7)
                    ActualSequence.ShiftStopAddress = moRS232.InputStream(8)

                    ' Fade time t comes from reply bytes 9 + 2t and 10 + 2t, decoded with True,
                    ' and hold time t from 27 + 2t and 28 + 2t, decoded with False. Each slot
                    ' calls ConvertTime three times and takes elements 0, 1 and 2 as minutes,
                    ' seconds and milliseconds.
                    ActualSequence.FadeingTime.Time(0).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(9), moRS232.InputStream(10)), True).GetValue(0)
                    ActualSequence.FadeingTime.Time(0).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(9), moRS232.InputStream(10)), True).GetValue(1)
                    ActualSequence.FadeingTime.Time(0).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(9), moRS232.InputStream(10)), True).GetValue(2)

                    ActualSequence.FadeingTime.Time(1).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(11), moRS232.InputStream(12)), True).GetValue(0)
                    ActualSequence.FadeingTime.Time(1).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(11), moRS232.InputStream(12)), True).GetValue(1)
                    ActualSequence.FadeingTime.Time(1).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(11), moRS232.InputStream(12)), True).GetValue(2)

                    ActualSequence.FadeingTime.Time(2).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(13), moRS232.InputStream(14)), True).GetValue(0)
                    ActualSequence.FadeingTime.Time(2).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(13), moRS232.InputStream(14)), True).GetValue(1)
                    ActualSequence.FadeingTime.Time(2).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(13), moRS232.InputStream(14)), True).GetValue(2)

                    ActualSequence.FadeingTime.Time(3).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(15), moRS232.InputStream(16)), True).GetValue(0)
                    ActualSequence.FadeingTime.Time(3).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(15), moRS232.InputStream(16)), True).GetValue(1)
                    ActualSequence.FadeingTime.Time(3).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(15), moRS232.InputStream(16)), True).GetValue(2)

                    ActualSequence.FadeingTime.Time(4).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(17), moRS232.InputStream(18)), True).GetValue(0)
                    ActualSequence.FadeingTime.Time(4).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(17), moRS232.InputStream(18)), True).GetValue(1)
                    ActualSequence.FadeingTime.Time(4).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(17), moRS232.InputStream(18)), True).GetValue(2)

                    ActualSequence.FadeingTime.Time(5).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(19), moRS232.InputStream(20)), True).GetValue(0)
                    ActualSequence.FadeingTime.Time(5).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(19), moRS232.InputStream(20)), True).GetValue(1)
                    ActualSequence.FadeingTime.Time(5).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(19), moRS232.InputStream(20)), True).GetValue(2)

                    ActualSequence.FadeingTime.Time(6).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(21), moRS232.InputStream(22)), True).GetValue(0)
                    ActualSequence.FadeingTime.Time(6).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(21), moRS232.InputStream(22)), True).GetValue(1)
                    ActualSequence.FadeingTime.Time(6).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(21), moRS232.InputStream(22)), True).GetValue(2)

                    ActualSequence.FadeingTime.Time(7).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(23), moRS232.InputStream(24)), True).GetValue(0)
                    ActualSequence.FadeingTime.Time(7).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(23), moRS232.InputStream(24)), True).GetValue(1)
                    ActualSequence.FadeingTime.Time(7).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(23), moRS232.InputStream(24)), True).GetValue(2)

                    ActualSequence.FadeingTime.Time(8).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(25), moRS232.InputStream(26)), True).GetValue(0)
                    ActualSequence.FadeingTime.Time(8).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(25), moRS232.InputStream(26)), True).GetValue(1)
                    ActualSequence.FadeingTime.Time(8).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(25), moRS232.InputStream(26)), True).GetValue(2)

                    ActualSequence.HoldingTime.Time(0).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(27), moRS232.InputStream(28)), False).GetValue(0)
                    ActualSequence.HoldingTime.Time(0).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(27), moRS232.InputStream(28)), False).GetValue(1)
                    ActualSequence.HoldingTime.Time(0).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(27), moRS232.InputStream(28)), False).GetValue(2)

                    ActualSequence.HoldingTime.Time(1).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(29), moRS232.InputStream(30)), False).GetValue(0)
                    ActualSequence.HoldingTime.Time(1).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(29), moRS232.InputStream(30)), False).GetValue(1)
                    ActualSequence.HoldingTime.Time(1).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(29), moRS232.InputStream(30)), False).GetValue(2)

                    ActualSequence.HoldingTime.Time(2).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(31), moRS232.InputStream(32)), False).GetValue(0)
                    ActualSequence.HoldingTime.Time(2).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(31), moRS232.InputStream(32)), False).GetValue(1)
                    ActualSequence.HoldingTime.Time(2).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(31), moRS232.InputStream(32)), False).GetValue(2)

                    ActualSequence.HoldingTime.Time(3).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(33), moRS232.InputStream(34)), False).GetValue(0)
                    ActualSequence.HoldingTime.Time(3).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(33), moRS232.InputStream(34)), False).GetValue(1)
                    ActualSequence.HoldingTime.Time(3).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(33), moRS232.InputStream(34)), False).GetValue(2)

                    ActualSequence.HoldingTime.Time(4).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(35), moRS232.InputStream(36)), False).GetValue(0)
                    ActualSequence.HoldingTime.Time(4).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(35), moRS232.InputStream(36)), False).GetValue(1)
                    ActualSequence.HoldingTime.Time(4).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(35), moRS232.InputStream(36)), False).GetValue(2)

                    ActualSequence.HoldingTime.Time(5).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(37), moRS232.InputStream(38)), False).GetValue(0)
                    ActualSequence.HoldingTime.Time(5).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(37), moRS232.InputStream(38)), False).GetValue(1)
                    ActualSequence.HoldingTime.Time(5).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(37), moRS232.InputStream(38)), False).GetValue(2)

                    ActualSequence.HoldingTime.Time(6).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(39), moRS232.InputStream(40)), False).GetValue(0)
                    ActualSequence.HoldingTime.Time(6).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(39), moRS232.InputStream(40)), False).GetValue(1)
                    ActualSequence.HoldingTime.Time(6).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(39), moRS232.InputStream(40)), False).GetValue(2)

                    ActualSequence.HoldingTime.Time(7).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(41), moRS232.InputStream(42)), False).GetValue(0)
                    ActualSequence.HoldingTime.Time(7).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(41), moRS232.InputStream(42)), False).GetValue(1)
                    ActualSequence.HoldingTime.Time(7).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(41), moRS232.InputStream(42)), False).GetValue(2)

                    ActualSequence.HoldingTime.Time(8).Minutes = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(43), moRS232.InputStream(44)), False).GetValue(0)
                    ActualSequence.HoldingTime.Time(8).Seconds = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(43), moRS232.InputStream(44)), False).GetValue(1)
                    ActualSequence.HoldingTime.Time(8).Millis = Converts.ConvertTime(Converts.BytesToInt(moRS232.InputStream(43), moRS232.InputStream(44)), False).GetValue(2)

                    ' A sequence counts as active by a nonzero shift width rather than by steps,
                    ' and a width of 0 marks it inactive.
                    If ActualSequence.ShiftWidth <> 0 Then
                        ActualSequence.Active = True
                        ActualSequence.ProfMode = True
                        ActualSequence.Name = "no name"
                    Else
                        ActualSequence.Active = False
                    End If

                    If i <> -1 Then
                        SequenceArray(i).Copy(ActualSequence)
                        RaiseEvent ProgressbarAdd(16, i, "Downloading Sequences...")
                    End If
                End If

                moRS232.ClearInputBuffer()
                Thread.Sleep(100)
            Next i

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads supercues 0-1 as 100-byte replies with code 3 (WriteSuperCue) in byte 1. Element n
    ''' sits at reply bytes n * 3 + 3 to n * 3 + 5: number with type and single bits, end marker
    ''' and repeats. The last element is the one with bit 7 or an end marker.
    ''' </summary>
    Private Sub DLSupercues()
        Dim i As Integer
        Dim j As Integer
        Dim n As Integer
        Dim NumberByte As Integer
        Dim EndMarker As Integer

        RaiseEvent ProgressbarAdd(2, 0, "Downloading Supercues...")

        Try
            For i = 0 To 1
                moRS232.ClearInputBuffer()
                Send(GetSendingBuffer(Control.ReadSuperCue, i))

                moRS232.Read(100)

                If moRS232.InputStream(1) <> 3 Or Not Converts.ParityCheck(moRS232.InputStream) Then
                    i -= 1
                    j += 1
                    Send(GetSendingBuffer(Control.NACK))
                    If j > 50 Then
                        Throw New ApplicationException("Too many errors")
                    End If
                Else
                    Send(GetSendingBuffer(Control.ACK))

                    ActualSuperCue = New SuperCue

                    ' All 32 elements are decoded. If more than one carries bit 7 or a marker, the
                    ' highest one sets Steps and the flags last.
                    For n = 0 To 31
                        NumberByte = moRS232.InputStream(n * 3 + 3)
                        EndMarker = moRS232.InputStream(n * 3 + 4)
                        ActualSuperCue(n) = NumberByte And &H3F
                        If (NumberByte And &H40) = &H40 Then
                            ' Only bit 6 is mapped here; with it clear, BasicType(n) keeps the
                            ' value New SuperCue gave it.
                            ActualSuperCue.BasicType(n) = SuperCue.BasicTypes.Sequence
                        End If
                        ActualSuperCue.Repeats(n) = moRS232.InputStream(n * 3 + 5)
                        ' Bit 7 alone is SingleFlag, bit 7 with the marker single with blackout,
                        ' the marker alone neither flag.
                        If (NumberByte And &H80) = &H80 Or EndMarker <> 0 Then
                            ActualSuperCue.Steps = n + 1
                            ActualSuperCue.SingleFlag = (NumberByte And &H80) = &H80
                            ActualSuperCue.BlackFlag = (NumberByte And &H80) = &H80 And EndMarker <> 0
                        End If
                    Next n

                    ' Names are not transferred. A supercue with steps counts as active and gets
                    ' the placeholder name.
                    If ActualSuperCue.Steps <> 0 Then
                        ActualSuperCue.Active = True
                        ActualSuperCue.Name = "no name"
                    End If

                    SuperCueArray(i).Copy(ActualSuperCue)
                    RaiseEvent ProgressbarAdd(2, i, "Downloading Supercues...")
                End If

                moRS232.ClearInputBuffer()
                Thread.Sleep(100)
            Next i

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads table 0 into MappingFile_1 and then table 1 into MappingFile_2 within one attempt, for
    ''' up to ten attempts. A bad reply to either request is answered with NACK and ends the
    ''' attempt, so a failure on table 1 starts over with table 0. Replies must carry code 30,
    ''' WriteMapping, in byte 1 and pass ParityCheck; the entries come from reply bytes 3-98.
    ''' </summary>
    Private Sub DLMapping()
        Dim i As Integer
        Dim j As Integer

        Dim RecData(95) As Byte

        Try
            For i = 0 To 9
                moRS232.ClearInputBuffer()
                ' ListNumber defaults to 0, so this request asks for table 0.
                Send(GetSendingBuffer(Control.ReadMapping))

                moRS232.Read(100)

                If (moRS232.InputStream(1) <> 30) Or (Not Converts.ParityCheck(moRS232.InputStream)) Then
                    Send(GetSendingBuffer(Control.NACK))
                    moRS232.ClearInputBuffer()

                Else
                    Send(GetSendingBuffer(Control.ACK))
                    ' RecData is reused for table 1, so table 0 must be converted into
                    ' MappingFile_1 before the second request.
                    Array.Copy(moRS232.InputStream, 3, RecData, 0, 96)
                    For j = 0 To 95
                        MappingFile_1(j) = Converts.Search(CByte(j), RecData)
                    Next j
                    Thread.Sleep(100)

                    moRS232.ClearInputBuffer()
                    Send(GetSendingBuffer(Control.ReadMapping, 1))

                    moRS232.Read(100)

                    If (moRS232.InputStream(1) <> 30) Or (Not Converts.ParityCheck(moRS232.InputStream)) Then
                        Send(GetSendingBuffer(Control.NACK))
                        moRS232.ClearInputBuffer()
                    Else
                        Send(GetSendingBuffer(Control.ACK))
                        Array.Copy(moRS232.InputStream, 3, RecData, 0, 96)
                        For j = 0 To 95
                            MappingFile_2(j) = Converts.Search(CByte(j), RecData)
                        Next j
                        Exit For
                    End If
                End If
            Next i
            ' i is 10 only when no attempt reached Exit For.
            If i = 10 Then
                Throw New ApplicationException("Reading error.")
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' A single request with no retry. A reply whose byte 1 is not 31, the WriteTime code, is
    ''' answered with NACK, and the method then throws. The reply is 99 bytes, one past the 98-byte
    ''' WriteTime frame, and only its code byte is tested.
    ''' </summary>
    Private Sub DLTime()
        Dim j As Integer
        Dim RecData(7) As Byte
        Dim ascii(79) As Char

        Try
            ' Resets the class counter that Send also uses as its loop index.
            i = 0
            moRS232.ClearInputBuffer()
            Send(GetSendingBuffer(Control.ReadTime))
            moRS232.Read(99)

            If moRS232.InputStream(1) <> 31 Then
                Send(GetSendingBuffer(Control.NACK))
                moRS232.ClearInputBuffer()
            Else
                Send(GetSendingBuffer(Control.ACK))

                ' The channel count arrives minus one. A byte of 47 gives 48 channels and TimeBase
                ' 25, a byte of 71 gives 72 and 40, and every other count gives 50.
                Channels = moRS232.InputStream(2) + 1
                Select Case Channels
                    Case 48 : TimeBase = 25
                    Case 72 : TimeBase = 40
                    Case Else : TimeBase = 50
                End Select

                For j = 0 To 7
                    RecData(j) = moRS232.InputStream(j + 3)
                Next j
                ' Reply bytes 3-10 go to BytesToLong in order, and the result is read back as a
                ' file time into FileDate.
                FileDate = DateTime.FromFileTime(Converts.BytesToLong(RecData))

                ReDim AsciiChar(79)
                For j = 0 To 79
                    ' Reply bytes 17-96 become one character each. Split on the zero character
                    ' keeps the text before the first zero, and a name with no zero keeps all 80
                    ' characters.
                    AsciiChar(j) = Convert.ToChar(moRS232.InputStream(j + 17))
                Next j
                FileName = Convert.ToString(New String(AsciiChar)).Split(ChrW(0))(0)
                ' Exit Sub skips the throw, so it is reached only from the NACK branch.
                Exit Sub
            End If
            Throw New ApplicationException("Reading error.")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#End Region

#Region "Public Subs"

    ''' <summary>
    ''' Connects, runs the single download Type selects, sends Final and closes. Any exception
    ''' closes the port and becomes ErrorOccured; the caller sees no exception, and DLDone is not
    ''' raised.
    ''' </summary>
    Friend Sub Download()
        Try
            Connecting()

            Select Case Type
                Case Control.ReadCue : DLCues()
                Case Control.ReadCueList : DLCuelists()
                Case Control.ReadSequence : DLSequences()
                Case Control.ReadSuperCue : DLSupercues()
                Case Control.ReadMapping : DLMapping()
                Case Control.ReadTime : DLTime()
            End Select

            ' Final ends the session after every download, including when Type matched no Read
            ' code.
            Send(GetSendingBuffer(Control.Final))

            moRS232.Close()
            RaiseEvent DLDone()
        Catch ex As Exception
            If moRS232.IsOpen Then
                moRS232.Close()
            End If
            RaiseEvent ErrorOccured()
        End Try
    End Sub

    ''' <summary>
    ''' Runs every download in one session with 100 ms gaps. Time comes first, setting Channels,
    ''' TimeBase, FileDate and FileName, then mapping, cues, cue lists, sequences and supercues. A
    ''' failure stops the rest, keeps whatever was already copied into the arrays, and raises
    ''' ErrorOccured.
    ''' </summary>
    Friend Sub DownloadAll()
        Try
            Connecting()

            DLTime()
            Thread.Sleep(100)

            'Mapping
            DLMapping()
            Thread.Sleep(100)

            DLCues()
            Thread.Sleep(100)

            DLCuelists()
            Thread.Sleep(100)

            DLSequences()
            Thread.Sleep(100)

            DLSupercues()

            Send(GetSendingBuffer(Control.Final))

            moRS232.Close()
            RaiseEvent DLDone()
        Catch ex As Exception
            If moRS232.IsOpen = True Then
                moRS232.Close()
            End If
            RaiseEvent ErrorOccured()
        End Try
    End Sub

    ''' <summary>
    ''' Connects and sends what Type selects. For element frames, SingleElement chooses between the
    ''' Actual... object under its selected number and the whole array. The last indexes 63, 7, 15
    ''' and 1 send 64 cues, 8 cue lists, 16 sequences and 2 supercues. Mapping always sends both
    ''' tables, while time and remote config send one frame each.
    ''' </summary>
    Friend Sub Upload()
        Try
            Connecting()

            Select Case Type
                Case Control.WriteCue
                    If SingleElement = True Then
                        UploadSingle(Control.WriteCue, ActualCue, CueNumber)
                    Else
                        Upload(Control.WriteCue, CueArray, 63)
                    End If

                Case Control.WriteCueList
                    If SingleElement = True Then
                        UploadSingle(Control.WriteCueList, ActualCuelist, CueListNumber)
                    Else
                        Upload(Control.WriteCueList, CuelistArray, 7)
                    End If

                Case Control.WriteSequence
                    If SingleElement = True Then
                        UploadSingle(Control.WriteSequence, ActualSequence, SequenceNumber)
                    Else
                        Upload(Control.WriteSequence, SequenceArray, 15)
                    End If

                Case Control.WriteSuperCue
                    If SingleElement = True Then
                        UploadSingle(Control.WriteSuperCue, ActualSuperCue, SuperCueNumber)
                    Else
                        Upload(Control.WriteSuperCue, SuperCueArray, 1)
                    End If

                Case Control.WriteMapping
                    UploadSingle(Control.WriteMapping, MappingFile_1, 0)
                    UploadSingle(Control.WriteMapping, MappingFile_2, 1)

                Case Control.WriteTime
                    Upload(Control.WriteTime, Nothing, 0)

                Case Control.RemoteConfig
                    Upload(Control.RemoteConfig, Nothing, 0)

            End Select

            Send(GetSendingBuffer(Control.Final))

            moRS232.Close()
            RaiseEvent ULDone()
        Catch ex As Exception
            If moRS232.IsOpen Then
                moRS232.Close()
            End If
            RaiseEvent ErrorOccured()
        End Try
    End Sub

    ''' <summary>
    ''' Uploads everything in one session: time first, then cues, cue lists, sequences and supercues
    ''' filtered by Actives, then mapping. Unlike DownloadAll there are no pauses between steps. Any
    ''' failure stops the rest and raises ErrorOccured.
    ''' </summary>
    Friend Sub UploadAll()
        Try
            Connecting()

            'Time
            Upload(Control.WriteTime, Nothing, 0)

            'Cues
            Upload(Control.WriteCue, CueArray, 63, Actives)

            'Cuelists
            Upload(Control.WriteCueList, CuelistArray, 7, Actives)

            'Sequences
            Upload(Control.WriteSequence, SequenceArray, 15, Actives)

            'Supercues
            Upload(Control.WriteSuperCue, SuperCueArray, 1, Actives)

            'Mapping
            Upload(Control.WriteMapping, Nothing, 0)
            ' Sends table 0 and then table 1, each with up to ten tries.
            UploadSingle(Control.WriteMapping, MappingFile_1, 0)
            UploadSingle(Control.WriteMapping, MappingFile_2, 1)

            Send(GetSendingBuffer(Control.Final))

            moRS232.Close()
            RaiseEvent ULDone()
        Catch ex As Exception
            If moRS232.IsOpen Then
                moRS232.Close()
            End If
            RaiseEvent ErrorOccured()
        End Try
    End Sub

    ''' <summary>
    ''' Opens and handshakes but leaves the port open for RemoteControl and Vario_DMX_Data, which
    ''' send without connecting; Close_Vario_Sequencer closes it. The IsNot Nothing test covers a
    ''' failure before any port object exists.
    ''' </summary>
    Friend Sub ConnectVario_Sequencer()
        Try
            Connecting()

        Catch ex As Exception
            If moRS232 IsNot Nothing AndAlso moRS232.IsOpen Then
                moRS232.Close()
            End If
            RaiseEvent ErrorOccured()
        End Try
    End Sub

    ''' <summary>
    ''' Sends one RemoteConfig frame on the already open port without reading an answer; its payload
    ''' follows Preview as GetSendingBuffer decides. Every exception is swallowed, so no event
    ''' reports a failure.
    ''' </summary>
    Friend Sub Vario_DMX_Data()
        Try
            Dim data(96) As Byte
            ' Copy is the shared Array.Copy reached through the instance; it copies 96 values of
            ' ActualCue.Data into the 97-element array.
            data.Copy(ActualCue.Data, data, 96)
            Send(GetSendingBuffer(Control.RemoteConfig, Value:=data))
        Catch e As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Errors while closing are swallowed, and a port that is already closed is left alone.
    ''' </summary>
    Friend Sub Close_Vario_Sequencer()
        Try
            If moRS232.IsOpen Then
                moRS232.Close()
            End If
        Catch e As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends one Remote frame on the port ConnectVario_Sequencer opened, without reading an answer.
    ''' A failure closes the port, so ConnectVario_Sequencer must run again before the next command.
    ''' </summary>
    Friend Sub RemoteControl(ByVal ControlCommand As Byte)
        Try
            Send(GetSendingBuffer(Control.Remote, Value:=ControlCommand))

        Catch ex As Exception
            If moRS232.IsOpen Then
                moRS232.Close()
            End If
            RaiseEvent ErrorOccured()
        End Try
    End Sub

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Does nothing; the port object is created and opened only when Connecting runs.
    ''' </summary>
    Sub New()
    End Sub

#End Region

End Class
