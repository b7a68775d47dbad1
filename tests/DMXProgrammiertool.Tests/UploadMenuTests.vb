Imports System.Linq
Imports Xunit.Abstractions

' The transfer menu handlers of MainDialog on the virtual cable (started by CableTests, as there):
' the transfer runs on a worker thread and ends in the form's own message box (a live job in none).
<Collection("Cable")>
Public Class UploadMenuTests
    Implements IDisposable

    Private ReadOnly cable As CableTests
    Private ReadOnly form As New MainDialog
    Private ReadOnly strings As New Resources.ResourceManager("DMX_Programmiertool.MainDialogStrings", GetType(MainDialog).Assembly)

    Public Sub New(ByVal output As ITestOutputHelper)
        ' Load takes the test host's first argument for a project file and says it is no such file.
        Assert.Equal(strings.GetString("WrongFile"), Answer(AddressOf form.Show))
        ' After Load, which sets the default port.
        cable = New CableTests(output)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        cable.Dispose()
    End Sub

    ' Runs the action and lets the form run until a message box shows; closes it and returns its text.
    Private Function Answer(ByVal action As Action) As String
        Return Messages(action, count:=1).FirstOrDefault()
    End Function

    ' Runs a live job (it ends in no message box) and lets the form run until the wait ends; the
    ' boxes that showed meanwhile, closed.
    Private Function Live(ByVal action As Action) As List(Of String)
        Return Messages(Sub()
                            action()
                            RunUntil(Function() form.ListViewCue.Enabled, 30)
                        End Sub)
    End Function

    ' Preview sends the cue being edited live: slot 0, then its levels.
    <Fact>
    Public Sub Preview_SendsTheEditedCueLive()
        form.MenuItemCue.PerformClick()
        ActualCue.Data(0) = 150
        ActualCue.Data(1) = 60

        Assert.Empty(Live(AddressOf form.ButtonPreview.PerformClick))

        Assert.True(cable.cable.Logged("slot 0 = &H00 (a preview: 96 3C 00 "), "No preview frame.")
    End Sub

    ' Remote config sends the chosen file: its first byte is the slot, its other bytes follow.
    <Fact>
    Public Sub RemoteConfig_SendsTheChosenFile()
        ' Mono's dialog, answered while it lists a large folder, hangs: the file gets a folder of its own.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Dim config As String = IO.Path.Combine(folder, "config.bin")
        IO.File.WriteAllBytes(config, {7, 150, 60})
        ' Mono's dialog, opened on a folder that is missing, takes no file.
        FolderName = folder

        Assert.Empty(Live(Sub() AnsweringInTurn(GetType(MainDialog), AddressOf form.MenuItemRemoteConfig.PerformClick, {FileChosen(form.SaveFileDialog, form.OpenFileDialog, config)})))

        IO.Directory.Delete(folder, True)
        Assert.True(cable.cable.Logged("RemoteConfig [3F 07 02 00 96 3C 6F]: takes 2 config bytes after slot 0 = &H07"), "No config frame.")
    End Sub

    ' Remote control plays the element of the open editor: the cue just uploaded under its number.
    <Fact>
    Public Sub RemoteControl_PlaysTheUploadedCurrentCue()
        Valuechanged = New ClipboardsValues
        form.MenuItemCue.PerformClick()
        ClickRow(form.ListViewCue, 4)
        ActualCue.Data(0) = 150
        ActualCue.Data(1) = 60
        Assert.Equal(strings.GetString("FinishUL"), Answer(AddressOf form.MenuItemULActualCue.PerformClick))

        Assert.Empty(Live(AddressOf form.MenuItemRemoteControl.PerformClick))

        Assert.True(cable.cable.Logged("RemoteCue no. 5 [20 04 00 DB]: plays cue no. 5 (2 channels above 0)"), "The cue is not played.")
    End Sub

    ' The working copy goes out with the table that its shift builds (ProfMode off), comes back
    ' through the sequence download, and the rebuilt list shows it active.
    <Fact>
    Public Sub ActualSequence_UploadedAndDownloadedThroughTheMenu_ComesBackWithItsTable()
        ActualSequence = New Sequence
        ActualSequence.CueNumber = 9
        ActualSequence.Shift_1.ShiftStartAddress = 2
        ActualSequence.Shift_1.ShiftStopAddress = 6
        ActualSequence.Shift_1.ShiftWidth = 2
        SequenceNumber = 4
        Assert.Equal(strings.GetString("FinishUL"), Answer(AddressOf form.MenuItemULActualSequence.PerformClick))
        SequenceArray(4) = New Sequence
        Valuechanged.All = False

        Assert.Equal(strings.GetString("FinishDL"), Answer(AddressOf form.MenuItemDLSequences.PerformClick))

        Assert.Equal(New Short() {0, 1, 4, 5, 6, -1, -1, 7}, CType(SequenceArray(4).Table, Short()).Take(8))
        Assert.Equal(9, CInt(SequenceArray(4).CueNumber))
        Assert.Equal(Drawing.Color.Black, form.ListViewSequence.Items(4).ForeColor)
    End Sub

    ' COM8 has no cable: the upload ends in the error message and the form takes input again.
    <Fact>
    Public Sub UploadAll_WithoutDevice_EndsInErrorDL()
        GlobalVariables.Port = 8

        Assert.Equal(strings.GetString("ErrorDL"), Answer(AddressOf form.MenuItemULAll.PerformClick))

        Assert.True(form.ListViewCue.Enabled)
    End Sub

End Class
