' Keeps the extra shift settings of the sequence form in step with ActualSequence. Three
' activation checkboxes form a chain for shifts 7 to 9. Each one enables its own group and the
' next checkbox, and unchecking it clears and disables every later one. ActiveShifts therefore
' ends up as the number of consecutive active shifts, from 6 to 9. The Validating handlers of
' groups 2 to 9 check start, stop and width with CheckSequenceShift. They either refuse to let
' focus leave the group or copy the values into the matching shift. Every accepted change sets
' Valuechanged.Sequence.
Partial Public Class SequenceExtraShifts
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' CheckBoxSeq8Activate is usable only while this box is checked, so shifts 8 and 9 cannot be
    ''' active without shift 7.
    ''' </summary>
    Private Sub CheckBoxSeq7Activate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSeq7Activate.CheckedChanged
        If CheckBoxSeq7Activate.Checked Then
            GroupBoxShift7.Enabled = True
            CheckBoxSeq8Activate.Enabled = True
            ActualSequence.ActiveShifts = 7
        Else
            GroupBoxShift7.Enabled = False
            GroupBoxShift8.Enabled = False
            GroupBoxShift9.Enabled = False
            ' If box 8 was checked, this raises its CheckedChanged handler, which in turn unchecks
            ' box 9. The nested handlers set ActiveShifts to 8 and then 7, and the line below
            ' finally leaves it at 6.
            CheckBoxSeq8Activate.Checked = False
            CheckBoxSeq9Activate.Checked = False
            CheckBoxSeq8Activate.Enabled = False
            CheckBoxSeq9Activate.Enabled = False
            ' This assignment must come after the nested unchecking, or the nested handlers would
            ' leave ActiveShifts at 7.
            ActualSequence.ActiveShifts = 6
        End If
        ' The sequence is flagged as modified on both checking and unchecking.
        Valuechanged.Sequence = True
    End Sub


    Private Sub CheckBoxSeq8Activate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSeq8Activate.CheckedChanged
        If CheckBoxSeq8Activate.Checked Then
            GroupBoxShift8.Enabled = True
            CheckBoxSeq9Activate.Enabled = True
            ActualSequence.ActiveShifts = 8
        Else
            GroupBoxShift8.Enabled = False
            GroupBoxShift9.Enabled = False
            ' Unchecking box 9 here raises its handler, which sets ActiveShifts to 8 before the
            ' line below sets 7.
            CheckBoxSeq9Activate.Checked = False
            CheckBoxSeq9Activate.Enabled = False
            ActualSequence.ActiveShifts = 7
        End If
        Valuechanged.Sequence = True
    End Sub



    ''' <summary>
    ''' This is the end of the chain: it enables only its own group and touches no later checkbox.
    ''' </summary>
    Private Sub CheckBoxSeq9Activate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSeq9Activate.CheckedChanged
        If CheckBoxSeq9Activate.Checked Then
            GroupBoxShift9.Enabled = True
            ActualSequence.ActiveShifts = 9
        Else
            GroupBoxShift9.Enabled = False
            ActualSequence.ActiveShifts = 8
        End If
        Valuechanged.Sequence = True
    End Sub


    ''' <summary>
    ''' The handler runs when focus leaves the shift 2 group. Values reach ActualSequence only
    ''' through this path, not while they are being typed.
    ''' </summary>
    Private Sub GroupBoxShift2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxShift2.Validating
        If Not CheckSequenceShift(NumericUpDownSeq2Start.Value, NumericUpDownSeq2StopAddress.Value, NumericUpDownSeq2Width.Value) Then
            ' Cancelling keeps focus inside the group until start, stop and width pass the check,
            ' and nothing is stored.
            e.Cancel = True
        Else
            ' The start and stop addresses are stored one lower than shown. For example, a
            ' displayed start of 1 is stored as 0, while the width is stored unchanged.
            ActualSequence.Shift_2.ShiftStartAddress = NumericUpDownSeq2Start.Value - 1
            ActualSequence.Shift_2.ShiftStopAddress = NumericUpDownSeq2StopAddress.Value - 1
            ActualSequence.Shift_2.ShiftWidth = NumericUpDownSeq2Width.Value
            ' LeftFlag is saved together with the addresses, so changing the checkbox alone is
            ' stored only when the group validates.
            ActualSequence.Shift_2.LeftFlag = CheckBoxSeq2Left.Checked
            Valuechanged.Sequence = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the same check-then-store pattern as shift 2, applied to the shift 3 controls and
    ''' Shift_3.
    ''' </summary>
    Private Sub GroupBoxShift3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxShift3.Validating
        If Not CheckSequenceShift(NumericUpDownSeq3Start.Value, NumericUpDownSeq3StopAddress.Value, NumericUpDownSeq3Width.Value) Then
            e.Cancel = True
        Else
            ActualSequence.Shift_3.ShiftStartAddress = NumericUpDownSeq3Start.Value - 1
            ActualSequence.Shift_3.ShiftStopAddress = NumericUpDownSeq3StopAddress.Value - 1
            ActualSequence.Shift_3.ShiftWidth = NumericUpDownSeq3Width.Value
            ActualSequence.Shift_3.LeftFlag = CheckBoxSeq3Left.Checked
            Valuechanged.Sequence = True
        End If
    End Sub


    ''' <summary>
    ''' Uses the same pattern for shift 4: addresses are lowered by one, and the width and flag are
    ''' copied.
    ''' </summary>
    Private Sub GroupBoxShift4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxShift4.Validating
        If Not CheckSequenceShift(NumericUpDownSeq4Start.Value, NumericUpDownSeq4StopAddress.Value, NumericUpDownSeq4Width.Value) Then
            e.Cancel = True
        Else
            ActualSequence.Shift_4.ShiftStartAddress = NumericUpDownSeq4Start.Value - 1
            ActualSequence.Shift_4.ShiftStopAddress = NumericUpDownSeq4StopAddress.Value - 1
            ActualSequence.Shift_4.ShiftWidth = NumericUpDownSeq4Width.Value
            ActualSequence.Shift_4.LeftFlag = CheckBoxSeq4Left.Checked
            Valuechanged.Sequence = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the same pattern for shift 5.
    ''' </summary>
    Private Sub GroupBoxShift5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxShift5.Validating
        If Not CheckSequenceShift(NumericUpDownSeq5Start.Value, NumericUpDownSeq5StopAddress.Value, NumericUpDownSeq5Width.Value) Then
            e.Cancel = True
        Else
            ActualSequence.Shift_5.ShiftStartAddress = NumericUpDownSeq5Start.Value - 1
            ActualSequence.Shift_5.ShiftStopAddress = NumericUpDownSeq5StopAddress.Value - 1
            ActualSequence.Shift_5.ShiftWidth = NumericUpDownSeq5Width.Value
            ActualSequence.Shift_5.LeftFlag = CheckBoxSeq5Left.Checked
            Valuechanged.Sequence = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the same pattern for shift 6, the last shift that needs no activation checkbox.
    ''' </summary>
    Private Sub GroupBoxShift6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxShift6.Validating
        If Not CheckSequenceShift(NumericUpDownSeq6Start.Value, NumericUpDownSeq6StopAddress.Value, NumericUpDownSeq6Width.Value) Then
            e.Cancel = True
        Else
            ActualSequence.Shift_6.ShiftStartAddress = NumericUpDownSeq6Start.Value - 1
            ActualSequence.Shift_6.ShiftStopAddress = NumericUpDownSeq6StopAddress.Value - 1
            ActualSequence.Shift_6.ShiftWidth = NumericUpDownSeq6Width.Value
            ActualSequence.Shift_6.LeftFlag = CheckBoxSeq6Left.Checked
            Valuechanged.Sequence = True
        End If
    End Sub

    ''' <summary>
    ''' The shift 7 group is enabled only while CheckBoxSeq7Activate is checked, so the group can
    ''' take focus and validate only then.
    ''' </summary>
    Private Sub GroupBoxShift7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxShift7.Validating
        If Not CheckSequenceShift(NumericUpDownSeq7Start.Value, NumericUpDownSeq7StopAddress.Value, NumericUpDownSeq7Width.Value) Then
            e.Cancel = True
        Else
            ActualSequence.Shift_7.ShiftStartAddress = NumericUpDownSeq7Start.Value - 1
            ActualSequence.Shift_7.ShiftStopAddress = NumericUpDownSeq7StopAddress.Value - 1
            ActualSequence.Shift_7.ShiftWidth = NumericUpDownSeq7Width.Value
            ActualSequence.Shift_7.LeftFlag = CheckBoxSeq7Left.Checked
            Valuechanged.Sequence = True
        End If
    End Sub

    ''' <summary>
    ''' Validates and stores shift 8 the same way. Its group is enabled only while both earlier
    ''' activation boxes allow it.
    ''' </summary>
    Private Sub GroupBoxShift8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxShift8.Validating
        If Not CheckSequenceShift(NumericUpDownSeq8Start.Value, NumericUpDownSeq8StopAddress.Value, NumericUpDownSeq8Width.Value) Then
            e.Cancel = True
        Else
            ActualSequence.Shift_8.ShiftStartAddress = NumericUpDownSeq8Start.Value - 1
            ActualSequence.Shift_8.ShiftStopAddress = NumericUpDownSeq8StopAddress.Value - 1
            ActualSequence.Shift_8.ShiftWidth = NumericUpDownSeq8Width.Value
            ActualSequence.Shift_8.LeftFlag = CheckBoxSeq8Left.Checked
            Valuechanged.Sequence = True
        End If
    End Sub

    ''' <summary>
    ''' Validates and stores shift 9, the last one in the chain.
    ''' </summary>
    Private Sub GroupBoxShift9_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxShift9.Validating
        If Not CheckSequenceShift(NumericUpDownSeq9Start.Value, NumericUpDownSeq9StopAddress.Value, NumericUpDownSeq9Width.Value) Then
            e.Cancel = True
        Else
            ActualSequence.Shift_9.ShiftStartAddress = NumericUpDownSeq9Start.Value - 1
            ActualSequence.Shift_9.ShiftStopAddress = NumericUpDownSeq9StopAddress.Value - 1
            ActualSequence.Shift_9.ShiftWidth = NumericUpDownSeq9Width.Value
            ActualSequence.Shift_9.LeftFlag = CheckBoxSeq9Left.Checked
            Valuechanged.Sequence = True
        End If
    End Sub

End Class
