' Starts, resets and ends a project session of the main form. On load it reads the language
' resources and the saved settings. It then opens a project file given on the command line, or
' builds an empty project through InitValues. InitValues creates fresh cue, cue list, sequence and
' super cue objects, and InitLists rebuilds the six list views from them and resets the change
' flags, panels and toolbars. New and Open share a save prompt driven by Valuechanged.All, dispose
' the current devices before a new set is installed, and fall back to InitValues when a file
' cannot be opened; on close the settings are written back next to the executable.
Imports System.IO
Imports System.ComponentModel
Imports System.Math
Imports System.Reflection
Imports System.Resources
Imports System.Configuration.ConfigurationSettings

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that methods with a Handles clause on DLThread receive its events.
    ''' </summary>
    Private WithEvents DLThread As RS232Communication


#Region "Load - and Closing- Event"

    ''' <summary>
    ''' The resource managers are created first because InitLists, reached through InitValues,
    ''' already calls Language.GetString for the super cue steps.
    ''' </summary>
    Private Sub MainFormular_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Dim ExternFileName() As String
        Dim Path As DirectoryInfo
        Dim FI As FileInfo
        Dim Setting As SettingSave
        Dim Err As Exception

        Language = New ResourceManager("DMX_Programmiertool.MainDialogStrings", GetType(MainDialog).Assembly)
        Converts.LanguageConverts = New ResourceManager("DMX_Programmiertool.ConvertsStrings", GetType(Converts).Assembly)

        'Holt den aktuellen Filepath aus der unterliegenden Festung namens .Net
        Path = New DirectoryInfo(".")
        ' The default project folder is based on the current working directory, while Settings.xml
        ' is looked up next to the executing assembly, so the two can differ.
        InitFolder = Path.FullName & "\DMX Projects\"

        Try
            FI = New FileInfo(Assembly.GetExecutingAssembly.Location)

            Setting = New SettingSave
            Setting = SettingSave.Load(FI.DirectoryName & "\Settings.xml")
            ' Each saved value replaces the form's field.
            With Setting
                Absolute = .Absolute
                BaudRate = .BaudRate
                DeviceSize = .DeviceSize
                FolderName = .FolderName
                Port = .Port
                Warning = .Warning
            End With

        Catch Err

            ' When anything in the Try block throws, for example a missing or unreadable
            ' Settings.xml, only the project folder gets a default; the other fields keep their
            ' current values.
            FolderName = InitFolder

        End Try

        ReDim ExternFileName(1)
        ' Element 0 is the program path, so starting the tool with a project path as its argument
        ' gives a length of 2 and that path in element 1.
        ExternFileName = Environment.GetCommandLineArgs()

        If ExternFileName.Length > 1 Then 'Wann wurde das File als Parameter assigeniert

            ' OpenFile reports success as a Boolean; on False an empty project is built instead.
            If OpenFile(ExternFileName(1)) Then 'ausgeben des beiden Files, Ob es erfolgreich geöffnet wurde
            Else
                InitValues()
            End If

        Else

            InitValues()

        End If

    End Sub

    ''' <summary>
    ''' Fills 512 cues and an identity channel mapping (entry i holds i), 63 cue lists and sequences
    ''' and 31 super cues with new objects. The lists and devices come after.
    ''' </summary>
    Private Sub InitValues() 'initialisiert die Start werte der Konsole

        Dim i As Integer

        For i = 0 To 511
            CueArray(i) = New Cue

            If i <= 512 Then
                Mapping(i) = i
            End If

            If i <= 62 Then
                CueListArray(i) = New CueList
            End If

            If i <= 62 Then
                SequenceArray(i) = New Sequence
            End If

            If i <= 30 Then
                SuperCueArray(i) = New SuperCue
            End If
        Next

        ' InitLists reads the names and Active flags of the new arrays, so it must follow the
        ' loop. InstallDevice then sets up the device display.
        InitLists()
        InstallDevice()
        ' Installing shows the cue (ActualizeCue), which marks it changed; nothing is edited yet.
        Valuechanged.Cue = False

    End Sub

    ''' <summary>
    ''' Each view's items are first built into one array and added with a single AddRange between
    ''' SuspendLayout and ResumeLayout, so every view is laid out once.
    ''' </summary>
    Private Sub InitLists()

        Dim i As Integer
        Dim ListArray(511) As ListViewItem

        ListViewCue.Items.Clear()
        ListViewCueList.Items.Clear()
        ListViewCueListAdd.Items.Clear()
        ListViewSequence.Items.Clear()
        ListViewSuperCue.Items.Clear()
        ListViewSuperCueSteps.Items.Clear()

        SuspendLayout()

        'Listview Cue
        ListViewCue.SuspendLayout()
        ReDim ListArray(511)
        For i = 0 To 511

            ListArray(i) = New ListViewItem
            ' Numbers shown to the user are one-based: index 0 appears as "1".
            ListArray(i).Text = (i + 1).ToString
            ListArray(i).SubItems.Add(CueArray(i).Name)

            ' Inactive entries are drawn light grey, active ones black.
            If CueArray(i).Active = True Then
                ListArray(i).ForeColor = Color.Black
            Else
                ListArray(i).ForeColor = Color.LightGray
            End If

        Next

        ListViewCue.Items.AddRange(ListArray)
        ListViewCue.ResumeLayout()

        'Listview CueListe
        ListViewCueList.SuspendLayout()
        ReDim ListArray(62)

        For i = 0 To 62

            ListArray(i) = New ListViewItem
            ListArray(i).Text = (i + 1).ToString
            ListArray(i).SubItems.Add(CueListArray(i).Name)

            If CueListArray(i).Active = True Then
                ListArray(i).ForeColor = Color.Black
            Else
                ListArray(i).ForeColor = Color.LightGray
            End If

        Next

        ListViewCueList.Items.AddRange(ListArray)
        ListViewCueList.ResumeLayout()

        'Listview CueListe Add
        ListViewCueListAdd.SuspendLayout()
        ' Shows the 173 steps of the first cue list, the one selected after a reset. Its indexer
        ' gives a zero-based cue index, so a step holding 4 shows cue number 5 and the name of
        ' CueArray(4).
        ReDim ListArray(172)

        For i = 0 To 172

            ListArray(i) = New ListViewItem
            ListArray(i).Text = (i + 1).ToString
            ListArray(i).ForeColor = Color.LightGray

            ListArray(i).SubItems.Add(Convert.ToString(CueListArray(0)(i) + 1)) 'Cue-nr.
            ListArray(i).SubItems.Add(CueArray(CueListArray(0)(i)).Name) 'Cue Name
            ' Times are joined as minutes:seconds:millis without padding, e.g. 1 min, 5 s and 200
            ' ms show as "1:5:200".
            ListArray(i).SubItems.Add(Convert.ToString(CueListArray(0).FadeingTime(i).Minutes) & ":" & Convert.ToString(CueListArray(0).FadeingTime(i).Seconds) & ":" & Convert.ToString(CueListArray(0).FadeingTime(i).Millis)) 'Fade Zeit
            ListArray(i).SubItems.Add(Convert.ToString(CueListArray(0).HoldingTime(i).Minutes) & ":" & Convert.ToString(CueListArray(0).HoldingTime(i).Seconds) & ":" & Convert.ToString(CueListArray(0).HoldingTime(i).Millis)) 'Hold Zeit

        Next

        ListViewCueListAdd.Items.AddRange(ListArray)
        ListViewCueListAdd.ResumeLayout()

        'Listview Sequence
        ListViewSequence.SuspendLayout()
        ReDim ListArray(62)

        For i = 0 To 62

            ListArray(i) = New ListViewItem
            ListArray(i).Text = (i + 1).ToString
            ListArray(i).SubItems.Add(SequenceArray(i).Name)

            If SequenceArray(i).Active = True Then
                ListArray(i).ForeColor = Color.Black
            Else
                ListArray(i).ForeColor = Color.LightGray
            End If

        Next

        ListViewSequence.Items.AddRange(ListArray)
        ListViewSequence.ResumeLayout()

        'SuperCue
        ListViewSuperCue.SuspendLayout()
        ReDim ListArray(30)

        For i = 0 To 30

            ListArray(i) = New ListViewItem
            ListArray(i).Text = (i + 1).ToString
            ListArray(i).SubItems.Add(SuperCueArray(i).Name)

            If SuperCueArray(i).Active = True Then
                ListArray(i).ForeColor = Color.Black
            Else
                ListArray(i).ForeColor = Color.LightGray
            End If

        Next

        ListViewSuperCue.Items.AddRange(ListArray)
        ListViewSuperCue.ResumeLayout()

        'Listview SuperCueSteps
        ListViewSuperCueSteps.SuspendLayout()
        ReDim ListArray(511)

        For i = 0 To 511

            ListArray(i) = New ListViewItem
            ListArray(i).Text = (i + 1).ToString
            ListArray(i).ForeColor = Color.LightGray

            ' BasicType 0 marks a step that refers to a cue list; any other value refers to a
            ' sequence. The step's index picks the name from the matching array, e.g. value 2
            ' shows "3" and the name of entry 2.
            If SuperCueArray(0).BasicType(i) = 0 Then
                ListArray(i).SubItems.Add("Cuelist")
                ListArray(i).SubItems.Add(Convert.ToString(SuperCueArray(0)(i) + 1) + "  " + CueListArray(SuperCueArray(0)(i)).Name)
            Else
                ListArray(i).SubItems.Add(Language.GetString("Sequence"))
                ListArray(i).SubItems.Add(Convert.ToString(SuperCueArray(0)(i) + 1) + "  " + SequenceArray(SuperCueArray(0)(i)).Name)
            End If

            ListArray(i).SubItems.Add(SuperCueArray(0).Repeats(i)) 'Anzahl durchläufe
        Next

        ListViewSuperCueSteps.Items.AddRange(ListArray)
        ListViewSuperCueSteps.ResumeLayout()

        'Initialisierung der Werte
        Valuechanged.Cue = False
        Valuechanged.CueList = False
        Valuechanged.Sequence = False
        Valuechanged.SuperCue = False

        DeviceNumber = 0

        ' Giving each view a focused or selected first item gives the editors a current entry to
        ' start from.
        ListViewCue.Items(0).Focused = True
        ListViewCue.Items(0).Selected = True

        ListViewCueList.Items(0).Focused = True
        ListViewCueListAdd.Items(0).Selected = True

        ListViewSequence.Items(0).Selected = True
        ListViewSequence.Items(0).Focused = True

        ListViewSuperCue.Items(0).Focused = True

        ListViewSuperCueSteps.Items(0).Focused = True


        ToolBarButtonCue.Pushed = False
        ToolBarButtonCueList.Pushed = False
        ToolBarButtonSequence.Pushed = False
        ToolBarButtonSuperCue.Pushed = False

        ToolBarButtonCopy.Enabled = False
        ToolBarButtonCut.Enabled = False
        ToolBarButtonPaste.Enabled = False
        ToolBarButtonDelete.Enabled = False

        'Panels
        PanelCue.Hide()
        PanelCueList.Hide()
        PanelSequence.Hide()
        PanelSuperCue.Hide()
        PanelNew.Show()

        RadioButtonCueList.Checked = True

        ' The Actual* working objects are copied from the array entries at the current CueNumber,
        ' CueListNumber, SequenceNumber and SuperCueNumber, which this method does not reset.
        ActualCue.Copy(CueArray(CueNumber))
        ActualCuelist.Copy(CueListArray(CueListNumber))
        ActualSequence.Copy(SequenceArray(SequenceNumber))
        ActualSuperCue.Copy(SuperCueArray(SuperCueNumber))

        ' The millisecond fields step by InternalTimeBase and stop one step below a full second;
        ' with a base of 25 the maximum is 975.
        NumericUpDownCLFadeMs.Increment = InternalTimeBase
        NumericUpDownCLFadeMs.Maximum = 1000 - InternalTimeBase

        NumericUpDownCLHoldMs.Increment = InternalTimeBase
        NumericUpDownCLHoldMs.Maximum = 1000 - InternalTimeBase


        NumericUpDownSeqFadeMs.Increment = InternalTimeBase
        NumericUpDownSeqFadeMs.Maximum = 1000 - InternalTimeBase

        NumericUpDownSeqHoldMs.Increment = InternalTimeBase
        NumericUpDownSeqHoldMs.Maximum = 1000 - InternalTimeBase


        ResumeLayout()

        ' Each device cell takes DeviceSize plus 5 pixels, plus a fixed margin. With DeviceSize 20
        ' and 8 columns the width is 25*8+42 = 242.
        SimulationWidth = (DeviceSize + 5) * DeviceMatrixLength + 42 'Größer auf Grund des Textfeldgröße
        SimulationHeight = (DeviceSize + 5) * DeviceMatrixHeight + 105

        Label4.Text = ""

    End Sub

    ''' <summary>
    ''' With CancelEvent set, the form closes without any prompt. Otherwise unsaved changes offer
    ''' Yes (save, then close), No (close without saving) or Cancel (stay open).
    ''' </summary>
    Private Sub MainFormular_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing

        If CancelEvent Then

            Exit Sub

        End If

        If Valuechanged.All = True Then

            Result = MessageBox.Show(Language.GetString("Exit"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

            If Result = MsgBoxResult.Yes Then

                ' The save handler is called directly with no sender or event arguments.
                MenuItemSave_Click(Nothing, Nothing)

            ElseIf Result = MsgBoxResult.Cancel Then

                ' Setting e.Cancel keeps the form and the unsaved project open.
                e.Cancel = True

                Exit Sub

            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes the current settings to Settings.xml beside the executable. Any exception while
    ''' building or saving them is caught and dropped, so closing carries on.
    ''' </summary>
    Private Sub MainFormular_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed

        Dim Path As FileInfo
        Dim Setting As SettingSave
        Dim Err As Exception

        Try
            Path = New FileInfo(Assembly.GetExecutingAssembly.Location)

            Setting = New SettingSave
            With Setting
                .Absolute = Absolute
                .BaudRate = BaudRate
                .DeviceSize = DeviceSize
                .FolderName = FolderName
                .Port = Port
                .Version = Version
                .Warning = Warning
            End With

            Setting.Save(Path.DirectoryName & "\Settings.xml")

        Catch Err

        End Try

    End Sub

#End Region

#Region "File-Menu"

    ''' <summary>
    ''' Asks about unsaved changes, lets the user set up a new matrix, then replaces the current
    ''' project with an empty one and enables all editing tools.
    ''' </summary>
    Private Sub MenuItemNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemNew.Click

        Dim NewMatrix As MatrixDialog
        Dim Length, Height As Integer
        Dim i As Integer
        Dim Element As ToolBarButton

        ' The old matrix size is kept before the dialog, so the disposal loop covers exactly the
        ' devices of the old matrix even if the size changes while the dialog is open.
        Length = DeviceMatrixLength
        Height = DeviceMatrixHeight

        If Valuechanged.All = True Then

            Result = MessageBox.Show(Language.GetString("WarningNew"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

            If Result = MsgBoxResult.Yes Then

                MenuItemSave_Click(Nothing, Nothing)

            ElseIf Result = MsgBoxResult.Cancel Then

                Exit Sub

            End If

        End If

        SuspendLayout()

        ResetFocus()

        NewMatrix = New MatrixDialog
        Result = NewMatrix.ShowDialog

        ' Cancelling the matrix dialog leaves the current project and its devices untouched.
        If Result = MsgBoxResult.Cancel Then

            NewMatrix.Dispose()

            ResumeLayout()

            Exit Sub

        End If

        NewMatrix.Dispose()

        ' The old devices are disposed before InitValues, whose InstallDevice sets up the new set.
        For i = 0 To (Length * Height) - 1

            DeviceArray(i).Dispose()

        Next

        ' The default name and the current time mark the project as new; the window title below
        ' shows the name.
        FileName = "New Project.eds"
        FileDate = Now

        InitValues()

        PanelNew.Show()
        ' A new project is fully editable, so every toolbar button is shown and the main menus are
        ' enabled. Copy, cut, paste and delete stay off until there is a selection.
        For Each Element In ToolBar.Buttons

            Element.Visible = True

        Next

        ToolBarButtonCue.Enabled = True
        ToolBarButtonSequence.Enabled = True
        ToolBarButtonCueList.Enabled = True
        ToolBarButtonSuperCue.Enabled = True
        ToolBarButtonSave.Enabled = True

        ToolBarButtonCue.Pushed = False
        ToolBarButtonSequence.Pushed = False
        ToolBarButtonCueList.Pushed = False
        ToolBarButtonSuperCue.Pushed = False

        ToolBarButtonCopy.Enabled = False
        ToolBarButtonCut.Enabled = False
        ToolBarButtonDelete.Enabled = False
        ToolBarButtonPaste.Enabled = False

        MenuItemCopy.Enabled = False
        MenuItemCut.Enabled = False
        MenuItemPaste.Enabled = False
        MenuItemDelete.Enabled = False

        ModifyMenu.Enabled = True
        DownloadMenu.Enabled = True
        OptionsMenu.Enabled = True
        MenuItemSave.Enabled = True

        ListViewCue.Items(0).Focused = True
        ListViewCue.Items(0).Selected = True

        ListViewCueList.Items(0).Focused = True
        ListViewCueListAdd.Items(0).Selected = True

        ListViewSequence.Items(0).Selected = True
        ListViewSequence.Items(0).Focused = True

        ListViewSuperCue.Items(0).Focused = True
        ListViewSuperCue.Items(0).Selected = True

        Label4.Text = ""
        Label6.Text = ""

        Text = Language.GetString("Titel") & " - " & FileName

        ' Focus is reset again after the views have been refilled and selected.
        ResetFocus()

        ResumeLayout()

    End Sub

    Private Sub MenuItemOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOpenFile.Click

        Dim i As Integer

        ' Same save prompt as MenuItemNew_Click; Cancel keeps the current project.
        If Valuechanged.All = True Then

            Result = MessageBox.Show(Language.GetString("WarningOpen"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

            If Result = MsgBoxResult.Yes Then

                MenuItemSave_Click(Nothing, Nothing)

            ElseIf Result = MsgBoxResult.Cancel Then

                Exit Sub

            End If

        End If

        ' Only project files with the .eds extension are offered, starting in the saved project
        ' folder; RestoreDirectory puts the working directory back after the dialog.
        OpenFileDialog.Filter = "*.eds|*.eds"
        OpenFileDialog.InitialDirectory = FolderName
        OpenFileDialog.RestoreDirectory = True

        If OpenFileDialog.ShowDialog() = DialogResult.OK Then

            ' OpenFile installs the devices of the file, so the current ones go first, as in
            ' MenuItemNew_Click; a file that fails to open leaves an empty project, as at start.
            For i = 0 To (DeviceMatrixLength * DeviceMatrixHeight) - 1

                DeviceArray(i).Dispose()

            Next

            ' A failed open falls back to an empty project, as at start-up.
            If Not OpenFile(OpenFileDialog.FileName) Then InitValues()

        End If

    End Sub

#End Region

End Class
