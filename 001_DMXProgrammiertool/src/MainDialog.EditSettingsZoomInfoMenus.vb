' Handles the main window's menus and toolbar: switching between the cue list, sequence and
' supercue editors, clipboard actions, settings dialogs, zoom of the lamp grid, help and info.
' Each editor switch first checks the other editors' unsaved changes through the shared
' Valuechanged flags. It then shows one panel, sets the toolbar and menu states and refreshes the
' view from the working objects. Copy, paste and delete act on whichever control has focus, and a
' Clipboards flag ensures a paste only fills the same kind of element it was copied from. Zoom
' changes DeviceSize and lays out the DeviceArray grid again, and the toolbar's button handler
' routes each button to the matching menu handler.
Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

#Region " Methods - Menu File "



#End Region

#Region " Methods - Menu Assortment of Lists "

    'Methode um zum Cuelistgenerator umzuschalten
    Private Sub MenuItemCuelist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCuelist.Click
        ' Moving focus to the toolbar comes before the CancelEvent check, so anything the
        ' previously focused control does on losing focus can still cancel the switch.
        ToolBar.Focus()
        If CancelEvent = True Then Return
        ' Only the other editors' flags are checked here; the cue list's own changes are not in
        ' question because its editor is the one being opened.
        If Valuechanged.Cue = True Or Valuechanged.Sequence = True Or Valuechanged.SuperCue = True Then
            Dim result As Integer = MessageBox.Show(Language.GetString("ChangeWithoutSave"), Language.GetString("Titel"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If (result = DialogResult.No) Then
                Return
            Else
                ' Answering Yes discards the pending changes by clearing their flags, so the next
                ' switch does not ask again.
                Valuechanged.Cue = False
                Valuechanged.Sequence = False
                Valuechanged.SuperCue = False
            End If
        End If
        ' Layout is suspended while panels, buttons and menus change, then resumed once, at the
        ' end of the method, to avoid repeated redraws.
        PanelCueList.SuspendLayout()
        PanelCueList.Show()
        PanelSequence.Hide()
        PanelSuperCue.Hide()
        PanelNew.Hide()
        PanelCue.Hide()

        ' The pushed button records which editor is open; MenuItemSimulation_Click and
        ' MenuItemRemoteControl_Click read it to decide what to simulate or play.
        ToolBarButtonCue.Pushed = False
        ToolBarButtonCueList.Pushed = True
        ToolBarButtonSequence.Pushed = False
        ToolBarButtonSuperCue.Pushed = False

        ' Cut, copy and delete stay off until SetCopyPaste turns them on for a focused list; zoom
        ' is off because the lamp grid is not shown in this editor.
        ToolBarButtonCut.Enabled = False
        ToolBarButtonSimulation.Enabled = True
        ToolBarButtonCut.Enabled = False
        ToolBarButtonCopy.Enabled = False
        ToolBarButtonDelete.Enabled = False
        ToolBarButtonPlus.Enabled = False
        ToolBarButtonMinus.Enabled = False

        ButtonRemote.Enabled = True

        ' The stored number is zero-based, so CueListNumber 0 is shown as "Cuelist: 1".
        Label4.Text = "Cuelist: " & (CueListNumber + 1).ToString
        Label6.Text = "Cuelist Generator"

        ' Only the cue list's own save and load items are enabled, so file actions cannot target
        ' an editor that is hidden.
        MenuItemSaveCue.Enabled = False
        MenuItemLoadCue.Enabled = False
        MenuItemSaveCueList.Enabled = True
        MenuItemLoadCueList.Enabled = True
        MenuItemSaveSequence.Enabled = False
        MenuItemLoadSequence.Enabled = False
        MenuItemSaveSuperCue.Enabled = False
        MenuItemLoadSuperCue.Enabled = False
        MenuItemSimulation.Enabled = True
        MenuItemSaveAs.Enabled = True
        MenuItemLoad.Enabled = True

        ' Upload and download are likewise limited to cue lists.
        MenuItemULCues.Enabled = False
        MenuItemULCueLists.Enabled = True
        MenuItemULSequences.Enabled = False
        MenuItemULSuperCues.Enabled = False
        MenuItemDLCues.Enabled = False
        MenuItemDLCuelists.Enabled = True
        MenuItemDLSequences.Enabled = False
        MenuItemDLSupercues.Enabled = False

        MenuItemCut.Enabled = False
        MenuItemCopy.Enabled = False
        MenuItemDelete.Enabled = False
        MenuItemZoom.Enabled = False

        ' Paste is offered only when a cue list was copied earlier, because MenuItemPaste_Click
        ' pastes into this list only when the Clipboards.CueList flag is set.
        If Clipboards.CueList Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        Else
            ToolBarButtonPaste.Enabled = False
            MenuItemPaste.Enabled = False
        End If

        'mit Daten aus den Klassen werden die Darstellungslisten upgedatet
        ActualizeCueList()
        ' The own flag is cleared after ActualizeCueList, so whatever that refresh marks does not
        ' count as an unsaved change when the user leaves again.
        Valuechanged.All = True
        Valuechanged.CueList = False
        PanelCueList.ResumeLayout()
    End Sub

    'Methode um zum Sequencegenerator umzuschalten
    Private Sub MenuItemSequence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSequence.Click
        ' Works like MenuItemCuelist_Click, with the sequence panel, sequence menu items and the
        ' sequence clipboard flag.
        ToolBar.Focus()
        If CancelEvent = True Then Return
        ' The unsaved changes of the cue list, cue and supercue editors are checked; the
        ' sequence's own flag is not.
        If Valuechanged.CueList = True Or Valuechanged.Cue = True Or Valuechanged.SuperCue = True Then
            Dim result As Integer = MessageBox.Show(Language.GetString("ChangeWithoutSave"), Language.GetString("Titel"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If (result = DialogResult.No) Then
                Return
            Else
                Valuechanged.CueList = False
                Valuechanged.Cue = False
                Valuechanged.SuperCue = False
            End If
        End If
        PanelSequence.SuspendLayout()

        PanelCueList.Hide()
        PanelSequence.Show()
        PanelSuperCue.Hide()
        PanelNew.Hide()
        PanelCue.Hide()

        ToolBarButtonCue.Pushed = False
        ToolBarButtonCueList.Pushed = False
        ToolBarButtonSequence.Pushed = True
        ToolBarButtonSuperCue.Pushed = False

        ToolBarButtonCut.Enabled = False
        ToolBarButtonSimulation.Enabled = True
        ToolBarButtonCut.Enabled = False
        ToolBarButtonCopy.Enabled = False
        ToolBarButtonDelete.Enabled = False
        ToolBarButtonPlus.Enabled = False
        ToolBarButtonMinus.Enabled = False

        ButtonRemote.Enabled = True

        ' The label text is localized here, and the number shown is SequenceNumber plus one.
        Label4.Text = Language.GetString("Sequence") & ": " & (SequenceNumber + 1).ToString
        Label6.Text = Language.GetString("Sequence") & " Generator"

        MenuItemSaveCue.Enabled = False
        MenuItemLoadCue.Enabled = False
        MenuItemSaveCueList.Enabled = False
        MenuItemLoadCueList.Enabled = False
        MenuItemSaveSequence.Enabled = True
        MenuItemLoadSequence.Enabled = True
        MenuItemSaveSuperCue.Enabled = False
        MenuItemLoadSuperCue.Enabled = False
        MenuItemSimulation.Enabled = True
        MenuItemSaveAs.Enabled = True
        MenuItemLoad.Enabled = True

        MenuItemULCues.Enabled = False
        MenuItemULCueLists.Enabled = False
        MenuItemULSequences.Enabled = True
        MenuItemULSuperCues.Enabled = False
        MenuItemDLCues.Enabled = False
        MenuItemDLCuelists.Enabled = False
        MenuItemDLSequences.Enabled = True
        MenuItemDLSupercues.Enabled = False

        MenuItemCut.Enabled = False
        MenuItemCopy.Enabled = False
        MenuItemDelete.Enabled = False
        MenuItemZoom.Enabled = False

        If Clipboards.Sequence Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        Else
            ToolBarButtonPaste.Enabled = False
            MenuItemPaste.Enabled = False
        End If

        'mit Daten aus den Klassen werden die Darstellungslisten upgedatet
        ActualizeSequence()
        ' The sequence flag is reset after ActualizeSequence, so the refresh itself does not leave
        ' the editor marked as changed.
        Valuechanged.All = True
        Valuechanged.Sequence = False
        PanelSequence.ResumeLayout()
    End Sub

    'Methode um zum Supercuegenerator umzuschalten
    Private Sub MenuItemSupercue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSupercue.Click
        ' Works like MenuItemCuelist_Click, with the supercue panel, supercue menu items and the
        ' supercue clipboard flag.
        ToolBar.Focus()
        If CancelEvent = True Then Return
        If Valuechanged.CueList = True Or Valuechanged.Sequence = True Or Valuechanged.Cue = True Then
            Dim result As Integer = MessageBox.Show(Language.GetString("ChangeWithoutSave"), Language.GetString("Titel"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If (result = DialogResult.No) Then
                Return
            Else
                Valuechanged.CueList = False
                Valuechanged.Sequence = False
                Valuechanged.Cue = False
            End If
        End If
        PanelSuperCue.SuspendLayout()

        PanelCueList.Hide()
        PanelSequence.Hide()
        PanelSuperCue.Show()
        PanelNew.Hide()
        PanelCue.Hide()

        ToolBarButtonCue.Pushed = False
        ToolBarButtonCueList.Pushed = False
        ToolBarButtonSequence.Pushed = False
        ToolBarButtonSuperCue.Pushed = True

        ToolBarButtonCut.Enabled = False
        ToolBarButtonSimulation.Enabled = True
        ToolBarButtonCut.Enabled = False
        ToolBarButtonCopy.Enabled = False
        ToolBarButtonDelete.Enabled = False
        ToolBarButtonPlus.Enabled = False
        ToolBarButtonMinus.Enabled = False

        ButtonRemote.Enabled = True

        Label4.Text = "Supercue: " & (SuperCueNumber + 1).ToString
        Label6.Text = "Supercue Generator"

        MenuItemSaveCue.Enabled = False
        MenuItemLoadCue.Enabled = False
        MenuItemSaveCueList.Enabled = False
        MenuItemLoadCueList.Enabled = False
        MenuItemSaveSequence.Enabled = False
        MenuItemLoadSequence.Enabled = False
        MenuItemSaveSuperCue.Enabled = True
        MenuItemLoadSuperCue.Enabled = True
        MenuItemSimulation.Enabled = True
        MenuItemSaveAs.Enabled = True
        MenuItemLoad.Enabled = True

        MenuItemULCues.Enabled = False
        MenuItemULCueLists.Enabled = False
        MenuItemULSequences.Enabled = False
        MenuItemULSuperCues.Enabled = True
        MenuItemDLCues.Enabled = False
        MenuItemDLCuelists.Enabled = False
        MenuItemDLSequences.Enabled = False
        MenuItemDLSupercues.Enabled = True

        MenuItemCut.Enabled = False
        MenuItemCopy.Enabled = False
        MenuItemDelete.Enabled = False
        MenuItemZoom.Enabled = False

        If Clipboards.SuperCue Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        Else
            ToolBarButtonPaste.Enabled = False
            MenuItemPaste.Enabled = False
        End If

        ' Both combo boxes are refilled on each switch, so they show the current names from
        ' SequenceArray and CueListArray.
        ComboBoxSequence.Items.Clear()
        ComboBoxCueList.Items.Clear()
        ' Indices 0 to 62 give 63 entries, each shown with a one-based number, e.g. index 4
        ' becomes "5  " followed by that element's name.
        For i As Integer = 0 To 62
            ComboBoxSequence.Items.Add((i + 1).ToString + "  " + SequenceArray(i).Name)
            If i < 63 Then ComboBoxCueList.Items.Add((i + 1).ToString + "  " + CueListArray(i).Name)
        Next
        ' The type of the first step picks which combo box is filled in; the step value at SCStart
        ' is used as the item index, so a value of 4 selects the entry numbered 5.
        If ActualSuperCue.BasicType(0) = 0 Then
            ComboBoxCueList.Text = ComboBoxCueList.Items(ActualSuperCue(SCStart))
        Else
            ComboBoxSequence.Text = ComboBoxSequence.Items(ActualSuperCue(SCStart))
        End If

        'mit Daten aus den Klassen werden die Darstellungslisten upgedatet
        ActualizeSupercue()
        ' As in the other editors, the own flag is cleared only after ActualizeSupercue has run.
        Valuechanged.All = True
        Valuechanged.SuperCue = False
        PanelSuperCue.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Cut is a copy followed by a delete; both pick their target from the same focused control, so
    ''' what is copied is exactly what is then emptied.
    ''' </summary>
    Private Sub MenuItemCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCut.Click
        MenuItemCopy_Click(Nothing, Nothing)
        MenuItemDelete_Click(Nothing, Nothing)
    End Sub

    'Methode um das Copy zu verarbeiten
    Private Sub MenuItemCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCopy.Click
        ' The focused control decides what is copied; each branch sets a Clipboards flag and
        ' stores a copy, and MenuItemPaste_Click and SetCopyPaste read those flags back.
        If ListViewCue.Focused Then 'listview on focus
            CopyCue.Copy(ActualCue)
            Clipboards.Cue = True

        ElseIf PanelDevice.Focused Then 'panel on focus
            Clipboards.Color = True
            CopyColor = DeviceArray(DeviceNumber).BackColor

        ElseIf ListViewCueList.Focused Then
            Clipboards.CueList = True
            CopyCueList.Copy(ActualCuelist)

        ElseIf ListViewSequence.Focused Then
            Clipboards.Sequence = True
            CopySequence.Copy(ActualSequence)

        ElseIf ListViewSuperCue.Focused Then
            Clipboards.SuperCue = True
            CopySuperCue.Copy(ActualSuperCue)

        ElseIf ListViewCueListAdd.Focused Then
            Clipboards.CueListEntry = True
            CopyCuelistSteps.Copy(ActualCuelist)
            CLCopyStart = CLStart
            CLCopyStop = CLStop

        ElseIf ListViewSuperCueSteps.Focused Then
            Clipboards.SuperCueEntry = True
            ' The supercue steps work the same way, with the range SCStart to SCStop.
            CopySuperCueSteps.Copy(ActualSuperCue)
            SCCopyStart = SCStart
            SCCopyStop = SCStop

        Else
            ' With no known list focused, mode 1 of ProcessControls copies the selection of a
            ' focused text box.
            ProcessControls(Me.Controls, 1)
        End If

        ' Paste is enabled after every copy, even for a text box, since something has just been
        ' put on one of the clipboards.
        ToolBarButtonPaste.Enabled = True
        MenuItemPaste.Enabled = True
    End Sub

    'Paste, the counterpart of Copy
    Private Sub MenuItemPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemPaste.Click
        ' The focused control picks the target, and only a clipboard of the matching kind is
        ' pasted into the working copy, which is then marked changed.
        Dim i As Integer
        If ListViewCue.Focused And Clipboards.Cue Then
            ActualCue.Copy(CopyCue)
            ActualizeCue()

        ElseIf PanelDevice.Focused And Clipboards.Color Then
            ' The copied colour goes to every selected lamp, scaled to the faders as Device_Click does.
            Dim Factor As Double = IIf(Absolute, 1, 2.55)
            ' Colours are stored as 0–255, so in relative mode a red of 255 becomes 100 on the
            ' fader and 128 becomes about 50.2. The fourth argument comes from DeviceRGB for the
            ' current device, where the scroll handlers pass True for the RGB faders and False for
            ' the mono fader.
            SynchronizeFader(CopyColor.R / Factor, CopyColor.G / Factor, CopyColor.B / Factor, DeviceRGB(DeviceNumber))
            ChangeColor(CopyColor.R / Factor, CopyColor.G / Factor, CopyColor.B / Factor)

        ElseIf ListViewCueList.Focused And Clipboards.CueList Then
            ActualCuelist.Copy(CopyCueList)
            ActualizeCueList()
            Valuechanged.CueList = True

        ElseIf ListViewSequence.Focused And Clipboards.Sequence Then
            ActualSequence.Copy(CopySequence)
            ActualizeSequence()
            Valuechanged.Sequence = True

        ElseIf ListViewSuperCue.Focused And Clipboards.SuperCue Then
            ActualSuperCue.Copy(CopySuperCue)
            ActualizeSupercue()
            Valuechanged.SuperCue = True

        ElseIf ListViewCueListAdd.Focused And Clipboards.CueListEntry Then
            ' The copied steps overwrite the steps from CLStart on, up to the last row.
            For i = CLStart To Math.Min(CLStart + CLCopyStop - CLCopyStart, 172)
                ' The source index runs in step with the target; copying rows 5 to 8 and pasting
                ' at 170 writes rows 170 to 172 from source rows 5 to 7, so row 8 is dropped at
                ' the end of the list.
                ActualCuelist(i) = CopyCuelistSteps(CLCopyStart + i - CLStart)
                ActualCuelist.FadeingTime(i) = CopyCuelistSteps.FadeingTime(CLCopyStart + i - CLStart)
                ActualCuelist.HoldingTime(i) = CopyCuelistSteps.HoldingTime(CLCopyStart + i - CLStart)
            Next
            ActualizeCueList()
            Valuechanged.CueList = True

        ElseIf ListViewSuperCueSteps.Focused And Clipboards.SuperCueEntry Then
            ' Supercue steps are pasted the same way with 511 as the last row; copying rows 10 to
            ' 14 and pasting at 509 fills 509 to 511 from rows 10 to 12.
            For i = SCStart To Math.Min(SCStart + SCCopyStop - SCCopyStart, 511)
                ActualSuperCue(i) = CopySuperCueSteps(SCCopyStart + i - SCStart)
                ActualSuperCue.BasicType(i) = CopySuperCueSteps.BasicType(SCCopyStart + i - SCStart)
                ActualSuperCue.Repeats(i) = CopySuperCueSteps.Repeats(SCCopyStart + i - SCStart)
            Next
            ActualizeSupercue()
            Valuechanged.SuperCue = True

        Else
            ' Mode 2 pastes into a focused text box.
            ProcessControls(Me.Controls, 2)
        End If
    End Sub

    'Delete, the counterpart of Copy
    Private Sub MenuItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDelete.Click
        ' The focused control picks what is emptied in the working copy, which is then marked
        ' changed (ActualizeCue marks the cue itself).
        Dim i As Integer
        ' The cue is reset by copying a new, empty Cue into the working object, so the object
        ' itself is kept and not replaced.
        If ListViewCue.Focused Then
            ActualCue.Copy(New Cue)
            ActualizeCue()

        ElseIf PanelDevice.Focused Then
            ' The selected lamps go dark.
            SynchronizeFader(0, 0, 0, DeviceRGB(DeviceNumber))
            ChangeColor(0, 0, 0)

        ElseIf ListViewCueList.Focused Then
            ActualCuelist.Copy(New CueList)
            ActualizeCueList()
            Valuechanged.CueList = True

        ElseIf ListViewSequence.Focused Then
            ActualSequence.Copy(New Sequence)
            ActualizeSequence()
            Valuechanged.Sequence = True

        ElseIf ListViewSuperCue.Focused Then
            ActualSuperCue.Copy(New SuperCue)
            ActualizeSupercue()
            Valuechanged.SuperCue = True

        ElseIf ListViewCueListAdd.Focused Then
            ' The selected steps get the values of a new cue list's steps.
            Dim NewList As New CueList
            ' Only the selected range CLStart to CLStop is reset, to the values that a new CueList
            ' holds at the same rows.
            For i = CLStart To CLStop
                ActualCuelist(i) = NewList(i)
                ActualCuelist.FadeingTime(i) = NewList.FadeingTime(i)
                ActualCuelist.HoldingTime(i) = NewList.HoldingTime(i)
            Next
            ActualizeCueList()
            Valuechanged.CueList = True

        ElseIf ListViewSuperCueSteps.Focused Then
            ' Cleared supercue steps get zero for the step value, its type and its repeats.
            For i = SCStart To SCStop
                ActualSuperCue(i) = 0
                ActualSuperCue.BasicType(i) = 0
                ActualSuperCue.Repeats(i) = 0
            Next
            ActualizeSupercue()
            Valuechanged.SuperCue = True

        Else
            ' Mode 3 clears a focused text box.
            ProcessControls(Me.Controls, 3)
        End If
    End Sub

    'copy, cut und paste von Controls wie z.B. Textfelder
    Private Sub ProcessControls(ByVal ctrls As Control.ControlCollection, ByVal CutCopyPasteDel As Integer)
        ' Walks the whole control tree of the form and acts on focused text boxes only; mode 0
        ' cuts, 1 copies, 2 pastes and 3 clears the text.
        Dim ctrl As Control
        For Each ctrl In ctrls
            If TypeOf ctrl Is TextBox Then
                Dim CurrentTextBox As TextBox = CType(ctrl, TextBox)
                If CurrentTextBox.Focused Then
                    If CutCopyPasteDel = 0 Then
                        CurrentTextBox.Cut()
                    ElseIf CutCopyPasteDel = 1 Then
                        CurrentTextBox.Copy()
                    ElseIf CutCopyPasteDel = 2 Then
                        CurrentTextBox.Paste()
                    ElseIf CutCopyPasteDel = 3 Then
                        CurrentTextBox.Text = ""
                    End If
                End If
            End If
            ' Every control is searched for children, so text boxes inside panels and tab pages
            ' are reached too.
            ProcessControls(ctrl.Controls, CutCopyPasteDel)
        Next ctrl
    End Sub

    'Methode um das Paste zu verarbeiten
    Private Sub SetCopyPaste()
        ' Cut, copy and delete are always enabled here, whereas paste depends on whether the
        ' focused list has matching clipboard content.
        ToolBarButtonCopy.Enabled = True
        ToolBarButtonCut.Enabled = True
        ToolBarButtonDelete.Enabled = True
        MenuItemCopy.Enabled = True
        MenuItemCut.Enabled = True
        MenuItemDelete.Enabled = True
        ' A Boolean starts as False, so paste stays disabled when no listed control has focus or
        ' its clipboard flag is not set.
        Dim paste As Boolean

        If ListViewCue.Focused Then 'listview on focus
            If Clipboards.Cue Then paste = True

        ElseIf ListViewCueList.Focused Then
            If Clipboards.CueList Then paste = True

        ElseIf ListViewSequence.Focused Then
            If Clipboards.Sequence Then paste = True

        ElseIf ListViewSuperCue.Focused Then
            If Clipboards.SuperCue Then paste = True

        ElseIf ListViewCueListAdd.Focused Then
            If Clipboards.CueListEntry Then paste = True

        ElseIf ListViewSuperCueSteps.Focused Then
            If Clipboards.SuperCueEntry Then paste = True

        End If

        If paste Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        Else
            ToolBarButtonPaste.Enabled = False
            MenuItemPaste.Enabled = False
        End If
    End Sub

#End Region

#Region " Methods - Menu Settings "

    'Methode die die RS232-Einstellungen aufruft
    Private Sub MenuItemRS232_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemRS232.Click
        'Defaulteinstellungen öffnen
        Dim Settings As New DefaultSettings
        ' The settings dialog opens directly on the RS232 tab; its result is not checked and
        ' Change_Settings is not called here.
        Settings.TabControl1.SelectedTab = Settings.TabPageRS232
        Settings.ShowDialog()
        Settings.Dispose()
    End Sub

    Private Sub MenuItemSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSettings.Click
        Dim settings As New DefaultSettings
        Dim result As DialogResult = settings.ShowDialog 'Settingsdialog öffnen
        ' New settings are applied only when the dialog is closed with OK; Cancel leaves
        ' everything unchanged.
        If result = DialogResult.OK Then
            Change_Settings()
        End If
        settings.Dispose()
    End Sub

    'Methode um die Toolbar ein- bzw. auszublenden
    Private Sub MenuItemToolbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemToolbar.Click
        ' Visibility and check mark are each flipped, so they agree only as long as they agreed
        ' before the click.
        ToolBar.Visible = Not ToolBar.Visible
        MenuItemToolbar.Checked = Not MenuItemToolbar.Checked
    End Sub

    'Methode die alle Einstellungen für die Devices aufruft
    Private Sub MenuItemChannelSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemChannelSettings.Click
        'Channeleinstellungen
        Dim RGBSet As New RGBSettings
        RGBSet.ShowDialog()
        ' The cue view is refreshed after the dialog closes whatever its result, so changed
        ' channel settings are shown at once.
        ActualizeCue()
        RGBSet.Dispose()
    End Sub

    'Methode um die Simulation zu starten
    Private Sub MenuItemSimulation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSimulation.Click
        ' As in the editor switches, focus moves first so that a pending cancel is seen before the
        ' simulation starts.
        ToolBar.Focus()
        If CancelEvent = True Then Return
        Dim Sim As New Simulation
        '-> sind die Cuelist einträge plausibel, sonst Abbruch
        '-> sonst checkvalues in Cuelist, Sequence aufrufen
        If ToolBarButtonCueList.Pushed Then
            ' Invalid cue list entries end the method before the dialog is shown, and the unused
            ' dialog is disposed first.
            If Not CheckCuelistValues() Then Sim.Dispose() : Return
            SimulationType = Types.Cuelist
        ElseIf ToolBarButtonSequence.Pushed Then
            ' Outside professional mode the sequence table is built before the simulation so that
            ' it reflects the current settings.
            If ActualSequence.ProfMode = False Then GetSequenceTable()
            SimulationType = Types.Sequence
        ElseIf ToolBarButtonSuperCue.Pushed Then
            If Not CheckSupercueValues() Then Sim.Dispose() : Return
            SimulationType = Types.Supercue
        End If
        ' When the cue editor is open, none of the branches runs and SimulationType keeps the
        ' value it had before.
        Sim.ShowDialog()
        Sim.Dispose()
    End Sub

    'Methode die ein Fenster öffnet in dem man einstellen kann was für eine Adresse der Dimmer haben soll
    Private Sub MenuItemAddressMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAddressMapping.Click
        ' The mapping dialog is shown modally and disposed right after it closes.
        Dim Mapping As New MappingTable
        Dim result As DialogResult = Mapping.ShowDialog
        Mapping.Dispose()
    End Sub

    'Lets the device play the element of the open editor
    Private Sub MenuItemRemoteControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemRemoteControl.Click
        ' The pushed toolbar button names the open editor; without one there is nothing to play.
        If ToolBarButtonCue.Pushed Then
            DLThread.Type = RS232Communication.Control.RemoteCue
        ElseIf ToolBarButtonCueList.Pushed Then
            DLThread.Type = RS232Communication.Control.RemoteCuelist
        ElseIf ToolBarButtonSequence.Pushed Then
            DLThread.Type = RS232Communication.Control.RemoteSequence
        ElseIf ToolBarButtonSuperCue.Pushed Then
            DLThread.Type = RS232Communication.Control.RemoteSuperCue
        Else
            Return
        End If
        ' UploadingDone or ErrorOccured ends the wait.
        StartThread(AddressOf DLThread.Upload)
    End Sub

#End Region

    'Methode um Excel aufzurufen
    Private Sub MenuItemExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemExcel.Click
        Try
            Dim Dateiinfo As New IO.FileInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
            ' The last path component is removed, so the workbook is looked for in the parent of
            ' the program folder. For C:\Tool\bin\x.exe that is C:\Tool\ZenraVikTool_de.xls.
            Dim LastBackslash As Integer = Dateiinfo.DirectoryName.LastIndexOf("\")
            ' If the directory name has no backslash, LastIndexOf gives -1 and Remove throws,
            ' which the Catch below turns into the error message.
            Dim Pfad As String = Dateiinfo.DirectoryName.Remove(LastBackslash, Dateiinfo.DirectoryName.Length - LastBackslash) & "\ZenraVikTool_de.xls"
            Dim file As New IO.FileInfo(Pfad)
            If file.Exists Then
                Process.Start(Pfad)
            Else
                ' The second workbook is started without an existence check, so if it is missing
                ' too, Process.Start throws and the error message is shown.
                Pfad = Dateiinfo.DirectoryName.Remove(LastBackslash, Dateiinfo.DirectoryName.Length - LastBackslash) & "\ZenraVikTool_en.xls"
                Process.Start(Pfad)
            End If
        Catch ex As Exception
            MessageBox.Show(Language.GetString("ExcelError"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "  Methods - Menu Zoom "

    'Methode die die Devicesize erhöht
    Private Sub MenuItemZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemZoomIn.Click
        ' Each zoom step grows the lamps by 5 pixels, and the grid is then laid out again.
        DeviceSize += 5
        PanelDevice.SuspendLayout()
        ' Device 0 gets its new size before the loop because the loop reads its Height to compute
        ' the row spacing.
        DeviceArray(0).Height = DeviceSize
        DeviceArray(0).Width = DeviceSize
        For i As Integer = 0 To DeviceMatrixHeight * DeviceMatrixLength - 1
            ' At i = 0 the column factor is 0, so device 0's Left becomes 10; from then on the
            ' column step is 10 + DeviceSize - 5 = DeviceSize + 5. With DeviceSize 25 that step is
            ' 30, so column 2 starts at 70, and rows are spaced by the same 30 pixels.
            DeviceArray(i).Left = 10 + (DeviceArray(0).Left + DeviceSize - 5) * (i Mod DeviceMatrixLength)
            DeviceArray(i).Top = 10 + (DeviceArray(0).Height + 5) * CInt(Int(i / DeviceMatrixLength))
            DeviceArray(i).Width = DeviceSize
            DeviceArray(i).Height = DeviceSize
        Next
        PanelDevice.ResumeLayout()
        ' Zoom in is disabled once another step would reach 100, so the largest size reached is
        ' 95.
        If (DeviceSize + 5) >= 100 Then
            MenuItemZoomIn.Enabled = False
            ToolBarButtonPlus.Enabled = False
        Else
            MenuItemZoomOut.Enabled = True
            ToolBarButtonMinus.Enabled = True
        End If
        ' The simulation window size follows the grid; with DeviceSize 25 and, e.g., 10 columns
        ' the width is 30 * 10 + 42 = 342.
        SimulationWidth = (DeviceSize + 5) * DeviceMatrixLength + 42
        SimulationHeight = (DeviceSize + 5) * DeviceMatrixHeight + 105
    End Sub

    'Methode die den Zoom auf normal zurückstellt
    Private Sub MenuItemNormalSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemNormalSize.Click
        ' The normal lamp size is 25, and since it lies between both limits, zoom in and zoom out
        ' are both enabled again.
        DeviceSize = 25
        PanelDevice.SuspendLayout()
        DeviceArray(0).Height = DeviceSize
        DeviceArray(0).Width = DeviceSize
        For i As Integer = 0 To DeviceMatrixHeight * DeviceMatrixLength - 1
            DeviceArray(i).Width = DeviceSize
            DeviceArray(i).Height = DeviceSize
            DeviceArray(i).Left = 10 + (DeviceArray(0).Left + DeviceSize - 5) * (i Mod DeviceMatrixLength)
            DeviceArray(i).Top = 10 + (DeviceArray(0).Height + 5) * CInt(Int(i / DeviceMatrixLength))
        Next
        PanelDevice.ResumeLayout()
        MenuItemZoomOut.Enabled = True
        MenuItemZoomIn.Enabled = True
        ToolBarButtonPlus.Enabled = True
        ToolBarButtonMinus.Enabled = True
        SimulationWidth = (DeviceSize + 5) * DeviceMatrixLength + 42
        SimulationHeight = (DeviceSize + 5) * DeviceMatrixHeight + 105
    End Sub

    'Methode die die Größe der Devices weiter verkleinert
    Private Sub MenuItemZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemZoomOut.Click
        ' Each step shrinks the lamps by 5 pixels, and the layout below matches that of zoom in.
        DeviceSize -= 5
        PanelDevice.SuspendLayout()
        DeviceArray(0).Height = DeviceSize
        DeviceArray(0).Width = DeviceSize
        For i As Integer = 0 To DeviceMatrixHeight * DeviceMatrixLength - 1
            DeviceArray(i).Width = DeviceSize
            DeviceArray(i).Height = DeviceSize
            DeviceArray(i).Left = 10 + (DeviceArray(0).Left + DeviceSize - 5) * (i Mod DeviceMatrixLength)
            DeviceArray(i).Top = 10 + (DeviceArray(0).Height + 5) * CInt(Int(i / DeviceMatrixLength))
        Next
        PanelDevice.ResumeLayout()
        ' Zoom out is disabled once another step would reach 5, so the smallest size reached is
        ' 10; going from 15 to 10 disables it.
        If DeviceSize - 5 <= 5 Then
            MenuItemZoomOut.Enabled = False
            ToolBarButtonMinus.Enabled = False
        Else
            MenuItemZoomIn.Enabled = True
            ToolBarButtonPlus.Enabled = True
        End If
        SimulationWidth = (DeviceSize + 5) * DeviceMatrixLength + 42
        SimulationHeight = (DeviceSize + 5) * DeviceMatrixHeight + 105
    End Sub

#End Region

#Region " Methods - Menu Info "

    'Methode die die Info öffnet
    Private Sub MenuItemInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemInfo.Click
        ' The info text is built entirely from localized strings, separated by single and blank
        ' lines.
        MessageBox.Show(Language.GetString("Info") & ControlChars.NewLine & ControlChars.NewLine & Language.GetString("FirmName") & _
                        ControlChars.NewLine & Language.GetString("Address") & ControlChars.NewLine & Language.GetString("Home") & _
                        ControlChars.NewLine & ControlChars.NewLine & Language.GetString("Phone") & ControlChars.NewLine & _
                        Language.GetString("Fax") & ControlChars.NewLine & ControlChars.NewLine & Language.GetString("E-Mail") & _
                        ControlChars.NewLine & Language.GetString("Internet"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    'Methode um die Hilfe anzuzeigen
    Private Sub MenuItemShowHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemShowHelp.Click
        Try
            Dim Dateiinfo As New IO.FileInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
            ' The help PDF is looked for in a Help folder below the program folder; any failure to
            ' open it shows the "NoHelp" message.
            Help.ShowHelp(Me, Dateiinfo.DirectoryName & "\Help\help.pdf")
        Catch
            MessageBox.Show(Language.GetString("NoHelp"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Methode um die Internetseite des Herstellers anzuzeigen
    Private Sub MenuItemInternet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemInternet.Click
        ' The fixed web address is opened through Help.ShowHelp, without the error handling used
        ' for the help file.
        Help.ShowHelp(Me, "http://www.manufacturer.example")
    End Sub

#End Region

    'Methode die die Aufrufbefehle für die Toolbarbuttons sammelt
    Private Sub ToolBar_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar.ButtonClick
        'new
        If e.Button Is ToolBarButtonNew Then
            'Neue Datei anlegen
            MenuItemNew_Click(Nothing, Nothing)
            'open
        ElseIf e.Button Is ToolBarButtonOpen Then
            'Datei öffnen
            MenuItemOpenFile_Click(Nothing, Nothing)
            'save
        ElseIf e.Button Is ToolBarButtonSave Then
            'Abspeichern
            MenuItemSave_Click(Nothing, Nothing)
            'cut
        ElseIf e.Button Is ToolBarButtonCut Then
            ' Each toolbar button is matched by reference and routed to its menu handler with
            ' empty arguments, which those handlers do not use; an unlisted button does nothing.
            MenuItemCut_Click(Nothing, Nothing)
            'copy
        ElseIf e.Button Is ToolBarButtonCopy Then
            'Copy_Click aufrufen
            MenuItemCopy_Click(Nothing, Nothing)
            'paste
        ElseIf e.Button Is ToolBarButtonPaste Then
            'Paste_Click aufrufen
            MenuItemPaste_Click(Nothing, Nothing)
            'delete
        ElseIf e.Button Is ToolBarButtonDelete Then
            'Delete_Click aufrufen
            MenuItemDelete_Click(Nothing, Nothing)
            'Cue
        ElseIf e.Button Is ToolBarButtonCue Then
            'Cuemenu aufrufen
            MenuItemCue_Click(Nothing, Nothing)
            'Cuelist
        ElseIf e.Button Is ToolBarButtonCueList Then 'Cuelist
            'CueListMenu aufrufen
            MenuItemCuelist_Click(Nothing, Nothing)
            'Sequence
        ElseIf e.Button Is ToolBarButtonSequence Then
            'Sequencemenu aufrufen
            MenuItemSequence_Click(Nothing, Nothing)
            'Supercue
        ElseIf e.Button Is ToolBarButtonSuperCue Then
            'Supercue Generator aufrufen
            MenuItemSupercue_Click(Nothing, Nothing)
            'Zoom++
        ElseIf e.Button Is ToolBarButtonPlus Then
            'Oberflächengröße vergrößern
            MenuItemZoomIn_Click(Nothing, Nothing)
            'Zoom--
        ElseIf e.Button Is ToolBarButtonMinus Then
            'Oberflächengröße verkleinern
            MenuItemZoomOut_Click(Nothing, Nothing)
            'Simulation
        ElseIf e.Button Is ToolBarButtonSimulation Then
            'Simulation aufrufen
            MenuItemSimulation_Click(Nothing, Nothing)
        End If
    End Sub

#Region " Methods - Button and Textbox and TrackBar "

    'Methode die gestartet wird wenn der Remote-Button gedrückt wird
    Private Sub ButtonRemote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemote.Click
        'Remotemenu aufrufen
        MenuItemRemoteControl_Click(Nothing, Nothing)
    End Sub

    'Methode die aufgerufen wird wenn der Text im Textfeld geändert wird
    Private Sub TextBoxCue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxCue.TextChanged
        'Text aus Textfeld in die Klasse Cue übergeben
        ActualCue.Name = TextBoxCue.Text
        ' TextChanged also fires when code sets the text, so filling the box during a refresh
        ' marks the cue changed as well.
        Valuechanged.Cue = True
    End Sub

    'Methode die feuert wenn einer der RGB-Fader verschoben wird
    Private Sub TrackBars_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarRed.Scroll, TrackBarGreen.Scroll, TrackBarBlue.Scroll
        'Farbe der Device Darstellung ändern
        SynchronizeFader(TrackBarRed.Value, TrackBarGreen.Value, TrackBarBlue.Value, True)
        ' The RGB fader values are passed unscaled, and True tells SynchronizeFader that they come
        ' from the RGB faders.
        ChangeColor(TrackBarRed.Value, TrackBarGreen.Value, TrackBarBlue.Value)
    End Sub

    'Methode die feuert wenn der Mono-Fader verschoben wird
    Private Sub TrackBarMonochrome_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarMonochrome.Scroll
        'Farbe der Device Darstellung ändern
        SynchronizeFader(TrackBarMonochrome.Value, TrackBarMonochrome.Value, TrackBarMonochrome.Value, False)
        ' The mono fader value is used for all three channels, with False for the mono case.
        ChangeColor(TrackBarMonochrome.Value, TrackBarMonochrome.Value, TrackBarMonochrome.Value)
    End Sub

#End Region

End Class
