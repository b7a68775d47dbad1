' Loads the settings of shifts 2 to 9 from ActualSequence into this form and keeps the chain of
' activation check boxes consistent with ActualSequence.ActiveShifts. On load, each shift's start
' and stop address, width and left flag are copied into its controls. The stored shift count then
' decides which group boxes are enabled, which activation boxes are checked, and which are
' available to click. The CheckedChanged handlers keep the rule that shift N can only be switched
' on after shift N-1, and switching a shift off also switches off every later shift. Every change
' through these handlers rewrites ActiveShifts and sets Valuechanged.Sequence.
Partial Public Class SequenceExtraShifts
    Inherits Form

    ''' <summary>
    ''' Runs when the form loads. It reads ActualSequence and writes only to controls, except that
    ''' setting a check box's Checked state below can change it, and then that box's CheckedChanged
    ''' handler runs, which writes ActiveShifts and Valuechanged.Sequence.
    ''' </summary>
    Private Sub SequenceExtraShifts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Sequenz 2 
        NumericUpDownSeq2Start.Value = ActualSequence.Shift_2.ShiftStartAddress + 1
        NumericUpDownSeq2StopAddress.Value = ActualSequence.Shift_2.ShiftStopAddress + 1
        ' Width is shown exactly as stored, with no offset, and LeftFlag maps directly to the
        ' direction check box. Shifts 3 to 9 below follow the same four-line pattern with their
        ' own Shift_N record.
        NumericUpDownSeq2Width.Value = ActualSequence.Shift_2.ShiftWidth
        CheckBoxSeq2Left.Checked = ActualSequence.Shift_2.LeftFlag

        'Sequenz 3 
        NumericUpDownSeq3Start.Value = ActualSequence.Shift_3.ShiftStartAddress + 1
        NumericUpDownSeq3StopAddress.Value = ActualSequence.Shift_3.ShiftStopAddress + 1
        NumericUpDownSeq3Width.Value = ActualSequence.Shift_3.ShiftWidth
        CheckBoxSeq3Left.Checked = ActualSequence.Shift_3.LeftFlag

        'Sequenz 4 
        NumericUpDownSeq4Start.Value = ActualSequence.Shift_4.ShiftStartAddress + 1
        NumericUpDownSeq4StopAddress.Value = ActualSequence.Shift_4.ShiftStopAddress + 1
        NumericUpDownSeq4Width.Value = ActualSequence.Shift_4.ShiftWidth
        CheckBoxSeq4Left.Checked = ActualSequence.Shift_4.LeftFlag

        'Sequenz 5 
        NumericUpDownSeq5Start.Value = ActualSequence.Shift_5.ShiftStartAddress + 1
        NumericUpDownSeq5StopAddress.Value = ActualSequence.Shift_5.ShiftStopAddress + 1
        NumericUpDownSeq5Width.Value = ActualSequence.Shift_5.ShiftWidth
        CheckBoxSeq5Left.Checked = ActualSequence.Shift_5.LeftFlag

        'Sequenz 6 
        NumericUpDownSeq6Start.Value = ActualSequence.Shift_6.ShiftStartAddress + 1
        NumericUpDownSeq6StopAddress.Value = ActualSequence.Shift_6.ShiftStopAddress + 1
        NumericUpDownSeq6Width.Value = ActualSequence.Shift_6.ShiftWidth
        CheckBoxSeq6Left.Checked = ActualSequence.Shift_6.LeftFlag

        'Sequenz 7 
        NumericUpDownSeq7Start.Value = ActualSequence.Shift_7.ShiftStartAddress + 1
        NumericUpDownSeq7StopAddress.Value = ActualSequence.Shift_7.ShiftStopAddress + 1
        NumericUpDownSeq7Width.Value = ActualSequence.Shift_7.ShiftWidth
        CheckBoxSeq7Left.Checked = ActualSequence.Shift_7.LeftFlag

        'Sequenz 8 
        NumericUpDownSeq8Start.Value = ActualSequence.Shift_8.ShiftStartAddress + 1
        NumericUpDownSeq8StopAddress.Value = ActualSequence.Shift_8.ShiftStopAddress + 1
        NumericUpDownSeq8Width.Value = ActualSequence.Shift_8.ShiftWidth
        CheckBoxSeq8Left.Checked = ActualSequence.Shift_8.LeftFlag

        'Sequenz 9 
        NumericUpDownSeq9Start.Value = ActualSequence.Shift_9.ShiftStartAddress + 1
        NumericUpDownSeq9StopAddress.Value = ActualSequence.Shift_9.ShiftStopAddress + 1
        NumericUpDownSeq9Width.Value = ActualSequence.Shift_9.ShiftWidth
        CheckBoxSeq9Left.Checked = ActualSequence.Shift_9.LeftFlag

        ' ActiveShifts is read once here, so the handlers that run when boxes are checked below do
        ' not change which branch runs. Any value outside 2 to 9, such as 1, matches no case and
        ' leaves the group boxes and check boxes in their designer state.
        Select Case ActualSequence.ActiveShifts
            ' Each case follows one pattern for a count N: group boxes 2..N enabled, activation
            ' boxes 2..N checked, and activation boxes 3..N+1 enabled. With N = 4, groups 2-4 are
            ' editable, boxes 2-4 are ticked, and box 5 is the only extra box that can be ticked.
            Case 2
                GroupBoxShift2.Enabled = True
                GroupBoxShift3.Enabled = False
                GroupBoxShift4.Enabled = False
                GroupBoxShift5.Enabled = False
                GroupBoxShift6.Enabled = False
                GroupBoxShift7.Enabled = False
                GroupBoxShift8.Enabled = False
                GroupBoxShift9.Enabled = False
                ' The boxes are set in ascending order. If their state changes, their handlers run
                ' in that same order and the last one to run for a checked box is the one for box
                ' N. That handler leaves ActiveShifts at N again. Because the handlers also run,
                ' Valuechanged.Sequence can end up set just from loading.
                CheckBoxSeq2Activate.Checked = True
                CheckBoxSeq3Activate.Checked = False
                CheckBoxSeq4Activate.Checked = False
                CheckBoxSeq5Activate.Checked = False
                CheckBoxSeq6Activate.Checked = False
                CheckBoxSeq7Activate.Checked = False
                CheckBoxSeq8Activate.Checked = False
                CheckBoxSeq9Activate.Checked = False

                ' Enabling box N+1 while leaving later boxes disabled lets the user add exactly
                ' one more shift at a time. The activation box for shift 2 is not touched here, so
                ' its Enabled state comes from the designer.
                CheckBoxSeq3Activate.Enabled = True
                CheckBoxSeq4Activate.Enabled = False
                CheckBoxSeq5Activate.Enabled = False
                CheckBoxSeq6Activate.Enabled = False
                CheckBoxSeq7Activate.Enabled = False
                CheckBoxSeq8Activate.Enabled = False
                CheckBoxSeq9Activate.Enabled = False
            Case 3
                GroupBoxShift2.Enabled = True
                GroupBoxShift3.Enabled = True
                GroupBoxShift4.Enabled = False
                GroupBoxShift5.Enabled = False
                GroupBoxShift6.Enabled = False
                GroupBoxShift7.Enabled = False
                GroupBoxShift8.Enabled = False
                GroupBoxShift9.Enabled = False
                CheckBoxSeq2Activate.Checked = True
                CheckBoxSeq3Activate.Checked = True
                CheckBoxSeq4Activate.Checked = False
                CheckBoxSeq5Activate.Checked = False
                CheckBoxSeq6Activate.Checked = False
                CheckBoxSeq7Activate.Checked = False
                CheckBoxSeq8Activate.Checked = False
                CheckBoxSeq9Activate.Checked = False

                CheckBoxSeq3Activate.Enabled = True
                CheckBoxSeq4Activate.Enabled = True
                CheckBoxSeq5Activate.Enabled = False
                CheckBoxSeq6Activate.Enabled = False
                CheckBoxSeq7Activate.Enabled = False
                CheckBoxSeq8Activate.Enabled = False
                CheckBoxSeq9Activate.Enabled = False
            Case 4
                GroupBoxShift2.Enabled = True
                GroupBoxShift3.Enabled = True
                GroupBoxShift4.Enabled = True
                GroupBoxShift5.Enabled = False
                GroupBoxShift6.Enabled = False
                GroupBoxShift7.Enabled = False
                GroupBoxShift8.Enabled = False
                GroupBoxShift9.Enabled = False
                CheckBoxSeq2Activate.Checked = True
                CheckBoxSeq3Activate.Checked = True
                CheckBoxSeq4Activate.Checked = True
                CheckBoxSeq5Activate.Checked = False
                CheckBoxSeq6Activate.Checked = False
                CheckBoxSeq7Activate.Checked = False
                CheckBoxSeq8Activate.Checked = False
                CheckBoxSeq9Activate.Checked = False

                CheckBoxSeq3Activate.Enabled = True
                CheckBoxSeq4Activate.Enabled = True
                CheckBoxSeq5Activate.Enabled = True
                CheckBoxSeq6Activate.Enabled = False
                CheckBoxSeq7Activate.Enabled = False
                CheckBoxSeq8Activate.Enabled = False
                CheckBoxSeq9Activate.Enabled = False
            Case 5
                GroupBoxShift2.Enabled = True
                GroupBoxShift3.Enabled = True
                GroupBoxShift4.Enabled = True
                GroupBoxShift5.Enabled = True
                GroupBoxShift6.Enabled = False
                GroupBoxShift7.Enabled = False
                GroupBoxShift8.Enabled = False
                GroupBoxShift9.Enabled = False
                CheckBoxSeq2Activate.Checked = True
                CheckBoxSeq3Activate.Checked = True
                CheckBoxSeq4Activate.Checked = True
                CheckBoxSeq5Activate.Checked = True
                CheckBoxSeq6Activate.Checked = False
                CheckBoxSeq7Activate.Checked = False
                CheckBoxSeq8Activate.Checked = False
                CheckBoxSeq9Activate.Checked = False

                CheckBoxSeq3Activate.Enabled = True
                CheckBoxSeq4Activate.Enabled = True
                CheckBoxSeq5Activate.Enabled = True
                CheckBoxSeq6Activate.Enabled = True
                CheckBoxSeq7Activate.Enabled = False
                CheckBoxSeq8Activate.Enabled = False
                CheckBoxSeq9Activate.Enabled = False
            Case 6
                GroupBoxShift2.Enabled = True
                GroupBoxShift3.Enabled = True
                GroupBoxShift4.Enabled = True
                GroupBoxShift5.Enabled = True
                GroupBoxShift6.Enabled = True
                GroupBoxShift7.Enabled = False
                GroupBoxShift8.Enabled = False
                GroupBoxShift9.Enabled = False
                CheckBoxSeq2Activate.Checked = True
                CheckBoxSeq3Activate.Checked = True
                CheckBoxSeq4Activate.Checked = True
                CheckBoxSeq5Activate.Checked = True
                CheckBoxSeq6Activate.Checked = True
                CheckBoxSeq7Activate.Checked = False
                CheckBoxSeq8Activate.Checked = False
                CheckBoxSeq9Activate.Checked = False

                CheckBoxSeq3Activate.Enabled = True
                CheckBoxSeq4Activate.Enabled = True
                CheckBoxSeq5Activate.Enabled = True
                CheckBoxSeq6Activate.Enabled = True
                CheckBoxSeq7Activate.Enabled = True
                CheckBoxSeq8Activate.Enabled = False
                CheckBoxSeq9Activate.Enabled = False
            Case 7
                GroupBoxShift2.Enabled = True
                GroupBoxShift3.Enabled = True
                GroupBoxShift4.Enabled = True
                GroupBoxShift5.Enabled = True
                GroupBoxShift6.Enabled = True
                GroupBoxShift7.Enabled = True
                GroupBoxShift8.Enabled = False
                GroupBoxShift9.Enabled = False
                CheckBoxSeq2Activate.Checked = True
                CheckBoxSeq3Activate.Checked = True
                CheckBoxSeq4Activate.Checked = True
                CheckBoxSeq5Activate.Checked = True
                CheckBoxSeq6Activate.Checked = True
                CheckBoxSeq7Activate.Checked = True
                CheckBoxSeq8Activate.Checked = False
                CheckBoxSeq9Activate.Checked = False

                CheckBoxSeq3Activate.Enabled = True
                CheckBoxSeq4Activate.Enabled = True
                CheckBoxSeq5Activate.Enabled = True
                CheckBoxSeq6Activate.Enabled = True
                CheckBoxSeq7Activate.Enabled = True
                CheckBoxSeq8Activate.Enabled = True
                CheckBoxSeq9Activate.Enabled = False
            Case 8
                GroupBoxShift2.Enabled = True
                GroupBoxShift3.Enabled = True
                GroupBoxShift4.Enabled = True
                GroupBoxShift5.Enabled = True
                GroupBoxShift6.Enabled = True
                GroupBoxShift7.Enabled = True
                GroupBoxShift8.Enabled = True
                GroupBoxShift9.Enabled = False
                CheckBoxSeq2Activate.Checked = True
                CheckBoxSeq3Activate.Checked = True
                CheckBoxSeq4Activate.Checked = True
                CheckBoxSeq5Activate.Checked = True
                CheckBoxSeq6Activate.Checked = True
                CheckBoxSeq7Activate.Checked = True
                CheckBoxSeq8Activate.Checked = True
                CheckBoxSeq9Activate.Checked = False

                CheckBoxSeq3Activate.Enabled = True
                CheckBoxSeq4Activate.Enabled = True
                CheckBoxSeq5Activate.Enabled = True
                CheckBoxSeq6Activate.Enabled = True
                CheckBoxSeq7Activate.Enabled = True
                CheckBoxSeq8Activate.Enabled = True
                CheckBoxSeq9Activate.Enabled = True
            ' With all nine shifts active there is no following box to unlock, so every box from 3
            ' to 9 is simply enabled.
            Case 9
                GroupBoxShift2.Enabled = True
                GroupBoxShift3.Enabled = True
                GroupBoxShift4.Enabled = True
                GroupBoxShift5.Enabled = True
                GroupBoxShift6.Enabled = True
                GroupBoxShift7.Enabled = True
                GroupBoxShift8.Enabled = True
                GroupBoxShift9.Enabled = True
                CheckBoxSeq2Activate.Checked = True
                CheckBoxSeq3Activate.Checked = True
                CheckBoxSeq4Activate.Checked = True
                CheckBoxSeq5Activate.Checked = True
                CheckBoxSeq6Activate.Checked = True
                CheckBoxSeq7Activate.Checked = True
                CheckBoxSeq8Activate.Checked = True
                CheckBoxSeq9Activate.Checked = True

                CheckBoxSeq3Activate.Enabled = True
                CheckBoxSeq4Activate.Enabled = True
                CheckBoxSeq5Activate.Enabled = True
                CheckBoxSeq6Activate.Enabled = True
                CheckBoxSeq7Activate.Enabled = True
                CheckBoxSeq8Activate.Enabled = True
                CheckBoxSeq9Activate.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Closes the form directly. No shown code here writes the address, width or direction controls
    ''' back into ActualSequence.
    ''' </summary>
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps shift 2 as the first link of the activation chain. Checking it unlocks only the next
    ''' box. Unchecking it switches off every later shift as well.
    ''' </summary>
    Private Sub CheckBoxSeq2Activate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSeq2Activate.CheckedChanged
        If CheckBoxSeq2Activate.Checked = True Then
            GroupBoxShift2.Enabled = True

            ' Only box 3 is enabled, and group box 3 stays as it was, so shift 3 has to be ticked
            ' in a separate step.
            CheckBoxSeq3Activate.Enabled = True

            ' The count is set directly to this box's number and not incremented, so ticking box 2
            ' always gives 2 whatever the earlier value was.
            ActualSequence.ActiveShifts = 2
        Else
            ' Turning off shift 2 disables every shift group after it as well, so no later shift
            ' can stay editable without its predecessor. The activation box for shift 2 itself
            ' stays enabled so it can be ticked again.
            GroupBoxShift2.Enabled = False
            GroupBoxShift3.Enabled = False
            GroupBoxShift4.Enabled = False
            GroupBoxShift5.Enabled = False
            GroupBoxShift6.Enabled = False
            GroupBoxShift7.Enabled = False
            GroupBoxShift8.Enabled = False
            GroupBoxShift9.Enabled = False

            ' Unchecking a box that is currently checked runs that box's own handler, which
            ' cascades through its else branch. Boxes that are already unchecked raise no event.
            CheckBoxSeq3Activate.Checked = False
            CheckBoxSeq4Activate.Checked = False
            CheckBoxSeq5Activate.Checked = False
            CheckBoxSeq6Activate.Checked = False
            CheckBoxSeq7Activate.Checked = False
            CheckBoxSeq8Activate.Checked = False
            CheckBoxSeq9Activate.Checked = False

            ' After the cascade the later boxes are also disabled, so only box 2 can restart the
            ' chain.
            CheckBoxSeq3Activate.Enabled = False
            CheckBoxSeq4Activate.Enabled = False
            CheckBoxSeq5Activate.Enabled = False
            CheckBoxSeq6Activate.Enabled = False
            CheckBoxSeq7Activate.Enabled = False
            CheckBoxSeq8Activate.Enabled = False
            CheckBoxSeq9Activate.Enabled = False

            ' This assignment comes after the unchecking. The cascaded handlers for boxes 3 and up
            ' each write their own, higher, count. Writing 1 last makes that the final value,
            ' meaning only the base shift remains.
            ActualSequence.ActiveShifts = 1
        End If
        ' Set on both branches, so any change of this box, including one caused by Load or by an
        ' earlier box's cascade, flags the sequence as modified.
        Valuechanged.Sequence = True
    End Sub

    ''' <summary>
    ''' Same logic as the shift 2 handler, shifted by one. Checking unlocks box 4 and sets the count
    ''' to 3, and unchecking clears shifts 3 to 9 and drops the count to 2.
    ''' </summary>
    Private Sub CheckBoxSeq3Activate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSeq3Activate.CheckedChanged
        If CheckBoxSeq3Activate.Checked = True Then
            GroupBoxShift3.Enabled = True

            CheckBoxSeq4Activate.Enabled = True

            ActualSequence.ActiveShifts = 3
        Else
            GroupBoxShift3.Enabled = False
            GroupBoxShift4.Enabled = False
            GroupBoxShift5.Enabled = False
            GroupBoxShift6.Enabled = False
            GroupBoxShift7.Enabled = False
            GroupBoxShift8.Enabled = False
            GroupBoxShift9.Enabled = False

            ' Worked example with boxes 2-5 checked (count 5) and box 3 unticked: unchecking box 4
            ' here runs its handler, which unchecks box 5. Box 5's handler sets the count to 4,
            ' then box 4's handler sets it to 3. The remaining lines here unchecked boxes that are
            ' already off, so nothing more fires.
            CheckBoxSeq4Activate.Checked = False
            CheckBoxSeq5Activate.Checked = False
            CheckBoxSeq6Activate.Checked = False
            CheckBoxSeq7Activate.Checked = False
            CheckBoxSeq8Activate.Checked = False
            CheckBoxSeq9Activate.Checked = False

            CheckBoxSeq4Activate.Enabled = False
            CheckBoxSeq5Activate.Enabled = False
            CheckBoxSeq6Activate.Enabled = False
            CheckBoxSeq7Activate.Enabled = False
            CheckBoxSeq8Activate.Enabled = False
            CheckBoxSeq9Activate.Enabled = False

            ' Written last so that, in the example above, the count ends at 2 and not at the 3
            ' left by box 4's handler.
            ActualSequence.ActiveShifts = 2
        End If
        Valuechanged.Sequence = True
    End Sub

    ''' <summary>
    ''' Same chain rule for shift 4. Ticking it unlocks box 5 and sets the count to 4. Unticking it
    ''' clears shifts 4 to 9, cascading through any checked later boxes, and ends at 3.
    ''' </summary>
    Private Sub CheckBoxSeq4Activate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSeq4Activate.CheckedChanged
        If CheckBoxSeq4Activate.Checked = True Then
            GroupBoxShift4.Enabled = True

            CheckBoxSeq5Activate.Enabled = True

            ActualSequence.ActiveShifts = 4
        Else
            GroupBoxShift4.Enabled = False
            GroupBoxShift5.Enabled = False
            GroupBoxShift6.Enabled = False
            GroupBoxShift7.Enabled = False
            GroupBoxShift8.Enabled = False
            GroupBoxShift9.Enabled = False

            CheckBoxSeq5Activate.Checked = False
            CheckBoxSeq6Activate.Checked = False
            CheckBoxSeq7Activate.Checked = False
            CheckBoxSeq8Activate.Checked = False
            CheckBoxSeq9Activate.Checked = False

            CheckBoxSeq5Activate.Enabled = False
            CheckBoxSeq6Activate.Enabled = False
            CheckBoxSeq7Activate.Enabled = False
            CheckBoxSeq8Activate.Enabled = False
            CheckBoxSeq9Activate.Enabled = False

            ' Must stay after the unchecking of boxes 5 to 9, because their handlers write counts
            ' of 4 or more while they cascade.
            ActualSequence.ActiveShifts = 3
        End If
        Valuechanged.Sequence = True
    End Sub

    ''' <summary>
    ''' Same chain rule for shift 5. Ticking unlocks box 6 with a count of 5, and unticking clears
    ''' shifts 5 to 9 and ends at 4.
    ''' </summary>
    Private Sub CheckBoxSeq5Activate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSeq5Activate.CheckedChanged
        If CheckBoxSeq5Activate.Checked = True Then
            GroupBoxShift5.Enabled = True

            CheckBoxSeq6Activate.Enabled = True

            ActualSequence.ActiveShifts = 5
        Else
            GroupBoxShift5.Enabled = False
            GroupBoxShift6.Enabled = False
            GroupBoxShift7.Enabled = False
            GroupBoxShift8.Enabled = False
            GroupBoxShift9.Enabled = False

            CheckBoxSeq6Activate.Checked = False
            CheckBoxSeq7Activate.Checked = False
            CheckBoxSeq8Activate.Checked = False
            CheckBoxSeq9Activate.Checked = False

            CheckBoxSeq6Activate.Enabled = False
            CheckBoxSeq7Activate.Enabled = False
            CheckBoxSeq8Activate.Enabled = False
            CheckBoxSeq9Activate.Enabled = False

            ' Final write after the cascade. If box 6 was checked, its handler first set the count
            ' to 5 and this line lowers it to 4.
            ActualSequence.ActiveShifts = 4
        End If
        Valuechanged.Sequence = True
    End Sub

    ''' <summary>
    ''' Same chain rule for shift 6. Ticking unlocks box 7 with a count of 6, and unticking clears
    ''' shifts 6 to 9 and sets the count to 5.
    ''' </summary>
    Private Sub CheckBoxSeq6Activate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSeq6Activate.CheckedChanged
        If CheckBoxSeq6Activate.Checked = True Then
            GroupBoxShift6.Enabled = True
            CheckBoxSeq7Activate.Enabled = True
            ActualSequence.ActiveShifts = 6
        Else
            GroupBoxShift6.Enabled = False
            GroupBoxShift7.Enabled = False
            GroupBoxShift8.Enabled = False
            GroupBoxShift9.Enabled = False

            ' Unchecking box 7 and later here only runs handlers that are wired to those boxes.
            ' Handlers for boxes 2 to 6 are the ones declared in this class.
            CheckBoxSeq7Activate.Checked = False
            CheckBoxSeq8Activate.Checked = False
            CheckBoxSeq9Activate.Checked = False

            CheckBoxSeq7Activate.Enabled = False
            CheckBoxSeq8Activate.Enabled = False
            CheckBoxSeq9Activate.Enabled = False

            ' As in the other handlers, this line runs after the later boxes are cleared, so 5 is
            ' the value that remains.
            ActualSequence.ActiveShifts = 5
        End If
        ' Marks the sequence as changed whether shift 6 was switched on or off.
        Valuechanged.Sequence = True
    End Sub

End Class
