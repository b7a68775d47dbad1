' Keeps the sequence editor in step with SequenceArray. ListViewSequence_Click saves or discards
' the working copy ActualSequence before loading the newly focused entry, and ActualizeSequence
' copies that entry into the controls. The Validating and CheckedChanged handlers write control
' values back into ActualSequence and set Valuechanged.Sequence, which the click handler checks
' before switching rows. In easy mode, GetSequenceTable rebuilds the channel table from the shifts
' before saving or when expert mode is left. In expert mode the table is left untouched.
Imports RS232Communication

Partial Public Class MainDialog

#Region "Events"

#Region "Events for the sequence-table"

    Private Sub ListViewSequence_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSequence.Click
        'Cut, Copy and Paste
        ToolBarButtonCopy.Enabled = True
        ToolBarButtonCut.Enabled = True
        ToolBarButtonDelete.Enabled = True
        MenuItemCopy.Enabled = True
        MenuItemCut.Enabled = True
        MenuItemDelete.Enabled = True
        ' Paste is offered only while the clipboard holds a sequence.
        If Clipboards.Sequence Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        Else
            ToolBarButtonPaste.Enabled = False
            MenuItemPaste.Enabled = False
        End If

        ' Unsaved edits are resolved first. With Warning off they are saved without asking, and a
        ' No answer falls through so the reload below drops them.
        If Valuechanged.Sequence Then
            If Warning Then
                Result = MessageBox.Show(Language.GetString("WarningSaveSequence"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            Else
                Result = MsgBoxResult.Yes
            End If

            If Result = MsgBoxResult.Yes Then
                ActualSequence.Active = True

                ' Easy mode stores only shifts, so the channel table is rebuilt from them before
                ' saving, while expert mode keeps its own table.
                If ActualSequence.ProfMode = False Then
                    GetSequenceTable()
                End If

                ' SequenceNumber still names the row being left, so the edits go back to that row;
                ' it moves to the focused row only further down.
                SequenceArray(SequenceNumber).Copy(ActualSequence)

                ListViewSequence.Items(SequenceNumber).SubItems(1).Text = ActualSequence.Name
                ListViewSequence.Items(SequenceNumber).ForeColor = Color.Black
            ElseIf Result = MsgBoxResult.Cancel Then
                ListViewSequence.Items(SequenceNumber).Selected = True
                ListViewSequence.Items(SequenceNumber).ForeColor = Color.LightGray
                Exit Sub
            End If
        End If

        ' Needs ListViewSequence to have a focused item; the working copy is then replaced by that
        ' stored entry.
        SequenceNumber = ListViewSequence.FocusedItem.Index
        Valuechanged.Sequence = False
        ActualSequence.Copy(SequenceArray(SequenceNumber))

        ActualizeSequence()

        'Den angezeigten Wert der Sequence verändern
        Label4.Text = Language.GetString("Sequence") & ": " & (SequenceNumber + 1).ToString

    End Sub

#End Region

#Region "Events for the radiobutton in easymode"

#End Region

#Region "Events of the expertmode"

    Private Sub CheckBoxExpert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxExpert.Click
        ' Entering expert mode keeps the current table. Leaving it asks first, because
        ' GetSequenceTable overwrites the table with one built from the shifts.
        If CheckBoxExpert.Checked Then
            GroupBoxProfMode.Enabled = True
            GroupBoxEasyMode.Enabled = False
            ActualSequence.ProfMode = True
        Else
            If MessageBox.Show(Language.GetString("GoneData"), Language.GetString("Titel"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                GetSequenceTable()
                ActualSequence.ProfMode = False
            Else
                ' On No the box is checked again and the group boxes stay in their expert state.
                CheckBoxExpert.Checked = True
                Exit Sub
            End If
            GroupBoxProfMode.Enabled = False
            GroupBoxEasyMode.Enabled = True
        End If
    End Sub

    Private Sub ButtonTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonTable.Click
        Dim Table As New SequenceTable
        ' Dispose is needed because a form shown with ShowDialog is not disposed when it closes.
        Dim Test As DialogResult = Table.ShowDialog
        Table.Dispose()
    End Sub

    Private Sub ButtonMoreSeq_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMoreSeq.Click
        Dim Shift As New SequenceExtraShifts
        Dim Test As DialogResult = Shift.ShowDialog
        Shift.Dispose()
    End Sub

#End Region

#Region "Events for the values of the sequence"

    Private Sub GroupBoxTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxTime.Validating
        ' Validating runs when the focus leaves the group. If either time fails CheckTime,
        ' e.Cancel keeps the focus there and nothing is stored.
        If Not CheckTime(CInt(NumericUpDownSeqFadeMin.Value), CInt(NumericUpDownSeqFadeSec.Value), CInt(NumericUpDownSeqFadeMs.Value), True) Then
            e.Cancel = True
        ElseIf Not CheckTime(CInt(NumericUpDownSeqHoldMin.Value), CInt(NumericUpDownSeqHoldSec.Value), CInt(NumericUpDownSeqHoldMs.Value), False) Then
            e.Cancel = True
        Else
            ' All six values are stored only when both times pass, so a rejected entry never
            ' leaves half a time in ActualSequence.
            ActualSequence.FadeingTime.Minutes = NumericUpDownSeqFadeMin.Value
            ActualSequence.FadeingTime.Seconds = NumericUpDownSeqFadeSec.Value
            ActualSequence.FadeingTime.Millis = NumericUpDownSeqFadeMs.Value
            ActualSequence.HoldingTime.Minutes = NumericUpDownSeqHoldMin.Value
            ActualSequence.HoldingTime.Seconds = NumericUpDownSeqHoldSec.Value
            ActualSequence.HoldingTime.Millis = NumericUpDownSeqHoldMs.Value
            Valuechanged.Sequence = True
        End If
    End Sub

    Private Sub GroupBoxEasyMode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxEasyMode.Validating
        If Not CheckSequenceShift(CInt(NumericUpDownSeq1Start.Value), CInt(NumericUpDownSeq1StopAddress.Value), CInt(NumericUpDownSeq1Width.Value)) Then
            e.Cancel = True
        Else
            ' The spinners show 1-based channel addresses, which are stored 0-based: start 1 and
            ' stop 16 become 0 and 15, and ActualizeSequence adds the 1 back.
            ActualSequence.Shift_1.ShiftStartAddress = NumericUpDownSeq1Start.Value - 1
            ActualSequence.Shift_1.ShiftStopAddress = NumericUpDownSeq1StopAddress.Value - 1
            ActualSequence.Shift_1.ShiftWidth = NumericUpDownSeq1Width.Value
            ActualSequence.Shift_1.LeftFlag = CheckBoxSeq1Left.Checked
            Valuechanged.Sequence = True
        End If
    End Sub

    Private Sub GroupBoxGlobal_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxGlobal.Validating
        ' There is no check here, and every pass marks the sequence changed, even when nothing was
        ' edited.
        ActualSequence.ShiftSteps = NumericUpDownSeqSteps.Value
        ActualSequence.Name = TextBoxSequence.Text
        Valuechanged.Sequence = True
    End Sub

    Private Sub CheckBoxSeqSingle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxSeqSingle.CheckedChanged, CheckBoxSeqBlack.CheckedChanged
        ' Black is usable only with Single. Unchecking Single disables Black but keeps its Checked
        ' value, which is still stored.
        CheckBoxSeqBlack.Enabled = CheckBoxSeqSingle.Checked
        ActualSequence.SingleFlag = CheckBoxSeqSingle.Checked
        ActualSequence.BlackFlag = CheckBoxSeqBlack.Checked
        Valuechanged.Sequence = True
    End Sub

#End Region

#End Region

#Region "Subs"

    Private Sub ActualizeSequence()

        NumericUpDownSeqFadeMin.Value = ActualSequence.FadeingTime.Minutes
        NumericUpDownSeqFadeSec.Value = ActualSequence.FadeingTime.Seconds
        NumericUpDownSeqFadeMs.Value = ActualSequence.FadeingTime.Millis
        NumericUpDownSeqHoldMin.Value = ActualSequence.HoldingTime.Minutes
        NumericUpDownSeqHoldSec.Value = ActualSequence.HoldingTime.Seconds
        NumericUpDownSeqHoldMs.Value = ActualSequence.HoldingTime.Millis

        NumericUpDownSeqSteps.Value = ActualSequence.ShiftSteps
        NumericUpDownSeq1Width.Value = ActualSequence.Shift_1.ShiftWidth
        NumericUpDownSeq1Start.Value = ActualSequence.Shift_1.ShiftStartAddress + 1
        NumericUpDownSeq1StopAddress.Value = ActualSequence.Shift_1.ShiftStopAddress + 1

        ' The cue is shown as its 1-based number, two spaces and its name, and is selected in
        ' ListViewCue, so CueNumber must be a valid index into both.
        TextBoxSequenceCue.Text = (ActualSequence.CueNumber + 1).ToString + "  " + CueArray(ActualSequence.CueNumber).Name
        ListViewCue.Items(ActualSequence.CueNumber).Focused = True
        ListViewCue.Items(ActualSequence.CueNumber).Selected = True

        TextBoxSequence.Text = ActualSequence.Name
        ' Each box's handler stores both boxes: Single goes first, with the loaded Black flag kept.
        Dim BlackFlag As Boolean = ActualSequence.BlackFlag
        CheckBoxSeqSingle.Checked = ActualSequence.SingleFlag
        CheckBoxSeqBlack.Checked = BlackFlag
        CheckBoxSeq1Left.Checked = ActualSequence.Shift_1.LeftFlag

        ' Setting Checked raises CheckedChanged, not Click, so loading does not run
        ' CheckBoxExpert_Click or its prompt.
        If ActualSequence.ProfMode = True Then
            CheckBoxExpert.Checked = True
            GroupBoxProfMode.Enabled = True
            GroupBoxEasyMode.Enabled = False
        Else
            CheckBoxExpert.Checked = False
            GroupBoxProfMode.Enabled = False
            GroupBoxEasyMode.Enabled = True
        End If

        If ActualSequence.Active = True Then
            ' Needs a focused item in ListViewSequence, as there is when this is called from the
            ' click handler.
            ListViewSequence.FocusedItem.ForeColor = Color.Black
        End If

        ' This must come last: the checkbox setters above run CheckBoxSeqSingle_CheckedChanged,
        ' which marks the sequence changed, so loading would otherwise count as an edit.
        Valuechanged.Sequence = False

    End Sub

#End Region

End Class

''' <summary>
''' Rebuilds ActualSequence.Table from the identity table and the active shifts: per step each
''' channel from start to stop moves width channels up, or down with LeftFlag. A channel that would
''' leave its range has no target (-1, sent as &HFF &HFF); channels outside every range stay put.
''' </summary>
Module SequenceShift
    Friend Sub GetSequenceTable()
        Dim Shifts() As Sequence.Shifts
        Dim Number, Channel, Target As Integer
        With ActualSequence
            ' The ten shifts are gathered so they can be indexed, and only the first ActiveShifts
            ' of them are applied, in order.
            Shifts = New Sequence.Shifts() {.Shift_1, .Shift_2, .Shift_3, .Shift_4, .Shift_5, .Shift_6, .Shift_7, .Shift_8, .Shift_9, .Shift_10}
            ' Starting from a fresh default table drops every entry left by an earlier build.
            .Table = New Sequence().Table
            For Number = 0 To .ActiveShifts - 1
                ' A shift whose start lies above its stop changes nothing. Where ranges overlap, a
                ' later shift overwrites the entries of an earlier one.
                For Channel = Shifts(Number).ShiftStartAddress To Shifts(Number).ShiftStopAddress
                    ' Take start 0, stop 15 and width 2. Shifted right, channel 3 goes to 5, and
                    ' channel 14 would reach 16, so it gets -1. With LeftFlag, channel 5 goes to 3
                    ' and channel 1 gets -1. Width 0 maps each channel to itself.
                    Target = Channel + IIf(Shifts(Number).LeftFlag, -Shifts(Number).ShiftWidth, Shifts(Number).ShiftWidth)
                    If Target < Shifts(Number).ShiftStartAddress Or Target > Shifts(Number).ShiftStopAddress Then Target = -1
                    .Table(Channel) = Target
                Next
            Next
        End With
    End Sub
End Module
