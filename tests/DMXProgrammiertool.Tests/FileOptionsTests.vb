Imports System.IO
Imports System.Linq
Imports Xunit.Abstractions

' The File, Options and Help jobs through MainDialog's menus, as a user runs them: each window that
' opens over the main window is answered by the test (a timer finds it on top). Projects go to a
' temporary folder; the lamp grid is 4 by 2 mono lamps unless a test makes a new one.
<Collection("Windows")>
Public Class FileOptionsTests
    Implements IDisposable

    Private ReadOnly output As ITestOutputHelper
    Private ReadOnly main As New MainDialog
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly texts As New List(Of String)
    Private ReadOnly settingsFile As String = Path.GetDirectoryName(GetType(MainDialog).Assembly.Location) & "\Settings.xml"

    Public Sub New(ByVal output As ITestOutputHelper)
        Me.output = output
        Directory.CreateDirectory(folder)
        DeviceMatrixLength = 4
        DeviceMatrixHeight = 2
        ' Load takes the test host's first argument for a project file and says it is no such file.
        Answering(AddressOf main.Show, Box(DialogResult.OK))
        texts.Clear()
        Valuechanged = New ClipboardsValues
        InitFolder = folder & Path.DirectorySeparatorChar
        FolderName = folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
        Directory.Delete(folder, True)
        File.Delete(settingsFile)
        DeviceMatrixLength = 16
        DeviceMatrixHeight = 1
        Array.Clear(DeviceRGB, 0, DeviceRGB.Length)
        TimeBase = 250
        InternalTimeBase = 25
        DeviceSize = 25
        Absolute = True
        Warning = True
        Port = 1
        BaudRate = 38400
        FileName = "New Project.eds"
    End Sub

    Private Shared Function Text(ByVal table As String, ByVal key As String) As String
        Return New Resources.ResourceManager("DMX_Programmiertool." & table, GetType(MainDialog).Assembly).GetString(key)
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

    ' File > New with the matrix dialog set to these columns and rows (RGB lamps or not).
    Private Sub NewProject(ByVal across As Integer, ByVal down As Integer, Optional ByVal rgb As Boolean = False)
        Answering(AddressOf main.MenuItemNew.PerformClick,
                  Sub(shown)
                      Dim matrix = CType(shown, MatrixDialog)
                      matrix.NumericUpDownHorDevices.Value = across
                      matrix.NumericUpDownVerDevices.Value = down
                      matrix.CheckBoxRGB.Checked = rgb
                      matrix.ComboBoxTimebase.SelectedIndex = 2
                      matrix.TextBoxFilename.Text = "show"
                      matrix.ButtonOK.PerformClick()
                  End Sub)
    End Sub

    ' File > New: the grid, time base and project folder of the matrix dialog make the new project,
    ' with no lamp of the old grid left.
    <Fact>
    Public Sub New_TakesGridTimeBaseAndFolderFromTheMatrixDialog()
        NewProject(3, 5)

        Assert.Equal({3, 5, 500, 50}, {DeviceMatrixLength, DeviceMatrixHeight, TimeBase, InternalTimeBase})
        Assert.Equal(15, main.PanelDevice.Controls.Count)
        Assert.True(Directory.Exists(Path.Combine(folder, "show")))
        Assert.Equal(Path.Combine(folder, "show"), FolderName)
    End Sub

    ' RGB lamps take three channels: 10 across give 17 rows of RGB lamps. More than 512 lamps are
    ' refused and the project stays as it is.
    <Fact>
    Public Sub New_DerivesRGBRowsAndRefusesTooManyLamps()
        NewProject(10, 1, True)
        Assert.Equal({10, 17}, {DeviceMatrixLength, DeviceMatrixHeight})
        Assert.True(DeviceRGB.Take(170).All(Function(rgb) rgb))

        Answering(AddressOf main.MenuItemNew.PerformClick,
                  Sub(shown)
                      Dim matrix = CType(shown, MatrixDialog)
                      matrix.NumericUpDownHorDevices.Value = 30
                      matrix.NumericUpDownVerDevices.Value = 20
                      matrix.BeginInvoke(New Action(AddressOf matrix.ButtonOK.PerformClick))
                  End Sub, Box(DialogResult.OK))

        Assert.Equal(Text("ConvertsStrings", "WrongDevices"), texts.Single())
        Assert.Equal({10, 17}, {DeviceMatrixLength, DeviceMatrixHeight})
        Assert.Equal(170, main.PanelDevice.Controls.Count)
    End Sub

    ' File > Save writes the project; File > Open brings back its active elements, mapping, grid
    ' and RGB lamps, and no lamp of the larger grid shown before stays. The editors start at
    ' element 1 with its working copy.
    <Fact>
    Public Sub SaveThenOpen_BringsTheProjectBack()
        DeviceRGB(1) = True
        CueArray(3).Active = True
        CueArray(3).Name = "red"
        CueArray(3).Data(2) = 200
        CueListArray(2).Active = True
        CueListArray(2).Steps = 4
        SequenceArray(5).Active = True
        SequenceArray(5).CueNumber = 3
        SuperCueArray(1).Active = True
        SuperCueArray(1).Steps = 2
        Mapping(0) = 1
        Mapping(1) = 0
        Answering(AddressOf main.MenuItemSave.PerformClick, Choose("show.eds"))
        NewProject(8, 4)
        CueNumber = 3

        Answering(AddressOf main.MenuItemOpenFile.PerformClick, Choose("show.eds"))

        Assert.Equal({4, 2, 8}, {DeviceMatrixLength, DeviceMatrixHeight, main.PanelDevice.Controls.Count})
        Assert.Equal({False, True, False}, DeviceRGB.Take(3))
        Assert.Equal({1, 0, 2}, Mapping.Take(3))
        Assert.Equal({"red", 200, 4, 3, 2}, {CueArray(3).Name, CInt(CueArray(3).Data(2)), CueListArray(2).Steps, SequenceArray(5).CueNumber, SuperCueArray(1).Steps})
        Assert.Equal(Drawing.Color.Black, main.ListViewCue.Items(3).ForeColor)
        Assert.Equal(Drawing.Color.Black, main.ListViewSuperCue.Items(1).ForeColor)
        Assert.Equal(Text("MainDialogStrings", "Titel") & " - show.eds", main.Text)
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
            Answering(AddressOf main.MenuItemSave.PerformClick, Choose("start.eds"))
            File.Copy(Path.Combine(folder, "start.eds"), argument)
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
    ' saved element comes back as element 8, active (the sequence with both its flags).
    <Fact>
    Public Sub SaveAsAndLoad_OfEachElement()
        ActualCue.Name = "cue"
        ActualCuelist.Name = "cuelist"
        ActualSequence.Name = "sequence"
        ActualSequence.SingleFlag = True
        ActualSequence.BlackFlag = True
        ActualSuperCue.Name = "supercue"
        Dim kinds = {(main.MenuItemCue, main.MenuItemSaveCue, main.MenuItemLoadCue, "x.cue"),
                     (main.MenuItemCuelist, main.MenuItemSaveCueList, main.MenuItemLoadCueList, "x.dcl"),
                     (main.MenuItemSequence, main.MenuItemSaveSequence, main.MenuItemLoadSequence, "x.dsq"),
                     (main.MenuItemSupercue, main.MenuItemSaveSuperCue, main.MenuItemLoadSuperCue, "x.dsc")}
        For Each kind In kinds
            Valuechanged = New ClipboardsValues
            kind.Item1.PerformClick()
            Answering(AddressOf kind.Item2.PerformClick, Choose(kind.Item4))
        Next
        CueNumber = 7
        CueListNumber = 7
        SequenceNumber = 7
        SuperCueNumber = 7
        ActualCue = New Cue
        ActualCuelist = New CueList
        ActualSequence = New Sequence
        ActualSuperCue = New SuperCue

        For Each kind In kinds
            Valuechanged = New ClipboardsValues
            kind.Item1.PerformClick()
            Answering(AddressOf kind.Item3.PerformClick, Choose(kind.Item4))
        Next

        Assert.Equal({"cue", "cuelist", "sequence", "supercue"}, {CueArray(7).Name, CueListArray(7).Name, SequenceArray(7).Name, SuperCueArray(7).Name})
        Assert.True(CueArray(7).Active And CueListArray(7).Active And SequenceArray(7).Active And SuperCueArray(7).Active)
        Assert.True(SequenceArray(7).SingleFlag And SequenceArray(7).BlackFlag)
        Assert.Equal("supercue", main.ListViewSuperCue.Items(7).SubItems(1).Text)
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

    ' File > Exit asks to save a changed project: Cancel keeps the window, Yes saves and closes it.
    <Fact>
    Public Sub Exit_AsksToSaveAChangedProject()
        Valuechanged.All = True
        Answering(AddressOf main.MenuItemExit.PerformClick, Box(DialogResult.Cancel))
        Assert.True(main.Visible)

        Answering(AddressOf main.MenuItemExit.PerformClick, Box(DialogResult.Yes), Choose("exit.eds"))

        Assert.Equal(Text("MainDialogStrings", "Exit"), texts(1))
        Assert.True(File.Exists(Path.Combine(folder, "exit.eds")))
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
    ' settings opens on its own tab and takes port and baud rate, but none while the port is empty.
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

        Dim before = {Port, BaudRate}
        Answering(AddressOf main.MenuItemRS232.PerformClick,
                  Sub(shown)
                      Dim settings = CType(shown, DefaultSettings)
                      settings.ComboBoxBaudRate.Text = "19200"
                      settings.ComboBoxPort.Text = ""
                      settings.ButtonOK.PerformClick()
                  End Sub)
        Assert.Equal(before, {Port, BaudRate})

        Dim tab As TabPage = Nothing
        Answering(AddressOf main.MenuItemRS232.PerformClick,
                  Sub(shown)
                      Dim settings = CType(shown, DefaultSettings)
                      tab = settings.TabControl1.SelectedTab
                      settings.ComboBoxPort.SelectedIndex = 1
                      settings.ComboBoxBaudRate.SelectedIndex = settings.ComboBoxBaudRate.Items.IndexOf("57600")
                      settings.ButtonOK.PerformClick()
                  End Sub)
        Assert.Equal("TabPageRS232", tab.Name)
        Assert.Equal({2, 57600}, {Port, BaudRate})
    End Sub

    ' Settings' OK keeps the file name in a buffer of its length; a device's longer name still
    ' downloads whole (over the virtual cable of CableTests).
    <Fact>
    Public Sub Settings_ThenDownloadOfALongerName()
        Using cable As New CableTests(output)
            FileName = "Show.eds"
            Answering(AddressOf main.MenuItemULActive.PerformClick, Box(DialogResult.OK))
            FileName = "a.eds"
            Answering(AddressOf main.MenuItemSettings.PerformClick, Sub(shown) CType(shown, DefaultSettings).ButtonOK.PerformClick())

            Answering(AddressOf main.MenuItemDLAll.PerformClick, Box(DialogResult.OK))

            Assert.Equal({Text("MainDialogStrings", "FinishUL"), Text("MainDialogStrings", "FinishDL")}, texts)
            Assert.Equal("Show.eds", FileName)
        End Using
    End Sub

    ' Options > Address mapping undoes an emptied channel and refuses to close on a mapping that
    ' is not a permutation (one channel raised); with the other channel lowered the two are
    ' swapped and it closes.
    <Fact>
    Public Sub AddressMapping_TakesOnlyAPermutation()
        Dim table As MappingTable = Nothing
        Answering(AddressOf main.MenuItemAddressMapping.PerformClick,
                  Sub(shown)
                      table = CType(shown, MappingTable)
                      Dim emptied As New LabelEditEventArgs(2, "")
                      Raise(table.ListViewMapping, "OnAfterLabelEdit", emptied)
                      Assert.True(emptied.CancelEdit)
                      table.ListViewMapping.Items(0).Selected = True
                      table.ButtonUp.PerformClick()
                      table.BeginInvoke(New Action(AddressOf table.ButtonClose.PerformClick))
                  End Sub,
                  Box(DialogResult.OK),
                  Sub(shown)
                      table.ListViewMapping.Items(0).Selected = False
                      table.ListViewMapping.Items(1).Selected = True
                      table.ButtonDown.PerformClick()
                      table.ButtonClose.PerformClick()
                  End Sub)

        Assert.Equal(Text("MappingStrings", "WrongMapping"), texts.Single())
        Assert.Equal({1, 0, 2}, Mapping.Take(3))
        Assert.True(table.IsDisposed)
    End Sub

    ' Options > Toolbar hides and shows the toolbar; Zoom in, out and normal size the lamps; the
    ' simulation window follows up to the largest size.
    <Fact>
    Public Sub ToolbarAndZoom_ChangeTheView()
        main.MenuItemToolbar.PerformClick()
        Assert.False(main.ToolBar.Visible Or main.MenuItemToolbar.Checked)
        main.MenuItemToolbar.PerformClick()
        Assert.True(main.ToolBar.Visible And main.MenuItemToolbar.Checked)

        Dim lamp = main.PanelDevice.Controls(1)
        main.MenuItemZoomIn.PerformClick()
        Assert.Equal({30, 45}, {lamp.Width, lamp.Left})
        main.MenuItemZoomOut.PerformClick()
        main.MenuItemZoomOut.PerformClick()
        Assert.Equal({20, 35}, {lamp.Width, lamp.Left})
        main.MenuItemNormalSize.PerformClick()
        Assert.Equal({25, 40}, {lamp.Width, lamp.Left})
        Do While main.MenuItemZoomIn.Enabled
            main.MenuItemZoomIn.PerformClick()
        Loop
        Assert.Equal(100 * DeviceMatrixLength + 42, SimulationWidth)
    End Sub

    ' Options > Channel settings: 180 RGB lamps would need 540 channels and are refused; all mono
    ' but the first lamp (clicked, then RGB) give 182 channels, and the cue editor follows.
    <Fact>
    Public Sub ChannelSettings_TakeRGBAndMonoLampsWithinTheChannels()
        NewProject(18, 10)
        Dim settings As RGBSettings = Nothing
        Answering(AddressOf main.MenuItemChannelSettings.PerformClick,
                  Sub(shown)
                      settings = CType(shown, RGBSettings)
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

        Assert.Equal(Text("ConvertsStrings", "WrongRGB"), texts.Single())
        Assert.Equal(182, Channels)
        Assert.Equal({True, False}, DeviceRGB.Take(2))
        Assert.True(main.GroupBoxRGB.Enabled)
    End Sub

    ' Options > Simulation: Go, then what the given lamps show until each has shown 200 (at most
    ' 10 s), then Close. Returns the levels each lamp went through.
    Private Function Simulated(ByVal ParamArray lamps() As Integer) As List(Of Integer)()
        Dim seen = lamps.Select(Function(lamp) New List(Of Integer)).ToArray()
        Answering(AddressOf main.MenuItemSimulation.PerformClick,
                  Sub(shown)
                      Dim simulation = CType(shown, Simulation)
                      simulation.ButtonGo.PerformClick()
                      Dim limit = Now.AddSeconds(10)
                      Do Until seen.All(Function(levels) levels.Contains(200)) Or Now > limit
                          Application.DoEvents()
                          For i = 0 To lamps.Length - 1
                              seen(i).Add(simulation.Panel1.Controls(lamps(i)).BackColor.R)
                          Next
                      Loop
                      simulation.ButtonClose.PerformClick()
                  End Sub)
        Return seen
    End Function

    ' Options > Simulation of the open editor's cue list, sequence or supercue: the lamps fade. The
    ' cue list fades lamp 1 up; the sequence's shift moves that level to lamp 2; the supercue
    ' plays a cue list (lamp 3) and then the sequence.
    <Fact>
    Public Sub Simulation_FadesTheLampsOfCuelistSequenceAndSupercue()
        CueArray(1).Data(0) = 200
        CueArray(3).Data(2) = 200
        Valuechanged = New ClipboardsValues
        main.MenuItemCuelist.PerformClick()
        ActualCuelist.Steps = 2
        ActualCuelist(0) = 1
        ActualCuelist(1) = 2
        ActualCuelist.FadeingTime(0).Millis = 500
        Dim lamp1 = Simulated(0)(0)
        Assert.Contains(lamp1, Function(level) level > 0 And level < 200)

        main.MenuItemSequence.PerformClick()
        ActualSequence.CueNumber = 1
        ActualSequence.ShiftSteps = 3
        ActualSequence.Shift_1.ShiftStopAddress = 3
        ActualSequence.Shift_1.ShiftWidth = 1
        ActualSequence.FadeingTime.Millis = 250
        Dim lamp2 = Simulated(1)(0)
        Assert.Contains(lamp2, Function(level) level > 0 And level < 200)
        ' A sequence with no fade time (as a download can bring) jumps to each step.
        ActualSequence.FadeingTime.Millis = 0
        ActualSequence.FadeingTime.Seconds = 0
        Assert.Contains(200, Simulated(1)(0))

        CueListArray(4).Copy(ActualCuelist)
        CueListArray(4)(0) = 3
        SequenceArray(5).Copy(ActualSequence)
        main.MenuItemSupercue.PerformClick()
        ActualSuperCue.Steps = 2
        ActualSuperCue(0) = 4
        ActualSuperCue(1) = 5
        ActualSuperCue.BasicType(1) = SuperCue.BasicTypes.Sequence
        Dim lamps = Simulated(2, 1)
        Assert.Contains(200, lamps(0))
        Assert.Contains(200, lamps(1))
    End Sub

    ' Help > Info shows the program's info box.
    <Fact>
    Public Sub Info_ShowsItsBox()
        Answering(AddressOf main.MenuItemInfo.PerformClick, Box(DialogResult.OK))

        Assert.StartsWith(Text("MainDialogStrings", "Info"), texts.Single())
    End Sub

End Class
