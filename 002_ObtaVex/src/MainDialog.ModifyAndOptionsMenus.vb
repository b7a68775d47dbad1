#Region "importierte Namespaces"

Imports System.IO
Imports System.Math
Imports System.Reflection
Imports System.Resources
Imports System.Runtime.Serialization.Formatters.Binary
Imports vb = Microsoft.VisualBasic

#End Region

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes a supercue file in two parts on one FileStream: first a 4-byte Integer 1 through the
    ''' BinaryWriter, then ActualSuperCue through the BinaryFormatter. MenuItemLoadSuperCue_Click
    ''' reads them back in the same order and rejects any file whose first Integer is not 1.
    ''' FileMode.Create replaces an existing file of the same name.
    ''' </summary>
    Private Sub MenuItemSaveSuperCue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSaveSuperCue.Click


        Try

            ' The .vsc filter and the suggested name, taken from TextBoxSuperCue, must match what
            ' the load dialog looks for.
            SaveFileDialog.Filter = "Supercue Files|*.vsc"
            SaveFileDialog.FileName = TextBoxSuperCue.Text
            SaveFileDialog.InitialDirectory = FolderName
            ' RestoreDirectory puts the process's current directory back after the dialog closes,
            ' so browsing here does not change relative paths used elsewhere.
            SaveFileDialog.RestoreDirectory = True

            If SaveFileDialog.ShowDialog() = DialogResult.OK Then

                Using outstream As New FileStream(SaveFileDialog.FileName, FileMode.Create, FileAccess.ReadWrite)
                    Dim formatter As New BinaryFormatter

                    ' The marker must be written before Serialize: both writers share outstream,
                    ' so the marker's four bytes come first in the file, where the loader's
                    ' ReadInt32 expects them.
                    Dim check As New BinaryWriter(outstream)
                    check.Write(1)
                    formatter.Serialize(outstream, ActualSuperCue)
                    ' Closing the BinaryWriter also closes outstream; the Using block's Dispose
                    ' then meets an already closed stream, which FileStream accepts.
                    check.Close()
                End Using

            End If

        Catch ex As Exception

            ' Any exception from the dialog, the file or serialization ends here with the generic
            ' save error; nothing is retried.
            MessageBox.Show(Language.GetString("SaveError"), Language.GetString("Titel"), MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Loads a .vsc file into the supercue slot chosen by SuperCueNumber. The file must start with
    ''' the Integer 1 that MenuItemSaveSuperCue_Click writes; anything else, or any failure while
    ''' reading or refreshing, shows the WrongFile message.
    ''' </summary>
    Private Sub MenuItemLoadSuperCue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemLoadSuperCue.Click

        ' Only an active slot needs confirmation; an empty slot is overwritten at once.
        If SuperCueArray(SuperCueNumber).Active = True Then

            ' The default button is the second one (No), so pressing Enter keeps the existing
            ' supercue.
            Result = MessageBox.Show(Language.GetString("OverrideSupercue"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

            ' Only Yes goes on; No and Cancel both leave the slot and ActualSuperCue untouched.
            If Result = MsgBoxResult.No Then
                Exit Sub
            ElseIf Result = MsgBoxResult.Cancel Then
                Exit Sub
            End If

        End If

        Try

            OpenFileDialog.Filter = "Supercue Files|*.vsc"
            OpenFileDialog.InitialDirectory = FolderName
            OpenFileDialog.RestoreDirectory = True

            If OpenFileDialog.ShowDialog() = DialogResult.OK Then

                Using instream As New FileStream(OpenFileDialog.FileName, FileMode.Open, FileAccess.Read)
                    Dim reader As New BinaryReader(instream)
                    ' The Binder on the formatter maps the type names stored in the stream to
                    ' types during Deserialize.
                    Dim formatter As New BinaryFormatter With {.Binder = New FileTypesBinder}

                    ' Throwing here sends control to the Catch below, so a file without the marker
                    ' gets the same message as a corrupt one, and ActualSuperCue is not touched.
                    If reader.ReadInt32() <> 1 Then Throw New Exception()
                    ' The loaded data is copied into the existing ActualSuperCue object instead of
                    ' replacing the reference.
                    ActualSuperCue.Copy(formatter.Deserialize(instream))
                    reader.Close()
                End Using

                ' After the first refresh, the loaded supercue is marked active and stored into
                ' SuperCueArray, its list row turns black with the new name, and the view is
                ' refreshed again.
                ActualizeSupercue()

                ActualSuperCue.Active = True
                SuperCueArray(SuperCueNumber).Copy(ActualSuperCue)
                ' Black marks a used slot; MenuItemDelete_Click turns an emptied slot LightGray.
                ListViewSuperCue.Items(SuperCueNumber).ForeColor = Color.Black
                ListViewSuperCue.Items(SuperCueNumber).SubItems(1).Text = ActualSuperCue.Name
                ActualizeSupercue()


                ' The working copy now equals the stored slot, so it counts as unchanged.
                Valuechanged.SuperCue = False
            End If
        Catch

            MessageBox.Show(Language.GetString("WrongFile"), Language.GetString("Titel"), MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Closing the main form ends Application.Run in Main, and with it the process.
    ''' </summary>
    Private Sub MenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemExit.Click

        Me.Close()


    End Sub

    ''' <summary>
    ''' When the Data or Download menu drops down, focus moves to the toolbar, so any Leave or
    ''' Validating handler of the previously focused control runs before a menu item can act.
    ''' </summary>
    Private Sub FocusMenu(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataMenu.Popup, DownloadMenu.Popup

        ToolBar.Focus()

    End Sub

    ''' <summary>
    ''' Switches the editor to the cue view. Changes pending in the cuelist, sequence or supercue
    ''' views must be confirmed before switching. Answering Yes only clears those flags; nothing is
    ''' saved here. The panel, toolbar and menus are then set for cue editing, and ListViewCue
    ''' selects the current cue.
    ''' </summary>
    Private Sub MenuItemCue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCue.Click


        ' Moving focus first lets the edited control's Leave or Validating handlers run;
        ' CancelEvent is checked right after, so a handler that refused the change stops the
        ' switch.
        ToolBar.Focus()
        If CancelEvent = True Then Exit Sub

        If Valuechanged.CueList = True Or Valuechanged.Sequence = True Or Valuechanged.SuperCue = True Then
            If MessageBox.Show(Language.GetString("ChangeWithoutSave"), Language.GetString("Titel"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
            Valuechanged.CueList = False
            Valuechanged.Sequence = False
            Valuechanged.SuperCue = False
        End If

        ' Layout of PanelCue is suspended while the panels are swapped and resumed at the end of
        ' this handler.
        PanelCue.SuspendLayout()
        PanelCueList.Hide()
        PanelSequence.Hide()
        PanelSuperCue.Hide()
        PanelNew.Hide()
        PanelCue.Show()

        ToolBarButtonCue.Pushed = True
        ToolBarButtonCueList.Pushed = False
        ToolBarButtonSequence.Pushed = False
        ToolBarButtonSuperCue.Pushed = False
        ToolBarButtonSimulation.Enabled = False
        ToolBarButtonCut.Enabled = False
        ToolBarButtonCopy.Enabled = False
        ToolBarButtonDelete.Enabled = False
        ' The zoom buttons keep DeviceSize between 5 and 100 in steps of 5: at 95, Plus is off
        ' (95+5 >= 100); at 10, Minus is off (10-5 <= 5); at 50, both are on.
        If DeviceSize + 5 >= 100 Then
            ToolBarButtonPlus.Enabled = False
        Else
            ToolBarButtonPlus.Enabled = True

        End If
        If DeviceSize - 5 <= 5 Then
            ToolBarButtonMinus.Enabled = False
        Else
            ToolBarButtonMinus.Enabled = True
        End If
        ' CueNumber is zero-based while the label counts from 1, so CueNumber 0 shows "Cue: 1".
        Label4.Text = "Cue: " & (CueNumber + 1).ToString
        Label6.Text = "Cue Generator"

        ' Of the save, load, upload and download items, only the cue ones are enabled in this
        ' view; the three other view handlers follow the same pattern for their own element type.
        MenuItemSaveCue.Enabled = True
        MenuItemLoadCue.Enabled = True
        MenuItemSaveCueList.Enabled = False
        MenuItemLoadCueList.Enabled = False
        MenuItemSaveSequence.Enabled = False
        MenuItemLoadSequence.Enabled = False
        MenuItemSaveSuperCue.Enabled = False
        MenuItemLoadSuperCue.Enabled = False
        MenuItemSimulation.Enabled = False

        MenuItemSaveAs.Enabled = True

        MenuItemLoad.Enabled = True

        MenuItemULCues.Enabled = True
        MenuItemULCueLists.Enabled = False
        MenuItemULSequences.Enabled = False
        MenuItemULSuperCues.Enabled = False
        MenuItemDLCues.Enabled = True
        MenuItemDLCuelists.Enabled = False
        MenuItemDLSequences.Enabled = False
        MenuItemDLSupercues.Enabled = False

        MenuItemCut.Enabled = False
        MenuItemCopy.Enabled = False
        MenuItemDelete.Enabled = False
        MenuItemZoom.Enabled = True

        ' Paste depends only on whether a cue has been copied; SetCopyPaste recomputes it later
        ' for the focused list.
        If Clipboards.Cue = True Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        Else
            ToolBarButtonPaste.Enabled = False
            MenuItemPaste.Enabled = False
        End If

        ActualizeCue()

        ' Valuechanged.Cue is cleared after ActualizeCue, so the freshly shown cue starts as
        ' unchanged even if refreshing its controls marked it.
        Valuechanged.All = True
        Valuechanged.Cue = False

        ' CueNumber must be a valid index into ListViewCue.Items, or this line throws.
        ListViewCue.Items(CueNumber).Selected = True
        ListViewCue.Items(CueNumber).Focused = True

        PanelCue.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Switches the editor to the cuelist view. Changes pending in the other three views need
    ''' confirmation as in MenuItemCue_Click. Simulation is enabled here, while zoom (Plus, Minus,
    ''' MenuItemZoom) is off because it only applies to the cue view.
    ''' </summary>
    Private Sub MenuItemCuelist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCuelist.Click

        ToolBar.Focus()
        If CancelEvent = True Then Exit Sub


        If Valuechanged.Cue = True Or Valuechanged.Sequence = True Or Valuechanged.SuperCue = True Then
            If MessageBox.Show(Language.GetString("ChangeWithoutSave"), Language.GetString("Titel"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
            Valuechanged.Cue = False
            Valuechanged.Sequence = False
            Valuechanged.SuperCue = False
        End If

        ' Layout of PanelCueList is suspended while the panels are swapped and resumed at the end
        ' of this handler.
        PanelCueList.SuspendLayout()
        PanelCueList.Show()
        PanelSequence.Hide()
        PanelSuperCue.Hide()
        PanelNew.Hide()
        PanelCue.Hide()

        ToolBarButtonCue.Pushed = False
        ToolBarButtonCueList.Pushed = True
        ToolBarButtonSequence.Pushed = False
        ToolBarButtonSuperCue.Pushed = False
        ToolBarButtonCut.Enabled = False
        ToolBarButtonSimulation.Enabled = True
        ToolBarButtonCut.Enabled = False
        ToolBarButtonCopy.Enabled = False
        ToolBarButtonDelete.Enabled = False
        ToolBarButtonPlus.Enabled = False
        ToolBarButtonMinus.Enabled = False
        ' CueListNumber is zero-based, so index 0 shows "Cuelist: 1".
        Label4.Text = "Cuelist: " & (CueListNumber + 1).ToString
        Label6.Text = "Cuelist Generator"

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

        ' Paste depends only on whether a whole cuelist has been copied.
        If Clipboards.CueList = True Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        Else
            ToolBarButtonPaste.Enabled = False
            MenuItemPaste.Enabled = False
        End If

        ' Valuechanged.CueList is cleared only after this refresh, so the freshly shown cuelist
        ' starts as unchanged.
        ActualizeCueList()

        Valuechanged.All = True
        Valuechanged.CueList = False

        PanelCueList.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Switches the editor to the sequence view. It follows MenuItemCuelist_Click, but the captions
    ''' come from the Language resources instead of fixed text.
    ''' </summary>
    Private Sub MenuItemSequence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSequence.Click

        ToolBar.Focus()
        If CancelEvent = True Then Exit Sub


        If Valuechanged.CueList = True Or Valuechanged.Cue = True Or Valuechanged.SuperCue = True Then
            If MessageBox.Show(Language.GetString("ChangeWithoutSave"), Language.GetString("Titel"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
            Valuechanged.CueList = False
            Valuechanged.Cue = False
            Valuechanged.SuperCue = False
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
        ' SequenceNumber is zero-based; index 4 shows the localized word followed by ": 5".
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

        ' Paste depends only on whether a whole sequence has been copied.
        If Clipboards.Sequence = True Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        Else
            ToolBarButtonPaste.Enabled = False
            MenuItemPaste.Enabled = False
        End If

        ActualizeSequence()

        Valuechanged.All = True
        Valuechanged.Sequence = False

        PanelSequence.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Switches the editor to the supercue view. Besides the usual panel, toolbar and menu setup,
    ''' it refills the two combo boxes from the current sequence and cuelist names before showing
    ''' step 0, because supercue steps refer to those elements by index.
    ''' </summary>
    Private Sub MenuItemSupercue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSupercue.Click


        ToolBar.Focus()
        If CancelEvent = True Then Exit Sub

        If Valuechanged.CueList = True Or Valuechanged.Sequence = True Or Valuechanged.Cue = True Then
            If MessageBox.Show(Language.GetString("ChangeWithoutSave"), Language.GetString("Titel"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
            Valuechanged.CueList = False
            Valuechanged.Sequence = False
            Valuechanged.Cue = False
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

        If Clipboards.SuperCue = True Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        Else
            ToolBarButtonPaste.Enabled = False
            MenuItemPaste.Enabled = False
        End If

        ' The combos are cleared first so that repeated visits do not add the names twice.
        ComboBoxSequence.Items.Clear()
        ComboBoxCueList.Items.Clear()

        ' Sixteen sequences (indices 0 to 15) and eight cuelists (indices 0 to 7) are listed; for
        ' i = 2 the entry is "3" followed by two spaces and the name.
        For i As Integer = 0 To 15
            ComboBoxSequence.Items.Add(i + 1 & "  " + SequenceArray(i).Name)
            If i < 8 Then
                ComboBoxCueList.Items.Add(i + 1 & "  " + CueListArray(i).Name)
            End If
        Next

        ' Step 0, as ActualizeSupercue shows it: SCStart may still be a step of another type.
        If ActualSuperCue.BasicType(0) = 0 Then
            ' The step value is used as a combo index, so it must be 0 to 7 for a cuelist and 0 to
            ' 15 for a sequence, or the Items lookup throws.
            ComboBoxCueList.Text = ComboBoxCueList.Items(ActualSuperCue(0))
        Else
            ComboBoxSequence.Text = ComboBoxSequence.Items(ActualSuperCue(0))
        End If

        ActualizeSupercue()

        Valuechanged.All = True
        Valuechanged.SuperCue = False

        PanelSuperCue.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Cut is Copy followed by Delete. Neither handler reads sender or e, and focus does not change
    ''' between the two calls, so both act on the same control. For a text box this copies and then
    ''' clears its whole text, not only the selection.
    ''' </summary>
    Private Sub MenuItemCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCut.Click
        MenuItemCopy_Click(Nothing, Nothing)
        MenuItemDelete_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Copies whatever the focused control shows into the matching copy buffer and sets its
    ''' Clipboards flag. Whole elements are copied by value with Copy. For step lists, the whole
    ''' current list is copied and the selected range (start and stop) is remembered for
    ''' MenuItemPaste_Click. If no known list has focus, the focused text box copies its selection.
    ''' </summary>
    Private Sub MenuItemCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCopy.Click

        If ListViewCue.Focused = True Then
            CopyCue.Copy(ActualCue)
            Clipboards.Cue = True
        ElseIf PanelDevice.Focused = True Then
            Clipboards.Color = True
            ' Only the colour of the current lamp is kept; CopyColor stays Nothing until this
            ' branch runs, and DeviceArray(DeviceNumber) must already hold a PictureBox.
            CopyColor = DeviceArray(DeviceNumber).BackColor
        ElseIf ListViewCueList.Focused = True Then
            Clipboards.CueList = True
            CopyCueList.Copy(ActualCuelist)
        ElseIf ListViewSequence.Focused = True Then
            Clipboards.Sequence = True
            CopySequence.Copy(ActualSequence)
        ElseIf ListViewSuperCue.Focused = True Then
            Clipboards.SuperCue = True
            CopySuperCue.Copy(ActualSuperCue)
        ElseIf ListViewCueListAdd.Focused = True Then
            Clipboards.CueListEntry = True
            ' The whole cuelist is copied; CLCopyStart and CLCopyStop decide which of its steps a
            ' later paste uses.
            CopyCuelistSteps.Copy(ActualCuelist)
            CLCopyStart = CLStart
            CLCopyStop = CLStop
        ElseIf ListViewSuperCueSteps.Focused = True Then
            Clipboards.SuperCueEntry = True
            CopySuperCueSteps.Copy(ActualSuperCue)
            SCCopyStart = SCStart
            SCCopyStop = SCStop
        Else
            ' Mode 1 tells ProcessControls to copy the selection of the focused TextBox.
            ProcessControls(Controls, 1)

        End If

        ' Paste is enabled after every copy, whatever branch ran.
        ToolBarButtonPaste.Enabled = True
        MenuItemPaste.Enabled = True

    End Sub

    ''' <summary>
    ''' Counterpart of MenuItemCopy_Click: whole elements replace the current one, steps go in from
    ''' the first selected step on, a colour goes to the selected lamps.
    ''' </summary>
    Private Sub MenuItemPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemPaste.Click

        ' A pasted whole element behaves like a load: it is marked active, stored into its array
        ' slot and shown black in the list.
        If ListViewCue.Focused = True Then
            If Clipboards.Cue = True Then
                ActualCue.Copy(CopyCue)
                ActualCue.Active = True
                CueArray(CueNumber).Copy(ActualCue)
                ListViewCue.Items(CueNumber).ForeColor = Color.Black
                ListViewCue.Items(CueNumber).SubItems(1).Text = CStr(ActualCue.Name)
                ActualizeCue()
                Valuechanged.Cue = False
            End If
        ElseIf PanelDevice.Focused = True Then
            If Clipboards.Color = True Then
                ' PasteColor turns the stored colour into fader values and applies it.
                PasteColor(CopyColor)
            End If
        ElseIf ListViewCueList.Focused = True Then
            If Clipboards.CueList = True Then
                ActualCuelist.Copy(CopyCueList)
                ActualCuelist.Active = True
                CueListArray(CueListNumber).Copy(ActualCuelist)
                ListViewCueList.Items(CueListNumber).ForeColor = Color.Black
                ListViewCueList.Items(CueListNumber).SubItems(1).Text = CStr(ActualCuelist.Name)
                ActualizeCueList()
                Valuechanged.CueList = False
            End If
        ElseIf ListViewSequence.Focused = True Then
            If Clipboards.Sequence = True Then
                ActualSequence.Copy(CopySequence)
                ActualSequence.Active = True
                SequenceArray(SequenceNumber).Copy(ActualSequence)
                ListViewSequence.Items(SequenceNumber).ForeColor = Color.Black
                ListViewSequence.Items(SequenceNumber).SubItems(1).Text = CStr(ActualSequence.Name)
                ActualizeSequence()
            End If
        ElseIf ListViewSuperCue.Focused = True Then
            If Clipboards.SuperCue = True Then
                ActualSuperCue.Copy(CopySuperCue)
                ActualSuperCue.Active = True
                SuperCueArray(SuperCueNumber).Copy(ActualSuperCue)
                ListViewSuperCue.Items(SuperCueNumber).ForeColor = Color.Black
                ListViewSuperCue.Items(SuperCueNumber).SubItems(1).Text = CStr(ActualSuperCue.Name)
                ActualizeSupercue()
                Valuechanged.SuperCue = False
            End If
        ElseIf ListViewCueListAdd.Focused = True Then
            If Clipboards.CueListEntry = True Then
                ' Steps that would run past step 16 are dropped.
                For i As Integer = CLCopyStart To CLCopyStop
                    ' Steps keep their spacing from CLStart. For example, with CLCopyStart 2,
                    ' CLCopyStop 5 and CLStart 14, steps 2 and 3 go to 14 and 15, and the loop
                    ' stops at step 4 because its target would be 16.
                    If CLStart + i - CLCopyStart > 15 Then Exit For
                    ActualCuelist(CLStart + i - CLCopyStart) = CopyCuelistSteps(i)
                    ' Array.Copy copies nine time values into the target's existing arrays, so the
                    ' working cuelist and the clipboard never share a Time array.
                    System.Array.Copy(CopyCuelistSteps.FadeingTime(i).Time, ActualCuelist.FadeingTime(CLStart + i - CLCopyStart).Time, 9)
                    System.Array.Copy(CopyCuelistSteps.HoldingTime(i).Time, ActualCuelist.HoldingTime(CLStart + i - CLCopyStart).Time, 9)
                Next
                ActualizeCueList()
                ' Pasted steps only change the working copy, not CueListArray, so the cuelist is
                ' marked as changed.
                Valuechanged.CueList = True
            End If
        ElseIf ListViewSuperCueSteps.Focused = True Then
            If Clipboards.SuperCueEntry = True Then
                ' Steps that would run past step 32 are dropped.
                For i As Integer = SCCopyStart To SCCopyStop
                    ' Steps keep their spacing from SCStart. For example, with SCStart 30 and a
                    ' copied range 0 to 3, steps 0 and 1 go to 30 and 31, and the loop stops at
                    ' step 2.
                    If SCStart + i - SCCopyStart > 31 Then Exit For
                    ' Each step carries three parallel values: the entry index, its BasicType and
                    ' its Repeats count, and all three must move together.
                    ActualSuperCue(SCStart + i - SCCopyStart) = CopySuperCueSteps(i)
                    ActualSuperCue.BasicType(SCStart + i - SCCopyStart) = CopySuperCueSteps.BasicType(i)
                    ActualSuperCue.Repeats(SCStart + i - SCCopyStart) = CopySuperCueSteps.Repeats(i)
                Next
                ActualizeSupercue()
                Valuechanged.SuperCue = True
            End If
        Else
            ProcessControls(Controls, 2)

        End If

    End Sub

    ''' <summary>
    ''' Counterpart of MenuItemCopy_Click: whole elements are reset to empty ones, steps to cue or
    ''' entry 1 with default times, the selected lamps to black.
    ''' </summary>
    Private Sub MenuItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDelete.Click

        ' Deleting a whole element puts a fresh object into its array slot, loads the working copy
        ' from it and turns the list row LightGray, so the slot is shown as empty.
        If ListViewCue.Focused = True Then
            CueArray(CueNumber) = New Cue
            ActualCue.Copy(CueArray(CueNumber))
            ListViewCue.Items(CueNumber).ForeColor = Color.LightGray
            ListViewCue.Items(CueNumber).SubItems(1).Text = CStr(ActualCue.Name)
            ActualizeCue()
            Valuechanged.Cue = False
        ElseIf PanelDevice.Focused = True Then
            ' Deleting on the device panel paints the selected lamps black through the same route
            ' as Paste.
            PasteColor(Color.Black)
        ElseIf ListViewCueList.Focused = True Then
            CueListArray(CueListNumber) = New CueList
            ActualCuelist.Copy(CueListArray(CueListNumber))
            ListViewCueList.Items(CueListNumber).ForeColor = Color.LightGray
            ListViewCueList.Items(CueListNumber).SubItems(1).Text = CStr(ActualCuelist.Name)
            ActualizeCueList()
            Valuechanged.CueList = False
        ElseIf ListViewSequence.Focused = True Then
            SequenceArray(SequenceNumber) = New Sequence
            ActualSequence.Copy(SequenceArray(SequenceNumber))
            ListViewSequence.Items(SequenceNumber).ForeColor = Color.LightGray
            ListViewSequence.Items(SequenceNumber).SubItems(1).Text = CStr(ActualSequence.Name)
            ActualizeSequence()
        ElseIf ListViewSuperCue.Focused = True Then
            SuperCueArray(SuperCueNumber) = New SuperCue
            ActualSuperCue.Copy(SuperCueArray(SuperCueNumber))
            ListViewSuperCue.Items(SuperCueNumber).ForeColor = Color.LightGray
            ListViewSuperCue.Items(SuperCueNumber).SubItems(1).Text = CStr(ActualSuperCue.Name)
            ActualizeSupercue()
            Valuechanged.SuperCue = False
        ElseIf ListViewCueListAdd.Focused = True Then
            ' A new CueList supplies the default step values and times; only the steps from
            ' CLStart to CLStop are overwritten.
            Dim EmptyList As New CueList
            For i As Integer = CLStart To CLStop
                ActualCuelist(i) = EmptyList(i)
                System.Array.Copy(EmptyList.FadeingTime(i).Time, ActualCuelist.FadeingTime(i).Time, 9)
                System.Array.Copy(EmptyList.HoldingTime(i).Time, ActualCuelist.HoldingTime(i).Time, 9)
            Next
            ActualizeCueList()
            Valuechanged.CueList = True
        ElseIf ListViewSuperCueSteps.Focused = True Then
            ' Each step in the selected range gets entry 0, type Cuelist and 0 repeats.
            For i As Integer = SCStart To SCStop
                ActualSuperCue(i) = 0
                ActualSuperCue.BasicType(i) = SuperCue.BasicTypes.Cuelist
                ActualSuperCue.Repeats(i) = 0
            Next
            ActualizeSupercue()
            Valuechanged.SuperCue = True
        Else
            ' Mode 3 tells ProcessControls to clear the focused TextBox's text.
            ProcessControls(Controls, 3)

        End If

    End Sub

    ''' <summary>
    ''' Gives the selected lamps a colour through the faders, as Device_Click does.
    ''' </summary>
    Private Sub PasteColor(ByVal NewColor As Color)
        ' Splits the colour into R, G and B bytes and, unless GlobalVariables.Absolute is set,
        ' scales each from 0–255 to 0–100 (255 becomes 100, 128 becomes about 50). The scaled
        ' values go to the faders and to ChangeColor.
        Dim PasteRGB(2) As Byte
        PasteRGB(0) = NewColor.R
        PasteRGB(1) = NewColor.G
        PasteRGB(2) = NewColor.B
        If GlobalVariables.Absolute = False Then
            ' Byte divided by 2.55 gives a Double, which is rounded back into the Byte on
            ' assignment; 128 / 2.55 = 50.2 is stored as 50.
            PasteRGB(0) /= 2.55
            PasteRGB(1) /= 2.55
            PasteRGB(2) /= 2.55
        End If
        ' A lamp without RGB gets its red value on all three faders.
        If GlobalVariables.DeviceRGB(GlobalVariables.DeviceNumber) = True Then
            SynchronizeFader(PasteRGB(0), PasteRGB(1), PasteRGB(2), True)
        Else
            SynchronizeFader(PasteRGB(0), PasteRGB(0), PasteRGB(0), False)
        End If
        ChangeColor(PasteRGB(0), PasteRGB(1), PasteRGB(2))
    End Sub

    ''' <summary>
    ''' Walks the whole control tree recursively and applies the action to the focused TextBox: 0
    ''' cuts, 1 copies, 2 pastes, 3 clears the whole text. Controls of other types are passed over,
    ''' but their children are still searched.
    ''' </summary>
    Private Sub ProcessControls(ByVal ctrls As Control.ControlCollection, ByVal CutCopyPasteDel As Integer)

        ' Go through all the controls in the current control's collection
        For Each ctrl As Control In ctrls
            ' Check for user-edit controls
            If TypeOf ctrl Is TextBox Then
                ' Have to cast the Control to a TextBox to get to the text
                Dim editBox As TextBox = CType(ctrl, TextBox)
                If editBox.Focused Then
                    If CutCopyPasteDel = 0 Then
                        editBox.Cut()
                    ElseIf CutCopyPasteDel = 1 Then
                        editBox.Copy()
                    ElseIf CutCopyPasteDel = 2 Then
                        editBox.Paste()
                    ElseIf CutCopyPasteDel = 3 Then
                        editBox.Text = ""
                    End If
                End If
            End If
            ProcessControls(ctrl.Controls, CutCopyPasteDel)
        Next
    End Sub


    ''' <summary>
    ''' Enables Cut, Copy and Delete. Paste is enabled only when the focused list has a matching
    ''' clipboard entry, such as ListViewCueListAdd with a copied step range. Only the six list
    ''' views are checked, so for any other focused control Activate stays False.
    ''' </summary>
    Private Sub SetCopyPaste()

        ToolBarButtonCopy.Enabled = True
        ToolBarButtonCut.Enabled = True
        ToolBarButtonDelete.Enabled = True
        MenuItemCopy.Enabled = True
        MenuItemCut.Enabled = True
        MenuItemDelete.Enabled = True

        Dim Activate As Boolean

        If ListViewCue.Focused = True Then
            If Clipboards.Cue = True Then
                Activate = True
            End If
        ElseIf ListViewCueList.Focused = True Then
            If Clipboards.CueList = True Then
                Activate = True
            End If
        ElseIf ListViewSequence.Focused = True Then
            If Clipboards.Sequence = True Then
                Activate = True
            End If
        ElseIf ListViewSuperCue.Focused = True Then
            If Clipboards.SuperCue = True Then
                Activate = True
            End If
        ElseIf ListViewCueListAdd.Focused = True Then
            If Clipboards.CueListEntry = True Then
                Activate = True
            End If
        ElseIf ListViewSuperCueSteps.Focused = True Then
            If Clipboards.SuperCueEntry = True Then
                Activate = True
            End If
        End If
        If Activate = True Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        Else
            ToolBarButtonPaste.Enabled = False
            MenuItemPaste.Enabled = False
        End If
    End Sub

    Private Sub MenuItemRS232_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemRS232.Click

        ' The settings dialog opens directly on its RS232 tab; its result is ignored.
        Dim Form1 As New DefaultSettings
        Form1.TabControl1.SelectedTab = Form1.TabPageRS232
        Form1.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        Form1.Dispose()


    End Sub

    Private Sub MenuItemSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSettings.Click

        Dim Form1 As New DefaultSettings
        Dim Answer As DialogResult = Form1.ShowDialog()
        If Answer = DialogResult.OK Then

            ' New settings are applied only when the dialog ends with OK.
            Change_Settings()

        End If
        Form1.Dispose()

    End Sub

    Private Sub MenuItemToolbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemToolbar.Click

        ' The menu check mark and the toolbar's visibility are toggled independently, so they
        ' match only if they start in step.
        ToolBar.Visible = Not ToolBar.Visible
        MenuItemToolbar.Checked = Not MenuItemToolbar.Checked

    End Sub

    Private Sub MenuItemChannelSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemChannelSettings.Click

        Dim Form1 As New RGBSettings()
        Form1.ShowDialog()
        ' The cue view is refreshed whatever the dialog returned, so it shows any channel changes
        ' made there.
        ActualizeCue()
        Form1.Dispose()

    End Sub

    ''' <summary>
    ''' Opens the simulation for the element type whose toolbar button is pushed. Cue view has no
    ''' case here; this item and its toolbar button are disabled there. A supercue is simulated only
    ''' if CheckSupercueValues accepts it.
    ''' </summary>
    Private Sub MenuItemSimulation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSimulation.Click

        ' As in the view switches, focus moves first so that a refused edit can stop the
        ' simulation through CancelEvent.
        ToolBar.Focus()
        If CancelEvent = True Then Exit Sub

        Dim Form1 As New Simulation()

        If ToolBarButtonCueList.Pushed = True Then
            SimulationType = Types.Cuelist
        ElseIf ToolBarButtonSequence.Pushed = True Then
            SimulationType = Types.Sequence
        ElseIf ToolBarButtonSuperCue.Pushed = True Then
            If CheckSupercueValues() = False Then
                ' The dialog has already been created, so it is disposed before leaving.
                Form1.Dispose()
                Exit Sub
            End If
            SimulationType = Types.Supercue
        End If

        ' SimulationType is set before ShowDialog, so the dialog can read it when it opens.
        Form1.ShowDialog()
        Form1.Dispose()

    End Sub

    Private Sub MenuItemAddressMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAddressMapping.Click

        Dim Form1 As New MappingTable()
        ' The mapping dialog's result is not used.
        Dim Answer As DialogResult = Form1.ShowDialog()
        Form1.Dispose()

    End Sub

    Private Sub MenuItemControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemControl.Click

        Dim Form1 As New RemoteControl()
        Form1.ShowDialog()
        Form1.Dispose()

    End Sub

    ''' <summary>
    ''' Opens a spreadsheet from the folder above the program's folder. With the program in
    ''' D:\Tool\bin, pos points at the last backslash, Remove cuts off "\bin", and the German file
    ''' D:\Tool\ZENRAVIKTool_de.xls is tried first. If it is missing, the English file is started
    ''' without a check, and any failure shows ExcelError.
    ''' </summary>
    Private Sub MenuItemExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Excel.Click
        Try
            Dim path As String
            Dim fiExcel As FileInfo
            Dim info As New FileInfo(Assembly.GetExecutingAssembly.Location)
            Dim pos As Integer = info.DirectoryName.LastIndexOf("\")

            path = info.DirectoryName.Remove(pos, info.DirectoryName.Length - pos) & "\ZENRAVIKTool_de.xls"
            fiExcel = New FileInfo(path)
            If fiExcel.Exists Then
                ' Process.Start with a document path opens it in the program associated with its
                ' extension.
                Process.Start(path)
            Else
                path = info.DirectoryName.Remove(pos, info.DirectoryName.Length - pos) & "\ZENRAVIKTool_en.xls"
                Process.Start(path)
            End If
        Catch ex As Exception
            MessageBox.Show(Language.GetString("ExcelError"), Language.GetString("Titel"), MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
        End Try

    End Sub


End Class
