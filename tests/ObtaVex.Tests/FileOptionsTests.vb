Imports System.IO
Imports System.Linq

' The File, Options and Help jobs through MainDialog's menus, as a user runs them: each window that
' opens over the main window is answered by the test (a timer finds it on top). Projects go to a
' temporary folder; the lamp grid is 4 by 2 mono lamps (lamp n shows channel n) unless a test makes
' a new one.
<Collection("Windows")>
Public Class FileOptionsTests
    Implements IDisposable

    Private ReadOnly main As New MainDialog
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly texts As New List(Of String)
    Private ReadOnly settingsFile As String = Path.GetDirectoryName(GetType(MainDialog).Assembly.Location) & "\Settings.xml"

    Public Sub New()
        Directory.CreateDirectory(folder)
        DeviceMatrixLength = 4
        DeviceMatrixHeight = 2
        TimeBase = 25
        ' A check that failed in another test leaves it set, and the close prompt would not come.
        CancelEvent = False
        ' Load takes the test host's first argument for a project file and says it is no such file.
        Answering(AddressOf main.Show, Box(DialogResult.OK))
        texts.Clear()
        Valuechanged = New ClipboardsValues
        InitFolder = folder & "\"
        FolderName = folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
        Directory.Delete(folder, True)
        File.Delete(settingsFile)
        DeviceMatrixLength = 16
        DeviceMatrixHeight = 1
        Array.Clear(DeviceRGB, 0, DeviceRGB.Length)
        Channels = 48
        TimeBase = 25
        DeviceSize = 25
        Absolute = True
        Warning = True
        Port = 1
        BaudRate = 38400
    End Sub

    Private Shared Function Text(ByVal table As String, ByVal key As String) As String
        Return New Resources.ResourceManager("ObtaVex." & table, GetType(MainDialog).Assembly).GetString(key)
    End Function

    ' The windows that come on top of the main windows meanwhile, each taken by the next answer.
    Private Sub Answering(ByVal action As Action, ByVal ParamArray answers() As Action(Of Form))
        AnsweringInTurn(GetType(MainDialog), action, answers)
    End Sub

    ' A message box: its text is kept in texts, the button given closes it.
    Private Function Box(ByVal button As DialogResult) As Action(Of Form)
        Return Sub(shown)
                   texts.Add(MessageText(shown))
                   shown.DialogResult = button
               End Sub
    End Function

    ' The main window's file dialog: the name (in the project folder) typed in, then Save or Open.
    Private Function Choose(ByVal name As String) As Action(Of Form)
        Return FileChosen(main.SaveFileDialog, main.OpenFileDialog, Path.Combine(folder, name))
    End Function

    ' The matrix dialog set to these lamps across and down, the channel item (0 = 48, 1 = 72,
    ' 2 = 96), all RGB or all mono lamps, and the project folder "show".
    Private Function Matrix(ByVal across As Integer, ByVal down As Integer, ByVal channelItem As Integer,
                            Optional ByVal rgb As Boolean = False, Optional ByVal mono As Boolean = False) As Action(Of Form)
        Return Sub(shown)
                   Dim dialog = CType(shown, MatrixDialog)
                   dialog.NumericUpDownHorDevices.Value = across
                   dialog.NumericUpDownVerDevices.Value = down
                   dialog.CheckBoxRGB.Checked = rgb
                   dialog.CheckBoxMonochrome.Checked = mono
                   dialog.ComboBoxMaxChannels.SelectedIndex = channelItem
                   dialog.TextBoxFilename.Text = "show"
                   dialog.BeginInvoke(New Action(AddressOf dialog.ButtonOK.PerformClick))
               End Sub
    End Function

    ' File > New: 4 RGB lamps across on 96 channels give 8 rows and the 96-channel time base; the
    ' project folder is made, and no lamp of the old grid is left.
    <Fact>
    Public Sub New_TakesGridChannelsAndFolderFromTheMatrixDialog()
        Answering(AddressOf main.MenuItemNew.PerformClick, Matrix(4, 1, 2, rgb:=True))

        Assert.Equal({4, 8, 96, 50}, {DeviceMatrixLength, DeviceMatrixHeight, Channels, TimeBase})
        Assert.True(DeviceRGB.Take(32).All(Function(rgb) rgb))
        Assert.Equal(32, main.PanelDevice.Controls.Count)
        Assert.True(Directory.Exists(Path.Combine(folder, "show")))
        Assert.Equal(InitFolder & "show", FolderName)
    End Sub

    ' Mono lamps take one channel: 16 across on 72 channels give 4 rows. Lamps entered by hand
    ' beyond the channels are refused and the project stays as it is.
    <Fact>
    Public Sub New_DerivesMonoRowsAndRefusesTooManyLamps()
        Answering(AddressOf main.MenuItemNew.PerformClick, Matrix(16, 1, 1, mono:=True))
        Assert.Equal({16, 4, 72, 40}, {DeviceMatrixLength, DeviceMatrixHeight, Channels, TimeBase})

        Answering(AddressOf main.MenuItemNew.PerformClick, Matrix(10, 5, 0), Box(DialogResult.OK))

        Assert.Equal(Text("ConvertsStrings", "WrongDevices"), texts.Single())
        Assert.Equal({16, 4}, {DeviceMatrixLength, DeviceMatrixHeight})
        Assert.Equal(64, main.PanelDevice.Controls.Count)
    End Sub

    ' File > Save writes the project; File > Open brings back its active elements, both mappings,
    ' grid, channels and RGB lamps, and no lamp of the larger grid shown before stays. The editors
    ' start at element 1 with its working copy.
    <Fact>
    Public Sub SaveThenOpen_BringsTheProjectBack()
        DeviceRGB(1) = True
        Channels = 72
        CueArray(3).Active = True
        CueArray(3).Name = "red"
        CueArray(3)(2) = 200
        CueListArray(2).Active = True
        CueListArray(2).Steps = 4
        SequenceArray(5).Active = True
        SequenceArray(5).CueNumber = 3
        SuperCueArray(1).Active = True
        SuperCueArray(1).Steps = 2
        MappingFile_1(0) = 1
        MappingFile_1(1) = 0
        MappingFile_2(2) = 3
        MappingFile_2(3) = 2
        Answering(AddressOf main.MenuItemSave.PerformClick, Choose("show.lvs"))
        Answering(AddressOf main.MenuItemNew.PerformClick, Matrix(16, 1, 2, mono:=True))
        CueNumber = 3

        Answering(AddressOf main.MenuItemOpenFile.PerformClick, Choose("show.lvs"))

        Assert.Equal({4, 2, 8, 72}, {DeviceMatrixLength, DeviceMatrixHeight, main.PanelDevice.Controls.Count, Channels})
        Assert.Equal({False, True, False}, DeviceRGB.Take(3))
        Assert.Equal({1, 0, 2, 3}, MappingFile_1.Take(4))
        Assert.Equal({0, 1, 3, 2}, MappingFile_2.Take(4))
        Assert.Equal({"red", 200, 4, 3, 2}, {CueArray(3).Name, CInt(CueArray(3)(2)), CueListArray(2).Steps, SequenceArray(5).CueNumber, SuperCueArray(1).Steps})
        Assert.Equal(Drawing.Color.Black, main.ListViewCue.Items(3).ForeColor)
        Assert.Equal(Drawing.Color.Black, main.ListViewSuperCue.Items(1).ForeColor)
        Assert.Equal(Text("MainDialogStrings", "Titel") & " - show.lvs", main.Text)
        Assert.Equal({0, "free"}, {CueNumber, ActualCue.Name})
    End Sub

    ' A project given on the command line opens at start. The test host's first argument ("--port")
    ' stands for it: the saved project is copied under that name into the working folder.
    <Fact>
    Public Sub ProjectOnTheCommandLine_OpensAtStart()
        Dim argument = Environment.GetCommandLineArgs()(1)
        Assert.Equal(argument, Path.GetFileName(argument))
        CueArray(6).Active = True
        CueArray(6).Name = "six"
        Try
            Answering(AddressOf main.MenuItemSave.PerformClick, Choose("start.lvs"))
            File.Copy(Path.Combine(folder, "start.lvs"), argument)
            CueArray(6) = New Cue
            DeviceMatrixLength = 16

            Using started As New MainDialog
                Answering(AddressOf started.Show)

                Assert.Equal({"six", 4, 8}, {CueArray(6).Name, DeviceMatrixLength, started.PanelDevice.Controls.Count})
                Assert.Equal(Text("MainDialogStrings", "Titel") & " - " & argument, started.Text)
            End Using
        Finally
            File.Delete(argument)
        End Try
    End Sub

    ' File > Save as and Load of one cue, cue list, sequence and supercue, each from its editor: the
    ' saved element comes back into the element chosen, which was in use (so Load asks first).
    <Fact>
    Public Sub SaveAsAndLoad_OfEachElement()
        ActualCue.Name = "cue"
        ActualCuelist.Name = "cuelist"
        ActualSequence.Name = "sequence"
        ActualSuperCue.Name = "supercue"
        Dim kinds = {(main.MenuItemCue, main.MenuItemSaveCue, main.MenuItemLoadCue, "x.cue"),
                     (main.MenuItemCuelist, main.MenuItemSaveCueList, main.MenuItemLoadCueList, "x.vcl"),
                     (main.MenuItemSequence, main.MenuItemSaveSequence, main.MenuItemLoadSequence, "x.vsq"),
                     (main.MenuItemSupercue, main.MenuItemSaveSuperCue, main.MenuItemLoadSuperCue, "x.vsc")}
        For Each kind In kinds
            Valuechanged = New ClipboardsValues
            kind.Item1.PerformClick()
            Answering(AddressOf kind.Item2.PerformClick, Choose(kind.Item4))
        Next
        CueNumber = 7
        CueListNumber = 7
        SequenceNumber = 7
        SuperCueNumber = 1
        CueArray(7).Active = True
        CueListArray(7).Active = True
        SequenceArray(7).Active = True
        SuperCueArray(1).Active = True

        For Each kind In kinds
            Valuechanged = New ClipboardsValues
            kind.Item1.PerformClick()
            Answering(AddressOf kind.Item3.PerformClick, Box(DialogResult.Yes), Choose(kind.Item4))
        Next

        Assert.Equal({"cue", "cuelist", "sequence", "supercue"}, {CueArray(7).Name, CueListArray(7).Name, SequenceArray(7).Name, SuperCueArray(1).Name})
        Assert.Equal("supercue", main.ListViewSuperCue.Items(1).SubItems(1).Text)
    End Sub

    ' A cue file of another version is refused and closed again, so it can be written over; one
    ' that holds another program's object is refused without making that object.
    <Fact>
    Public Sub LoadOfAWrongFile_RefusesAndClosesIt()
        Dim wrong = Path.Combine(folder, "wrong.cue")
        File.WriteAllBytes(wrong, BitConverter.GetBytes(3))
        main.MenuItemCue.PerformClick()
        Answering(AddressOf main.MenuItemLoadCue.PerformClick, Choose("wrong.cue"), Box(DialogResult.OK))

        Assert.Equal(Text("MainDialogStrings", "WrongFile"), texts.Single())
        Using stream As New FileStream(wrong, FileMode.Create)
            stream.Write(BitConverter.GetBytes(2), 0, 4)
            Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(stream, New Foreign)
        End Using
        Answering(AddressOf main.MenuItemLoadCue.PerformClick, Choose("wrong.cue"), Box(DialogResult.OK))
        Assert.Equal(2, texts.Count)
        Assert.False(Foreign.Built)
    End Sub

    ' File > Exit asks about a changed project: Cancel keeps the window; Yes saves it, then closes.
    <Fact>
    Public Sub Exit_AsksAboutAChangedProject()
        Valuechanged.All = True
        Answering(AddressOf main.MenuItemExit.PerformClick, Box(DialogResult.Cancel))
        Assert.True(main.Visible)

        Answering(AddressOf main.MenuItemExit.PerformClick, Box(DialogResult.Yes), Choose("exit.lvs"))

        Assert.Equal(Text("MainDialogStrings", "Exit"), texts(1))
        Assert.True(File.Exists(Path.Combine(folder, "exit.lvs")))
        Assert.False(main.Visible)
    End Sub

    ' Closing writes Settings.xml beside the program; the next start reads it back.
    <Fact>
    Public Sub Settings_WrittenOnClose_ReadAtNextStart()
        Port = 3
        BaudRate = 57600
        Absolute = False
        Warning = False
        DeviceSize = 35
        main.Close()
        Port = 1
        BaudRate = 38400
        Absolute = True
        Warning = True
        DeviceSize = 25
        FolderName = Nothing

        Using started As New MainDialog
            Answering(AddressOf started.Show, Box(DialogResult.OK))

            Assert.Equal({3, 57600, 35}, {Port, BaudRate, DeviceSize})
            Assert.False(Absolute Or Warning)
            Assert.Equal(folder, FolderName)
            Assert.Equal(35, started.PanelDevice.Controls(0).Width)
            Assert.Equal(100, started.NumericUpDownRed.Maximum)
        End Using
    End Sub

    ' Options > Settings turns the faders to percent and the warnings off; Transfer > RS232
    ' settings opens on its own tab and takes port and baud rate.
    <Fact>
    Public Sub SettingsAndRS232_TakeTheirValues()
        Answering(AddressOf main.MenuItemSettings.PerformClick,
                  Sub(shown)
                      Dim settings = CType(shown, DefaultSettings)
                      settings.RadioButtonRel.Checked = True
                      settings.CheckBoxWarnings.Checked = True
                      settings.ButtonOK.PerformClick()
                  End Sub)
        Assert.False(Absolute Or Warning)
        Assert.Equal(100, main.NumericUpDownMonochrome.Maximum)

        Dim tab As TabPage = Nothing
        Answering(AddressOf main.MenuItemRS232.PerformClick,
                  Sub(shown)
                      Dim settings = CType(shown, DefaultSettings)
                      tab = settings.TabControl1.SelectedTab
                      settings.ComboBoxPort.SelectedIndex = 2
                      settings.ComboBoxBaudRate.SelectedIndex = settings.ComboBoxBaudRate.Items.IndexOf("57600")
                      settings.ButtonOK.PerformClick()
                  End Sub)
        Assert.Equal("TabPageRS232", tab.Name)
        Assert.Equal({3, 57600}, {Port, BaudRate})
    End Sub

    ' Options > Address mapping, table 2 chosen: its first two channels swapped, table 1 kept,
    ' also when table 2 is clicked again.
    <Fact>
    Public Sub AddressMapping_EditsTheTableChosen()
        Answering(AddressOf main.MenuItemAddressMapping.PerformClick,
                  Sub(shown)
                      Dim table = CType(shown, MappingTable)
                      table.CheckBoxDublicate.Checked = False
                      table.RadioButtonFile2.PerformClick()
                      table.ListViewMapping.Items(0).Selected = True
                      table.ButtonUp.PerformClick()
                      table.ListViewMapping.Items(0).Selected = False
                      table.ListViewMapping.Items(1).Selected = True
                      table.ButtonDown.PerformClick()
                      table.RadioButtonFile2.PerformClick()
                      table.ButtonClose.PerformClick()
                  End Sub)

        Assert.Equal({1, 0, 2}, MappingFile_2.Take(3))
        Assert.Equal({0, 1, 2}, MappingFile_1.Take(3))
    End Sub

    ' A typed channel must lie in 1 to 96, an emptied one is undone; a table that leaves out a
    ' channel does not close.
    <Fact>
    Public Sub AddressMapping_RefusesChannelsOutOfRangeAndMissing()
        Dim typed As LabelEditEventArgs = Nothing
        Answering(AddressOf main.MenuItemAddressMapping.PerformClick,
                  Sub(shown)
                      Dim table = CType(shown, MappingTable)
                      Dim edit = Sub(label As String)
                                     typed = New LabelEditEventArgs(0, label)
                                     Raise(table.ListViewMapping, "OnAfterLabelEdit", typed)
                                 End Sub
                      Try
                          Answering(Sub() edit("97"), Box(DialogResult.OK))
                          Assert.True(typed.CancelEdit)
                          edit("96")
                          Assert.False(typed.CancelEdit)
                          edit("")
                          Assert.True(typed.CancelEdit)
                          Answering(AddressOf table.ButtonClose.PerformClick, Box(DialogResult.OK))
                          Assert.False(table.IsDisposed)
                      Finally
                          table.ButtonReset.PerformClick()
                      End Try
                      table.ButtonClose.PerformClick()
                  End Sub)

        Assert.Equal({Text("MappingStrings", "CheckChannelValues"), Text("MappingStrings", "WrongMapping")}, texts)
    End Sub

    ' Options > Toolbar hides and shows the toolbar; Zoom in, out and normal size the lamps, in
    ' steps of 5 between 10 and 95; the simulation window follows up to either end.
    <Fact>
    Public Sub ToolbarAndZoom_ChangeTheView()
        main.MenuItemToolbar.PerformClick()
        Assert.False(main.ToolBar.Visible Or main.MenuItemToolbar.Checked)
        main.MenuItemToolbar.PerformClick()
        Assert.True(main.ToolBar.Visible And main.MenuItemToolbar.Checked)

        Dim lamp = main.PanelDevice.Controls(5)
        main.MenuItemZoomIn.PerformClick()
        Assert.Equal({30, 45, 45}, {lamp.Width, lamp.Left, lamp.Top})
        main.MenuItemNormalSize.PerformClick()
        Assert.Equal({25, 40, 40}, {lamp.Width, lamp.Left, lamp.Top})
        Do While main.MenuItemZoomOut.Enabled
            main.MenuItemZoomOut.PerformClick()
        Loop
        Assert.Equal({10, 25}, {lamp.Width, lamp.Left})
        Assert.Equal(15 * DeviceMatrixLength + 42, SimulationWidth)
        Do While main.MenuItemZoomIn.Enabled
            main.MenuItemZoomIn.PerformClick()
        Loop
        Assert.Equal({95, 110}, {lamp.Width, lamp.Left})
        Assert.Equal(100 * DeviceMatrixLength + 42, SimulationWidth)
    End Sub

    ' Options > Channel settings: 44 RGB lamps would need 132 of the 48 channels and are refused;
    ' the first lamp (clicked, then RGB) with the others mono fits, and the cue editor follows. The
    ' narrow window still holds its buttons.
    <Fact>
    Public Sub ChannelSettings_TakeRGBAndMonoLampsWithinTheChannels()
        Answering(AddressOf main.MenuItemNew.PerformClick, Matrix(4, 11, 0))
        Dim settings As RGBSettings = Nothing, fits As Boolean
        Answering(AddressOf main.MenuItemChannelSettings.PerformClick,
                  Sub(shown)
                      settings = CType(shown, RGBSettings)
                      fits = settings.ClientRectangle.Contains(settings.ButtonSelectAll.Bounds) And Not settings.ButtonSelectAll.Bounds.IntersectsWith(settings.ButtonClose.Bounds)
                      settings.ButtonSelectAll.PerformClick()
                      settings.ButtonRGB.PerformClick()
                      settings.BeginInvoke(New Action(AddressOf settings.ButtonClose.PerformClick))
                  End Sub,
                  Box(DialogResult.OK),
                  Sub(shown)
                      settings.ButtonMonochrome.PerformClick()
                      Raise(settings.Panel1.Controls(0), "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                      settings.ButtonRGB.PerformClick()
                      settings.ButtonClose.PerformClick()
                  End Sub)

        Assert.True(fits)
        Assert.Equal(Text("ConvertsStrings", "WrongRGB"), texts.Single())
        Assert.Equal({True, False}, DeviceRGB.Take(2))
        Assert.True(main.GroupBoxRGB.Enabled)
    End Sub

    ' Options > Simulation of the open editor's element: Go, then the window runs until Go can be
    ' clicked again (the element has ended; at most 10 s). Returns the levels lamp 0 went through
    ' and those the first six lamps end with.
    Private Function Simulated() As (Trace As List(Of Integer), Levels As Integer())
        Dim trace As New List(Of Integer), levels() As Integer = Nothing
        Answering(AddressOf main.MenuItemSimulation.PerformClick,
                  Sub(shown)
                      Dim simulation = CType(shown, Simulation)
                      Dim lamps = simulation.Panel1.Controls.Cast(Of Control)().Take(6).ToArray()
                      simulation.ButtonGo.PerformClick()
                      Dim limit = Now.AddSeconds(10)
                      Do Until simulation.ButtonGo.Enabled Or Now > limit
                          Application.DoEvents()
                          trace.Add(lamps(0).BackColor.R)
                      Loop
                      levels = lamps.Select(Function(lamp) CInt(lamp.BackColor.R)).ToArray()
                      simulation.ButtonClose.PerformClick()
                  End Sub)
        Return (trace, levels)
    End Function

    ' Cue 3 for the sequences: channel 0 at 100, channel 5 at 200, shifted right over channels 0
    ' to 5 by one channel a step, three steps, once.
    Private Shared Function Shifting(ByVal rotate As Sequence.Rotieren) As Sequence
        CueArray(3)(0) = 100
        CueArray(3)(5) = 200
        Dim shift As New Sequence
        shift.CueNumber = 3
        shift.ShiftStartAddress = 0
        shift.ShiftStopAddress = 5
        shift.ShiftWidth = 1
        shift.ShiftSteps = 3
        shift.Rotate = rotate
        shift.SingleFlag = True
        Return shift
    End Function

    ' A cue list played once fades lamp 0 up (cue 1), holds it and goes on to lamp 1 (cue 2).
    <Fact>
    Public Sub Simulation_PlaysTheCuelist()
        CueArray(1)(0) = 200
        CueArray(2)(1) = 200
        main.MenuItemCuelist.PerformClick()
        ActualCuelist.Steps = 2
        ActualCuelist(0) = 1
        ActualCuelist(1) = 2
        ActualCuelist.FadeingTime(0).Time(4).Millis = 500
        ActualCuelist.HoldingTime(0).Time(4).Millis = 500
        ActualCuelist.SingleFlag = True

        Dim played = Simulated()

        Assert.Contains(played.Trace, Function(level) level > 0 And level < 200)
        Assert.Contains(200, played.Trace)
        Assert.Equal({0, 200, 0, 0, 0, 0}, played.Levels)
    End Sub

    ' Two steps of the shift: Rotate wraps channel 5 round to the start, the coloured snake leaves
    ' its colour behind, the black snake leaves black.
    <Fact>
    Public Sub Simulation_PlaysTheSequenceInEachRotateMode()
        main.MenuItemSequence.PerformClick()
        For Each mode In {(Sequence.Rotieren.Rotate, {0, 200, 100, 0, 0, 0}),
                          (Sequence.Rotieren.Colored_Snake, {100, 100, 100, 0, 0, 0}),
                          (Sequence.Rotieren.Black_Snake, {0, 0, 100, 0, 0, 0})}
            ActualSequence = Shifting(mode.Item1)

            Assert.Equal(mode.Item2, Simulated().Levels)
        Next
    End Sub

    ' Faster plays the sequence with the times of the smaller factor below the main time, Slower
    ' with those of the larger one above.
    <Fact>
    Public Sub Simulation_FasterShortensTheHold()
        main.MenuItemSequence.PerformClick()
        ActualSequence = Shifting(Sequence.Rotieren.Rotate)
        ActualSequence.HoldingTime.Time(3).Seconds = 1
        ActualSequence.HoldingTime.Time(5).Seconds = 3
        Dim holds As New List(Of String)

        Answering(AddressOf main.MenuItemSimulation.PerformClick,
                  Sub(shown)
                      Dim simulation = CType(shown, Simulation)
                      simulation.ButtonGo.PerformClick()
                      simulation.ButtonFaster.PerformClick()
                      holds.Add(simulation.LabelHold.Text)
                      simulation.ButtonSlower.PerformClick()
                      simulation.ButtonSlower.PerformClick()
                      holds.Add(simulation.LabelHold.Text)
                      simulation.ButtonClose.PerformClick()
                  End Sub)

        Assert.Equal({"0:1:0", "0:3:0"}, holds)
    End Sub

    ' A supercue plays its cue list entry (lamp 0 up and held), then its sequence entry, each as
    ' its type.
    <Fact>
    Public Sub Simulation_PlaysTheSupercueEntriesByType()
        CueArray(1)(0) = 200
        CueListArray(4).Steps = 1
        CueListArray(4)(0) = 1
        CueListArray(4).HoldingTime(0).Time(4).Millis = 500
        SequenceArray(5) = Shifting(Sequence.Rotieren.Black_Snake)
        main.MenuItemSupercue.PerformClick()
        ActualSuperCue.Steps = 2
        ActualSuperCue(0) = 4
        ActualSuperCue(1) = 5
        ActualSuperCue.BasicType(1) = SuperCue.BasicTypes.Sequence
        ActualSuperCue.SingleFlag = True

        Dim played = Simulated()

        Assert.Contains(200, played.Trace)
        Assert.Equal({0, 0, 100, 0, 0, 0}, played.Levels)
    End Sub

    ' Help > Info shows the program's info box.
    <Fact>
    Public Sub Info_ShowsItsBox()
        Answering(AddressOf main.MenuItemInfo.PerformClick, Box(DialogResult.OK))

        Assert.StartsWith(Text("MainDialogStrings", "Info"), texts.Single())
    End Sub

End Class
