Imports System.Linq
Imports Xunit.Abstractions

' The transfer menu handlers of MainDialog on the virtual cable (started by CableTests, as there):
' the transfer runs on a worker thread and ends in the form's own message box.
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
