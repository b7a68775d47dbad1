' The form edits the timing of ActualSequence. The main tab holds nine factor controls, and tabs 1
' and 2 hold nine fade times and nine hold times, each as minutes, seconds and milliseconds. A
' radio click makes step 1, 5 or 9 the main time, pins its factor and loads that step's saved set
' from FactorStack_1, FactorStack_5 or FactorStack_9. Validating the factor group writes the
' controls back to ActualSequence and to the matching stack. Outside professional mode the times
' are rebuilt from the factors through Converts.ConvertTime, and closing the form runs that
' validation once more.
Partial Public Class SQTimeSettings
    Inherits System.Windows.Forms.Form

#Region "Variablen"
#End Region

#Region "Steuerelemente"
#End Region


#Region "Bedienung"

    ''' <summary>
    ''' Runs on every tab switch and refills the fade tab (index 1) or the hold tab (index 2) from
    ''' ActualSequence. Index 0 and any other index leave the controls untouched. On the shown tab,
    ''' the group box of the main step turns red and the other two get the default colour.
    ''' </summary>
    Private Sub TabControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl.SelectedIndexChanged

        If TabControl.SelectedIndex = 1 Then

            ' MainTime 1 and 5 have their own cases. Any other value, including 9 and values the
            ' radio handlers never set, marks step 9.
            Select Case ActualSequence.MainTime
                Case 1
                    Me.GroupBoxFade1.ForeColor = Color.Red
                    Me.GroupBoxFade5.ForeColor = Control.DefaultForeColor
                    Me.GroupBoxFade9.ForeColor = Control.DefaultForeColor
                Case 5
                    Me.GroupBoxFade5.ForeColor = Color.Red
                    Me.GroupBoxFade1.ForeColor = Control.DefaultForeColor
                    Me.GroupBoxFade9.ForeColor = Control.DefaultForeColor
                Case Else
                    Me.GroupBoxFade9.ForeColor = Color.Red
                    Me.GroupBoxFade1.ForeColor = Control.DefaultForeColor
                    Me.GroupBoxFade5.ForeColor = Control.DefaultForeColor
            End Select

            ' While Expert is False, the times are recomputed from the current factors before they
            ' are shown. Once Expert is True, the stored times are shown as they are.
            If Expert = False Then Converts.ConvertTime(ActualSequence)

            ' Time(0) to Time(8) map to controls 1 to 9. A NumericUpDown throws
            ' ArgumentOutOfRangeException when Value is set outside its Minimum..Maximum, so every
            ' part of every time must fit its control's range.
            Me.NumericUpDownFade1Min.Value = ActualSequence.FadeingTime.Time(0).Minutes
            Me.NumericUpDownFade1Sec.Value = ActualSequence.FadeingTime.Time(0).Seconds
            Me.NumericUpDownFade1Ms.Value = ActualSequence.FadeingTime.Time(0).Millis
            Me.NumericUpDownFade2Min.Value = ActualSequence.FadeingTime.Time(1).Minutes
            Me.NumericUpDownFade2Sec.Value = ActualSequence.FadeingTime.Time(1).Seconds
            Me.NumericUpDownFade2Ms.Value = ActualSequence.FadeingTime.Time(1).Millis
            Me.NumericUpDownFade3Min.Value = ActualSequence.FadeingTime.Time(2).Minutes
            Me.NumericUpDownFade3Sec.Value = ActualSequence.FadeingTime.Time(2).Seconds
            Me.NumericUpDownFade3Ms.Value = ActualSequence.FadeingTime.Time(2).Millis
            Me.NumericUpDownFade4Min.Value = ActualSequence.FadeingTime.Time(3).Minutes
            Me.NumericUpDownFade4Sec.Value = ActualSequence.FadeingTime.Time(3).Seconds
            Me.NumericUpDownFade4Ms.Value = ActualSequence.FadeingTime.Time(3).Millis
            Me.NumericUpDownFade5Min.Value = ActualSequence.FadeingTime.Time(4).Minutes
            Me.NumericUpDownFade5Sec.Value = ActualSequence.FadeingTime.Time(4).Seconds
            Me.NumericUpDownFade5Ms.Value = ActualSequence.FadeingTime.Time(4).Millis
            Me.NumericUpDownFade6Min.Value = ActualSequence.FadeingTime.Time(5).Minutes
            Me.NumericUpDownFade6Sec.Value = ActualSequence.FadeingTime.Time(5).Seconds
            Me.NumericUpDownFade6Ms.Value = ActualSequence.FadeingTime.Time(5).Millis
            Me.NumericUpDownFade7Min.Value = ActualSequence.FadeingTime.Time(6).Minutes
            Me.NumericUpDownFade7Sec.Value = ActualSequence.FadeingTime.Time(6).Seconds
            Me.NumericUpDownFade7Ms.Value = ActualSequence.FadeingTime.Time(6).Millis
            Me.NumericUpDownFade8Min.Value = ActualSequence.FadeingTime.Time(7).Minutes
            Me.NumericUpDownFade8Sec.Value = ActualSequence.FadeingTime.Time(7).Seconds
            Me.NumericUpDownFade8Ms.Value = ActualSequence.FadeingTime.Time(7).Millis
            Me.NumericUpDownFade9Min.Value = ActualSequence.FadeingTime.Time(8).Minutes
            Me.NumericUpDownFade9Sec.Value = ActualSequence.FadeingTime.Time(8).Seconds
            Me.NumericUpDownFade9Ms.Value = ActualSequence.FadeingTime.Time(8).Millis

            ' This handler only ever sets Expert to True. After a time tab is shown in
            ' professional mode, later tab switches skip the conversion and keep hand-edited
            ' times.
            If ActualSequence.ProfMode = True Then Expert = True

        ElseIf TabControl.SelectedIndex = 2 Then

            ' Same rule as the fade tab. Here the conversion comes before the colouring, while the
            ' fade tab colours first.
            If Expert = False Then Converts.ConvertTime(ActualSequence)

            Select Case ActualSequence.MainTime
                Case 1
                    Me.GroupBoxHold1.ForeColor = Color.Red
                    Me.GroupBoxHold5.ForeColor = Control.DefaultForeColor
                    Me.GroupBoxHold9.ForeColor = Control.DefaultForeColor
                Case 5
                    Me.GroupBoxHold5.ForeColor = Color.Red
                    Me.GroupBoxHold1.ForeColor = Control.DefaultForeColor
                    Me.GroupBoxHold9.ForeColor = Control.DefaultForeColor
                Case Else
                    Me.GroupBoxHold9.ForeColor = Color.Red
                    Me.GroupBoxHold1.ForeColor = Control.DefaultForeColor
                    Me.GroupBoxHold5.ForeColor = Control.DefaultForeColor
            End Select

            ' Hold times map to the controls exactly as the fade times do: Time(0) to Time(8) fill
            ' controls 1 to 9, with the same range requirement.
            Me.NumericUpDownHold1Min.Value = ActualSequence.HoldingTime.Time(0).Minutes
            Me.NumericUpDownHold1Sec.Value = ActualSequence.HoldingTime.Time(0).Seconds
            Me.NumericUpDownHold1Ms.Value = ActualSequence.HoldingTime.Time(0).Millis
            Me.NumericUpDownHold2Min.Value = ActualSequence.HoldingTime.Time(1).Minutes
            Me.NumericUpDownHold2Sec.Value = ActualSequence.HoldingTime.Time(1).Seconds
            Me.NumericUpDownHold2Ms.Value = ActualSequence.HoldingTime.Time(1).Millis
            Me.NumericUpDownHold3Min.Value = ActualSequence.HoldingTime.Time(2).Minutes
            Me.NumericUpDownHold3Sec.Value = ActualSequence.HoldingTime.Time(2).Seconds
            Me.NumericUpDownHold3Ms.Value = ActualSequence.HoldingTime.Time(2).Millis
            Me.NumericUpDownHold4Min.Value = ActualSequence.HoldingTime.Time(3).Minutes
            Me.NumericUpDownHold4Sec.Value = ActualSequence.HoldingTime.Time(3).Seconds
            Me.NumericUpDownHold4Ms.Value = ActualSequence.HoldingTime.Time(3).Millis
            Me.NumericUpDownHold5Min.Value = ActualSequence.HoldingTime.Time(4).Minutes
            Me.NumericUpDownHold5Sec.Value = ActualSequence.HoldingTime.Time(4).Seconds
            Me.NumericUpDownHold5Ms.Value = ActualSequence.HoldingTime.Time(4).Millis
            Me.NumericUpDownHold6Min.Value = ActualSequence.HoldingTime.Time(5).Minutes
            Me.NumericUpDownHold6Sec.Value = ActualSequence.HoldingTime.Time(5).Seconds
            Me.NumericUpDownHold6Ms.Value = ActualSequence.HoldingTime.Time(5).Millis
            Me.NumericUpDownHold7Min.Value = ActualSequence.HoldingTime.Time(6).Minutes
            Me.NumericUpDownHold7Sec.Value = ActualSequence.HoldingTime.Time(6).Seconds
            Me.NumericUpDownHold7Ms.Value = ActualSequence.HoldingTime.Time(6).Millis
            Me.NumericUpDownHold8Min.Value = ActualSequence.HoldingTime.Time(7).Minutes
            Me.NumericUpDownHold8Sec.Value = ActualSequence.HoldingTime.Time(7).Seconds
            Me.NumericUpDownHold8Ms.Value = ActualSequence.HoldingTime.Time(7).Millis
            Me.NumericUpDownHold9Min.Value = ActualSequence.HoldingTime.Time(8).Minutes
            Me.NumericUpDownHold9Sec.Value = ActualSequence.HoldingTime.Time(8).Seconds
            Me.NumericUpDownHold9Ms.Value = ActualSequence.HoldingTime.Time(8).Millis

            ' Same switch to Expert as on the fade tab.
            If ActualSequence.ProfMode = True Then Expert = True

        End If
    End Sub

    ''' <summary>
    ''' Toggles professional mode. Checking the box enables the fade and hold tabs and locks the
    ''' factor group. Unchecking asks for confirmation first, because factor mode rebuilds the times
    ''' from the factors.
    ''' </summary>
    Private Sub CheckBoxExpert_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxExpert.CheckedChanged
        'Eigene Einstellungen

        If CheckBoxExpert.Checked Then

            Me.GroupBoxFactor.Enabled = False
            Me.TabControl.TabPages(1).Enabled = True
            Me.TabControl.TabPages(2).Enabled = True

            ' ProfMode decides whether GroupBoxFactor_Validating rebuilds the times.
            ActualSequence.ProfMode = True


        Else
            ' Yes returns to factor mode. Any other answer, including closing the box, restores
            ' the check.
            Select Case MessageBox.Show(Language.GetString("GoneData"), Language.GetString("Titel"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                Case DialogResult.Yes
                    Me.GroupBoxFactor.Enabled = True
                    Me.TabControl.TabPages(1).Enabled = False
                    Me.TabControl.TabPages(2).Enabled = False
                    ActualSequence.ProfMode = False
                Case Else
                    ' Setting Checked back to True raises CheckedChanged again, so this handler
                    ' re-enters through the checked branch and re-applies the expert state. Exit
                    ' Sub then ends the outer call.
                    CheckBoxExpert.Checked = True
                    Exit Sub
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The twin of CLTimeSettings' handler for ActualSequence. sender and e are never read, so
    ''' BeforeClosing can call this with Nothing.
    ''' </summary>
    Private Sub GroupBoxFactor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxMainTime.Validating, GroupBoxFactor.Validating

        ' All nine factors are copied every time, whichever step is the main one. The handler is
        ' bound to two group boxes, so leaving either one saves the factors.
        ActualSequence.Factor(0) = NumericUpDownFaktor1.Value
        ActualSequence.Factor(1) = NumericUpDownFaktor2.Value
        ActualSequence.Factor(2) = NumericUpDownFaktor3.Value
        ActualSequence.Factor(3) = NumericUpDownFaktor4.Value
        ActualSequence.Factor(4) = NumericUpDownFaktor5.Value
        ActualSequence.Factor(5) = NumericUpDownFaktor6.Value
        ActualSequence.Factor(6) = NumericUpDownFaktor7.Value
        ActualSequence.Factor(7) = NumericUpDownFaktor8.Value
        ActualSequence.Factor(8) = NumericUpDownFaktor9.Value

        ' Each reference step keeps its own factor set.
        If ActualSequence.MainTime = 1 Then

            ' The factors also go into the stack of the current main step, so switching away and
            ' back restores them.
            FactorStack_1(0) = NumericUpDownFaktor1.Value
            FactorStack_1(1) = NumericUpDownFaktor2.Value
            FactorStack_1(2) = NumericUpDownFaktor3.Value
            FactorStack_1(3) = NumericUpDownFaktor4.Value
            FactorStack_1(4) = NumericUpDownFaktor5.Value
            FactorStack_1(5) = NumericUpDownFaktor6.Value
            FactorStack_1(6) = NumericUpDownFaktor7.Value
            FactorStack_1(7) = NumericUpDownFaktor8.Value
            FactorStack_1(8) = NumericUpDownFaktor9.Value

        ElseIf ActualSequence.MainTime = 5 Then

            FactorStack_5(0) = NumericUpDownFaktor1.Value
            FactorStack_5(1) = NumericUpDownFaktor2.Value
            FactorStack_5(2) = NumericUpDownFaktor3.Value
            FactorStack_5(3) = NumericUpDownFaktor4.Value
            FactorStack_5(4) = NumericUpDownFaktor5.Value
            FactorStack_5(5) = NumericUpDownFaktor6.Value
            FactorStack_5(6) = NumericUpDownFaktor7.Value
            FactorStack_5(7) = NumericUpDownFaktor8.Value
            FactorStack_5(8) = NumericUpDownFaktor9.Value

        Else

            ' Any MainTime other than 1 or 5 saves into FactorStack_9, which matches the colouring
            ' rule in the tab handler.
            FactorStack_9(0) = NumericUpDownFaktor1.Value
            FactorStack_9(1) = NumericUpDownFaktor2.Value
            FactorStack_9(2) = NumericUpDownFaktor3.Value
            FactorStack_9(3) = NumericUpDownFaktor4.Value
            FactorStack_9(4) = NumericUpDownFaktor5.Value
            FactorStack_9(5) = NumericUpDownFaktor6.Value
            FactorStack_9(6) = NumericUpDownFaktor7.Value
            FactorStack_9(7) = NumericUpDownFaktor8.Value
            FactorStack_9(8) = NumericUpDownFaktor9.Value

        End If

        ' Outside expert mode the times are rebuilt from the factors.
        If ActualSequence.ProfMode = False Then

            ' Runs after the factors are stored, so the conversion sees the values just read from
            ' the controls.
            Converts.ConvertTime(ActualSequence)

        End If

    End Sub

    ''' <summary>
    ''' The twins of CLTimeSettings' radio handlers: the checked step becomes the main time and its
    ''' factor set is loaded. Bound to Click, so setting Checked in code does not run them.
    ''' </summary>
    Private Sub RadioButtonLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonLeft.Click

        ' The body runs only when this button ends up checked after the click.
        If RadioButtonLeft.Checked = True Then

            Me.NumericUpDownFaktor1.Value = 100
            ActualSequence.Factor(0) = 100
            ActualSequence.MainTime = 1
            ' The main step's factor cannot be edited. The other two reference controls are
            ' re-enabled, in case an earlier click disabled them.
            Me.NumericUpDownFaktor1.Enabled = False
            Me.NumericUpDownFaktor5.Enabled = True
            Me.NumericUpDownFaktor9.Enabled = True

            ' Loads the set saved for step 1 by the validation handler. Each stack needs at least
            ' nine entries, and each entry must lie within its control's range.
            Me.NumericUpDownFaktor1.Value = FactorStack_1(0)
            Me.NumericUpDownFaktor2.Value = FactorStack_1(1)
            Me.NumericUpDownFaktor3.Value = FactorStack_1(2)
            Me.NumericUpDownFaktor4.Value = FactorStack_1(3)
            Me.NumericUpDownFaktor5.Value = FactorStack_1(4)
            Me.NumericUpDownFaktor6.Value = FactorStack_1(5)
            Me.NumericUpDownFaktor7.Value = FactorStack_1(6)
            Me.NumericUpDownFaktor8.Value = FactorStack_1(7)
            Me.NumericUpDownFaktor9.Value = FactorStack_1(8)

            ' Marks the sequence as modified.
            Valuechanged.Sequence = True

        End If

    End Sub

    ''' <summary>
    ''' Same steps as RadioButtonLeft_Click, for step 5: index 4 is pinned, control 5 is locked and
    ''' FactorStack_5 is loaded.
    ''' </summary>
    Private Sub RadioButtonMiddle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonMiddle.Click

        If RadioButtonMiddle.Checked = True Then

            Me.NumericUpDownFaktor5.Value = 100
            ActualSequence.Factor(4) = 100
            ActualSequence.MainTime = 5
            Me.NumericUpDownFaktor1.Enabled = True
            Me.NumericUpDownFaktor5.Enabled = False
            Me.NumericUpDownFaktor9.Enabled = True

            Me.NumericUpDownFaktor1.Value = FactorStack_5(0)
            Me.NumericUpDownFaktor2.Value = FactorStack_5(1)
            Me.NumericUpDownFaktor3.Value = FactorStack_5(2)
            Me.NumericUpDownFaktor4.Value = FactorStack_5(3)
            Me.NumericUpDownFaktor5.Value = FactorStack_5(4)
            Me.NumericUpDownFaktor6.Value = FactorStack_5(5)
            Me.NumericUpDownFaktor7.Value = FactorStack_5(6)
            Me.NumericUpDownFaktor8.Value = FactorStack_5(7)
            Me.NumericUpDownFaktor9.Value = FactorStack_5(8)

            Valuechanged.Sequence = True

        End If

    End Sub

    ''' <summary>
    ''' Same steps as RadioButtonLeft_Click, for step 9: index 8 is pinned, control 9 is locked and
    ''' FactorStack_9 is loaded.
    ''' </summary>
    Private Sub RadioButtonRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonRight.Click

        If RadioButtonRight.Checked = True Then

            Me.NumericUpDownFaktor9.Value = 100
            ActualSequence.Factor(8) = 100
            ' MainTime 9 is the case the other handlers treat as their fallback.
            ActualSequence.MainTime = 9
            Me.NumericUpDownFaktor1.Enabled = True
            Me.NumericUpDownFaktor5.Enabled = True
            Me.NumericUpDownFaktor9.Enabled = False

            Me.NumericUpDownFaktor1.Value = FactorStack_9(0)
            Me.NumericUpDownFaktor2.Value = FactorStack_9(1)
            Me.NumericUpDownFaktor3.Value = FactorStack_9(2)
            Me.NumericUpDownFaktor4.Value = FactorStack_9(3)
            Me.NumericUpDownFaktor5.Value = FactorStack_9(4)
            Me.NumericUpDownFaktor6.Value = FactorStack_9(5)
            Me.NumericUpDownFaktor7.Value = FactorStack_9(6)
            Me.NumericUpDownFaktor8.Value = FactorStack_9(7)
            Me.NumericUpDownFaktor9.Value = FactorStack_9(8)

            Valuechanged.Sequence = True

        End If

    End Sub

    ''' <summary>
    ''' The default factors of a new Sequence go into the controls and ActualSequence.
    ''' </summary>
    Private Sub ButtonReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonReset.Click

        ' A fresh Sequence is built only to read its default factors.
        Dim DefaultSequence As New Sequence

        Me.NumericUpDownFaktor1.Value = DefaultSequence.Factor(0)
        Me.NumericUpDownFaktor2.Value = DefaultSequence.Factor(1)
        Me.NumericUpDownFaktor3.Value = DefaultSequence.Factor(2)
        Me.NumericUpDownFaktor4.Value = DefaultSequence.Factor(3)
        Me.NumericUpDownFaktor5.Value = DefaultSequence.Factor(4)
        Me.NumericUpDownFaktor6.Value = DefaultSequence.Factor(5)
        Me.NumericUpDownFaktor7.Value = DefaultSequence.Factor(6)
        Me.NumericUpDownFaktor8.Value = DefaultSequence.Factor(7)
        Me.NumericUpDownFaktor9.Value = DefaultSequence.Factor(8)

        ' Copies exactly nine entries, so both Factor arrays need at least nine elements. MainTime
        ' and the stacks are left alone, so the next validation stores these defaults in the
        ' current main step's stack. In factor mode the times are rebuilt only at that validation.
        Array.Copy(DefaultSequence.Factor, ActualSequence.Factor, 9)
        Valuechanged.Sequence = True

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click

        ' Close raises Closing, which runs BeforeClosing.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs on every way of closing the form, not only the button. It never sets e.Cancel, so
    ''' closing always goes ahead.
    ''' </summary>
    Private Sub BeforeClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Flushes the factor controls into ActualSequence and the current stack, and rebuilds the
        ' times outside professional mode, even if the factor group never lost focus.
        GroupBoxFactor_Validating(Nothing, Nothing)

    End Sub
#End Region

End Class
