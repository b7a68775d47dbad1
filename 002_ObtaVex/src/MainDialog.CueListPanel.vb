' Handles the cue and cue list panels of the main dialog. A click in the cue list either loads the
' cue for editing or assigns it to cue list steps or to the sequence, and a click in the cue list
' list loads that cue list for editing. The working copies ActualCue and ActualCuelist are edited
' in place by control handlers, and each handler sets a ValueChanged flag. Before another entry is
' loaded, the user is offered a save back into CueArray or CueListArray, and Cancel reselects the
' entry still being edited. CLStart and CLStop come from the step list's selection and give the
' step range that the time spinners write to. All step times are read and written at index
' mainTimeValue - 1 of each time array.
Imports System.ComponentModel
Imports System.Resources
Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The cue list serves three editors: the cue editor loads the clicked cue, the cue list
    ''' editor puts it into the selected steps and the sequence editor makes it the sequence's cue.
    ''' </summary>
    Private Sub ListViewCue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewCue.Click
        ' Taken before the save prompt, so the clicked cue is the one loaded or assigned below.
        Dim ClickedCue As Integer = ListViewCue.FocusedItem.Index

        ' The first pushed toolbar button among cue, cue list and sequence decides the action, and
        ' with none pushed the click does nothing.
        If ToolBarButtonCue.Pushed = True Then
            SetCopyPaste()

            If Valuechanged.Cue Then
                ' With Warning off, unsaved cue edits are saved without asking.
                If Warning Then
                    Result = MessageBox.Show(Language.GetString("WarningSaveCue"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Else
                    Result = MsgBoxResult.Yes
                End If
                ' Yes writes the working cue back to its slot and shows it as active in black. No
                ' falls through, and the edits are lost when the clicked cue is copied over
                ' ActualCue.
                If Result = MsgBoxResult.Yes Then
                    ' The edited cue is kept under its own number, CueNumber.
                    ActualCue.Active = True
                    CueArray(CueNumber).Copy(ActualCue)
                    ListViewCue.Items(CueNumber).SubItems(1).Text = CStr(ActualCue.Name)
                    ListViewCue.Items(CueNumber).ForeColor = Color.Black
                ElseIf Result = MsgBoxResult.Cancel Then
                    ' Cancel puts the selection back on the cue being edited and leaves CueNumber
                    ' and ActualCue unchanged.
                    ListViewCue.Items(CueNumber).Selected = True
                    ListViewCue.Items(CueNumber).Focused = True
                    Exit Sub
                End If
            End If
            ' The clicked slot becomes the edit target, and its stored cue is copied into the
            ' working copy before the controls are refreshed.
            CueNumber = ClickedCue
            ActualCue.Copy(CueArray(CueNumber))
            ActualizeCue()
            ' Cleared last: ActualizeCue sets it.
            Valuechanged.Cue = False

        ElseIf ToolBarButtonCueList.Pushed = True Then
            ' Assigns the clicked cue to each step in CLStart..CLStop and shows it one-based. For
            ' example, clicking the fifth cue (index 4) with step indices 2 and 3 selected stores
            ' 4 in both steps and shows 5.
            For i As Integer = CLStart To CLStop
                ActualCuelist(i) = ClickedCue
                ListViewCueListAdd.Items(i).SubItems(1).Text = CStr(ClickedCue + 1)
                ListViewCueListAdd.Items(i).SubItems(2).Text = CStr(CueArray(ClickedCue).Name)
            Next
            Valuechanged.CueList = True

        ElseIf ToolBarButtonSequence.Pushed = True Then
            ' The sequence stores the zero-based index, and the text box shows it one-based: index
            ' 0 appears as 1, two spaces, then the cue name.
            ActualSequence.CueNumber = ClickedCue
            TextBoxSequenceCue.Text = (ClickedCue + 1).ToString + "  " + CueArray(ClickedCue).Name
            Valuechanged.Sequence = True
        End If
    End Sub

    ''' <summary>
    ''' Loads the clicked cue list into ActualCuelist, after first offering to save unsaved edits of
    ''' the current one.
    ''' </summary>
    Private Sub ListViewCueList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewCueList.Click
        SetCopyPaste()

        If ValueChanged.cuelist Then
            ' With Warning off, cue list edits are saved without a prompt.
            If Warning Then
                Result = MessageBox.Show(Language.GetString("WarningSaveCuelist"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Else
                Result = MsgBoxResult.Yes
            End If
            If Result = MsgBoxResult.Yes Then
                ' Before saving, the fade and hold times of all 16 steps at the current main time
                ' index must pass CheckTime. The first failure reselects the cue list being edited
                ' and exits, so nothing is saved and the clicked list is not loaded.
                For i As Integer = 0 To 15
                    If Not CheckTime(CInt(ActualCuelist.FadeingTime(i).time(ActualCuelist.mainTimeValue - 1).minutes), _
                                     CInt(ActualCuelist.FadeingTime(i).time(ActualCuelist.mainTimeValue - 1).seconds), _
                                     CInt(ActualCuelist.FadeingTime(i).time(ActualCuelist.mainTimeValue - 1).millis), _
                                     True) Then
                        ListViewCueList.Items(CueListNumber).Selected = True
                        ListViewCueList.Items(CueListNumber).Focused = True
                        Exit Sub
                    End If
                    If Not CheckTime(CInt(ActualCuelist.holdingTime(i).time(ActualCuelist.mainTimeValue - 1).minutes), _
                                     CInt(ActualCuelist.holdingTime(i).time(ActualCuelist.mainTimeValue - 1).seconds), _
                                     CInt(ActualCuelist.holdingTime(i).time(ActualCuelist.mainTimeValue - 1).millis), _
                                     False) Then
                        ListViewCueList.Items(CueListNumber).Selected = True
                        ListViewCueList.Items(CueListNumber).Focused = True
                        Exit Sub
                    End If
                Next i
                ' The working copy is marked active and written back to its slot only after every
                ' step passes.
                ActualCuelist.active = True
                CueListArray(CueListNumber).copy(ActualCuelist)
                ListViewCueList.Items(CueListNumber).SubItems(1).Text = CStr(ActualCuelist.name)
                ListViewCueList.Items(CueListNumber).ForeColor = Color.Black
            ElseIf Result = MsgBoxResult.Cancel Then
                ListViewCueList.Items(CueListNumber).Selected = True
                ListViewCueList.Items(CueListNumber).Focused = True
                Exit Sub
            End If
        End If
        ' Read only after the save step, which exits early on Cancel or a bad time, so those paths
        ' keep the current cue list.
        CueListNumber = ListViewCueList.FocusedItem.Index
        ActualCuelist.copy(CueListArray(CueListNumber))
        ActualizeCueList()
        ' The label shows the cue list number one-based.
        Me.Label4.Text = "Cuelist: " & (CueListNumber + 1).ToString
        ' Cleared after ActualizeCueList, because setting the controls there runs their handlers,
        ' and those handlers set the flag.
        ValueChanged.cuelist = False
    End Sub

    ''' <summary>
    ''' Holding Ctrl turns multi-select off and releasing it turns it back on, so a Ctrl-click
    ''' selects a single step while other clicks can select several.
    ''' </summary>
    Private Sub ListviewCuelistAdd_Keys(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewCueListAdd.KeyUp, ListViewCueListAdd.KeyDown
        If e.Control Then
            ListViewCueListAdd.MultiSelect = False
        Else
            ListViewCueListAdd.MultiSelect = True
        End If
    End Sub

    Private Sub ListViewCueListAdd_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewCueListAdd.SelectedIndexChanged
        SetCopyPaste()
        ' CLStart and CLStop take the first and last entries of the selection. The spinner
        ' handlers then write every step from CLStart to CLStop, including any unselected steps
        ' between them.
        Dim AddIndices As ListView.SelectedIndexCollection = ListViewCueListAdd.SelectedIndices
        ' An empty selection, which can occur while the selection changes, keeps the previous
        ' range.
        If AddIndices.Count = 0 Then Exit Sub
        CLStart = AddIndices(0)
        CLStop = AddIndices(AddIndices.Count - 1)
        ' The spinners are loaded only for a single step. With several steps selected they keep
        ' their old values, and the next spinner edit writes that value to the whole range.
        If CLStart = CLStop Then
            ' Each Value assignment fires its handler, which writes the same value back to this
            ' one step and rebuilds the step's text. The text is right once all three parts are
            ' set.
            NumericUpDownCLFadeMin.Value = CDec(ActualCuelist.FadeingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).minutes)
            NumericUpDownCLFadeSec.Value = CDec(ActualCuelist.FadeingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).seconds)
            NumericUpDownCLFadeMs.Value = CDec(ActualCuelist.FadeingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).millis)

            NumericUpDownCLHoldMin.Value = CDec(ActualCuelist.holdingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).minutes)
            NumericUpDownCLHoldSec.Value = CDec(ActualCuelist.holdingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).seconds)
            NumericUpDownCLHoldMs.Value = CDec(ActualCuelist.holdingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).millis)
            ' ConvertTime scales the main times, so they follow the step just loaded.
            CLMainFadetime = ActualCuelist.FadeingTime(CLStart).time(ActualCuelist.mainTimeValue - 1)
            CLMainHoldtime = ActualCuelist.holdingTime(CLStart).time(ActualCuelist.mainTimeValue - 1)
        End If
    End Sub

    Private Sub ListViewCueListAdd_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewCueListAdd.Enter
        SetCopyPaste()
    End Sub

    ''' <summary>
    ''' These handlers use TextChanged and ValueChanged, so they also fire when the Value is set in code, for example
    ''' from ActualizeCueList. Each one stores only its own part but rebuilds the whole column.
    ''' </summary>
    Private Sub NumericUpDownCLFadeMin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCLFadeMin.TextChanged, NumericUpDownCLFadeMin.ValueChanged
        ' Sets the minutes of every step in CLStart..CLStop and rewrites column 3 from all three
        ' fade spinners, so 1, 30 and 500 show as 1:30:500.
        For i As Integer = CLStart To CLStop
            ActualCuelist.FadeingTime(i).time(ActualCuelist.mainTimeValue - 1).minutes = NumericUpDownCLFadeMin.Value
            ListViewCueListAdd.Items(i).SubItems(3).Text = NumericUpDownCLFadeMin.Value.ToString & ":" & NumericUpDownCLFadeSec.Value.ToString & ":" & NumericUpDownCLFadeMs.Value.ToString
        Next
        ValueChanged.cuelist = True
    End Sub
    Private Sub NumericUpDownCLFadeSec_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCLFadeSec.TextChanged, NumericUpDownCLFadeSec.ValueChanged
        For i As Integer = CLStart To CLStop
            ActualCuelist.FadeingTime(i).time(ActualCuelist.mainTimeValue - 1).seconds = NumericUpDownCLFadeSec.Value
            ListViewCueListAdd.Items(i).SubItems(3).Text = NumericUpDownCLFadeMin.Value.ToString & ":" & NumericUpDownCLFadeSec.Value.ToString & ":" & NumericUpDownCLFadeMs.Value.ToString
        Next
        ValueChanged.cuelist = True
    End Sub
    Private Sub NumericUpDownCLFadeMs_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCLFadeMs.TextChanged, NumericUpDownCLFadeMs.ValueChanged
        For i As Integer = CLStart To CLStop
            ActualCuelist.FadeingTime(i).time(ActualCuelist.mainTimeValue - 1).millis = NumericUpDownCLFadeMs.Value
            ListViewCueListAdd.Items(i).SubItems(3).Text = NumericUpDownCLFadeMin.Value.ToString & ":" & NumericUpDownCLFadeSec.Value.ToString & ":" & NumericUpDownCLFadeMs.Value.ToString
        Next
        ValueChanged.cuelist = True
    End Sub

    ''' <summary>
    ''' The hold handlers mirror the fade ones but write holdingTime and column 4.
    ''' </summary>
    Private Sub NumericUpDownCLHoldMin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCLHoldMin.TextChanged, NumericUpDownCLHoldMin.ValueChanged
        For i As Integer = CLStart To CLStop
            ActualCuelist.holdingTime(i).time(ActualCuelist.mainTimeValue - 1).minutes = NumericUpDownCLHoldMin.Value
            ListViewCueListAdd.Items(i).SubItems(4).Text = NumericUpDownCLHoldMin.Value.ToString & ":" & NumericUpDownCLHoldSec.Value.ToString & ":" & NumericUpDownCLHoldMs.Value.ToString
        Next
        ValueChanged.cuelist = True
    End Sub
    Private Sub NumericUpDownCLHoldSec_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCLHoldSec.TextChanged, NumericUpDownCLHoldSec.ValueChanged
        For i As Integer = CLStart To CLStop
            ActualCuelist.holdingTime(i).time(ActualCuelist.mainTimeValue - 1).seconds = NumericUpDownCLHoldSec.Value
            ListViewCueListAdd.Items(i).SubItems(4).Text = NumericUpDownCLHoldMin.Value.ToString & ":" & NumericUpDownCLHoldSec.Value.ToString & ":" & NumericUpDownCLHoldMs.Value.ToString
        Next
        ValueChanged.cuelist = True
    End Sub
    Private Sub NumericUpDownCLHoldMs_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCLHoldMs.TextChanged, NumericUpDownCLHoldMs.ValueChanged
        For i As Integer = CLStart To CLStop
            ActualCuelist.holdingTime(i).time(ActualCuelist.mainTimeValue - 1).millis = NumericUpDownCLHoldMs.Value
            ListViewCueListAdd.Items(i).SubItems(4).Text = NumericUpDownCLHoldMin.Value.ToString & ":" & NumericUpDownCLHoldSec.Value.ToString & ":" & NumericUpDownCLHoldMs.Value.ToString
        Next
        ValueChanged.cuelist = True
    End Sub

    ''' <summary>
    ''' Steps below the new count turn black and the rest light gray, matching ActualizeCueList.
    ''' Going from 4 to 6 turns items 4 and 5 black, and going from 6 to 4 turns items 4 and 5 gray.
    ''' </summary>
    Private Sub NumericUpDownSteps_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownSteps.TextChanged, NumericUpDownSteps.ValueChanged
        If NumericUpDownSteps.Value > ActualCuelist.steps Then
            For i As Integer = ActualCuelist.steps + 1 To CInt(NumericUpDownSteps.Value)
                ListViewCueListAdd.Items(i - 1).ForeColor = Color.Black
            Next
        ElseIf NumericUpDownSteps.Value < ActualCuelist.steps Then
            For i As Integer = CInt(NumericUpDownSteps.Value) To ActualCuelist.steps - 1
                ListViewCueListAdd.Items(i).ForeColor = Color.LightGray
            Next
        End If
        ' The count is stored after recoloring, because both loops use the old count as a bound.
        ActualCuelist.steps = NumericUpDownSteps.Value
        ValueChanged.cuelist = True
    End Sub

    ''' <summary>
    ''' Black is only allowed together with single: unchecking single clears blackFlag, then
    ''' unchecks and disables the black box.
    ''' </summary>
    Private Sub CheckBoxCLSingle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCLSingle.CheckedChanged
        If CheckBoxCLSingle.Checked Then
            ActualCuelist.singleFlag = True
            CheckBoxCLBlack.Enabled = True
        Else
            ActualCuelist.singleFlag = False
            ActualCuelist.blackFlag = False
            ' If the black box was checked, unchecking it also runs
            ' CheckBoxCLBlack_CheckedChanged, which writes False again.
            CheckBoxCLBlack.Checked = False
            CheckBoxCLBlack.Enabled = False
        End If
        ValueChanged.cuelist = True
    End Sub
    Private Sub CheckBoxCLBlack_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCLBlack.CheckedChanged
        ActualCuelist.blackFlag = CheckBoxCLBlack.Checked
        ValueChanged.cuelist = True
    End Sub

    ''' <summary>
    ''' Every keystroke writes the name and marks the cue list as changed.
    ''' </summary>
    Private Sub TextBoxCueList_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxCueList.TextChanged
        ActualCuelist.name = TextBoxCueList.Text
        ValueChanged.cuelist = True
    End Sub

    Private Sub ButtonAdvanced_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAdvanced.Click
        ' The dialog is modal. After it closes, it is disposed and the panel is redrawn from
        ' ActualCuelist.
        Dim CueTimer As New CLTimeSettings
        CueTimer.ShowDialog()
        CueTimer.Dispose()
        ActualizeCueList()
    End Sub

    Private Sub GroupBoxCLFading_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxCLFading.Validating
        ' An invalid fade time cancels validation, so focus stays in the group box until the time
        ' is corrected.
        If Not CheckTime(CInt(NumericUpDownCLFadeMin.Value),
                         CInt(NumericUpDownCLFadeSec.Value),
                         CInt(NumericUpDownCLFadeMs.Value),
                         True) Then e.Cancel = True : Exit Sub
        ' The step list is enabled here only once the fade time passes CheckTime.
        ListViewCueListAdd.Enabled = True
        ' Outside profMode, the fade time of the step at CLStart becomes the main fade time before
        ' ConvertTime runs.
        If ActualCuelist.profMode = False Then
            CLMainFadetime.millis = ActualCuelist.FadeingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).millis
            CLMainFadetime.seconds = ActualCuelist.FadeingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).seconds
            CLMainFadetime.minutes = ActualCuelist.FadeingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).minutes
            ConvertTime(ActualCuelist)
        End If
    End Sub
    Private Sub GroupBoxCLHolding_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxCLHolding.Validating
        If Not CheckTime(CInt(NumericUpDownCLHoldMin.Value),
                         CInt(NumericUpDownCLHoldSec.Value),
                         CInt(NumericUpDownCLHoldMs.Value),
                         False) Then e.Cancel = True : Exit Sub
        ' Outside profMode, the hold time of the step at CLStart becomes the main hold time before
        ' ConvertTime runs.
        If ActualCuelist.profMode = False Then
            CLMainHoldtime.millis = ActualCuelist.holdingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).millis
            CLMainHoldtime.seconds = ActualCuelist.holdingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).seconds
            CLMainHoldtime.minutes = ActualCuelist.holdingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).minutes
            ConvertTime(ActualCuelist)
        End If
    End Sub

    ''' <summary>
    ''' Pushes ActualCuelist into every control of the panel. The setters fire the controls'
    ''' handlers, which is why ListViewCueList_Click clears ValueChanged.cuelist afterwards.
    ''' </summary>
    Private Sub ActualizeCueList()
        ' Black is set before single, so if the single box turns unchecked, its handler then
        ' clears blackFlag and the black box.
        CheckBoxCLBlack.Checked = CBool(ActualCuelist.blackFlag)
        CheckBoxCLSingle.Checked = CBool(ActualCuelist.singleFlag)
        ' Setting the step count can recolor rows through its handler, but the loop below recolors
        ' all 16 rows anyway.
        NumericUpDownSteps.Value = CDec(ActualCuelist.steps)
        TextBoxCueList.Text = CStr(ActualCuelist.name)
        ListViewCueListAdd.BeginUpdate()
        ' All 16 rows are rewritten, including steps beyond the count, which are grayed but still
        ' show their cue and times.
        For i As Integer = 0 To 15
            With ListViewCueListAdd.Items(i)
                If i < ActualCuelist.steps Then
                    .ForeColor = Color.Black
                Else
                    .ForeColor = Color.LightGray
                End If
                ' ActualCuelist(i) holds the step's zero-based cue index. It gives both the
                ' one-based number shown and the CueArray entry whose name is shown.
                .SubItems(1).Text = CStr(ActualCuelist(i) + 1)
                .SubItems(2).Text = CStr(CueArray(CInt(ActualCuelist(i))).name)
                .SubItems(3).Text = Convert.ToString(ActualCuelist.FadeingTime(i).time(ActualCuelist.mainTimeValue - 1).minutes) & ":" & Convert.ToString(ActualCuelist.FadeingTime(i).time(ActualCuelist.mainTimeValue - 1).seconds) & ":" & Convert.ToString(ActualCuelist.FadeingTime(i).time(ActualCuelist.mainTimeValue - 1).millis)
                .SubItems(4).Text = Convert.ToString(ActualCuelist.holdingTime(i).time(ActualCuelist.mainTimeValue - 1).minutes) & ":" & Convert.ToString(ActualCuelist.holdingTime(i).time(ActualCuelist.mainTimeValue - 1).seconds) & ":" & Convert.ToString(ActualCuelist.holdingTime(i).time(ActualCuelist.mainTimeValue - 1).millis)
            End With
        Next
        ListViewCueListAdd.EndUpdate()
        ' The spinners show the step at CLStart. Their handlers write to CLStart..CLStop, so while
        ' they load the range is that one step.
        Dim LastStep As Integer = CLStop
        CLStop = CLStart
        NumericUpDownCLFadeMin.Value = CDec(ActualCuelist.FadeingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).minutes)
        NumericUpDownCLFadeSec.Value = CDec(ActualCuelist.FadeingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).seconds)
        NumericUpDownCLFadeMs.Value = CDec(ActualCuelist.FadeingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).millis)
        NumericUpDownCLHoldMin.Value = CDec(ActualCuelist.holdingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).minutes)
        NumericUpDownCLHoldSec.Value = CDec(ActualCuelist.holdingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).seconds)
        NumericUpDownCLHoldMs.Value = CDec(ActualCuelist.holdingTime(CLStart).time(ActualCuelist.mainTimeValue - 1).millis)
        ' Restoring the end keeps a multi-step selection in force for later spinner edits.
        CLStop = LastStep
    End Sub

End Class
