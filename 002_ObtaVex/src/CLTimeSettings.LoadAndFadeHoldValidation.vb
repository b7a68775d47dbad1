' Sets up a dialog for per-cue fade and hold times and for the master factor values, then writes
' back each time group the user confirms. On load it fills three preset factor tables, one for
' each possible master fader. It sets the step and ceiling of every millisecond spinner from
' TimeBase and loads the nine factor spinners from ActualCuelist. MainTimeValue then picks the
' master, and the cue list's factors are copied over that master's preset table. Eighteen
' Validating handlers, nine for fades and nine for holds, check their minute/second/millisecond
' triple with CheckTime and, on success, write it into the matching slot of every cue from CLStart
' to CLStop.
Imports System.Resources
Imports System.ComponentModel
Partial Public Class CLTimeSettings
    Inherits System.Windows.Forms.Form

    Private Sub TimeSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Language is bound to the MainDialogStrings resources in the assembly that holds
        ' MainDialog, so string lookup does not depend on this form's own type.
        Language = New ResourceManager("ObtaVex.MainDialogStrings", GetType(MainDialog).Assembly)
        'slide to fader values
        FactorStack_1(0) = 100
        ' Preset for master 1: nine factors, index 0 to 8, one per fader. The master's own slot,
        ' index 0, holds 100 and the others rise to 4000.
        FactorStack_1(1) = 200
        FactorStack_1(2) = 400
        FactorStack_1(3) = 800
        FactorStack_1(4) = 1000
        FactorStack_1(5) = 1500
        FactorStack_1(6) = 2000
        FactorStack_1(7) = 3000
        FactorStack_1(8) = 4000

        ' Preset for master 5 is the master-1 table divided by 10, so index 4, the master's own
        ' slot, comes out at 1000 / 10 = 100.
        FactorStack_5(0) = 10
        FactorStack_5(1) = 20
        FactorStack_5(2) = 40
        FactorStack_5(3) = 80
        FactorStack_5(4) = 100
        FactorStack_5(5) = 150
        FactorStack_5(6) = 200
        FactorStack_5(7) = 300
        FactorStack_5(8) = 400

        ' Preset for master 9 is the master-1 table divided by 40: 100 / 40 = 2.5 at index 0 and
        ' 4000 / 40 = 100 at index 8, again the master's own slot.
        FactorStack_9(0) = 2.5
        FactorStack_9(1) = 5
        FactorStack_9(2) = 10
        FactorStack_9(3) = 20
        FactorStack_9(4) = 25
        FactorStack_9(5) = 37.5
        FactorStack_9(6) = 50
        FactorStack_9(7) = 75
        FactorStack_9(8) = 100


        'Timebases
        NumericUpDownFade1Ms.Increment = TimeBase
        ' Every fade and hold millisecond spinner steps by TimeBase, so the arrows move in whole
        ' time-base units rather than single milliseconds.
        NumericUpDownFade2Ms.Increment = TimeBase
        NumericUpDownFade3Ms.Increment = TimeBase
        NumericUpDownFade4Ms.Increment = TimeBase
        NumericUpDownFade5Ms.Increment = TimeBase
        NumericUpDownFade6Ms.Increment = TimeBase
        NumericUpDownFade7Ms.Increment = TimeBase
        NumericUpDownFade8Ms.Increment = TimeBase
        NumericUpDownFade9Ms.Increment = TimeBase

        NumericUpDownHold1Ms.Increment = TimeBase
        NumericUpDownHold2Ms.Increment = TimeBase
        NumericUpDownHold3Ms.Increment = TimeBase
        NumericUpDownHold4Ms.Increment = TimeBase
        NumericUpDownHold5Ms.Increment = TimeBase
        NumericUpDownHold6Ms.Increment = TimeBase
        NumericUpDownHold7Ms.Increment = TimeBase
        NumericUpDownHold8Ms.Increment = TimeBase
        NumericUpDownHold9Ms.Increment = TimeBase

        ' The ceiling is one step short of a full second. With a TimeBase of 25 the range tops out
        ' at 975, because the next step, 1000, would be a whole second.
        NumericUpDownFade1Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade2Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade3Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade4Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade5Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade6Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade7Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade8Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade9Ms.Maximum = 1000 - TimeBase

        NumericUpDownHold1Ms.Maximum = 1000 - TimeBase
        NumericUpDownHold1Ms.Maximum = 1000 - TimeBase
        NumericUpDownHold1Ms.Maximum = 1000 - TimeBase
        NumericUpDownHold2Ms.Maximum = 1000 - TimeBase
        NumericUpDownHold3Ms.Maximum = 1000 - TimeBase
        NumericUpDownHold4Ms.Maximum = 1000 - TimeBase
        NumericUpDownHold5Ms.Maximum = 1000 - TimeBase
        NumericUpDownHold6Ms.Maximum = 1000 - TimeBase
        NumericUpDownHold7Ms.Maximum = 1000 - TimeBase
        NumericUpDownHold8Ms.Maximum = 1000 - TimeBase
        NumericUpDownHold9Ms.Maximum = 1000 - TimeBase
        'Factors
        NumericUpDownFaktor1.Value = ActualCuelist.Factor(0)
        ' Factor is read by index 0 to 8 into spinners 1 to 9. A stored factor outside a spinner's
        ' Minimum..Maximum makes NumericUpDown throw ArgumentOutOfRangeException here, before the
        ' master is chosen.
        NumericUpDownFaktor2.Value = ActualCuelist.Factor(1)
        NumericUpDownFaktor3.Value = ActualCuelist.Factor(2)
        NumericUpDownFaktor4.Value = ActualCuelist.Factor(3)
        NumericUpDownFaktor5.Value = ActualCuelist.Factor(4)
        NumericUpDownFaktor6.Value = ActualCuelist.Factor(5)
        NumericUpDownFaktor7.Value = ActualCuelist.Factor(6)
        NumericUpDownFaktor8.Value = ActualCuelist.Factor(7)
        NumericUpDownFaktor9.Value = ActualCuelist.Factor(8)

        ' The second and third tabs start disabled whatever ProfMode is; the professional-mode
        ' branch below changes only the selected index.
        TabControl.TabPages(1).Enabled = False
        TabControl.TabPages(2).Enabled = False

        'Master Set
        If ActualCuelist.MainTimeValue = 1 Then
            ' MainTimeValue 1 makes the left fader master. Its own factor spinner is locked while
            ' the other two stay editable.
            RadioButtonLeft.Checked = True
            NumericUpDownFaktor1.Enabled = False
            NumericUpDownFaktor5.Enabled = True
            NumericUpDownFaktor9.Enabled = True
            ' Array.Copy runs from ActualCuelist.Factor into FactorStack_1, so the cue list's
            ' stored factors replace the master-1 preset, while the other two tables keep the
            ' values set above.
            Array.Copy(ActualCuelist.Factor, FactorStack_1, FactorStack_1.Length)
        ElseIf ActualCuelist.MainTimeValue = 5 Then
            ' MainTimeValue 5 makes the middle fader master, so factor spinner 5 is the locked
            ' one.
            RadioButtonMiddle.Checked = True
            NumericUpDownFaktor1.Enabled = True
            NumericUpDownFaktor5.Enabled = False
            NumericUpDownFaktor9.Enabled = True
            ' Only FactorStack_5 is overwritten from the cue list here; FactorStack_1 and
            ' FactorStack_9 keep their presets.
            Array.Copy(ActualCuelist.Factor, FactorStack_5, FactorStack_5.Length)
        Else
            ' Any MainTimeValue other than 1 or 5 lands here, including 9, and the right fader is
            ' treated as master.
            RadioButtonRight.Checked = True
            NumericUpDownFaktor1.Enabled = True
            NumericUpDownFaktor5.Enabled = True
            NumericUpDownFaktor9.Enabled = False
            ' The copy length is FactorStack_9.Length, so Factor must hold at least that many
            ' entries or Array.Copy throws.
            Array.Copy(ActualCuelist.Factor, FactorStack_9, FactorStack_9.Length)
        End If


        'Profimode
        If ActualCuelist.ProfMode = True Then
            ' Professional mode sets Expert, ticks the expert box and selects tab index 1, one of
            ' the tabs disabled just above.
            Expert = True
            CheckBoxExpert.Checked = True
            TabControl.SelectedIndex = 1
        End If

    End Sub


    Private Sub GroupBoxFade1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade1.Validating
        ' Fade slot 0: the three spinner values are converted to Int32 for CheckTime with the fade
        ' flag True. On failure e.Cancel keeps focus in the group box and nothing is written.
        If CheckTime(Convert.ToInt32(NumericUpDownFade1Min.Value), Convert.ToInt32(NumericUpDownFade1Sec.Value), Convert.ToInt32(NumericUpDownFade1Ms.Value), True) = False Then
            e.Cancel = True
        Else
            ' The same time goes into slot 0 of every cue from CLStart to CLStop inclusive. If
            ' CLStart exceeds CLStop the loop is skipped, yet the change flag below is still set.
            For i = CLStart To CLStop

                ActualCuelist.FadeingTime(i).Time(0).Minutes = NumericUpDownFade1Min.Value
                ActualCuelist.FadeingTime(i).Time(0).Seconds = NumericUpDownFade1Sec.Value
                ActualCuelist.FadeingTime(i).Time(0).Millis = NumericUpDownFade1Ms.Value
            Next
            ' Valuechanged.CueList is set only on this success path, never when validation is
            ' cancelled.
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxFade2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade2.Validating
        ' Fade group 2 maps to Time index 1. Group number minus one gives the slot, and the same
        ' rule holds in all nine fade and nine hold handlers.
        If CheckTime(Convert.ToInt32(NumericUpDownFade2Min.Value), Convert.ToInt32(NumericUpDownFade2Sec.Value), Convert.ToInt32(NumericUpDownFade2Ms.Value), True) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ' Minutes, seconds and milliseconds are stored as three separate fields, not
                ' folded into one millisecond count.
                ActualCuelist.FadeingTime(i).Time(1).Minutes = NumericUpDownFade2Min.Value
                ActualCuelist.FadeingTime(i).Time(1).Seconds = NumericUpDownFade2Sec.Value
                ActualCuelist.FadeingTime(i).Time(1).Millis = NumericUpDownFade2Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxFade3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade3.Validating
        ' Fade group 3 writes slot 2; a failed CheckTime leaves every cue's existing value in
        ' place.
        If CheckTime(Convert.ToInt32(NumericUpDownFade3Min.Value), Convert.ToInt32(NumericUpDownFade3Sec.Value), Convert.ToInt32(NumericUpDownFade3Ms.Value), True) = False Then

            e.Cancel = True
        Else
            ' Every cue in the CLStart..CLStop range receives the identical value; there is no
            ' per-cue offset.
            For i = CLStart To CLStop
                ActualCuelist.FadeingTime(i).Time(2).Minutes = NumericUpDownFade3Min.Value
                ActualCuelist.FadeingTime(i).Time(2).Seconds = NumericUpDownFade3Sec.Value
                ActualCuelist.FadeingTime(i).Time(2).Millis = NumericUpDownFade3Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxFade4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade4.Validating
        ' Fade group 4, slot 3, follows the same check-then-write path with the fade flag True.
        If CheckTime(Convert.ToInt32(NumericUpDownFade4Min.Value), Convert.ToInt32(NumericUpDownFade4Sec.Value), Convert.ToInt32(NumericUpDownFade4Ms.Value), True) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ActualCuelist.FadeingTime(i).Time(3).Minutes = NumericUpDownFade4Min.Value
                ActualCuelist.FadeingTime(i).Time(3).Seconds = NumericUpDownFade4Sec.Value
                ActualCuelist.FadeingTime(i).Time(3).Millis = NumericUpDownFade4Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxFade5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade5.Validating
        ' Fade group 5, slot 4: cancelling here stops the focus change, so the user cannot leave
        ' the group until CheckTime accepts the triple.
        If CheckTime(Convert.ToInt32(NumericUpDownFade5Min.Value), Convert.ToInt32(NumericUpDownFade5Sec.Value), Convert.ToInt32(NumericUpDownFade5Ms.Value), True) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ' The spinner values are read again at write time rather than reused from the
                ' Int32 conversion above.
                ActualCuelist.FadeingTime(i).Time(4).Minutes = NumericUpDownFade5Min.Value
                ActualCuelist.FadeingTime(i).Time(4).Seconds = NumericUpDownFade5Sec.Value
                ActualCuelist.FadeingTime(i).Time(4).Millis = NumericUpDownFade5Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxFade6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade6.Validating
        ' Fade group 6 writes slot 5 of FadeingTime for the selected cue range.
        If CheckTime(Convert.ToInt32(NumericUpDownFade6Min.Value), Convert.ToInt32(NumericUpDownFade6Sec.Value), Convert.ToInt32(NumericUpDownFade6Ms.Value), True) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ActualCuelist.FadeingTime(i).Time(5).Minutes = NumericUpDownFade6Min.Value
                ActualCuelist.FadeingTime(i).Time(5).Seconds = NumericUpDownFade6Sec.Value
                ActualCuelist.FadeingTime(i).Time(5).Millis = NumericUpDownFade6Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub


    Private Sub GroupBoxFade7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade7.Validating
        ' Fade group 7, slot 6: same validation with the fade flag True.
        If CheckTime(Convert.ToInt32(NumericUpDownFade7Min.Value), Convert.ToInt32(NumericUpDownFade7Sec.Value), Convert.ToInt32(NumericUpDownFade7Ms.Value), True) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ActualCuelist.FadeingTime(i).Time(6).Minutes = NumericUpDownFade7Min.Value
                ActualCuelist.FadeingTime(i).Time(6).Seconds = NumericUpDownFade7Sec.Value
                ActualCuelist.FadeingTime(i).Time(6).Millis = NumericUpDownFade7Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub


    Private Sub GroupBoxFade8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade8.Validating
        ' Fade group 8 writes slot 7; an empty cue range still counts as a change.
        If CheckTime(Convert.ToInt32(NumericUpDownFade8Min.Value), Convert.ToInt32(NumericUpDownFade8Sec.Value), Convert.ToInt32(NumericUpDownFade8Ms.Value), True) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ActualCuelist.FadeingTime(i).Time(7).Minutes = NumericUpDownFade8Min.Value
                ActualCuelist.FadeingTime(i).Time(7).Seconds = NumericUpDownFade8Sec.Value
                ActualCuelist.FadeingTime(i).Time(7).Millis = NumericUpDownFade8Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxFade9_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade9.Validating
        ' Fade group 9 is the last fade slot, index 8, the top index of the nine-entry Time arrays
        ' used here.
        If CheckTime(Convert.ToInt32(NumericUpDownFade9Min.Value), Convert.ToInt32(NumericUpDownFade9Sec.Value), Convert.ToInt32(NumericUpDownFade9Ms.Value), True) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ActualCuelist.FadeingTime(i).Time(8).Minutes = NumericUpDownFade9Min.Value
                ActualCuelist.FadeingTime(i).Time(8).Seconds = NumericUpDownFade9Sec.Value
                ActualCuelist.FadeingTime(i).Time(8).Millis = NumericUpDownFade9Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxHold1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold1.Validating
        ' Hold handlers mirror the fade ones but pass False to CheckTime and write HoldingTime
        ' instead of FadeingTime. Hold group 1 fills slot 0.
        If CheckTime(Convert.ToInt32(NumericUpDownHold1Min.Value), Convert.ToInt32(NumericUpDownHold1Sec.Value), Convert.ToInt32(NumericUpDownHold1Ms.Value), False) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ' Slot 0 of HoldingTime is written for each cue in the range, leaving its
                ' FadeingTime untouched.
                ActualCuelist.HoldingTime(i).Time(0).Minutes = NumericUpDownHold1Min.Value
                ActualCuelist.HoldingTime(i).Time(0).Seconds = NumericUpDownHold1Sec.Value
                ActualCuelist.HoldingTime(i).Time(0).Millis = NumericUpDownHold1Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxHold2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold2.Validating
        ' Hold group 2, slot 1: the hold flag False is the only change to the CheckTime call
        ' compared with fade group 2.
        If CheckTime(Convert.ToInt32(NumericUpDownHold2Min.Value), Convert.ToInt32(NumericUpDownHold2Sec.Value), Convert.ToInt32(NumericUpDownHold2Ms.Value), False) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ActualCuelist.HoldingTime(i).Time(1).Minutes = NumericUpDownHold2Min.Value
                ActualCuelist.HoldingTime(i).Time(1).Seconds = NumericUpDownHold2Sec.Value
                ActualCuelist.HoldingTime(i).Time(1).Millis = NumericUpDownHold2Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxHold3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold3.Validating
        ' Hold group 3 writes slot 2 once CheckTime accepts the values.
        If CheckTime(Convert.ToInt32(NumericUpDownHold3Min.Value), Convert.ToInt32(NumericUpDownHold3Sec.Value), Convert.ToInt32(NumericUpDownHold3Ms.Value), False) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ActualCuelist.HoldingTime(i).Time(2).Minutes = NumericUpDownHold3Min.Value
                ActualCuelist.HoldingTime(i).Time(2).Seconds = NumericUpDownHold3Sec.Value
                ActualCuelist.HoldingTime(i).Time(2).Millis = NumericUpDownHold3Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxHold4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold4.Validating
        ' Hold group 4, slot 3: a rejected triple cancels validation and leaves the flag
        ' unchanged.
        If CheckTime(Convert.ToInt32(NumericUpDownHold4Min.Value), Convert.ToInt32(NumericUpDownHold4Sec.Value), Convert.ToInt32(NumericUpDownHold4Ms.Value), False) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ActualCuelist.HoldingTime(i).Time(3).Minutes = NumericUpDownHold4Min.Value
                ActualCuelist.HoldingTime(i).Time(3).Seconds = NumericUpDownHold4Sec.Value
                ActualCuelist.HoldingTime(i).Time(3).Millis = NumericUpDownHold4Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxHold5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold5.Validating
        ' Hold group 5 writes slot 4, the middle hold slot.
        If CheckTime(Convert.ToInt32(NumericUpDownHold5Min.Value), Convert.ToInt32(NumericUpDownHold5Sec.Value), Convert.ToInt32(NumericUpDownHold5Ms.Value), False) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ActualCuelist.HoldingTime(i).Time(4).Minutes = NumericUpDownHold5Min.Value
                ActualCuelist.HoldingTime(i).Time(4).Seconds = NumericUpDownHold5Sec.Value
                ActualCuelist.HoldingTime(i).Time(4).Millis = NumericUpDownHold5Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxHold6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold6.Validating
        ' Hold group 6, slot 5, uses the same inclusive CLStart..CLStop loop.
        If CheckTime(Convert.ToInt32(NumericUpDownHold6Min.Value), Convert.ToInt32(NumericUpDownHold6Sec.Value), Convert.ToInt32(NumericUpDownHold6Ms.Value), False) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ActualCuelist.HoldingTime(i).Time(5).Minutes = NumericUpDownHold6Min.Value
                ActualCuelist.HoldingTime(i).Time(5).Seconds = NumericUpDownHold6Sec.Value
                ActualCuelist.HoldingTime(i).Time(5).Millis = NumericUpDownHold6Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub


    Private Sub GroupBoxHold7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold7.Validating
        ' Hold group 7 writes slot 6 of HoldingTime.
        If CheckTime(Convert.ToInt32(NumericUpDownHold7Min.Value), Convert.ToInt32(NumericUpDownHold7Sec.Value), Convert.ToInt32(NumericUpDownHold7Ms.Value), False) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ActualCuelist.HoldingTime(i).Time(6).Minutes = NumericUpDownHold7Min.Value
                ActualCuelist.HoldingTime(i).Time(6).Seconds = NumericUpDownHold7Sec.Value
                ActualCuelist.HoldingTime(i).Time(6).Millis = NumericUpDownHold7Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxHold8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold8.Validating
        ' Hold group 8, slot 7: it is checked with False, like every other hold group.
        If CheckTime(Convert.ToInt32(NumericUpDownHold8Min.Value), Convert.ToInt32(NumericUpDownHold8Sec.Value), Convert.ToInt32(NumericUpDownHold8Ms.Value), False) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ActualCuelist.HoldingTime(i).Time(7).Minutes = NumericUpDownHold8Min.Value
                ActualCuelist.HoldingTime(i).Time(7).Seconds = NumericUpDownHold8Sec.Value
                ActualCuelist.HoldingTime(i).Time(7).Millis = NumericUpDownHold8Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

    Private Sub GroupBoxHold9_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold9.Validating
        ' Hold group 9 writes the last hold slot, index 8, and sets the cue-list change flag on
        ' success.
        If CheckTime(Convert.ToInt32(NumericUpDownHold9Min.Value), Convert.ToInt32(NumericUpDownHold9Sec.Value), Convert.ToInt32(NumericUpDownHold9Ms.Value), False) = False Then
            e.Cancel = True
        Else
            For i = CLStart To CLStop
                ActualCuelist.HoldingTime(i).Time(8).Minutes = NumericUpDownHold9Min.Value
                ActualCuelist.HoldingTime(i).Time(8).Seconds = NumericUpDownHold9Sec.Value
                ActualCuelist.HoldingTime(i).Time(8).Millis = NumericUpDownHold9Ms.Value
            Next
            Valuechanged.CueList = True
        End If
    End Sub

End Class
