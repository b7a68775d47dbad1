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

            Assert.Equal({"&File", "&Modify", "&Transfer", "&Options", "&Help"}, form.Menu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text))
            Assert.True(form.MenuItemNew.Enabled And form.MenuItemOpenFile.Enabled)
            Assert.True(form.ToolBarButtonNew.Visible And form.ToolBarButtonOpen.Visible)
            Assert.True(form.ToolBar.Visible And form.StatusBar.Visible And form.PanelNew.Visible And form.ListViewCue.Visible)
            AssertLaidOut(form)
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

    ' Each dialog opens laid out and closes; MatrixDialog's channel items are the counts its OK
    ' reads by index.
    <Fact>
    Public Sub EveryDialog_OpensLaidOutAndCloses()
        ' MappingTable refuses to close on a mapping that leaves out a channel.
        MappingFile_1 = Enumerable.Range(0, 96).ToArray()
        MappingFile_2 = Enumerable.Range(0, 96).ToArray()
        For Each dialog As Form In {New MatrixDialog, New MappingTable, New DefaultSettings, New RGBSettings,
                                    New Simulation, New CLTimeSettings, New SQTimeSettings, New RemoteControl}
            Using dialog
                Messages(AddressOf dialog.Show)
                Assert.True(dialog.Visible, dialog.Name)
                AssertLaidOut(dialog)
                dialog.Close()
            End Using
        Next

        Dim channels As Integer = GlobalVariables.Channels, timeBase As Integer = GlobalVariables.TimeBase
        Using matrix As New MatrixDialog
            matrix.Show()
            Assert.Equal({"48", "72", "96"}, matrix.ComboBoxMaxChannels.Items.Cast(Of String)())
            InitFolder = IO.Path.GetTempPath()
            matrix.TextBoxFilename.Text = "ObtaVexWindowTest"
            matrix.ComboBoxMaxChannels.SelectedIndex = 2
            matrix.ButtonOK.PerformClick()
            Assert.Equal(96, GlobalVariables.Channels)
            IO.Directory.Delete(FolderName)
        End Using
        GlobalVariables.Channels = channels
        GlobalVariables.TimeBase = timeBase
    End Sub

End Class
