' Replacement for the third-party serial class Rs232 that RS232Communication uses (the original is
' not part of this source). Only the members the programs call; the work is handed to
' System.IO.Ports.SerialPort on the port "COM" & Port.
Imports System.IO.Ports

Friend Class Rs232
    Enum DataStopBit
        StopBit_1 = 1
        StopBit_2 = 2
    End Enum
    Enum DataParity
        Parity_None = 0
        Parity_Odd = 1
        Parity_Even = 2
    End Enum

    Private moPort As SerialPort
    Private mabtRead() As Byte = New Byte() {}
    Friend UseXonXoff As Boolean
    Friend Port As Integer = 1
    Friend BaudRate As Integer = 9600
    Friend DataBit As Integer = 8
    Friend StopBit As DataStopBit = DataStopBit.StopBit_1
    Friend Parity As DataParity = DataParity.Parity_Even
    ''' <summary>Milliseconds that Read waits for all of its bytes.</summary>
    Friend Timeout As Integer = 1000

    Public Sub Open()
        moPort = New SerialPort("COM" & Port, BaudRate, CType(Parity, IO.Ports.Parity), DataBit, CType(StopBit, StopBits))
        moPort.Handshake = IIf(UseXonXoff, Handshake.XOnXOff, Handshake.None)
        moPort.ReadTimeout = Timeout
        moPort.Open()
    End Sub

    Public Sub Close()
        If Not moPort Is Nothing Then moPort.Close()
    End Sub

    Public ReadOnly Property IsOpen() As Boolean
        Get
            Return Not moPort Is Nothing AndAlso moPort.IsOpen
        End Get
    End Property

    Public WriteOnly Property Rts() As Boolean
        Set(ByVal Value As Boolean)
            moPort.RtsEnable = Value
        End Set
    End Property

    Public WriteOnly Property Dtr() As Boolean
        Set(ByVal Value As Boolean)
            moPort.DtrEnable = Value
        End Set
    End Property

    Public Sub SetBreak()
        moPort.BreakState = True
    End Sub

    Public Sub ClearBreak()
        moPort.BreakState = False
    End Sub

    Public Sub ClearInputBuffer()
        moPort.DiscardInBuffer()
    End Sub

    ''' <summary>
    ''' Waits until Bytes bytes came in or Timeout ran out; InputStream then holds Bytes bytes, those
    ''' that did not come 0, and the count of those read is returned (0 when nothing came).
    ''' </summary>
    Public Function Read(ByVal Bytes As Integer) As Integer
        Dim buffer(Bytes - 1) As Byte, count As Integer
        Dim deadline As Date = Now.AddMilliseconds(Timeout)
        Try
            Do While count < Bytes And Now < deadline
                moPort.ReadTimeout = Math.Max(1, CInt((deadline - Now).TotalMilliseconds))
                count += moPort.Read(buffer, count, Bytes - count)
            Loop
        Catch ex As TimeoutException
        End Try
        mabtRead = buffer
        Return count
    End Function

    Public ReadOnly Property InputStream() As Byte()
        Get
            Return mabtRead
        End Get
    End Property

    Public Function Write(ByVal Buffer() As Byte) As Boolean
        Try
            moPort.Write(Buffer, 0, Buffer.Length)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
