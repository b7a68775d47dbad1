Imports System.Resources
Module Converts

    ''' <summary>
    ''' Must be assigned before any check runs, since every error message reads its text from here.
    ''' </summary>
    Friend LanguageConverts As ResourceManager

    ''' <summary>
    ''' Wandelt die eingegebene Zeit in die Interne Zeit um
    ''' </summary>
    ''' <param name="Min">Minuten</param>
    ''' <param name="Sec">Sekunden</param>
    ''' <param name="MS">Millisekunden</param>
    ''' <returns>Interne Zeit als Integer</returns>
    Friend Function ConvertTime(ByVal Min As Integer, ByVal Sec As Integer, ByVal MS As Integer) As Integer
        ' Banker's rounding applies (Math.Round), so a time between two steps snaps to the nearest
        ' multiple of InternalTimeBase and an exact half goes to the even step. Minutes and
        ' seconds are folded into milliseconds first, e.g. 1 min 2 s 500 ms is 62500 ms.
        ConvertTime = Math.Round((MS + 1000 * (Sec + (Min * 60))) / InternalTimeBase)
    End Function

    ''' <summary>
    ''' Wandelt einen Integer Wert in einen Zeitwert um und schickt ein Integer-Array mit Minuten, Sekunden und Millisekunden zurück.
    ''' </summary>
    ''' <param name="Time">Interner Zeitintervall</param>
    ''' <returns>Integer-Array</returns>
    Friend Function ConvertTime(ByVal Time As Integer) As Integer()
        Dim Buffer(2) As Integer

        ' Überprüfung ob maximale Zeit überschritten wird maximale Zeit von 65535 * Internaltimebase entspricht
        If Time > 65535 Then
            ' Caps the time at 65535, the largest value the two-byte format from IntToBytes can
            ' hold.
            Time = 65535
        End If
        ' Ermittlung der Minuten,Sekunden und MS 
        Buffer(0) = (Time * InternalTimeBase) \ 60000
        Buffer(1) = ((Time * InternalTimeBase) - (Buffer(0) * 60000)) \ 1000
        ' Whatever is left after the whole minutes and seconds is the millisecond part, e.g.
        ' 125250 ms gives 2 min, 5 s, 250 ms.
        Buffer(2) = (Time * InternalTimeBase) - (Buffer(1) * 1000) - (Buffer(0) * 60000)
        ConvertTime = Buffer
    End Function
    ''' <summary>
    ''' Wandelt zwei Bytes in einen Integer Wert um
    ''' Little Endian
    ''' </summary>
    ''' <param name="Low">Low Byte</param>
    ''' <param name="High">High Byte</param>
    ''' <returns>Integer Wert</returns>
    Friend Function BytesToInt(ByVal Low As Byte, ByVal High As Byte) As Integer
        BytesToInt = High
        ' High * 256 + Low, e.g. Low = &H34 and High = &H12 give &H1234 = 4660.
        BytesToInt <<= 8
        BytesToInt += Low
    End Function


    ''' <summary>
    ''' Wandelt einen Integer-Wert in zwei Bytes um
    ''' little Endian
    ''' </summary>
    ''' <param name="number">Integer Wert</param>
    ''' <returns>Byte-Array mit zwei Elementen 0=Low Byte 1 = High Byte</returns>
    Friend Function IntToBytes(ByVal number As Integer) As Byte()
        Dim bufferArray(1) As Byte
        Dim int As Integer = number And 255
        bufferArray(0) = (int)
        ' Expects values from 0 to 65535 so that the high part fits into one byte.
        bufferArray(1) = (number >> 8)
        Return bufferArray
    End Function


    ''' <summary>
    ''' Wandelt 8 Bytes in ein Long-Wert um.
    ''' </summary>
    ''' <returns>Long-Wert aus dem Byte-Array (gewandelt mit 8 Bytes)</returns>
    Friend Function BytesToLong(ByVal Array() As Byte) As Long
        Dim i As Integer

        ' Array(7) is the most significant byte and Array(0) the least. The array needs at least 8
        ' elements.
        For i = 7 To 0 Step -1
            BytesToLong = BytesToLong Xor Array(i)
            ' Leaves the loop before the last shift so the lowest byte is not pushed out. Xor into
            ' the freshly shifted zero bits works like adding the byte.
            If i = 0 Then Exit Function
            BytesToLong <<= 8
        Next
    End Function

    ''' <summary>
    ''' Wandelt einen Text in Bytes-Array um
    ''' </summary>
    ''' <param name="Characters">Zeichenkette</param>
    ''' <returns>Bytes-Array</returns>
    Friend Function StringToBytes(ByVal Characters As String) As Byte()

        ' One element more than the text length for the terminating zero.
        Dim Buffer(Characters.Length) As Byte
        Dim i As Integer
        ' Holt die Buchstaben aus der Zeichenkette und wandelt diese in Byte wert um
        For i = 0 To Characters.Length - 1
            ' Convert.ToByte throws OverflowException for any character whose Asc code does not
            ' fit in a byte.
            Buffer(i) = Convert.ToByte(Asc(Characters.Chars(i)))
        Next
        ' Null als Ende kennzeichen festlegen
        Buffer(Characters.Length) = 0

        StringToBytes = Buffer

    End Function

    ''' <summary>
    ''' Wandelt eine Bytes-Array zurück in einen String
    ''' </summary>
    ''' <param name="Bytearray">Byte-Array</param>
    ''' <returns>String</returns>
    Friend Function BytesToString(ByVal Bytearray() As Byte) As String

        Dim WordArray(Bytearray.Length - 1) As Char
        Dim i As Integer
        ' Reads at most 256 bytes and stops at the first zero. The array must hold a zero or at
        ' least 256 elements.
        For i = 0 To 255
            If Bytearray(i) = 0 Then Exit For
            WordArray(i) = Convert.ToChar(Bytearray(i))
        Next
        BytesToString = Convert.ToString(WordArray)
    End Function

    ''' <summary>
    ''' Prüft ob der Buffer akzeptiert wird
    ''' </summary>
    ''' <param name="buffer">Array mit Parity und Adresswert</param>
    ''' <remarks>True wenn akzeptiert, ansonsten False</remarks>
    Friend Function ParityCheck(ByVal buffer() As Byte) As Boolean
        Dim Parity As Byte = buffer(0)
        Dim i As Integer
        ' Every byte except the last is XORed together. The last byte is the parity sent with the
        ' data.
        For i = 1 To buffer.Length - 2
            ' Ver-XOD Verknüpft den Daten und das Ergebnis aufs Parity-Byte speichert.
            Parity = Parity Xor buffer(i)
        Next

        ' Komplementbildung des Ergebnis vom XOD
        Parity = Not Parity
        ' Überprüfung ob alle Richtig übertragen wurde
        If (Parity = buffer(buffer.Length - 1)) Then
            ParityCheck = True
        Else
            ParityCheck = False
        End If
    End Function

    ''' <summary>
    ''' Gibt den Suchwert zurück
    ''' </summary>
    ''' <param name="Value">Value Wert der gesucht wird</param>
    ''' <param name="Array">Array in dem gesucht wird</param>
    ''' <remarks>-1 wenn kein treffer</remarks>
    Friend Function Search(ByVal Value As Integer, ByVal Array() As Integer) As Integer
        Dim i As Integer
        ' Returns the first match only.
        For i = 0 To Array.Length - 1
            If Array(i) = Value Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Prüft ob das SchrittLänge Richtig ist
    ''' </summary>
    Friend Function CheckTime(ByVal Minutes As Integer, ByVal Seconds As Integer, ByVal Millis As Integer, ByVal Fade As Boolean) As Boolean
        ' Millisecond input must be a whole multiple of InternalTimeBase, so it converts without
        ' rounding.
        If Millis Mod InternalTimeBase Then
            MessageBox.Show(LanguageConverts.GetString("OddMillis"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' CancelEvent tells the caller to abort the current input. Every exit from this check
            ' sets it.
            CancelEvent = True
            Return False
        End If
        ' Überprüfung ob die Zeiteingabe Zu groß ist
        If ((Millis + 1000 * (Seconds + Minutes * 60)) / InternalTimeBase) > 65535 Then
            MessageBox.Show(LanguageConverts.GetString("ToLongTime"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            CancelEvent = True
            Return False
        End If
        ' Überprüfung ob die Zeiteingabe Zu klein ist
        If Fade And Millis = 0 And Seconds = 0 And Minutes = 0 Then
            MessageBox.Show(LanguageConverts.GetString("ToShortTime"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            CancelEvent = True
            Return False
        End If
        CancelEvent = False
        Return True
    End Function

    ''' <summary>
    ''' Prüft ob die SequenceShiftEingabe gültig ist
    ''' </summary>
    ''' <returns>Wenn nicht False(und fehelermeldung)</returns>
    Friend Function CheckSequenceShift(ByVal StartAddress As Integer, ByVal StopAddress As Integer, ByVal Width As Integer) As Boolean
        ' Addresses run from 1 to 512, the channel count of one DMX512 universe.
        If StartAddress < 1 Or StartAddress > StopAddress Then
            MessageBox.Show(LanguageConverts.GetString("WrongStartaddress"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            CancelEvent = True
            Return False
        End If
        If StopAddress < StartAddress Or StopAddress > 512 Then
            MessageBox.Show(LanguageConverts.GetString("WrongStopaddress"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            CancelEvent = True
            Return False
        End If
        If Width > 512 Then
            MessageBox.Show(LanguageConverts.GetString("WrongShiftWidth"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            CancelEvent = True
            Return False
        End If
        ' The shift must fit inside the range, e.g. Start 10 and Stop 20 allow a width up to 10.
        If Width > (StopAddress - StartAddress) Then
            MessageBox.Show(LanguageConverts.GetString("WrongShiftWidth"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            CancelEvent = True
            Return False
        End If
        CancelEvent = False
        Return True
    End Function

    ''' <summary>
    ''' Überprüft ob die Cuelisteninhalte inordnung sind.
    ''' </summary>
    ''' <returns>True wenn alles in ordnung False wenn nicht (und fehelermeldung)</returns>
    Friend Function CheckCuelistValues() As Boolean
        Dim i As Integer
        ' Checks entries 0 to 172 and stops at the first bad time. The message comes from
        ' CheckTime.
        For i = 0 To 172
            If Not CheckTime(ActualCuelist.FadeingTime(i).Minutes, ActualCuelist.FadeingTime(i).Seconds, ActualCuelist.FadeingTime(i).Millis, True) Then
                Return False
            End If
            If Not CheckTime(ActualCuelist.HoldingTime(i).Minutes, ActualCuelist.HoldingTime(i).Seconds, ActualCuelist.HoldingTime(i).Millis, False) Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Überprüft ob die Supercueinhalte inordnung sind.
    ''' </summary>
    ''' <returns>True wenn alles in ordnung False wenn nicht (und fehelermeldung)</returns>
    Friend Function CheckSupercueValues() As Boolean
        Dim i As Integer
        ' Repeat Überprüfung
        For i = 0 To ActualSuperCue.Steps - 1
            If ActualSuperCue.Repeats(i) < 0 Then
                MessageBox.Show(LanguageConverts.GetString("WrongRepeats"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                CancelEvent = True
                Return False
            End If
        Next

        ' Schritte überprüfung Darf nicht über 512 oder unter 0 sein
        If ActualSuperCue.Steps < 0 Or ActualSuperCue.Steps > 512 Then
            MessageBox.Show(LanguageConverts.GetString("WrongSupercueSteps"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            CancelEvent = True
            Return False
        End If
        CancelEvent = False
        Return True
    End Function

    ''' <summary>
    ''' Prüft einen Grid auf Gültigkeit
    ''' </summary>
    ''' <param name="Height">Höhe des Grids</param>
    ''' <param name="length">Länge des Grids</param>
    ''' <remarks>False + Fehlermeldung wenn ungültig</remarks>
    Friend Function CheckChannels(ByVal Height As Integer, ByVal length As Integer) As Boolean

        ' Wenns über 512 nicht weitermachen
        If (Height * length) > 512 Then
            MessageBox.Show(LanguageConverts.GetString("WrongDevices"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Überprüft ob die Rgb Einstellungen von DevicesHealthRGB Gültich sind
    ''' </summary>
    ''' <returns>False + Fehelermeldung wenn Falsch</returns>
    Friend Function CheckRGBSettings() As Boolean
        Dim ChannelCounter As Integer
        Dim ChannelSumm As Integer
        For ChannelCounter = 0 To DeviceMatrixHeight * DeviceMatrixLength - 1
            ' An RGB device takes three channels and any other device takes one, e.g. 100 RGB and
            ' 300 others need 600 channels and are rejected.
            If DeviceRGB(ChannelCounter) Then
                ChannelSumm += 3
            Else
                ChannelSumm += 1
            End If
        Next
        If ChannelSumm > 512 Then
            MessageBox.Show(LanguageConverts.GetString("WrongRGB"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function

End Module
