' Edits sequences and supercues and starts serial transfers for the main form. Each editor works
' on a working copy (ActualSequence, ActualSuperCue). Clicking a row loads that copy from its
' stored array. Control edits write into the copy and set a Valuechanged flag. Moving to another
' row offers to copy the working copy back into the array. Arrow keys in the lists replay the
' click handlers. A transfer sets DLThread.Type and related flags, then StartThread runs a
' DLThread method on a background thread. Its events return to the form through Invoke to update
' the progress bar and end the wait.
Imports ObtaVex.RS232Communication.Control

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form
#Region " Eventhandler "
    ''' <summary>
    ''' Up and Down reach ListViewCueList_Click with Nothing for both arguments, so that handler
    ''' must not read sender or e. Because KeyDown and KeyUp are both handled, one key press runs it
    ''' twice.
    ''' </summary>
    Private Sub ListViewCueList_Keys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewCueList.KeyDown, ListViewCueList.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then ListViewCueList_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Copy, cut and delete are always enabled. Paste is enabled only when Clipboards.Sequence is
    ''' True. Pending edits to the previous row are then saved, dropped or kept before the focused
    ''' row is loaded.
    ''' </summary>
    Private Sub ListViewSequence_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSequence.Click
        ToolBarButtonCopy.Enabled = True
        ToolBarButtonCut.Enabled = True
        ToolBarButtonDelete.Enabled = True
        MenuItemCopy.Enabled = True
        MenuItemCut.Enabled = True
        MenuItemDelete.Enabled = True

        If Clipboards.Sequence Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        Else
            ToolBarButtonPaste.Enabled = False
            MenuItemPaste.Enabled = False
        End If

        'Look for changes to the previous actual sequence
        If Valuechanged.Sequence = True Then
            ' With Warning off, pending changes are stored without a prompt, exactly as if Yes had
            ' been chosen.
            If Warning = True Then
                Result = MessageBox.Show(Language.GetString("WarningSaveSequence"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Else
                Result = MsgBoxResult.Yes
            End If
            ' No does nothing here and falls through, so the pending edits are lost when the new
            ' row is copied into ActualSequence below.
            If Result = MsgBoxResult.Yes Then
                ' A stored sequence is marked Active. ActualizeSequence draws Active rows black,
                ' and Upload Active sends only Active elements.
                ActualSequence.Active = True
                SequenceArray(SequenceNumber).Copy(ActualSequence)
                ListViewSequence.Items(SequenceNumber).SubItems(1).Text = ActualSequence.Name
                ListViewSequence.Items(SequenceNumber).ForeColor = Color.Black
            ElseIf Result = MsgBoxResult.Cancel Then
                ListViewSequence.Items(SequenceNumber).Selected = True
                ListViewSequence.Items(SequenceNumber).ForeColor = Color.LightGray
                Exit Sub
            End If
        End If

        'Actualize values to the actual new sequence
        SequenceNumber = ListViewSequence.FocusedItem.Index
        Valuechanged.Sequence = False
        ' Copy overwrites the working copy from the array. ActualizeSequence then pushes it into
        ' the controls.
        ActualSequence.Copy(SequenceArray(SequenceNumber))
        ActualizeSequence()
        ' The label is 1-based: SequenceNumber 0 shows the localized word followed by ": 1".
        Label4.Text = Language.GetString("Sequence") & ": " & (SequenceNumber + 1).ToString
    End Sub
    Private Sub GroupBoxTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxTime.Validating
        ' The fade check passes True and the hold check passes False. Setting e.Cancel keeps focus
        ' inside the group box until both times pass.
        If Converts.CheckTime(NumericUpDownSeqFadeMin.Value, NumericUpDownSeqFadeSec.Value, NumericUpDownSeqFadeMs.Value, True) = False Then
            e.Cancel = True
        ElseIf Converts.CheckTime(NumericUpDownSeqHoldMin.Value, NumericUpDownSeqHoldSec.Value, NumericUpDownSeqHoldMs.Value, False) = False Then
            e.Cancel = True
        Else
            ' The slot is chosen by MainTime - 1, so MainTime is 1-based: MainTime 3 writes
            ' Time(2) of both the fade and hold times.
            ActualSequence.FadeingTime.Time(ActualSequence.MainTime - 1).Minutes = NumericUpDownSeqFadeMin.Value
            ActualSequence.FadeingTime.Time(ActualSequence.MainTime - 1).Seconds = NumericUpDownSeqFadeSec.Value
            ActualSequence.FadeingTime.Time(ActualSequence.MainTime - 1).Millis = NumericUpDownSeqFadeMs.Value
            ActualSequence.HoldingTime.Time(ActualSequence.MainTime - 1).Minutes = NumericUpDownSeqHoldMin.Value
            ActualSequence.HoldingTime.Time(ActualSequence.MainTime - 1).Seconds = NumericUpDownSeqHoldSec.Value
            ActualSequence.HoldingTime.Time(ActualSequence.MainTime - 1).Millis = NumericUpDownSeqHoldMs.Value
            ' The main fade and hold fields are refreshed field by field from the slot just
            ' written, so they match the controls.
            SeqMainFadetime.Millis = ActualSequence.FadeingTime.Time(ActualSequence.MainTime - 1).Millis
            SeqMainFadetime.Seconds = ActualSequence.FadeingTime.Time(ActualSequence.MainTime - 1).Seconds
            SeqMainFadetime.Minutes = ActualSequence.FadeingTime.Time(ActualSequence.MainTime - 1).Minutes
            SeqMainHoldtime.Millis = ActualSequence.HoldingTime.Time(ActualSequence.MainTime - 1).Millis
            SeqMainHoldtime.Seconds = ActualSequence.HoldingTime.Time(ActualSequence.MainTime - 1).Seconds
            SeqMainHoldtime.Minutes = ActualSequence.HoldingTime.Time(ActualSequence.MainTime - 1).Minutes
            Valuechanged.Sequence = True
        End If
        ' This check sits outside the validation If, so ConvertTime runs whenever ProfMode is
        ' False, even after e.Cancel was set.
        If ActualSequence.ProfMode = False Then
            Converts.ConvertTime(ActualSequence)
        End If
    End Sub
    Private Sub GroupBoxShift_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxShift.Validating
        ' On failure nothing is stored and focus stays in the group box.
        If Converts.CheckSequenceShift(NumericUpDownSeq1Start.Value, NumericUpDownSeq1StopAddress.Value, NumericUpDownSeq1Width.Value) = False Then
            e.Cancel = True

        Else
            ' Addresses are shown 1-based and stored 0-based. A start control of 1 stores 0, and a
            ' stop control of 512 stores 511. ActualizeSequence adds the 1 back.
            ActualSequence.ShiftStartAddress = NumericUpDownSeq1Start.Value - 1
            ActualSequence.ShiftStopAddress = NumericUpDownSeq1StopAddress.Value - 1
            ActualSequence.ShiftWidth = NumericUpDownSeq1Width.Value
            ActualSequence.LeftFlag = CheckBoxSeq1Left.Checked
            ' The radio buttons map to Rotate codes 0, 1 and 2, which ActualizeSequence reads back
            ' the same way. If none is checked, Rotate keeps its previous value.
            If RadioButtonRotate.Checked = True Then
                ActualSequence.Rotate = 0
            ElseIf RadioButtonSnake.Checked = True Then
                ActualSequence.Rotate = 1
            ElseIf RadioButtonBlack.Checked = True Then
                ActualSequence.Rotate = 2
            End If
            Valuechanged.Sequence = True
        End If
    End Sub
    Private Sub GroupBoxGlobal_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxGlobal.Validating
        ' Steps and name are taken without any check. The flag is set on every validation, even
        ' when nothing changed.
        ActualSequence.ShiftSteps = NumericUpDownSeqSteps.Value
        ActualSequence.Name = TextBoxSequence.Text
        Valuechanged.Sequence = True
    End Sub
    Private Sub CheckBoxSeqSingle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSeqSingle.CheckedChanged
        ' Clearing Single also clears and disables Black, so BlackFlag can be True only together
        ' with SingleFlag. Unchecking CheckBoxSeqBlack raises its own handler, which writes the
        ' same False.
        If CheckBoxSeqSingle.Checked = True Then
            ActualSequence.SingleFlag = True
            CheckBoxSeqBlack.Enabled = True
        Else
            ActualSequence.SingleFlag = False
            ActualSequence.BlackFlag = False
            CheckBoxSeqBlack.Checked = False
            CheckBoxSeqBlack.Enabled = False
        End If
        Valuechanged.Sequence = True
    End Sub
    Private Sub CheckBoxSeqBlack_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSeqBlack.CheckedChanged
        ActualSequence.BlackFlag = CheckBoxSeqBlack.Checked
        Valuechanged.Sequence = True
    End Sub
    Private Sub ButtonSeqAdvanced_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSeqAdvanced.Click
        ' The dialog is modal. Afterwards the controls are reloaded from ActualSequence so they
        ' show what it now holds.
        Dim SqTime As New SQTimeSettings
        SqTime.ShowDialog()
        SqTime.Dispose()
        ' ActualizeSequence clears Valuechanged.Sequence, so the flag from before it is put back.
        Dim Changed As Boolean = Valuechanged.Sequence
        ActualizeSequence()
        Valuechanged.Sequence = Changed
    End Sub
    Private Sub ActualizeSequence()
        ' Assigning a NumericUpDown.Value outside its Minimum and Maximum throws. The stored
        ' times, shift values and steps must therefore lie within the control ranges.
        NumericUpDownSeqFadeMin.Value = ActualSequence.FadeingTime.Time(ActualSequence.MainTime - 1).Minutes
        NumericUpDownSeqFadeSec.Value = ActualSequence.FadeingTime.Time(ActualSequence.MainTime - 1).Seconds
        NumericUpDownSeqFadeMs.Value = ActualSequence.FadeingTime.Time(ActualSequence.MainTime - 1).Millis
        NumericUpDownSeqHoldMin.Value = ActualSequence.HoldingTime.Time(ActualSequence.MainTime - 1).Minutes
        NumericUpDownSeqHoldSec.Value = ActualSequence.HoldingTime.Time(ActualSequence.MainTime - 1).Seconds
        NumericUpDownSeqHoldMs.Value = ActualSequence.HoldingTime.Time(ActualSequence.MainTime - 1).Millis
        ' ConvertTime scales the main times, so they follow the sequence just loaded.
        SeqMainFadetime = ActualSequence.FadeingTime.Time(ActualSequence.MainTime - 1)
        SeqMainHoldtime = ActualSequence.HoldingTime.Time(ActualSequence.MainTime - 1)
        ' Setting control values here raises their change handlers. The check box handlers set
        ' Valuechanged.Sequence, which is why the flag is cleared at the end.
        NumericUpDownSeqSteps.Value = ActualSequence.ShiftSteps
        NumericUpDownSeq1Width.Value = ActualSequence.ShiftWidth
        NumericUpDownSeq1Start.Value = ActualSequence.ShiftStartAddress + 1
        NumericUpDownSeq1StopAddress.Value = ActualSequence.ShiftStopAddress + 1
        ' CueNumber is 0-based and must index both CueArray and ListViewCue. CueNumber 4 shows "5"
        ' followed by the cue's name.
        TextBoxSequenceCue.Text = (ActualSequence.CueNumber + 1).ToString + "  " + CueArray(ActualSequence.CueNumber).Name
        ListViewCue.Items(ActualSequence.CueNumber).Focused = True
        ListViewCue.Items(ActualSequence.CueNumber).Selected = True
        TextBoxSequence.Text = ActualSequence.Name
        ' Black is set before Single. If the loaded sequence has Single off and the Single box
        ' changes, its handler clears and disables Black afterwards.
        CheckBoxSeqBlack.Checked = ActualSequence.BlackFlag
        CheckBoxSeqSingle.Checked = ActualSequence.SingleFlag
        CheckBoxSeq1Left.Checked = ActualSequence.LeftFlag
        If ActualSequence.Rotate = 0 Then
            RadioButtonRotate.Checked = True
        ElseIf ActualSequence.Rotate = 1 Then
            RadioButtonSnake.Checked = True
        ElseIf ActualSequence.Rotate = 2 Then
            RadioButtonBlack.Checked = True
        End If
        ' A row is only turned black here; rows that are not Active keep their current colour.
        If ActualSequence.Active = True Then
            ListViewSequence.FocusedItem.ForeColor = Color.Black
        End If
        Valuechanged.Sequence = False
    End Sub

    Private Sub ListViewSequence_Keys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewSequence.KeyDown, ListViewSequence.KeyUp
        ' Up and Down replay the click with Nothing arguments, once for KeyDown and once for
        ' KeyUp.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then ListViewSequence_Click(Nothing, Nothing)
    End Sub


    Private Sub ListViewSuperCue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSuperCue.Click
        ' Unlike the sequence list, the Yes path first runs Converts.CheckSupercueValues. If it
        ' fails, the old row stays selected and focused, nothing is stored, and the flag stays
        ' True.
        SetCopyPaste()
        If Valuechanged.SuperCue = True Then
            If Warning = True Then
                Result = MessageBox.Show(Language.GetString("WarningSaveSupercue"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Else
                Result = MsgBoxResult.Yes
            End If
            If Result = MsgBoxResult.Yes Then
                If Converts.CheckSupercueValues = False Then
                    ListViewSuperCue.Items(SuperCueNumber).Selected = True
                    ListViewSuperCue.Items(SuperCueNumber).Focused = True
                    Exit Sub
                End If
                ActualSuperCue.Active = True
                SuperCueArray(SuperCueNumber).Copy(ActualSuperCue)
                ' The list row takes its label from the text box rather than from
                ' ActualSuperCue.Name, though TextBoxSuperCue_TextChanged keeps the two equal.
                ListViewSuperCue.Items(SuperCueNumber).SubItems(1).Text = TextBoxSuperCue.Text
                ListViewSuperCue.Items(SuperCueNumber).ForeColor = Color.Black
            ElseIf Result = MsgBoxResult.Cancel Then
                ' As in the sequence list, Cancel reselects the previous row and keeps the pending
                ' edits.
                ListViewSuperCue.Items(SuperCueNumber).Selected = True
                Exit Sub
            End If
        End If
        SuperCueNumber = ListViewSuperCue.FocusedItem.Index

        ActualSuperCue.Copy(SuperCueArray(SuperCueNumber))
        ActualizeSupercue()
        Label4.Text = "Supercue: " & (SuperCueNumber + 1).ToString
        ' With MultiSelect off, selecting step 0 drops any earlier multi-selection. Step 0 becomes
        ' the only selected step, matching the SCStart and SCStop of 0 set by ActualizeSupercue.
        ListViewSuperCueSteps.MultiSelect = False
        ListViewSuperCueSteps.Items(0).Selected = True
        ListViewSuperCueSteps.Items(0).Focused = True
        ListViewSuperCueSteps.MultiSelect = True
        ' The flag is cleared last because ActualizeSupercue and the step selection fire text,
        ' value and check handlers that set it.
        Valuechanged.SuperCue = False
    End Sub
    Private Sub ListViewSuperCueSteps_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSuperCueSteps.SelectedIndexChanged
        ' Mono hands a click that closes a menu to the list even while its panel is hidden.
        If Not ListViewSuperCueSteps.Visible Then Exit Sub
        SetCopyPaste()

        ' SelectedIndices is in ascending order, so the first and last entries bound the range.
        ' With steps 2 and 5 selected, SCStart is 2 and SCStop is 5. The range handlers then also
        ' change steps 3 and 4.
        Dim Sc As ListView.SelectedIndexCollection = ListViewSuperCueSteps.SelectedIndices
        ' With nothing selected, the previous range is kept.
        If Sc.Count = 0 Then Exit Sub
        SCStart = (Sc.Item(0))
        SCStop = (Sc.Item(Sc.Count - 1))
        ' The editing controls are refreshed only for a single selected step. With several steps
        ' selected, they keep whatever they showed before.
        If SCStart = SCStop Then
            If ActualSuperCue.BasicType(SCStart) = 0 Then
                ComboBoxCueList.Enabled = True
                ComboBoxSequence.Enabled = False
                ComboBoxCueList.SelectedIndex = ActualSuperCue(SCStart)
                ' Setting Checked in code does not raise Click, so RadioButtonsSuperCue_Click does
                ' not rewrite any step types here.
                RadioButtonCueList.Checked = True
            Else
                ComboBoxCueList.Enabled = False
                ComboBoxSequence.Enabled = True
                ComboBoxSequence.SelectedIndex = ActualSuperCue(SCStart)
                RadioButtonSequence.Checked = True
            End If
            ' This assignment raises NumericUpDownRepeats_ValueChanged when the value differs.
            ' That handler writes it back to this one step and sets Valuechanged.SuperCue.
            NumericUpDownRepeats.Value = ActualSuperCue.Repeats(SCStart)
        End If
    End Sub
    Private Sub ListViewSuperCueSteps_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSuperCueSteps.Enter
        SetCopyPaste()

    End Sub
    Private Sub RadioButtonsSuperCue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonCueList.Click, RadioButtonSequence.Click

        ' Only the type and its column text change for each step in SCStart..SCStop. The stored
        ' index and the name column stay as they were. A step pointing at cue list 3 switched to
        ' Sequence therefore keeps index 3 until a combo choice is made.
        If RadioButtonCueList.Checked = True Then
            ComboBoxCueList.Enabled = True
            ComboBoxSequence.Enabled = False
            For n As Integer = SCStart To SCStop
                ListViewSuperCueSteps.Items(n).SubItems(1).Text = "Cuelist"
                ActualSuperCue.BasicType(n) = 0
            Next
        Else
            ComboBoxSequence.Enabled = True
            ComboBoxCueList.Enabled = False
            For n As Integer = SCStart To SCStop
                ListViewSuperCueSteps.Items(n).SubItems(1).Text = Language.GetString("Sequence")
                ActualSuperCue.BasicType(n) = 1
            Next
        End If
        Valuechanged.SuperCue = True
    End Sub
    ''' <summary>
    ''' The cue list or sequence chosen in the combo of the checked radio button goes into every
    ''' step from SCStart to SCStop. Only a choice in the focused combo counts: the code sets the
    ''' combos itself, unfocused, when a step is selected or the editor opens.
    ''' </summary>
    Private Sub ComboBoxesSuperCue_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxCueList.SelectedIndexChanged, ComboBoxSequence.SelectedIndexChanged
        If RadioButtonCueList.Checked And ComboBoxCueList.Focused Then
            ' Each step in the range gets the combo index, the type and both texts. For a range
            ' 0..2 and combo index 4, three steps show "5" followed by that cue list's name.
            For n As Integer = SCStart To SCStop
                ActualSuperCue(n) = ComboBoxCueList.SelectedIndex
                ActualSuperCue.BasicType(n) = 0
                ListViewSuperCueSteps.Items(n).SubItems(1).Text = "Cuelist"
                ListViewSuperCueSteps.Items(n).SubItems(2).Text = Convert.ToString(ActualSuperCue(n) + 1) + "  " + CueListArray(ActualSuperCue(n)).Name
            Next
        ElseIf RadioButtonSequence.Checked And ComboBoxSequence.Focused Then
            For n As Integer = SCStart To SCStop
                ActualSuperCue(n) = ComboBoxSequence.SelectedIndex
                ActualSuperCue.BasicType(n) = 1
                ListViewSuperCueSteps.Items(n).SubItems(1).Text = Language.GetString("Sequence")
                ListViewSuperCueSteps.Items(n).SubItems(2).Text = Convert.ToString(ActualSuperCue(n) + 1) + "  " + SequenceArray(ActualSuperCue(n)).Name
            Next
        Else
            ' Unfocused combo changes, and a combo that does not match the checked radio button,
            ' leave the supercue and its flag untouched.
            Exit Sub
        End If
        Valuechanged.SuperCue = True
    End Sub
    Private Sub NumericUpDownRepeats_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownRepeats.ValueChanged
        ' The value goes to every step in SCStart..SCStop. With the range 1..3 and the value 2,
        ' steps 1, 2 and 3 all show 2 repeats.
        For n As Integer = SCStart To SCStop
            ActualSuperCue.Repeats(n) = NumericUpDownRepeats.Value
            ListViewSuperCueSteps.Items(n).SubItems(3).Text = NumericUpDownRepeats.Value.ToString
            Valuechanged.SuperCue = True
        Next
    End Sub
    Private Sub TextBoxSuperCue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSuperCue.TextChanged
        ' This runs on every keystroke and also when ActualizeSupercue loads the name. The row in
        ' ListViewSuperCue is relabelled only when the supercue is stored.
        ActualSuperCue.Name = TextBoxSuperCue.Text
        Valuechanged.SuperCue = True
    End Sub
    Private Sub NumericUpDownSCSteps_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownSCSteps.TextChanged, NumericUpDownSCSteps.ValueChanged
        ' Rows below the step count are black and the rest light grey. Going from 4 to 6 blackens
        ' rows 4 and 5 through Items(n - 1), and going from 6 to 4 greys rows 4 and 5.
        If NumericUpDownSCSteps.Value > ActualSuperCue.Steps Then
            For n As Integer = (ActualSuperCue.Steps + 1) To NumericUpDownSCSteps.Value
                ListViewSuperCueSteps.Items(n - 1).ForeColor = Color.Black
            Next
        ElseIf NumericUpDownSCSteps.Value < ActualSuperCue.Steps Then
            For n As Integer = NumericUpDownSCSteps.Value To (ActualSuperCue.Steps - 1)
                ListViewSuperCueSteps.Items(n).ForeColor = Color.LightGray
            Next
        End If
        ' TextChanged and ValueChanged can both fire for one change. The second run finds Value
        ' already equal to Steps and only sets the flag.
        ActualSuperCue.Steps = NumericUpDownSCSteps.Value
        Valuechanged.SuperCue = True
    End Sub
    Private Sub CheckBoxSCSingle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSCSingle.CheckedChanged
        ' Same rule as for sequences: Black is cleared and disabled whenever Single is off.
        If CheckBoxSCSingle.Checked = True Then
            ActualSuperCue.SingleFlag = True
            CheckBoxSCBlack.Enabled = True
        Else
            ActualSuperCue.SingleFlag = False
            ActualSuperCue.BlackFlag = False
            CheckBoxSCBlack.Checked = False
            CheckBoxSCBlack.Enabled = False
        End If
        Valuechanged.SuperCue = True
    End Sub
    Private Sub CheckBoxSCBlack_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSCBlack.CheckedChanged
        ActualSuperCue.BlackFlag = CheckBoxSCBlack.Checked
        Valuechanged.SuperCue = True
    End Sub
    Private Sub ActualizeSupercue()
        ' Black is set before Single, for the same reason as in ActualizeSequence.
        CheckBoxSCBlack.Checked = ActualSuperCue.BlackFlag
        CheckBoxSCSingle.Checked = ActualSuperCue.SingleFlag
        ' This fires NumericUpDownSCSteps_ValueChanged, which recolours against the old Steps. The
        ' loop below sets every row's colour anyway.
        NumericUpDownSCSteps.Value = ActualSuperCue.Steps
        TextBoxSuperCue.Text = ActualSuperCue.Name
        ListViewSuperCueSteps.BeginUpdate()
        ' The list is expected to have exactly 32 step rows, with BasicType and Repeats covering
        ' indices 0 to 31. Each step's index must be valid in CueListArray when its type is 0, and
        ' in SequenceArray otherwise. BeginUpdate and EndUpdate hold repainting until all rows are
        ' filled.
        For n As Integer = 0 To 31
            With ListViewSuperCueSteps.Items(n)
                If n < ActualSuperCue.Steps Then
                    .ForeColor = Color.Black
                Else
                    .ForeColor = Color.LightGray
                End If
                If ActualSuperCue.BasicType(n) = 0 Then
                    .SubItems(1).Text = "Cuelist"
                    .SubItems(2).Text = Convert.ToString(ActualSuperCue(n) + 1) + "  " + CueListArray(ActualSuperCue(n)).Name
                Else
                    .SubItems(1).Text = Language.GetString("Sequence")
                    .SubItems(2).Text = Convert.ToString(ActualSuperCue(n) + 1) + "  " + SequenceArray(ActualSuperCue(n)).Name
                End If
                .SubItems(3).Text = Convert.ToString(ActualSuperCue.Repeats(n))
            End With
        Next
        ListViewSuperCueSteps.EndUpdate()
        ' The radio buttons follow step 0, the step the supercue click handler selects.
        If ActualSuperCue.BasicType(0) = 0 Then
            RadioButtonCueList.Checked = True
        Else
            RadioButtonSequence.Checked = True
        End If
        ' The range is reset before Repeats is assigned, so the ValueChanged handler it triggers
        ' writes only step 0's own value back to step 0.
        SCStart = 0
        SCStop = 0

        NumericUpDownRepeats.Value = ActualSuperCue.Repeats(0)
    End Sub
    Private Sub ListviewSuperCueSteps_Keys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewSuperCueSteps.KeyDown, ListViewSuperCueSteps.KeyUp
        ' A key event that reports Ctrl in its modifiers turns MultiSelect off. Any other key
        ' event turns it back on.
        If e.Control = True Then
            ListViewSuperCueSteps.MultiSelect = False
        Else
            ListViewSuperCueSteps.MultiSelect = True
        End If
    End Sub
    Private Sub ListViewSuperCue_Keys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewSuperCue.KeyUp, ListViewSuperCue.KeyDown
        ' Arrow keys replay the click, once for KeyDown and once for KeyUp, with Nothing
        ' arguments.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then ListViewSuperCue_Click(Nothing, Nothing)
    End Sub


    Private Sub DownloadingDone() Handles DLThread.DLDone
        ' Raised on the worker thread (StartThread): the form is reached on its own thread.
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf DownloadingDone)) : Exit Sub
        ' After reading time or mapping data, the lists are not rebuilt. Every other read type
        ' refreshes them through InitLists.
        If DLThread.Type <> RS232Communication.Control.ReadTime And DLThread.Type <> RS232Communication.Control.ReadMapping Then
            InitLists()
        End If
        MessageBox.Show(Language.GetString("FinishDL"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' StopWait ends the wait that StartThread began.
        StopWait()
    End Sub

    Private Sub ProgressbarValues(ByVal MaxSteps As Integer, ByVal Value As Integer, ByVal Text As String) Handles DLThread.ProgressbarAdd
        ' The call is forwarded to the form's thread with the same three arguments.
        If InvokeRequired Then Invoke(New RS232Communication.ProgressbarAddEventHandler(AddressOf ProgressbarValues), MaxSteps, Value, Text) : Exit Sub
        ' Maximum is set before Value, so a value above the previous maximum is accepted. Value
        ' must still lie between the bar's Minimum and MaxSteps, or the progress bar throws.
        ProgressBarSave.Maximum = MaxSteps
        ProgressBarSave.Value = Value
        StatusBar.Panels(1).Text = Text
    End Sub

    ''' <summary>
    ''' Runs one transfer of DLThread on a worker thread, so the window repaints meanwhile. Its
    ''' events (DLDone, ULDone, ErrorOccured) end the wait.
    ''' </summary>
    Private Sub StartThread(ByVal Transfer As System.Threading.ThreadStart)
        ' The wait starts before the thread does, so no completion event can run StopWait before
        ' StartWait.
        StartWait()
        Dim Worker As New System.Threading.Thread(Transfer)
        ' As a background thread, a running transfer does not keep the process alive once the form
        ' closes.
        Worker.IsBackground = True
        Worker.Start()
    End Sub

    ''' <summary>
    ''' A download overwrites the project, so unsaved changes are offered for saving first, as in
    ''' MenuItemOpenFile_Click. False on Cancel.
    ''' </summary>
    Private Function AskBeforeDownload() As Boolean
        ' Yes saves through MenuItemSave_Click and continues. No continues without saving.
        If Valuechanged.All = True Then
            Result = MessageBox.Show(Language.GetString("WarningDL"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            If Result = MsgBoxResult.Yes Then
                MenuItemSave_Click(Nothing, Nothing)
            ElseIf Result = MsgBoxResult.Cancel Then
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub MenuItemDLAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDLAll.Click
        If AskBeforeDownload() = False Then Exit Sub
        ' DownloadAll does not read Type, but DownloadingDone does: ReadCue rebuilds the lists.
        DLThread.Type = RS232Communication.Control.ReadCue
        ' AddressOf binds the DLThread instance current at this moment, and the worker calls it on
        ' that instance.
        StartThread(AddressOf DLThread.DownloadAll)
    End Sub

    Private Sub MenuItemDL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDLCues.Click, MenuItemDLCuelists.Click, MenuItemDLSequences.Click, MenuItemDLSupercues.Click, MenuItemDLMapping.Click
        If AskBeforeDownload() = False Then Exit Sub
        ' The sender decides the read type. Every item not matched above, which here can only be
        ' the mapping item, reads the mapping.
        If sender Is MenuItemDLCues Then
            DLThread.Type = RS232Communication.Control.ReadCue
        ElseIf sender Is MenuItemDLCuelists Then
            DLThread.Type = RS232Communication.Control.ReadCueList
        ElseIf sender Is MenuItemDLSequences Then
            DLThread.Type = RS232Communication.Control.ReadSequence
        ElseIf sender Is MenuItemDLSupercues Then
            DLThread.Type = RS232Communication.Control.ReadSuperCue
        Else
            DLThread.Type = RS232Communication.Control.ReadMapping
        End If
        StartThread(AddressOf DLThread.Download)
    End Sub

    Private Sub MenuItemULAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemULAll.Click, MenuItemULActive.Click
        ' Upload Active skips the elements whose Active is False.
        DLThread.Actives = sender Is MenuItemULActive
        StartThread(AddressOf DLThread.UploadAll)
    End Sub

    ''' <summary>
    ''' The Actual items send the working copy under its number, the All items the stored array.
    ''' The working copy first gets the checks of MenuItemSimulation_Click and ListViewCueList_Click.
    ''' </summary>
    Private Sub MenuItemUL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemULActualCue.Click, MenuItemULAllCues.Click, _
            MenuItemULActualCuelist.Click, MenuItemULAllCuelists.Click, MenuItemULActualSequence.Click, MenuItemULAllSequences.Click, _
            MenuItemULActualSupercue.Click, MenuItemULAllSupercues.Click, MenuItemULMapping.Click
        ' Moving focus to the toolbar makes the control being edited lose focus. Its Validating
        ' handler then runs and writes pending values into the working copy before the upload is
        ' set up.
        ToolBar.Focus()
        If CancelEvent = True Then Exit Sub
        ' SingleElement is True only for the four Actual items. The All items and the mapping item
        ' leave it False.
        DLThread.SingleElement = sender Is MenuItemULActualCue Or sender Is MenuItemULActualCuelist Or sender Is MenuItemULActualSequence Or sender Is MenuItemULActualSupercue
        If sender Is MenuItemULActualCue Or sender Is MenuItemULAllCues Then
            DLThread.Type = RS232Communication.Control.WriteCue
        ElseIf sender Is MenuItemULActualCuelist Or sender Is MenuItemULAllCuelists Then
            ' AndAlso runs CheckCuelistValues only for a single-element upload. If the check
            ' fails, no thread is started.
            If DLThread.SingleElement AndAlso CheckCuelistValues() = False Then Exit Sub
            DLThread.Type = RS232Communication.Control.WriteCueList
        ElseIf sender Is MenuItemULActualSequence Or sender Is MenuItemULAllSequences Then
            DLThread.Type = RS232Communication.Control.WriteSequence
        ElseIf sender Is MenuItemULActualSupercue Or sender Is MenuItemULAllSupercues Then
            ' As above, the supercue check runs only for the Actual item, and a failing check
            ' stops the upload.
            If DLThread.SingleElement AndAlso CheckSupercueValues() = False Then Exit Sub
            DLThread.Type = RS232Communication.Control.WriteSuperCue
        Else
            ' Only the mapping item reaches this branch, since every other item was matched above.
            DLThread.Type = RS232Communication.Control.WriteMapping
        End If
        StartThread(AddressOf DLThread.Upload)
    End Sub
#End Region
End Class
