Imports System.Linq

' The windows as their .resx lay them out: the main window with its menus, toolbar and editor
' panels, and every dialog, each shown once under Xvfb.
<Collection("Windows")>
Public Class WindowTests

    ' The main window opens with its menus, File > New and Open usable at once, the toolbar and
    ' the start panel; each editor then shows its own panel in the place they all share.
    <Fact>
    Public Sub MainDialog_Starts_AndEachEditorShowsItsPanel()
        Using form As New MainDialog
            Messages(AddressOf form.Show)

            Assert.Equal({"&File", "&Edit", "&Transfer", "&Options", "&Help"}, form.Menu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text))
            Assert.True(form.MenuItemNew.Enabled And form.MenuItemOpenFile.Enabled)
            Assert.True(form.ToolBar.Visible And form.StatusBar.Visible And form.PanelNew.Visible)
            For Each editor In {(form.MenuItemCue, form.PanelCue), (form.MenuItemCuelist, form.PanelCueList),
                                (form.MenuItemSequence, form.PanelSequence), (form.MenuItemSupercue, form.PanelSuperCue)}
                ' No unsaved changes, so no question stops the switch.
                Valuechanged = New ClipboardsValues
                editor.Item1.PerformClick()
                Assert.True(editor.Item2.Visible, editor.Item2.Name)
                Assert.False(form.PanelNew.Visible)
                Assert.Equal(form.PanelNew.Bounds, editor.Item2.Bounds)
                AssertLaidOut(editor.Item2)
            Next
        End Using
    End Sub

    ' Each dialog opens laid out and closes; the settings' port and baud rate items are numbers
    ' that its OK takes.
    <Fact>
    Public Sub EveryDialog_OpensLaidOutAndCloses()
        ' MappingTable refuses to close on a mapping that leaves out a channel.
        Mapping = Enumerable.Range(0, 512).ToArray()
        For Each dialog As Form In {New MatrixDialog, New MappingTable, New DefaultSettings, New RGBSettings,
                                    New Simulation, New SequenceTable, New SequenceExtraShifts}
            Using dialog
                dialog.Show()
                Assert.True(dialog.Visible, dialog.Name)
                AssertLaidOut(dialog)
                dialog.Close()
            End Using
        Next

        Dim port As Integer = GlobalVariables.Port, baud As Integer = GlobalVariables.BaudRate
        Using settings As New DefaultSettings
            settings.Show()
            settings.ComboBoxPort.SelectedIndex = settings.ComboBoxPort.Items.Count - 1
            settings.ComboBoxBaudRate.SelectedIndex = settings.ComboBoxBaudRate.Items.Count - 1
            settings.ButtonOK.PerformClick()
            Assert.Equal(4, GlobalVariables.Port)
            Assert.Equal(115200, GlobalVariables.BaudRate)
        End Using
        GlobalVariables.Port = port
        GlobalVariables.BaudRate = baud
    End Sub

End Class
