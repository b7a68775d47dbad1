' Refreshes the cue list editor from ActualCuelist and keeps list selection in step with the
' keyboard. ActualizeCueList copies the flags, step count and name into the controls. It then
' rewrites the 173 rows of ListViewCueListAdd and loads the time spinners for the step at CLStart.
' The key handlers either switch multi-select off while Ctrl is held or rerun a list's click
' handler on arrow keys, since keyboard navigation raises no Click.
Imports RS232Communication

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Events"

#Region "Subs for changing the actuall values of the cuelist"

    Private Sub ActualizeCueList()

        CheckBoxCLBlack.Checked = ActualCuelist.BlackFlag
        CheckBoxCLSingle.Checked = ActualCuelist.SingleFlag
        NumericUpDownSteps.Value = ActualCuelist.Steps
        TextBoxCueList.Text = ActualCuelist.Name

        ' BeginUpdate and EndUpdate suspend repainting, so the 173 row rewrites are drawn once.
        ListViewCueListAdd.BeginUpdate()

        Dim i As Integer

        ' Every row is rewritten, used or not. The list must therefore hold 173 items with five
        ' columns, and each CueNumber entry, even past Steps, must index CueArray.
        For i = 0 To 172

            With ListViewCueListAdd.Items(i)


                ' Rows at or beyond Steps are greyed: with Steps 4, rows 0 to 3 are black and rows
                ' 4 onwards are grey.
                If i < ActualCuelist.Steps Then
                    .ForeColor = Color.Black
                Else
                    .ForeColor = Color.LightGray
                End If

                ' Cue numbers are shown 1-based, so stored index 0 appears as 1.
                .SubItems(1).Text = ActualCuelist.CueNumber(i) + 1
                .SubItems(2).Text = CueArray(ActualCuelist.CueNumber(i)).Name

                ' Times read minutes:seconds:millis without padding, so 1 min 5 s 50 ms shows as
                ' 1:5:50.
                .SubItems(3).Text = Convert.ToString(ActualCuelist.FadeingTime(i).Minutes) & _
                ":" & Convert.ToString(ActualCuelist.FadeingTime(i).Seconds) & ":" & Convert.ToString(ActualCuelist.FadeingTime(i).Millis)
                .SubItems(4).Text = Convert.ToString(ActualCuelist.HoldingTime(i).Minutes) & _
                ":" & Convert.ToString(ActualCuelist.HoldingTime(i).Seconds) & ":" & Convert.ToString(ActualCuelist.HoldingTime(i).Millis)
            End With

        Next i

        ListViewCueListAdd.EndUpdate()

        ' The time spinners show only the step at CLStart. Their change handlers write to
        ' CLStart..CLStop, so while they load the range is that one step.
        Dim LastStep As Integer = CLStop
        CLStop = CLStart
        NumericUpDownCLFadeMin.Value = ActualCuelist.FadeingTime(CLStart).Minutes
        NumericUpDownCLFadeSec.Value = ActualCuelist.FadeingTime(CLStart).Seconds
        NumericUpDownCLFadeMs.Value = ActualCuelist.FadeingTime(CLStart).Millis
        NumericUpDownCLHoldMin.Value = ActualCuelist.HoldingTime(CLStart).Minutes
        NumericUpDownCLHoldSec.Value = ActualCuelist.HoldingTime(CLStart).Seconds
        NumericUpDownCLHoldMs.Value = ActualCuelist.HoldingTime(CLStart).Millis
        CLStop = LastStep

    End Sub

#End Region

#Region "Events for keys pressed"

    Private Sub ListviewCuelistAdd_Keys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewCueListAdd.KeyUp, ListViewCueListAdd.KeyDown

        ' Both key down and key up run this, so multi-select is off only while Ctrl is held. A
        ' Ctrl-click then selects a single row, and selections stay one contiguous range.
        If e.Control Then
            ListViewCueListAdd.MultiSelect = False
        Else
            ListViewCueListAdd.MultiSelect = True
        End If

    End Sub

    Private Sub ListViewCueList_Keys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewCueList.KeyDown, ListViewCueList.KeyUp
        ' This handler is wired to both key down and key up, so the click handler runs twice per
        ' arrow press, each time with Nothing for sender and e.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            ListViewCueList_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub ListViewSequence_Keys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewSequence.KeyUp, ListViewSequence.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            ListViewSequence_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub ListViewSuperCue_Keys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewSuperCue.KeyUp, ListViewSuperCue.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            ListViewSuperCue_Click(Nothing, Nothing)
        End If

    End Sub

#End Region

#End Region

End Class
