Imports System.Linq

' The windows as their .resx lay them out: the main window with its menus, toolbar and editor
' panels, and every dialog, each shown once under Xvfb.
<CollectionDefinition("Windows", DisableParallelization:=True)>
Public Class WindowsCollection
End Class

<Collection("Windows")>
Public Class WindowTests

    ' Every visible control lies inside its container and clear of its visible siblings; each tab
    ' page is looked at in turn. A scrolling panel (the lamp grid) may hold more than it shows.
    Private Shared Sub AssertLaidOut(ByVal parent As Control)
        Dim shown = parent.Controls.Cast(Of Control)().Where(Function(c) c.Visible).ToList()
        For Each c In shown
            Assert.True(parent.ClientRectangle.Contains(c.Bounds), c.Name & " is cut off in " & parent.Name)
            Dim hit = shown.FirstOrDefault(Function(other) other IsNot c AndAlso other.Bounds.IntersectsWith(c.Bounds))
            Assert.True(hit Is Nothing, c.Name & " overlaps " & hit?.Name)
            If TypeOf c Is TabControl Then
                For Each page As TabPage In CType(c, TabControl).TabPages
                    CType(c, TabControl).SelectedTab = page
                    AssertLaidOut(page)
                Next
            ElseIf TypeOf c Is GroupBox OrElse (TypeOf c Is Panel AndAlso Not CType(c, Panel).AutoScroll) Then
                AssertLaidOut(c)
            End If
        Next
    End Sub

    ' Shows the form while a timer closes any message box that its Load raises: MainDialog takes
    ' the test host's first argument for a project file, RemoteControl finds no controller.
    Private Shared Sub ShowPastMessages(ByVal form As Form)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each open As Form In Application.OpenForms
                                           If open IsNot form AndAlso open.Modal Then open.Close() : Exit For
                                       Next
                                   End Sub
            timer.Start()
            form.Show()
        End Using
    End Sub

    ' The main window opens with its menus, File > New and Open usable at once, the toolbar and
    ' the start panel; each editor then shows its own panel in the place they all share.
    <Fact>
    Public Sub MainDialog_Starts_AndEachEditorShowsItsPanel()
        Using form As New MainDialog
            ShowPastMessages(form)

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
                ShowPastMessages(dialog)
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
