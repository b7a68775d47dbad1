' Drives the cue-list time settings dialog: a main tab of nine factor spinners with a selectable
' reference step (1, 5 or 9), and two tabs that show the fade and hold times of ActualCuelist at
' index CLStart. The radio buttons set MainTimeValue and load the saved factor set for that step
' from FactorStack_1, FactorStack_5 or FactorStack_9. GroupBoxFactor_Validating writes the
' spinners back into ActualCuelist.Factor and the current stack, and calls ConvertTime outside
' ProfMode. The expert check box flips ProfMode and decides whether the factor group or the time
' tabs can be edited, and the tab handler reloads the time spinners on each switch. Closing the
' form always ends with one more commit through GroupBoxFactor_Validating.
Partial Public Class CLTimeSettings
    Inherits System.Windows.Forms.Form

#Region " TabControl "

    ''' <summary>
    ''' Runs on each tab switch, and only index 1 (fade times) and index 2 (hold times) do any work.
    ''' Both branches mark the reference step's group box, call ConvertTime unless Expert is set,
    ''' and copy the nine entries of the CLStart time into the Min/Sec/Ms spinners. Assigning
    ''' NumericUpDown.Value throws if the number lies outside the control's Minimum..Maximum, so the
    ''' spinner ranges must cover every value these time parts can hold.
    ''' </summary>
    Private Sub TabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl.SelectedIndexChanged

        If (TabControl.SelectedIndex = 1) Then

            ' MainTimeValue picks which of the steps 1, 5 or 9 is drawn red. Any value other than
            ' 1 or 5 falls into the Else branch and marks step 9, so exactly one of the three
            ' boxes ends up red.
            If ActualCuelist.MainTimeValue = 1 Then

                GroupBoxFade1.ForeColor = Color.Red
                GroupBoxFade5.ForeColor = Control.DefaultForeColor
                GroupBoxFade9.ForeColor = Control.DefaultForeColor

            ElseIf ActualCuelist.MainTimeValue = 5 Then

                GroupBoxFade5.ForeColor = Color.Red
                GroupBoxFade1.ForeColor = Control.DefaultForeColor
                GroupBoxFade9.ForeColor = Control.DefaultForeColor

            Else

                GroupBoxFade9.ForeColor = Color.Red
                GroupBoxFade1.ForeColor = Control.DefaultForeColor
                GroupBoxFade5.ForeColor = Control.DefaultForeColor

            End If

            ' Outside expert state the times are rebuilt through ConvertTime before they are read,
            ' so the spinners follow the current factors. Once Expert is True, the stored times
            ' are shown as they are.
            If Expert = False Then

                ConvertTime(ActualCuelist)

            End If

            ' Time(0) to Time(8) map one-to-one onto spinner rows 1 to 9. For example, Time(4)
            ' fills NumericUpDownFade5Min/Sec/Ms.
            NumericUpDownFade1Min.Value = ActualCuelist.FadeingTime(CLStart).Time(0).Minutes
            NumericUpDownFade1Sec.Value = ActualCuelist.FadeingTime(CLStart).Time(0).Seconds
            NumericUpDownFade1Ms.Value = ActualCuelist.FadeingTime(CLStart).Time(0).Millis

            NumericUpDownFade2Min.Value = ActualCuelist.FadeingTime(CLStart).Time(1).Minutes
            NumericUpDownFade2Sec.Value = ActualCuelist.FadeingTime(CLStart).Time(1).Seconds
            NumericUpDownFade2Ms.Value = ActualCuelist.FadeingTime(CLStart).Time(1).Millis

            NumericUpDownFade3Min.Value = ActualCuelist.FadeingTime(CLStart).Time(2).Minutes
            NumericUpDownFade3Sec.Value = ActualCuelist.FadeingTime(CLStart).Time(2).Seconds
            NumericUpDownFade3Ms.Value = ActualCuelist.FadeingTime(CLStart).Time(2).Millis

            NumericUpDownFade4Min.Value = ActualCuelist.FadeingTime(CLStart).Time(3).Minutes
            NumericUpDownFade4Sec.Value = ActualCuelist.FadeingTime(CLStart).Time(3).Seconds
            NumericUpDownFade4Ms.Value = ActualCuelist.FadeingTime(CLStart).Time(3).Millis

            NumericUpDownFade5Min.Value = ActualCuelist.FadeingTime(CLStart).Time(4).Minutes
            NumericUpDownFade5Sec.Value = ActualCuelist.FadeingTime(CLStart).Time(4).Seconds
            NumericUpDownFade5Ms.Value = ActualCuelist.FadeingTime(CLStart).Time(4).Millis

            NumericUpDownFade6Min.Value = ActualCuelist.FadeingTime(CLStart).Time(5).Minutes
            NumericUpDownFade6Sec.Value = ActualCuelist.FadeingTime(CLStart).Time(5).Seconds
            NumericUpDownFade6Ms.Value = ActualCuelist.FadeingTime(CLStart).Time(5).Millis

            NumericUpDownFade7Min.Value = ActualCuelist.FadeingTime(CLStart).Time(6).Minutes
            NumericUpDownFade7Sec.Value = ActualCuelist.FadeingTime(CLStart).Time(6).Seconds
            NumericUpDownFade7Ms.Value = ActualCuelist.FadeingTime(CLStart).Time(6).Millis

            NumericUpDownFade8Min.Value = ActualCuelist.FadeingTime(CLStart).Time(7).Minutes
            NumericUpDownFade8Sec.Value = ActualCuelist.FadeingTime(CLStart).Time(7).Seconds
            NumericUpDownFade8Ms.Value = ActualCuelist.FadeingTime(CLStart).Time(7).Millis

            NumericUpDownFade9Min.Value = ActualCuelist.FadeingTime(CLStart).Time(8).Minutes
            NumericUpDownFade9Sec.Value = ActualCuelist.FadeingTime(CLStart).Time(8).Seconds
            NumericUpDownFade9Ms.Value = ActualCuelist.FadeingTime(CLStart).Time(8).Millis

            ' Expert is set only after the values are loaded, so in ProfMode the first visit still
            ' runs ConvertTime and later visits do not. Nothing in this file sets Expert back to
            ' False.
            If (ActualCuelist.ProfMode = True) Then

                Expert = True

            End If

        ElseIf (TabControl.SelectedIndex = 2) Then

            ' Same steps as the fade branch, except that here ConvertTime runs before the group
            ' boxes are coloured.
            If Expert = False Then

                ConvertTime(ActualCuelist)

            End If

            If ActualCuelist.MainTimeValue = 1 Then

                GroupBoxHold1.ForeColor = Color.Red
                GroupBoxHold5.ForeColor = Control.DefaultForeColor
                GroupBoxHold9.ForeColor = Control.DefaultForeColor

            ElseIf ActualCuelist.MainTimeValue = 5 Then

                GroupBoxHold5.ForeColor = Color.Red
                GroupBoxHold1.ForeColor = Control.DefaultForeColor
                GroupBoxHold9.ForeColor = Control.DefaultForeColor

            Else

                GroupBoxHold9.ForeColor = Color.Red
                GroupBoxHold1.ForeColor = Control.DefaultForeColor
                GroupBoxHold5.ForeColor = Control.DefaultForeColor

            End If


            ' Hold rows 1 to 9 read HoldingTime(CLStart).Time(0) to Time(8), the same layout as
            ' the fade rows.
            NumericUpDownHold1Min.Value = ActualCuelist.HoldingTime(CLStart).Time(0).Minutes
            NumericUpDownHold1Sec.Value = ActualCuelist.HoldingTime(CLStart).Time(0).Seconds
            NumericUpDownHold1Ms.Value = ActualCuelist.HoldingTime(CLStart).Time(0).Millis

            NumericUpDownHold2Min.Value = ActualCuelist.HoldingTime(CLStart).Time(1).Minutes
            NumericUpDownHold2Sec.Value = ActualCuelist.HoldingTime(CLStart).Time(1).Seconds
            NumericUpDownHold2Ms.Value = ActualCuelist.HoldingTime(CLStart).Time(1).Millis

            NumericUpDownHold3Min.Value = ActualCuelist.HoldingTime(CLStart).Time(2).Minutes
            NumericUpDownHold3Sec.Value = ActualCuelist.HoldingTime(CLStart).Time(2).Seconds
            NumericUpDownHold3Ms.Value = ActualCuelist.HoldingTime(CLStart).Time(2).Millis

            NumericUpDownHold4Min.Value = ActualCuelist.HoldingTime(CLStart).Time(3).Minutes
            NumericUpDownHold4Sec.Value = ActualCuelist.HoldingTime(CLStart).Time(3).Seconds
            NumericUpDownHold4Ms.Value = ActualCuelist.HoldingTime(CLStart).Time(3).Millis

            NumericUpDownHold5Min.Value = ActualCuelist.HoldingTime(CLStart).Time(4).Minutes
            NumericUpDownHold5Sec.Value = ActualCuelist.HoldingTime(CLStart).Time(4).Seconds
            NumericUpDownHold5Ms.Value = ActualCuelist.HoldingTime(CLStart).Time(4).Millis

            NumericUpDownHold6Min.Value = ActualCuelist.HoldingTime(CLStart).Time(5).Minutes
            NumericUpDownHold6Sec.Value = ActualCuelist.HoldingTime(CLStart).Time(5).Seconds
            NumericUpDownHold6Ms.Value = ActualCuelist.HoldingTime(CLStart).Time(5).Millis

            NumericUpDownHold7Min.Value = ActualCuelist.HoldingTime(CLStart).Time(6).Minutes
            NumericUpDownHold7Sec.Value = ActualCuelist.HoldingTime(CLStart).Time(6).Seconds
            NumericUpDownHold7Ms.Value = ActualCuelist.HoldingTime(CLStart).Time(6).Millis

            NumericUpDownHold8Min.Value = ActualCuelist.HoldingTime(CLStart).Time(7).Minutes
            NumericUpDownHold8Sec.Value = ActualCuelist.HoldingTime(CLStart).Time(7).Seconds
            NumericUpDownHold8Ms.Value = ActualCuelist.HoldingTime(CLStart).Time(7).Millis

            NumericUpDownHold9Min.Value = ActualCuelist.HoldingTime(CLStart).Time(8).Minutes
            NumericUpDownHold9Sec.Value = ActualCuelist.HoldingTime(CLStart).Time(8).Seconds
            NumericUpDownHold9Ms.Value = ActualCuelist.HoldingTime(CLStart).Time(8).Millis

            ' A visit to either tab in ProfMode sets Expert, which then skips ConvertTime on both
            ' tabs.
            If (ActualCuelist.ProfMode = True) Then

                Expert = True

            End If

        End If

    End Sub

#End Region

#Region " MainTabPage "

    ''' <summary>
    ''' Commits the nine factor spinners when either the main-time group box or the factor group box
    ''' validates. BeforeClosing also calls it directly with Nothing arguments, which works because
    ''' neither sender nor e is read. Factors go both to ActualCuelist.Factor and to the stack of
    ''' the current reference step, so each of the steps 1, 5 and 9 keeps its own factor set across
    ''' radio button switches.
    ''' </summary>
    Private Sub GroupBoxFactor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxMainTime.Validating, GroupBoxFactor.Validating

        ActualCuelist.Factor(0) = NumericUpDownFaktor1.Value
        ActualCuelist.Factor(1) = NumericUpDownFaktor2.Value
        ActualCuelist.Factor(2) = NumericUpDownFaktor3.Value
        ActualCuelist.Factor(3) = NumericUpDownFaktor4.Value
        ActualCuelist.Factor(4) = NumericUpDownFaktor5.Value
        ActualCuelist.Factor(5) = NumericUpDownFaktor6.Value
        ActualCuelist.Factor(6) = NumericUpDownFaktor7.Value
        ActualCuelist.Factor(7) = NumericUpDownFaktor8.Value
        ActualCuelist.Factor(8) = NumericUpDownFaktor9.Value

        ' Chooses the stack with the same 1 / 5 / else rule as the tab colouring, so a
        ' MainTimeValue of 9, or any other value, saves into FactorStack_9.
        If ActualCuelist.MainTimeValue = 1 Then

            FactorStack_1(0) = NumericUpDownFaktor1.Value
            FactorStack_1(1) = NumericUpDownFaktor2.Value
            FactorStack_1(2) = NumericUpDownFaktor3.Value
            FactorStack_1(3) = NumericUpDownFaktor4.Value
            FactorStack_1(4) = NumericUpDownFaktor5.Value
            FactorStack_1(5) = NumericUpDownFaktor6.Value
            FactorStack_1(6) = NumericUpDownFaktor7.Value
            FactorStack_1(7) = NumericUpDownFaktor8.Value
            FactorStack_1(8) = NumericUpDownFaktor9.Value

        ElseIf ActualCuelist.MainTimeValue = 5 Then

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

        ' ConvertTime runs only outside ProfMode. In expert mode the new factors are stored
        ' without it.
        If ActualCuelist.ProfMode = False Then

            ConvertTime(ActualCuelist)

        End If

        ' Marks the cue list as changed on every call, even when no spinner value differs, and
        ' that includes the call made while closing.
        Valuechanged.CueList = True

    End Sub

    ''' <summary>
    ''' Makes step 1 the reference. Its factor is set to 100 and its spinner is disabled, while
    ''' steps 5 and 9 become editable. Then all nine spinners are reloaded from FactorStack_1.
    ''' </summary>
    Private Sub RadioButtonLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonLeft.Click

        If RadioButtonLeft.Checked = True Then

            NumericUpDownFaktor1.Value = 100
            ActualCuelist.Factor(0) = 100
            ActualCuelist.MainTimeValue = 1
            ' Only the three reference-step spinners are switched. Spinners 2-4 and 6-8 keep
            ' whatever Enabled state they already had.
            NumericUpDownFaktor1.Enabled = False
            NumericUpDownFaktor5.Enabled = True
            NumericUpDownFaktor9.Enabled = True

            ' Restores the factor set last saved while step 1 was the reference. Within this file,
            ' ActualCuelist.Factor gets the other entries only when GroupBoxFactor_Validating next
            ' copies the spinners back.
            NumericUpDownFaktor1.Value = FactorStack_1(0)
            NumericUpDownFaktor2.Value = FactorStack_1(1)
            NumericUpDownFaktor3.Value = FactorStack_1(2)
            NumericUpDownFaktor4.Value = FactorStack_1(3)
            NumericUpDownFaktor5.Value = FactorStack_1(4)
            NumericUpDownFaktor6.Value = FactorStack_1(5)
            NumericUpDownFaktor7.Value = FactorStack_1(6)
            NumericUpDownFaktor8.Value = FactorStack_1(7)
            NumericUpDownFaktor9.Value = FactorStack_1(8)

            ' The cue list counts as changed because MainTimeValue was rewritten.
            Valuechanged.CueList = True

        End If

    End Sub

    ''' <summary>
    ''' Same sequence as RadioButtonLeft_Click with step 5 as the reference. Factor(4) is set to
    ''' 100, spinner 5 is disabled, spinners 1 and 9 are enabled, and the spinners are reloaded from
    ''' FactorStack_5.
    ''' </summary>
    Private Sub RadioButtonMiddle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonMiddle.Click

        If RadioButtonMiddle.Checked = True Then

            NumericUpDownFaktor5.Value = 100
            ActualCuelist.Factor(4) = 100
            ActualCuelist.MainTimeValue = 5
            NumericUpDownFaktor1.Enabled = True
            NumericUpDownFaktor5.Enabled = False
            NumericUpDownFaktor9.Enabled = True

            NumericUpDownFaktor1.Value = FactorStack_5(0)
            NumericUpDownFaktor2.Value = FactorStack_5(1)
            NumericUpDownFaktor3.Value = FactorStack_5(2)
            NumericUpDownFaktor4.Value = FactorStack_5(3)
            NumericUpDownFaktor5.Value = FactorStack_5(4)
            NumericUpDownFaktor6.Value = FactorStack_5(5)
            NumericUpDownFaktor7.Value = FactorStack_5(6)
            NumericUpDownFaktor8.Value = FactorStack_5(7)
            NumericUpDownFaktor9.Value = FactorStack_5(8)

            Valuechanged.CueList = True

        End If

    End Sub

    ''' <summary>
    ''' Same sequence for step 9. Factor(8) is set to 100, MainTimeValue becomes 9, spinner 9 is
    ''' disabled and the spinners are reloaded from FactorStack_9.
    ''' </summary>
    Private Sub RadioButtonRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonRight.Click

        If RadioButtonRight.Checked = True Then

            NumericUpDownFaktor9.Value = 100
            ActualCuelist.Factor(8) = 100
            ActualCuelist.MainTimeValue = 9
            NumericUpDownFaktor1.Enabled = True
            NumericUpDownFaktor5.Enabled = True
            NumericUpDownFaktor9.Enabled = False

            NumericUpDownFaktor1.Value = FactorStack_9(0)
            NumericUpDownFaktor2.Value = FactorStack_9(1)
            NumericUpDownFaktor3.Value = FactorStack_9(2)
            NumericUpDownFaktor4.Value = FactorStack_9(3)
            NumericUpDownFaktor5.Value = FactorStack_9(4)
            NumericUpDownFaktor6.Value = FactorStack_9(5)
            NumericUpDownFaktor7.Value = FactorStack_9(6)
            NumericUpDownFaktor8.Value = FactorStack_9(7)
            NumericUpDownFaktor9.Value = FactorStack_9(8)

            Valuechanged.CueList = True

        End If

    End Sub

    ''' <summary>
    ''' Switches between factor editing and expert editing. Checking the box enables the fade and
    ''' hold tabs and disables the factor group, while unchecking it asks for confirmation first. If
    ''' the user answers No, Checked is set back to True, which raises this handler again and runs
    ''' the checked branch. For example, unchecking and then answering No ends with GroupBoxFactor
    ''' disabled, tabs 1 and 2 enabled and ProfMode True.
    ''' </summary>
    Private Sub CheckBoxExpert_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxExpert.CheckedChanged

        If CheckBoxExpert.Checked = True Then

            GroupBoxFactor.Enabled = False
            TabControl.TabPages(1).Enabled = True
            TabControl.TabPages(2).Enabled = True
            ActualCuelist.ProfMode = True

        Else

            Dim dialogerg As New DialogResult
            ' Message and title come from the Language resources. The Yes/No warning lets the user
            ' stay in expert mode.
            dialogerg = MessageBox.Show(Language.GetString("GoneData"), Language.GetString("Titel"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

            ' Yes restores factor mode. The factor group can be edited again, and the fade and
            ' hold tabs are disabled so their times cannot be changed by hand.
            If dialogerg = DialogResult.Yes Then

                GroupBoxFactor.Enabled = True
                TabControl.TabPages(1).Enabled = False
                TabControl.TabPages(2).Enabled = False
                ActualCuelist.ProfMode = False

            Else

                ' Re-checking raises CheckedChanged again, and that second run re-applies the
                ' expert settings.
                CheckBoxExpert.Checked = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Copies the nine default factors of a new CueList into the spinners and into
    ''' ActualCuelist.Factor. MainTimeValue, the factor stacks and Valuechanged.CueList are not
    ''' touched here. The stack of the current reference step picks up the defaults on the next
    ''' GroupBoxFactor_Validating, for instance when the dialog closes.
    ''' </summary>
    Private Sub ButtonReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonReset.Click

        ' The new CueList is used only as a source of default factors.
        Dim defaultlist As New CueList

        NumericUpDownFaktor1.Value = defaultlist.Factor(0)
        NumericUpDownFaktor2.Value = defaultlist.Factor(1)
        NumericUpDownFaktor3.Value = defaultlist.Factor(2)
        NumericUpDownFaktor4.Value = defaultlist.Factor(3)
        NumericUpDownFaktor5.Value = defaultlist.Factor(4)
        NumericUpDownFaktor6.Value = defaultlist.Factor(5)
        NumericUpDownFaktor7.Value = defaultlist.Factor(6)
        NumericUpDownFaktor8.Value = defaultlist.Factor(7)
        NumericUpDownFaktor9.Value = defaultlist.Factor(8)

        ActualCuelist.Factor(0) = defaultlist.Factor(0)
        ActualCuelist.Factor(1) = defaultlist.Factor(1)
        ActualCuelist.Factor(2) = defaultlist.Factor(2)
        ActualCuelist.Factor(3) = defaultlist.Factor(3)
        ActualCuelist.Factor(4) = defaultlist.Factor(4)
        ActualCuelist.Factor(5) = defaultlist.Factor(5)
        ActualCuelist.Factor(6) = defaultlist.Factor(6)
        ActualCuelist.Factor(7) = defaultlist.Factor(7)
        ActualCuelist.Factor(8) = defaultlist.Factor(8)

    End Sub

    ''' <summary>
    ''' Close raises the Closing event, so BeforeClosing commits the factors before the form goes
    ''' away.
    ''' </summary>
    Private Sub ButtonClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClose.Click

        Me.Close()

    End Sub

#End Region

    ''' <summary>
    ''' Runs on every close, whether it comes from ButtonClose or the window frame. It calls the
    ''' validating handler directly, so the current spinner values reach ActualCuelist and the
    ''' factor stack, and ConvertTime runs outside ProfMode, whether or not the group boxes raised
    ''' Validating themselves. The CancelEventArgs is never changed, so this handler never cancels
    ''' the close.
    ''' </summary>
    Private Sub BeforeClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        GroupBoxFactor_Validating(Nothing, Nothing)

    End Sub

End Class
