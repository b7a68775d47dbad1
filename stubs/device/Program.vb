' The device stand-in (not part of the programs): plays the controller at the other end of the
' virtual cable, a socat pty pair (stubs/cable.sh starts both). It keeps in memory what the
' program writes and answers reads from it, and prints one line per frame received and sent.
' Usage: mono DeviceStandIn.exe <pty path> [dmx|obtavex]     (dmx is the default)
Module Program

    Function Main(ByVal args() As String) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: mono DeviceStandIn.exe <pty path> [dmx|obtavex]")
            Return 2
        End If
        Dim mode As String = If(args.Length > 1, args(1).ToLowerInvariant(), "dmx")
        Dim device As Controller
        Select Case mode
            Case "dmx"
                device = New DmxController()
            Case "obtavex"
                device = New ObtaVexController()
            Case Else
                Console.Error.WriteLine("unknown mode: " & mode & " (dmx or obtavex)")
                Return 2
        End Select
        Dim cable As Link
        Try
            cable = New Link(args(0))
        Catch ex As IOException
            Console.Error.WriteLine("cannot open " & args(0) & ": " & ex.Message)
            Return 1
        End Try
        device.Run(cable)
        Return 0
    End Function

End Module
