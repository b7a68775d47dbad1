' Part of the device stand-in: its end of the virtual cable, opened as plain FileStreams (socat
' has put the pty in raw mode). A reader thread queues the bytes that come in, so that the
' controller can wait for the next byte with a timeout.
Imports System.Collections.Concurrent
Imports System.Threading

Class Link
    Private ReadOnly input As FileStream
    Private ReadOnly output As FileStream
    Private ReadOnly received As New BlockingCollection(Of Byte)

    Sub New(ByVal path As String)
        input = New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        output = New FileStream(path, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Dim reader As New Thread(AddressOf ReadLoop)
        reader.IsBackground = True
        reader.Start()
    End Sub

    Private Sub ReadLoop()
        Dim buffer(4095) As Byte, count As Integer
        Try
            Do
                count = input.Read(buffer, 0, buffer.Length)
                If count <= 0 Then Exit Do
                For i As Integer = 0 To count - 1
                    received.Add(buffer(i))
                Next
            Loop
        Catch ex As IOException
            ' The pty answers EIO once socat is gone.
        End Try
        received.CompleteAdding()
    End Sub

    ''' <summary>The next byte, or -1 when none came within Timeout milliseconds.</summary>
    Function ReadByte(ByVal timeout As Integer) As Integer
        Dim value As Byte
        If received.TryTake(value, timeout) Then Return value
        If received.IsCompleted Then Throw New EndOfStreamException("The cable is gone.")
        Return -1
    End Function

    Sub Write(ByVal frame() As Byte)
        output.Write(frame, 0, frame.Length)
        output.Flush()
    End Sub
End Class
