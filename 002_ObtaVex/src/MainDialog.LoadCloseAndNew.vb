' Handles the main form's lifecycle: on load it creates the string resource managers, reads
' Settings.xml from the executable's folder into the global settings, then opens a file named on
' the command line or falls back to a blank project. The blank-project path always runs
' InitValues, which fills the data arrays, then InitLists, which rebuilds every list view and
' resets the editing state, then InstallDevice. Closing offers to save when Valuechanged.All is
' set, and Closed writes the settings back to the same XML path. The New menu item repeats the
' unsaved-changes prompt, asks for a matrix via MatrixDialog, disposes the old devices and runs
' InitValues again.
#Region "Imports"


    Imports System.ComponentModel
    Imports VB = Microsoft.VisualBasic
    Imports Microsoft.VisualBasic.FileIO
    Imports System.IO
    Imports System
    Imports System.Threading.Thread
    Imports System.Drawing.Drawing2D
    Imports System.Windows.Forms.Screen
    Imports System.Resources

#End Region

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

#Region "Globale Variablen"

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in this class can bind to events raised by
    ''' whatever RS232Communication instance is assigned here.
    ''' </summary>
    Private WithEvents DLThread As RS232Communication

#End Region

#Region "MainDialog_Load"

    ''' <summary>
    ''' Lädt die Standardwerte aus dem Settings-File und startet Protokoll
    ''' </summary>
    Private Sub MainFormular_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Settings As SettingSave, FileData As FileInfo, Folder As DirectoryInfo
        ' Must be created before any Language.GetString call, since InitLists and the Closing and
        ' New prompts all read strings through it.
        Language = New ResourceManager("ObtaVex.MainDialogStrings", GetType(MainDialog).Assembly)
        Converts.LanguageConverts = New ResourceManager("ObtaVex.ConvertsStrings", GetType(Converts).Assembly)

        ' "." resolves against the current working directory, not the executable's folder, so
        ' InitFolder can point somewhere other than where Settings.xml is read from.
        Folder = New DirectoryInfo(".")
        InitFolder = Folder.FullName + "\ZENRAVIK Projects\"

        Try
            'File auslesen
            FileData = New FileInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)

            Settings = New SettingSave
            ' Any exception from locating the assembly, loading the XML or copying its fields
            ' lands in the Catch below.
            Settings = SettingSave.Load(FileData.DirectoryName + "\Settings.xml")

            'Globale Parameter mit den Standartwerten füllen
            With Settings
                Absolute = .Absolute
                BaudRate = .BaudRate
                DeviceSize = .DeviceSize
                FolderName = .FolderName
                Port = .Port
                Warning = .Warning
            End With

        Catch ex As Exception
            ' Only FolderName gets a fallback here; any settings fields copied before the failure
            ' keep their new values, and the rest keep whatever values the globals already held.
            FolderName = InitFolder
        End Try

        Dim Parameters(1) As String
        Dim bAllValid As Boolean

        ' Index 0 of GetCommandLineArgs is the program path, so a length above 1 means a file
        ' argument was passed; the initial two-element array is simply replaced.
        Parameters = System.Environment.GetCommandLineArgs()
        If Parameters.Length > 1 Then
            bAllValid = OpenFile(Parameters(1))
            ' A successful open leaves the loaded project in place; only a False result falls
            ' through to a blank project.
            If bAllValid Then Exit Sub
        End If

        InitValues()

    End Sub

    ''' <summary>
    ''' Resets both 96-entry mapping tables to identity, so entry 5 maps to 5, and allocates fresh
    ''' objects for 64 cues, 8 cue lists, 16 sequences and 2 super cues inside the same 0 to 95
    ''' loop.
    ''' </summary>
    Private Sub InitValues()
        Dim count As Integer

        'Array anpassen
        For count = 0 To 95

            'Standartwerte wieder zuweisen
            MappingFile_1(count) = count
            MappingFile_2(count) = count
            If count < 64 Then
                CueArray(count) = New Cue()
            End If
            If count < 8 Then
                CueListArray(count) = New CueList()
            End If
            If count < 16 Then
                SequenceArray(count) = New Sequence()
            End If
            If count < 2 Then
                SuperCueArray(count) = New SuperCue()
            End If

        Next

        ' Must follow the array fill, because InitLists reads Name, Active and step data from
        ' every element.
        InitLists()

        'Initializing Device
        InstallDevice()
    End Sub

    ''' <summary>
    ''' Rebuilds the six list views from the global arrays, then clears the change flags, selects
    ''' the first rows, resets toolbar and clipboard state, recomputes the simulation size,
    ''' configures the time spinners and leaves only PanelNew visible.
    ''' </summary>
    Private Sub InitLists()
        Dim count As Integer
        ' Each ReDim below discards the previous contents and resizes the array to exactly the row
        ' count of the next AddRange.
        Dim Items(511) As ListViewItem

        'List erstellen
        'ListView leeren
        ListViewCue.Items.Clear()
        ListViewCueList.Items.Clear()
        ListViewCueListAdd.Items.Clear()
        ListViewSequence.Items.Clear()
        ListViewSuperCue.Items.Clear()
        ListViewSuperCueSteps.Items.Clear()

        ' Paired with the ResumeLayout at the end of this method.
        Me.SuspendLayout()

        '###################################################################################################################
        'ListViewCue mit den Namen der Cues ausfüllen
        ListViewCue.SuspendLayout()
        ReDim Items(63)
        For count = 0 To 63
            Items(count) = New ListViewItem()
            ' The displayed number is one-based: element 0 shows as "1".
            Items(count).Text = (count + 1).ToString
            Items(count).SubItems.Add(CueArray(count).Name)
            'Gelöschte Cues ausgrauen
            If CueArray(count).Active = True Then
                Items(count).ForeColor = Color.Black
            Else
                Items(count).ForeColor = Color.LightGray
            End If
        Next
        ListViewCue.Items.AddRange(Items)
        ListViewCue.ResumeLayout()
        '###################################################################################################################

        '###################################################################################################################
        'ListViewCueList mit den Namen der Cues ausfüllen
        ListViewCueList.SuspendLayout()
        ReDim Items(7)

        For count = 0 To 7
            Items(count) = New ListViewItem()
            Items(count).Text = (count + 1).ToString
            Items(count).SubItems.Add(CueListArray(count).Name)
            'Gelöschte Cuelisten ausgrauen
            If CueListArray(count).Active = True Then
                Items(count).ForeColor = Color.Black
            Else
                Items(count).ForeColor = Color.LightGray
            End If
        Next

        ListViewCueList.Items.AddRange(Items)
        ListViewCueList.ResumeLayout()
        '###################################################################################################################

        '###################################################################################################################
        'ListViewCueListAdd mit den Namen der Cues ausfüllen
        ListViewCueListAdd.SuspendLayout()
        ReDim Items(15)

        For count = 0 To 15
            Items(count) = New ListViewItem()
            Items(count).Text = (count + 1).ToString
            Items(count).ForeColor = Color.LightGray
            ' Shows only cue list 0. Its default indexer returns a zero-based cue index, displayed
            ' plus one and reused to look up the cue name, so each step value must lie in 0 to 63.
            Items(count).SubItems.Add(Convert.ToString(CueListArray(0)(count) + 1))
            Items(count).SubItems.Add(CueArray(CueListArray(0)(count)).Name)

            ' MainTimeValue is used one-based here. ActualCuelist has not yet been refreshed at
            ' this point (that happens further down), so the previous ActualCuelist's value picks
            ' the column. Parts are joined unpadded: 1 min, 5 s, 40 ms renders as "1:5:40".
            Items(count).SubItems.Add(Convert.ToString(CueListArray(0).FadeingTime(count).Time(ActualCuelist.MainTimeValue - 1).Minutes) & ":" &
               Convert.ToString(CueListArray(0).FadeingTime(count).Time(ActualCuelist.MainTimeValue - 1).Seconds) & ":" &
               Convert.ToString(CueListArray(0).FadeingTime(count).Time(ActualCuelist.MainTimeValue - 1).Millis))

            Items(count).SubItems.Add(Convert.ToString(CueListArray(0).HoldingTime(count).Time(ActualCuelist.MainTimeValue - 1).Minutes) & ":" &
               Convert.ToString(CueListArray(0).HoldingTime(count).Time(ActualCuelist.MainTimeValue - 1).Seconds) & ":" &
               Convert.ToString(CueListArray(0).HoldingTime(count).Time(ActualCuelist.MainTimeValue - 1).Millis))
        Next

        ListViewCueListAdd.Items.AddRange(Items)
        ListViewCueListAdd.ResumeLayout()
        '###################################################################################################################

        '###################################################################################################################
        'ListViewSequence mit den Namen der Cues ausfüllen
        ListViewSequence.SuspendLayout()
        ReDim Items(15)
        For count = 0 To 15
            Items(count) = New ListViewItem()
            Items(count).Text = (count + 1).ToString
            Items(count).SubItems.Add(SequenceArray(count).Name)
            'Gelöschte Sequencen ausgrauen
            If SequenceArray(count).Active = True Then
                Items(count).ForeColor = Color.Black
            Else
                Items(count).ForeColor = Color.LightGray
            End If
        Next

        ListViewSequence.Items.AddRange(Items)
        ListViewSequence.ResumeLayout()
        '###################################################################################################################

        '###################################################################################################################
        'ListViewSuperCue mit den Namen der Supercuen ausfüllen
        ListViewSuperCue.SuspendLayout()
        ReDim Items(1)

        For count = 0 To 1
            Items(count) = New ListViewItem()
            Items(count).Text = (count + 1).ToString
            Items(count).SubItems.Add(SuperCueArray(count).Name)
            'Gelöschte Sequencen ausgrauen
            If SuperCueArray(count).Active = True Then
                Items(count).ForeColor = Color.Black
            Else
                Items(count).ForeColor = Color.LightGray
            End If
        Next

        ListViewSuperCue.Items.AddRange(Items)
        ListViewSuperCue.ResumeLayout()
        '###################################################################################################################

        '###################################################################################################################
        'ListViewSuperCueSteps mit den Namen der Supercues ausfüllen
        ListViewSuperCueSteps.SuspendLayout()
        ReDim Items(31)

        For count = 0 To 31

            Items(count) = New ListViewItem()
            Items(count).Text = (count + 1).ToString
            Items(count).ForeColor = Color.LightGray

            ' A BasicType of 0 makes the step refer to a cue list, indexed into CueListArray (0 to
            ' 7); any other value refers to a sequence, indexed into SequenceArray (0 to 15).
            If SuperCueArray(0).BasicType(count) = 0 Then
                Items(count).SubItems.Add("Cuelist")
                Items(count).SubItems.Add(Convert.ToString(SuperCueArray(0)(count) + 1) + "  " + CueListArray(SuperCueArray(0)(count)).Name)
            Else
                Items(count).SubItems.Add(Language.GetString("Sequence"))
                Items(count).SubItems.Add(Convert.ToString(SuperCueArray(0)(count) + 1) + "  " + SequenceArray(SuperCueArray(0)(count)).Name)
            End If

            Items(count).SubItems.Add(SuperCueArray(0).Repeats(count))

        Next

        ListViewSuperCueSteps.Items.AddRange(Items)
        ListViewSuperCueSteps.ResumeLayout()
        '###################################################################################################################

        Valuechanged.Cue = False
        Valuechanged.CueList = False
        Valuechanged.Sequence = False
        Valuechanged.SuperCue = False
        DeviceNumber = 0

        'First Cue selected
        ListViewCue.Items(0).Focused = True
        ListViewCue.Items(0).Selected = True
        ListViewCueList.Items(0).Focused = True
        ListViewCueListAdd.Items(0).Selected = True
        ListViewSequence.Items(0).Selected = True
        ListViewSequence.Items(0).Focused = True
        ListViewSuperCue.Items(0).Focused = True
        ListViewSuperCueSteps.Items(0).Focused = True

        '###################################################################################################################
        'Standartwerte einsetzen
        '###################################################################################################################
        'Toolbar
        ToolBarButtonCue.Pushed = False
        ToolBarButtonCueList.Pushed = False
        ToolBarButtonSequence.Pushed = False
        ToolBarButtonSuperCue.Pushed = False
        ToolBarButtonCopy.Enabled = False
        ToolBarButtonCut.Enabled = False
        ToolBarButtonPaste.Enabled = False
        ToolBarButtonDelete.Enabled = False
        Label4.Text = ""
        RadioButtonCueList.Checked = True


        'Clipboard Anfangswerte setzen
        ActualCue.Copy(CueArray(CueNumber))
        ActualCuelist.Copy(CueListArray(CueListNumber))
        ActualSequence.Copy(SequenceArray(SequenceNumber))
        ActualSuperCue.Copy(SuperCueArray(SuperCueNumber))

        'Nach Simulationszahl neu berechnen
        SimulationWidth = (DeviceSize + 5) * DeviceMatrixLength + 42
        SimulationHeight = (DeviceSize + 5) * DeviceMatrixHeight + 126

        ' Increment and Maximum are set before any Value, because a NumericUpDown rejects a value
        ' outside its range. Capping at 1000 minus TimeBase keeps the millisecond part below a
        ' full second: a TimeBase of 25 gives a maximum of 975.
        NumericUpDownSeqFadeMs.Increment = TimeBase
        NumericUpDownSeqHoldMs.Increment = TimeBase
        NumericUpDownSeqFadeMs.Maximum = 1000 - TimeBase
        NumericUpDownSeqHoldMs.Maximum = 1000 - TimeBase
        NumericUpDownCLFadeMs.Increment = TimeBase
        NumericUpDownCLHoldMs.Increment = TimeBase
        NumericUpDownCLFadeMs.Maximum = 1000 - TimeBase
        NumericUpDownCLHoldMs.Maximum = 1000 - TimeBase

        NumericUpDownCLFadeMs.Value = TimeBase
        NumericUpDownSeqFadeMs.Value = TimeBase
        ' The cue list spinner's handler has written into ActualCuelist and set its flag: both are
        ' taken again.
        ActualCuelist.Copy(CueListArray(CueListNumber))
        Valuechanged.CueList = False

        'Daten für Add Sequence anpassen:
        NumericUpDownSeq1Start.Maximum = Channels
        NumericUpDownSeq1StopAddress.Maximum = Channels
        NumericUpDownSeq1Width.Maximum = Channels - 1
        NumericUpDownSeqSteps.Maximum = Channels

        '###################################################################################################################
        'Panels hiden
        '###################################################################################################################
        PanelCue.Hide()
        PanelCueList.Hide()
        PanelSequence.Hide()
        PanelSuperCue.Hide()
        PanelNew.Show()

        Me.ResumeLayout()

    End Sub

#End Region

#Region "MainDialog_Close"

    ''' <summary>
    ''' When CancelEvent is set the close proceeds with no prompt. Otherwise Yes saves and then lets
    ''' the close continue, Cancel vetoes it, and No closes without saving. The DialogResult can be
    ''' compared with MsgBoxResult because Yes, No, Cancel and OK have the same numeric values in
    ''' both enums.
    ''' </summary>
    Private Sub MainFormular_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If CancelEvent = True Then Exit Sub
        'Wenn Änderungen noch nicht gespeichert: Save-Dialog
        If (Valuechanged.All = True) Then
            Result = MessageBox.Show(Language.GetString("Exit"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            If Result = MsgBoxResult.Yes Then
                MenuItemSave_Click(Nothing, Nothing)
            ElseIf Result = MsgBoxResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub

#End Region

#Region "MainDialog_Closed"

    ''' <summary>
    ''' Speichert den Defaulteintrag in der Settingsdatei
    ''' </summary>
    Private Sub MainFormular_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Writes the current globals plus MainFileVersion to the same Settings.xml path the Load
        ' handler reads, so the settings carry over to the next start; any error is swallowed so
        ' shutdown is not interrupted.
        Dim Settings As SettingSave, FileData As FileInfo

        Try
            'XML File erstellen
            FileData = New FileInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)

            'Settings speichern
            Settings = New SettingSave()
            With Settings
                .Absolute = Absolute
                .BaudRate = BaudRate
                .DeviceSize = DeviceSize
                .FolderName = FolderName
                .Port = Port
                .Version = MainFileVersion
                .Warning = Warning
            End With

            Settings.Save(FileData.DirectoryName + "\Settings.xml")

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "ToolBarButton"

#Region "New"
    ''' <summary>
    ''' New Datei
    ''' </summary>
    Private Sub MenuItemNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemNew.Click

        ' The old matrix size is captured before the dialog runs, so the disposal loop covers the
        ' old device count even if the dialog changes those globals.
        Dim Dialog As MatrixDialog, Count, Width, Height As Integer, ToolButton As ToolBarButton
        Width = DeviceMatrixLength
        Height = DeviceMatrixHeight

        'MSGBox
        If Valuechanged.All = True Then
            ' Same Yes/No/Cancel handling as Closing; Cancel returns before anything is changed.
            Result = MessageBox.Show(Language.GetString("WarningNew"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            If Result = MsgBoxResult.Yes Then
                MenuItemSave_Click(Nothing, Nothing)
            ElseIf Result = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        'Toolbar einblenden
        Me.SuspendLayout()
        ResetFocus()
        ' Cleared so that a later Closing shows the unsaved-changes prompt again.
        CancelEvent = False

        Dialog = New MatrixDialog
        Result = Dialog.ShowDialog()

        ' Any result other than OK disposes the dialog, resumes layout and leaves the current
        ' project untouched.
        If Result <> MsgBoxResult.Ok Then Dialog.Dispose() : ResumeLayout() : Exit Sub

        Dialog.Dispose()

        'Devices entfernen
        For Count = 0 To Width * Height - 1
            DeviceArray(Count).Dispose()
        Next

        'Dateinamen anpassen
        FileName = "New Project.lvs"
        FileDate = Now()
        ' Rebuilds all data arrays and list views, which also clears the change flags.
        InitValues()

        '###################################################################################################################
        'Toolbar sichtbar anzeigen, sowie alle Toolbarbuttons
        PanelNew.Show()
        ' All toolbar buttons become visible and the editor and save commands are enabled, while
        ' copy, cut, paste and delete stay disabled until something is selected.
        For Each ToolButton In ToolBar.Buttons : ToolButton.Visible = True : Next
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
        '###################################################################################################################

        'First Cue selected
        ListViewCue.Items(0).Focused = True
        ListViewCue.Items(0).Selected = True
        ListViewCueList.Items(0).Focused = True
        ListViewCueListAdd.Items(0).Selected = True
        ListViewSequence.Items(0).Selected = True
        ListViewSequence.Items(0).Focused = True
        ListViewSuperCue.Items(0).Focused = True
        ' Unlike InitLists, this also selects the first super cue row.
        ListViewSuperCue.Items(0).Selected = True
        Label4.Text = ""
        Label6.Text = ""
        ' With the default name, the title reads as the localized title followed by " - New
        ' Project.lvs".
        Text = Language.GetString("Titel") & " - " & FileName
        ResetFocus()
        Me.ResumeLayout()
    End Sub
#End Region

#End Region

#Region "DeviceArray"

#End Region

End Class
