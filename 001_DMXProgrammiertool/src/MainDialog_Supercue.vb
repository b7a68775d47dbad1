' Edits supercues, lists of up to 512 steps that each refer to a cue list or a sequence together
' with a repeat count. ListViewSuperCue_Click saves or discards the working copy ActualSuperCue
' and loads the newly focused supercue, and ActualizeSupercue fills the controls and all step rows
' from it. Selecting steps sets the range SCStart..SCStop. The radio buttons, combos and repeat
' spinner then write their value into every step of that range. Every edit sets
' Valuechanged.SuperCue, which the click handler checks before switching.
Imports RS232Communication
Partial Public Class MainDialog

#Region "Declarations"

#End Region

#Region "Events"


    Private Sub ListViewSuperCue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSuperCue.Click

        SetCopyPaste()

        ' With Warning off, pending edits are saved without asking, and a No answer falls through
        ' so the reload below discards them.
        If Valuechanged.SuperCue Then
            If Warning Then
                Result = MessageBox.Show(Language.GetString("WarningSaveSupercue"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            Else
                Result = MsgBoxResult.Yes
            End If

            If Result = MsgBoxResult.Yes Then
                ' A supercue that fails CheckSupercueValues is not saved, and the old row stays
                ' selected with its edits pending.
                If CheckSupercueValues() Then
                    ActualSuperCue.Active = True
                    ' SuperCueNumber still names the row being left; it moves to the focused row
                    ' only after saving.
                    SuperCueArray(SuperCueNumber).Copy(ActualSuperCue)

                    ' The row takes its name from the text box, which TextBoxSuperCue_TextChanged
                    ' keeps equal to ActualSuperCue.Name.
                    ListViewSuperCue.Items(SuperCueNumber).SubItems(1).Text = TextBoxSuperCue.Text
                    ListViewSuperCue.Items(SuperCueNumber).ForeColor = Color.Black
                Else
                    ListViewSuperCue.Items(SuperCueNumber).Selected = True
                    ListViewSuperCue.Items(SuperCueNumber).Focused = True
                    Exit Sub
                End If
            ElseIf Result = MsgBoxResult.Cancel Then
                ' SuperCueNumber still holds the previous row, so Cancel reselects it and keeps
                ' the pending edits.
                ListViewSuperCue.Items(SuperCueNumber).Selected = True
                Exit Sub
            End If
        End If

        ' Needs a focused item, and the working copy is then replaced by the stored supercue.
        SuperCueNumber = ListViewSuperCue.FocusedItem.Index
        ActualSuperCue.Copy(SuperCueArray(SuperCueNumber))

        ActualizeSupercue()

        'Den angezeigten Wert der Supercue verändern
        Label4.Text = "Supercue: " & (SuperCueNumber + 1).ToString

        ' Multi-select is switched off for this one selection so that only step 0 stays selected,
        ' matching the 0..0 range that ActualizeSupercue set.
        ListViewSuperCueSteps.MultiSelect = False
        ListViewSuperCueSteps.Items(0).Selected = True
        ListViewSuperCueSteps.Items(0).Focused = True
        ListViewSuperCueSteps.MultiSelect = True

        ' The flag is cleared last because ActualizeSupercue and the step selection run handlers
        ' that mark the supercue changed.
        Valuechanged.SuperCue = False

    End Sub

    ''' <summary>
    ''' SCStart and SCStop are the first and last selected indices, and the edit handlers apply to
    ''' every row between them. This matches the selection because Ctrl multi-select is blocked.
    ''' </summary>
    Private Sub ListViewSuperCueSteps_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSuperCueSteps.SelectedIndexChanged
        ' Mono hands a click that closes a menu to the list even while its panel is hidden.
        If Not ListViewSuperCueSteps.Visible Then Exit Sub
        'Cut, Copy and Paste

        SetCopyPaste()

        Dim Selected As ListView.SelectedIndexCollection = ListViewSuperCueSteps.SelectedIndices

        ' With nothing selected, the previous range is kept.
        If Selected.Count = 0 Then Exit Sub
        SCStart = Selected.Item(0)
        SCStop = Selected.Item(Selected.Count - 1)

        ' Only a single step loads its values into the controls. A range leaves the controls
        ' showing earlier values, and changing one of them then writes it to every step of the
        ' range.
        If SCStart = SCStop Then
            ' BasicType 0 is a cue list and any other value a sequence, and BasicNumber is the
            ' index into the matching combo.
            If (ActualSuperCue.BasicType(SCStart) = 0) Then
                ComboBoxCueList.Enabled = True
                ComboBoxSequence.Enabled = False

                ComboBoxCueList.SelectedIndex = ActualSuperCue.BasicNumber(SCStart)
                RadioButtonCueList.Checked = True
            Else
                ComboBoxCueList.Enabled = False
                ComboBoxSequence.Enabled = True

                ComboBoxSequence.SelectedIndex = ActualSuperCue.BasicNumber(SCStart)
                RadioButtonSequence.Checked = True
            End If

            ' If this value differs from the spinner's, NumericUpDownRepeats_ValueChanged runs and
            ' writes the same count back to this one step.
            NumericUpDownRepeats.Value = ActualSuperCue.Repeats(SCStart)

        End If

    End Sub

    Private Sub ListViewSuperCueSteps_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSuperCueSteps.Enter
        'Cut, Copy and Paste
        SetCopyPaste()
    End Sub

    Private Sub RadioButtonsSuperCue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonCueList.Click, RadioButtonSequence.Click

        ' Switches the type of every step in the range and relabels column 1. BasicNumber and the
        ' name column stay as they were until a choice is made in a combo.
        If RadioButtonCueList.Checked Then

            ComboBoxCueList.Enabled = True
            ComboBoxSequence.Enabled = False

            For i As Integer = SCStart To SCStop
                ListViewSuperCueSteps.Items(i).SubItems(1).Text = "Cuelist"
                ActualSuperCue.BasicType(i) = 0
            Next
        Else

            ComboBoxSequence.Enabled = True
            ComboBoxCueList.Enabled = False

            For i As Integer = SCStart To SCStop
                ListViewSuperCueSteps.Items(i).SubItems(1).Text = Language.GetString("Sequence")
                ActualSuperCue.BasicType(i) = 1
            Next
        End If

        Valuechanged.SuperCue = True

    End Sub

    ''' <summary>
    ''' The chosen cue list goes into every step from SCStart to SCStop, rows written as
    ''' ActualizeSupercue writes them. Only a choice made in the combo counts: the code sets the
    ''' combos itself (step selection, editor switch) while another control has the focus.
    ''' </summary>
    Private Sub ComboBoxCueList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxCueList.SelectedIndexChanged

        If Not (RadioButtonCueList.Checked And ComboBoxCueList.Focused) Then Exit Sub

        ' With steps 2 to 4 selected and the fourth cue list chosen, each of the three steps gets
        ' BasicNumber 3 and shows 4 followed by that list's name.
        For i As Integer = SCStart To SCStop
            ActualSuperCue.BasicNumber(i) = ComboBoxCueList.SelectedIndex
            ActualSuperCue.BasicType(i) = 0
            ListViewSuperCueSteps.Items(i).SubItems(1).Text = "Cuelist"
            ListViewSuperCueSteps.Items(i).SubItems(2).Text = Convert.ToString(ActualSuperCue.BasicNumber(i) + 1) & "  " & CueListArray(ActualSuperCue.BasicNumber(i)).Name
        Next

        Valuechanged.SuperCue = True

    End Sub

    ''' <summary>
    ''' The same for the chosen sequence.
    ''' </summary>
    Private Sub ComboBoxSequence_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSequence.SelectedIndexChanged

        If Not (RadioButtonSequence.Checked And ComboBoxSequence.Focused) Then Exit Sub

        ' Type 1 marks each step as a sequence, and the label uses the localized word, as
        ' ActualizeSupercue does.
        For i As Integer = SCStart To SCStop
            ActualSuperCue.BasicNumber(i) = ComboBoxSequence.SelectedIndex
            ActualSuperCue.BasicType(i) = 1
            ListViewSuperCueSteps.Items(i).SubItems(1).Text = Language.GetString("Sequence")
            ListViewSuperCueSteps.Items(i).SubItems(2).Text = Convert.ToString(ActualSuperCue.BasicNumber(i) + 1) & "  " & SequenceArray(ActualSuperCue.BasicNumber(i)).Name
        Next

        Valuechanged.SuperCue = True

    End Sub

    Private Sub NumericUpDownRepeats_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownRepeats.ValueChanged

        ' The count goes to every step from SCStart to SCStop. If no steps were selected since
        ' loading, that is step 0 only.
        For i As Integer = SCStart To SCStop
            ActualSuperCue.Repeats(i) = NumericUpDownRepeats.Value
            ListViewSuperCueSteps.Items(i).SubItems(3).Text = NumericUpDownRepeats.Value.ToString
            Valuechanged.SuperCue = True
        Next

    End Sub

    Private Sub TextBoxSuperCue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSuperCue.TextChanged
        ActualSuperCue.Name = TextBoxSuperCue.Text
        Valuechanged.SuperCue = True
    End Sub

    Private Sub NumericUpDownSCSteps_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownSCSteps.TextChanged, NumericUpDownSCSteps.ValueChanged
        ' Only rows between the old and the new count are recoloured, so Steps must still hold the
        ' old count here. Going from 3 to 5 turns items 3 and 4 black, and going from 5 to 3 turns
        ' them grey.
        If NumericUpDownSCSteps.Value > ActualSuperCue.Steps Then
            For i As Integer = ActualSuperCue.Steps + 1 To NumericUpDownSCSteps.Value
                ListViewSuperCueSteps.Items(i - 1).ForeColor = Color.Black
            Next
        ElseIf (NumericUpDownSCSteps.Value) < ActualSuperCue.Steps Then
            For i As Integer = NumericUpDownSCSteps.Value To ActualSuperCue.Steps - 1
                ListViewSuperCueSteps.Items(i).ForeColor = Color.LightGray
            Next
        End If

        ActualSuperCue.Steps = NumericUpDownSCSteps.Value
        Valuechanged.SuperCue = True
    End Sub

    Private Sub CheckBoxSCSingle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSCSingle.CheckedChanged
        ActualSuperCue.SingleFlag = CheckBoxSCSingle.Checked
        Valuechanged.SuperCue = True

        ' Black is usable only together with Single, and disabling the box leaves its stored flag
        ' as it is.
        If CheckBoxSCSingle.Checked Then
            CheckBoxSCBlack.Enabled = True
        Else
            CheckBoxSCBlack.Enabled = False
        End If
    End Sub

    Private Sub CheckBoxSCBlack_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSCBlack.CheckedChanged
        ActualSuperCue.BlackFlag = CheckBoxSCBlack.Checked
        Valuechanged.SuperCue = True
    End Sub

#End Region

#Region "Subs"

    Private Sub ActualizeSupercue()

        CheckBoxSCBlack.Checked = ActualSuperCue.BlackFlag
        CheckBoxSCSingle.Checked = ActualSuperCue.SingleFlag
        NumericUpDownSCSteps.Value = ActualSuperCue.Steps
        TextBoxSuperCue.Text = ActualSuperCue.Name

        ListViewSuperCueSteps.BeginUpdate()

        ' All 512 rows are refilled, used or not, so every BasicNumber must index CueListArray or
        ' SequenceArray according to its type.
        For i As Integer = 0 To 511

            With ListViewSuperCueSteps.Items(i)
                If i < ActualSuperCue.Steps Then
                    .ForeColor = Color.Black
                Else
                    .ForeColor = Color.LightGray
                End If

                If ActualSuperCue.BasicType(i) = 0 Then
                    .SubItems(1).Text = "Cuelist"
                    .SubItems(2).Text = Convert.ToString(ActualSuperCue.BasicNumber(i) + 1) & "  " & CueListArray(ActualSuperCue.BasicNumber(i)).Name
                Else
                    .SubItems(1).Text = Language.GetString("Sequence")
                    .SubItems(2).Text = Convert.ToString(ActualSuperCue.BasicNumber(i) + 1) & "  " & SequenceArray(ActualSuperCue.BasicNumber(i)).Name
                End If

                .SubItems(3).Text = Convert.ToString(ActualSuperCue.Repeats(i))

            End With

        Next

        ListViewSuperCueSteps.EndUpdate()

        ' Setting Checked does not raise Click, so RadioButtonsSuperCue_Click does not retype any
        ' step here.
        If ActualSuperCue.BasicType(0) = 0 Then
            RadioButtonCueList.Checked = True
            ComboBoxCueList.Enabled = True
            ComboBoxSequence.Enabled = False
        Else
            RadioButtonSequence.Checked = True
            ComboBoxCueList.Enabled = False
            ComboBoxSequence.Enabled = True
        End If

        ' These are reset before the spinner is loaded because its ValueChanged handler writes to
        ' SCStart..SCStop. The range must be step 0, whose own count is written back.
        SCStart = 0
        SCStop = 0

        NumericUpDownRepeats.Value = ActualSuperCue.Repeats(0)

    End Sub

#End Region

#Region "Events for keys pressed"

    ''' <summary>
    ''' Key down and key up both run this, so Ctrl switches multi-select off only while it is held.
    ''' Ctrl-clicks then cannot build a selection with gaps, which keeps SCStart..SCStop equal to
    ''' the selection.
    ''' </summary>
    Private Sub ListviewSuperCueSteps_Keys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewSuperCueSteps.KeyDown, ListViewSuperCueSteps.KeyUp

        If e.Control Then
            ListViewSuperCueSteps.MultiSelect = False
        Else
            ListViewSuperCueSteps.MultiSelect = True
        End If

    End Sub

#End Region


End Class
