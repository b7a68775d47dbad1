Imports System.Diagnostics
Imports System.IO
Imports Xunit.Abstractions

' The virtual cable of the transfer tests: a socat pty pair (the link COM<port> in the test host's
' folder) and the device stand-in in the given mode on its other end. Dispose stops both and
' writes what they printed to the test's output. The test host needs the LD_PRELOAD shim
' stubs/ptyshim.c (the project's runsettings loads it). Delay: seconds before the stand-in starts,
' as a device that is switched on late.
<CollectionDefinition("Cable", DisableParallelization:=True)>
Public Class CableCollection
End Class

Public Class Cable
    Implements IDisposable

    Private ReadOnly output As ITestOutputHelper
    Private ReadOnly log As New Text.StringBuilder
    Private ReadOnly link As String
    Private ReadOnly socat, device As Process

    Public Sub New(ByVal output As ITestOutputHelper, ByVal port As Integer, ByVal mode As String, Optional ByVal delay As Integer = 0)
        Me.output = output
        link = "COM" & port
        Assert.True(File.ReadAllText("/proc/self/maps").Contains("libptyshim.so"), "The test host runs without the LD_PRELOAD shim (stubs/ptyshim.c).")
        socat = Start("socat", "pty,rawer,link=" & link & " pty,rawer,link=" & link & "-device")
        Waited(Function() File.Exists(link) And File.Exists(link & "-device"))
        device = Start("sh", "-c 'sleep " & delay & "; exec mono """ & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DeviceStandIn.exe") & """ " & link & "-device " & mode & "'")
    End Sub

    Private Function Start(ByVal program As String, ByVal arguments As String) As Process
        Dim info As New ProcessStartInfo(program, arguments)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        info.RedirectStandardError = True
        info.EnvironmentVariables.Remove("LD_PRELOAD")
        Dim started As Process = Process.Start(info)
        AddHandler started.OutputDataReceived, AddressOf Collect
        AddHandler started.ErrorDataReceived, AddressOf Collect
        started.BeginOutputReadLine()
        started.BeginErrorReadLine()
        Return started
    End Function

    Private Sub Collect(ByVal sender As Object, ByVal e As DataReceivedEventArgs)
        SyncLock log
            If e.Data IsNot Nothing Then log.AppendLine(e.Data)
        End SyncLock
    End Sub

    ' Whether Done holds within 5 s.
    Private Shared Function Waited(ByVal done As Func(Of Boolean)) As Boolean
        For i = 1 To 50
            If done() Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    ' Whether the stand-in's log shows Text within 5 s.
    Public Function Logged(ByVal text As String) As Boolean
        Return Waited(Function()
                          SyncLock log
                              Return log.ToString().Contains(text)
                          End SyncLock
                      End Function)
    End Function

    ' Runs Entry on a worker thread as MainDialog's StartThread does, until it ends.
    Public Sub Run(ByVal entry As Threading.ThreadStart, ByVal seconds As Integer)
        Dim worker As New Threading.Thread(entry)
        worker.IsBackground = True
        worker.Start()
        Assert.True(worker.Join(seconds * 1000), "The transfer hangs.")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each started In {device, socat}
            If Not started.HasExited Then started.Kill()
            started.WaitForExit(5000)
        Next
        ' Killed, socat leaves its links behind.
        File.Delete(link)
        File.Delete(link & "-device")
        SyncLock log
            output.WriteLine(log.ToString())
        End SyncLock
    End Sub

End Class
