' Sets up the time-settings dialog and writes each step's fade and hold times back into the shared
' ActualSequence as the user leaves a group box. On load it builds three nine-entry factor tables
' and gives every millisecond spinner a step of TimeBase and a ceiling one step below a full
' second. It then shows the sequence's nine factors and picks the radio button, locked factor
' spinner and factor table that match ActualSequence.MainTime. Each Validating handler checks its
' minute, second and millisecond triple with CheckTime. On failure it cancels so focus stays in
' that group; on success it stores the triple into slot N-1 and sets Valuechanged.Sequence.
Imports ObtaVex.GlobalVariables
Imports System.Resources

Partial Public Class SQTimeSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads and reads ActualSequence throughout, so ActualSequence must
    ''' already hold a sequence with at least nine factors before the dialog is shown.
    ''' </summary>
    Private Sub TimeSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Strings are looked up by resource name in the ObtaVex.MainDialogStrings table embedded
        ' in the assembly that contains MainDialog.
        Language = New System.Resources.ResourceManager("ObtaVex.MainDialogStrings", GetType(MainDialog).Assembly)

        ' Default table for MainTime 1: entry 0 is 100 and the rest climb to 4000, so the first
        ' step is the 100 reference and the later steps are multiples of it.
        ReDim FactorStack_1(8)
        FactorStack_1(0) = 100
        FactorStack_1(1) = 200
        FactorStack_1(2) = 400
        FactorStack_1(3) = 800
        FactorStack_1(4) = 1000
        FactorStack_1(5) = 1500
        FactorStack_1(6) = 2000
        FactorStack_1(7) = 3000
        FactorStack_1(8) = 4000

        ' Default table for MainTime 5 is the first table divided by 10, which moves the 100 to
        ' index 4, e.g. 1000 / 10 = 100.
        ReDim FactorStack_5(8)
        FactorStack_5(0) = 10
        FactorStack_5(1) = 20
        FactorStack_5(2) = 40
        FactorStack_5(3) = 80
        FactorStack_5(4) = 100
        FactorStack_5(5) = 150
        FactorStack_5(6) = 200
        FactorStack_5(7) = 300
        FactorStack_5(8) = 400


        ' Default table for MainTime 9 is the first table divided by 40, which puts 100 at index 8
        ' (4000 / 40) and 2.5 at index 0 (100 / 40). That is why this array must hold fractional
        ' values.
        ReDim FactorStack_9(8)
        FactorStack_9(0) = 2.5
        FactorStack_9(1) = 5
        FactorStack_9(2) = 10
        FactorStack_9(3) = 20
        FactorStack_9(4) = 25
        FactorStack_9(5) = 37.5
        FactorStack_9(6) = 50
        FactorStack_9(7) = 75
        FactorStack_9(8) = 100

        ' The spinner arrows move milliseconds in steps of TimeBase, so with a TimeBase of 10
        ' clicking up from 0 gives 10, 20, 30 and so on.
        NumericUpDownFade1Ms.Increment = TimeBase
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

        ' The millisecond ceiling is one step below a full second, so with TimeBase 10 the largest
        ' value is 990. A full 1000 ms has to be entered as one second instead.
        NumericUpDownFade1Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade2Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade3Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade4Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade5Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade6Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade7Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade8Ms.Maximum = 1000 - TimeBase
        NumericUpDownFade9Ms.Maximum = 1000 - TimeBase

        ' The hold spinners get the same ceiling as the fade spinners, one TimeBase step under
        ' 1000.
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

        ' The nine factor spinners show the values at indices 0 to 8 of ActualSequence. Setting
        ' Value outside a spinner's Minimum to Maximum range throws ArgumentOutOfRangeException,
        ' so the stored factors must fit the designer limits.
        NumericUpDownFaktor1.Value = ActualSequence(0)
        NumericUpDownFaktor2.Value = ActualSequence(1)
        NumericUpDownFaktor3.Value = ActualSequence(2)
        NumericUpDownFaktor4.Value = ActualSequence(3)
        NumericUpDownFaktor5.Value = ActualSequence(4)
        NumericUpDownFaktor6.Value = ActualSequence(5)
        NumericUpDownFaktor7.Value = ActualSequence(6)
        NumericUpDownFaktor8.Value = ActualSequence(7)
        NumericUpDownFaktor9.Value = ActualSequence(8)

        ' The second and third tab pages start disabled. The expert branch at the end of this
        ' method runs after this and makes page 1 the selected page when the sequence is in
        ' professional mode.
        TabControl.TabPages(1).Enabled = False
        TabControl.TabPages(2).Enabled = False

        ' MainTime 1 and 5 are matched exactly, and any other value falls through to the
        ' right-hand button. The disabled spinner is the one whose index in the chosen table holds
        ' 100: Faktor1 for index 0, Faktor5 for index 4, Faktor9 for index 8.
        If ActualSequence.MainTime = 1 Then
            RadioButtonLeft.Checked = True
            NumericUpDownFaktor1.Enabled = False
            NumericUpDownFaktor5.Enabled = True
            NumericUpDownFaktor9.Enabled = True
            ' Array.Copy copies from ActualSequence.Factor into the table, so the stored factors
            ' replace the nine defaults only for the selected main time. The other two tables keep
            ' their built-in values. Factor needs at least nine entries or the copy throws
            ' ArgumentException.
            Array.Copy(ActualSequence.Factor, FactorStack_1, FactorStack_1.Length)
        ElseIf ActualSequence.MainTime = 5 Then
            RadioButtonMiddle.Checked = True
            NumericUpDownFaktor1.Enabled = True
            NumericUpDownFaktor5.Enabled = False
            NumericUpDownFaktor9.Enabled = True
            ' Same overwrite for the middle choice: FactorStack_5 takes the sequence's factors
            ' while FactorStack_1 and FactorStack_9 stay at their defaults.
            Array.Copy(ActualSequence.Factor, FactorStack_5, FactorStack_5.Length)
        Else
            RadioButtonRight.Checked = True
            NumericUpDownFaktor1.Enabled = True
            NumericUpDownFaktor5.Enabled = True
            NumericUpDownFaktor9.Enabled = False
            ' Reached for every MainTime other than 1 or 5, so FactorStack_9 receives the stored
            ' factors even when MainTime holds an unexpected value.
            Array.Copy(ActualSequence.Factor, FactorStack_9, FactorStack_9.Length)
        End If
        ' Expert mode is set in two places, the Expert flag and the checkbox. The second tab page
        ' is then made the selected one; this happens after the tab pages were disabled above.
        If ActualSequence.ProfMode = True Then
            Expert = True
            CheckBoxExpert.Checked = True
            TabControl.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Fires when focus leaves the first fade group. CheckTime is passed True here and False in the
    ''' hold handlers. When it fails, setting e.Cancel keeps focus inside the group and nothing is
    ''' stored, so ActualSequence keeps its previous time.
    ''' </summary>
    Private Sub GroupBoxFade1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade1.Validating
        If Not CheckTime(NumericUpDownFade1Min.Value, NumericUpDownFade1Sec.Value, NumericUpDownFade1Ms.Value, True) Then e.Cancel = True : Exit Sub
        ' Only after a passing check are the three parts written to slot 0. Group N always writes
        ' slot N-1 of FadeingTime.Time.
        ActualSequence.FadeingTime.Time(0).Minutes = NumericUpDownFade1Min.Value
        ActualSequence.FadeingTime.Time(0).Seconds = NumericUpDownFade1Sec.Value
        ActualSequence.FadeingTime.Time(0).Millis = NumericUpDownFade1Ms.Value
        ' Valuechanged.Sequence is set only on the success path; a cancelled validation leaves it
        ' as it was.
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Same pattern for the second fade group, which writes slot 1 only when CheckTime passes.
    ''' </summary>
    Private Sub GroupBoxFade2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade2.Validating
        If Not CheckTime(NumericUpDownFade2Min.Value, NumericUpDownFade2Sec.Value, NumericUpDownFade2Ms.Value, True) Then e.Cancel = True : Exit Sub
        ActualSequence.FadeingTime.Time(1).Minutes = NumericUpDownFade2Min.Value
        ActualSequence.FadeingTime.Time(1).Seconds = NumericUpDownFade2Sec.Value
        ActualSequence.FadeingTime.Time(1).Millis = NumericUpDownFade2Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Third fade group, writing slot 2; a failed check cancels and leaves the slot unchanged.
    ''' </summary>
    Private Sub GroupBoxFade3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade3.Validating
        If Not CheckTime(NumericUpDownFade3Min.Value, NumericUpDownFade3Sec.Value, NumericUpDownFade3Ms.Value, True) Then e.Cancel = True : Exit Sub
        ActualSequence.FadeingTime.Time(2).Minutes = NumericUpDownFade3Min.Value
        ActualSequence.FadeingTime.Time(2).Seconds = NumericUpDownFade3Sec.Value
        ActualSequence.FadeingTime.Time(2).Millis = NumericUpDownFade3Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Fourth fade group, writing slot 3 with the same cancel-or-store rule.
    ''' </summary>
    Private Sub GroupBoxFade4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade4.Validating
        If Not CheckTime(NumericUpDownFade4Min.Value, NumericUpDownFade4Sec.Value, NumericUpDownFade4Ms.Value, True) Then e.Cancel = True : Exit Sub
        ActualSequence.FadeingTime.Time(3).Minutes = NumericUpDownFade4Min.Value
        ActualSequence.FadeingTime.Time(3).Seconds = NumericUpDownFade4Sec.Value
        ActualSequence.FadeingTime.Time(3).Millis = NumericUpDownFade4Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Fifth fade group, writing slot 4 with the same cancel-or-store rule.
    ''' </summary>
    Private Sub GroupBoxFade5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade5.Validating
        If Not CheckTime(NumericUpDownFade5Min.Value, NumericUpDownFade5Sec.Value, NumericUpDownFade5Ms.Value, True) Then e.Cancel = True : Exit Sub
        ActualSequence.FadeingTime.Time(4).Minutes = NumericUpDownFade5Min.Value
        ActualSequence.FadeingTime.Time(4).Seconds = NumericUpDownFade5Sec.Value
        ActualSequence.FadeingTime.Time(4).Millis = NumericUpDownFade5Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Sixth fade group, writing slot 5 with the same cancel-or-store rule.
    ''' </summary>
    Private Sub GroupBoxFade6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade6.Validating
        If Not CheckTime(NumericUpDownFade6Min.Value, NumericUpDownFade6Sec.Value, NumericUpDownFade6Ms.Value, True) Then e.Cancel = True : Exit Sub
        ActualSequence.FadeingTime.Time(5).Minutes = NumericUpDownFade6Min.Value
        ActualSequence.FadeingTime.Time(5).Seconds = NumericUpDownFade6Sec.Value
        ActualSequence.FadeingTime.Time(5).Millis = NumericUpDownFade6Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Seventh fade group, writing slot 6 with the same cancel-or-store rule.
    ''' </summary>
    Private Sub GroupBoxFade7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade7.Validating
        If Not CheckTime(NumericUpDownFade7Min.Value, NumericUpDownFade7Sec.Value, NumericUpDownFade7Ms.Value, True) Then e.Cancel = True : Exit Sub
        ActualSequence.FadeingTime.Time(6).Minutes = NumericUpDownFade7Min.Value
        ActualSequence.FadeingTime.Time(6).Seconds = NumericUpDownFade7Sec.Value
        ActualSequence.FadeingTime.Time(6).Millis = NumericUpDownFade7Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Eighth fade group, writing slot 7 with the same cancel-or-store rule.
    ''' </summary>
    Private Sub GroupBoxFade8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade8.Validating
        If Not CheckTime(NumericUpDownFade8Min.Value, NumericUpDownFade8Sec.Value, NumericUpDownFade8Ms.Value, True) Then e.Cancel = True : Exit Sub
        ActualSequence.FadeingTime.Time(7).Minutes = NumericUpDownFade8Min.Value
        ActualSequence.FadeingTime.Time(7).Seconds = NumericUpDownFade8Sec.Value
        ActualSequence.FadeingTime.Time(7).Millis = NumericUpDownFade8Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Ninth and last fade group, writing slot 8, the highest index of the nine-step sequence.
    ''' </summary>
    Private Sub GroupBoxFade9_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxFade9.Validating
        If Not CheckTime(NumericUpDownFade9Min.Value, NumericUpDownFade9Sec.Value, NumericUpDownFade9Ms.Value, True) Then e.Cancel = True : Exit Sub
        ActualSequence.FadeingTime.Time(8).Minutes = NumericUpDownFade9Min.Value
        ActualSequence.FadeingTime.Time(8).Seconds = NumericUpDownFade9Sec.Value
        ActualSequence.FadeingTime.Time(8).Millis = NumericUpDownFade9Ms.Value
        Valuechanged.Sequence = True
    End Sub

    ''' <summary>
    ''' Hold groups mirror the fade handlers but pass False to CheckTime and write into
    ''' ActualSequence.HoldingTime. Group 1 writes slot 0, and a failed check keeps focus here
    ''' without storing anything.
    ''' </summary>
    Private Sub GroupBoxHold1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold1.Validating
        If Not CheckTime(NumericUpDownHold1Min.Value, NumericUpDownHold1Sec.Value, NumericUpDownHold1Ms.Value, False) Then e.Cancel = True : Exit Sub
        ActualSequence.HoldingTime.Time(0).Minutes = NumericUpDownHold1Min.Value
        ActualSequence.HoldingTime.Time(0).Seconds = NumericUpDownHold1Sec.Value
        ActualSequence.HoldingTime.Time(0).Millis = NumericUpDownHold1Ms.Value
        ' As with the fade groups, the change flag is raised only after all three parts have been
        ' stored.
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Second hold group, writing HoldingTime slot 1 with False passed to CheckTime.
    ''' </summary>
    Private Sub GroupBoxHold2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold2.Validating
        If Not CheckTime(NumericUpDownHold2Min.Value, NumericUpDownHold2Sec.Value, NumericUpDownHold2Ms.Value, False) Then e.Cancel = True : Exit Sub
        ActualSequence.HoldingTime.Time(1).Minutes = NumericUpDownHold2Min.Value
        ActualSequence.HoldingTime.Time(1).Seconds = NumericUpDownHold2Sec.Value
        ActualSequence.HoldingTime.Time(1).Millis = NumericUpDownHold2Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Third hold group, writing HoldingTime slot 2 with the same cancel-or-store rule.
    ''' </summary>
    Private Sub GroupBoxHold3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold3.Validating
        If Not CheckTime(NumericUpDownHold3Min.Value, NumericUpDownHold3Sec.Value, NumericUpDownHold3Ms.Value, False) Then e.Cancel = True : Exit Sub
        ActualSequence.HoldingTime.Time(2).Minutes = NumericUpDownHold3Min.Value
        ActualSequence.HoldingTime.Time(2).Seconds = NumericUpDownHold3Sec.Value
        ActualSequence.HoldingTime.Time(2).Millis = NumericUpDownHold3Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Fourth hold group, writing HoldingTime slot 3 with the same cancel-or-store rule.
    ''' </summary>
    Private Sub GroupBoxHold4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold4.Validating
        If Not CheckTime(NumericUpDownHold4Min.Value, NumericUpDownHold4Sec.Value, NumericUpDownHold4Ms.Value, False) Then e.Cancel = True : Exit Sub
        ActualSequence.HoldingTime.Time(3).Minutes = NumericUpDownHold4Min.Value
        ActualSequence.HoldingTime.Time(3).Seconds = NumericUpDownHold4Sec.Value
        ActualSequence.HoldingTime.Time(3).Millis = NumericUpDownHold4Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Fifth hold group, writing HoldingTime slot 4 with the same cancel-or-store rule.
    ''' </summary>
    Private Sub GroupBoxHold5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold5.Validating
        If Not CheckTime(NumericUpDownHold5Min.Value, NumericUpDownHold5Sec.Value, NumericUpDownHold5Ms.Value, False) Then e.Cancel = True : Exit Sub
        ActualSequence.HoldingTime.Time(4).Minutes = NumericUpDownHold5Min.Value
        ActualSequence.HoldingTime.Time(4).Seconds = NumericUpDownHold5Sec.Value
        ActualSequence.HoldingTime.Time(4).Millis = NumericUpDownHold5Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Sixth hold group, writing HoldingTime slot 5 with the same cancel-or-store rule.
    ''' </summary>
    Private Sub GroupBoxHold6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold6.Validating
        If Not CheckTime(NumericUpDownHold6Min.Value, NumericUpDownHold6Sec.Value, NumericUpDownHold6Ms.Value, False) Then e.Cancel = True : Exit Sub
        ActualSequence.HoldingTime.Time(5).Minutes = NumericUpDownHold6Min.Value
        ActualSequence.HoldingTime.Time(5).Seconds = NumericUpDownHold6Sec.Value
        ActualSequence.HoldingTime.Time(5).Millis = NumericUpDownHold6Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Seventh hold group, writing HoldingTime slot 6 with the same cancel-or-store rule.
    ''' </summary>
    Private Sub GroupBoxHold7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold7.Validating
        If Not CheckTime(NumericUpDownHold7Min.Value, NumericUpDownHold7Sec.Value, NumericUpDownHold7Ms.Value, False) Then e.Cancel = True : Exit Sub
        ActualSequence.HoldingTime.Time(6).Minutes = NumericUpDownHold7Min.Value
        ActualSequence.HoldingTime.Time(6).Seconds = NumericUpDownHold7Sec.Value
        ActualSequence.HoldingTime.Time(6).Millis = NumericUpDownHold7Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Eighth hold group, writing HoldingTime slot 7 with the same cancel-or-store rule.
    ''' </summary>
    Private Sub GroupBoxHold8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold8.Validating
        If Not CheckTime(NumericUpDownHold8Min.Value, NumericUpDownHold8Sec.Value, NumericUpDownHold8Ms.Value, False) Then e.Cancel = True : Exit Sub
        ActualSequence.HoldingTime.Time(7).Minutes = NumericUpDownHold8Min.Value
        ActualSequence.HoldingTime.Time(7).Seconds = NumericUpDownHold8Sec.Value
        ActualSequence.HoldingTime.Time(7).Millis = NumericUpDownHold8Ms.Value
        Valuechanged.Sequence = True
    End Sub
    ''' <summary>
    ''' Ninth hold group, writing HoldingTime slot 8. Together with the other handlers, this means a
    ''' time only reaches ActualSequence after its group has been left with a valid entry.
    ''' </summary>
    Private Sub GroupBoxHold9_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxHold9.Validating
        If Not CheckTime(NumericUpDownHold9Min.Value, NumericUpDownHold9Sec.Value, NumericUpDownHold9Ms.Value, False) Then e.Cancel = True : Exit Sub
        ActualSequence.HoldingTime.Time(8).Minutes = NumericUpDownHold9Min.Value
        ActualSequence.HoldingTime.Time(8).Seconds = NumericUpDownHold9Sec.Value
        ActualSequence.HoldingTime.Time(8).Millis = NumericUpDownHold9Ms.Value
        Valuechanged.Sequence = True
    End Sub

End Class
