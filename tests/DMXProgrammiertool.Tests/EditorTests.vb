Imports System.ComponentModel
Imports System.Linq

' The editing jobs of MainDialog as a user runs them: rows are clicked (focus, selection, Click),
' lamps pressed, values typed into the number fields, menu items clicked. Questions are off
' (Warning = False); a message box that still shows is closed and its text read.
<Collection("Windows")>
Public Class EditorTests

    ' The main window as the program starts it, on a row of four lamps (the first two RGB); Load's
    ' message about the test host's own argument (no project file) is closed.
    Friend Shared Function Started() As MainDialog
        DeviceMatrixHeight = 1
        DeviceMatrixLength = 4
        For i = 0 To 511
            DeviceRGB(i) = i < 2
        Next
        InternalTimeBase = 25
        CueNumber = 0 : CueListNumber = 0 : SequenceNumber = 0 : SuperCueNumber = 0
        Dim form As New MainDialog
        Messages(AddressOf form.Show)
        Warning = False
        Absolute = True
        form.Change_Settings()
        CancelEvent = False
        Valuechanged = New ClipboardsValues
        Return form
    End Function

    Private Shared Function Lamp(ByVal form As MainDialog, ByVal i As Integer) As PictureBox
        Return CType(form.PanelDevice.Controls(i.ToString), PictureBox)
    End Function

    Private Shared Sub Press(ByVal form As MainDialog, ByVal i As Integer, Optional ByVal button As MouseButtons = MouseButtons.Left)
        Raise(Lamp(form, i), "OnMouseDown", New MouseEventArgs(button, 1, 2, 2, 0))
    End Sub

    Private Shared Function Chosen(ByVal form As MainDialog) As Integer()
        Return Enumerable.Range(0, 4).Where(Function(i) Lamp(form, i).BorderStyle = BorderStyle.FixedSingle).ToArray()
    End Function

    Private Shared Function Data(ByVal cue As Cue) As Integer()
        Return CType(cue.Data, Byte()).Take(8).Select(Function(b) CInt(b)).ToArray()
    End Function

    Private Shared Sub Copy(ByVal form As MainDialog, ByVal source As Control)
        source.Focus()
        form.MenuItemCopy.PerformClick()
    End Sub

    Private Shared Sub Paste(ByVal form As MainDialog, ByVal target As Control)
        target.Focus()
        form.MenuItemPaste.PerformClick()
    End Sub

    Private Shared Sub Delete(ByVal form As MainDialog, ByVal target As Control)
        target.Focus()
        form.MenuItemDelete.PerformClick()
    End Sub

    ' Right after the start nothing is edited, so the first editor opens without a question.
    <Fact>
    Public Sub AfterStart_TheFirstEditorOpensWithoutAQuestion()
        Using form As New MainDialog
            Messages(AddressOf form.Show)

            Assert.Empty(Messages(AddressOf form.MenuItemCuelist.PerformClick))
            Assert.True(form.PanelCueList.Visible)
        End Using
    End Sub

    ' Click, Ctrl+click, the rubber band and Select all choose lamps; the RGB number fields and the
    ' mono fader set the chosen ones; the name and levels are kept in the cue when another is picked.
    <Fact>
    Public Sub CueEditor_LevelsGoToTheChosenLamps_AndTheCueIsKept()
        Using form = Started()
            form.MenuItemCue.PerformClick()

            Press(form, 0)
            Raise(form.PanelDevice, "OnKeyDown", New KeyEventArgs(Keys.ControlKey Or Keys.Control))
            Press(form, 1)
            Raise(form.PanelDevice, "OnKeyUp", New KeyEventArgs(Keys.ControlKey))
            Assert.Equal({0, 1}, Chosen(form))
            form.NumericUpDownRed.Value = 10
            form.NumericUpDownGreen.Value = 20
            form.NumericUpDownBlue.Value = 30
            Assert.Equal(Drawing.Color.FromArgb(10, 20, 30), Lamp(form, 1).BackColor)

            Press(form, 2)
            Assert.True(form.GroupBoxMonochrome.Enabled)
            Dim first = Lamp(form, 2).Bounds, last = Lamp(form, 3).Bounds
            Raise(form.PanelDevice, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, first.Left - 2, first.Top - 2, 0))
            Raise(form.PanelDevice, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, last.Right + 2, last.Bottom + 2, 0))
            Raise(form.PanelDevice, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, last.Right + 2, last.Bottom + 2, 0))
            Assert.Equal({2, 3}, Chosen(form))
            form.TrackBarMonochrome.Value = 77
            Raise(form.TrackBarMonochrome, "OnScroll", EventArgs.Empty)
            form.ButtonSelectAll.PerformClick()
            Assert.Equal({0, 1, 2, 3}, Chosen(form))
            form.TextBoxCue.Text = "Scene"

            ClickRow(form.ListViewCue, 1)

            Assert.Equal({10, 20, 30, 10, 20, 30, 77, 77}, Data(CueArray(0)))
            Assert.Equal("Scene", CueArray(0).Name)
            Assert.True(CueArray(0).Active)
            Assert.Equal("Scene", form.ListViewCue.Items(0).SubItems(1).Text)
            Assert.Equal(1, CueNumber)
        End Using
    End Sub

    ' A level typed into the mono field reaches the lamp and the cue once the field validates.
    <Fact>
    Public Sub CueEditor_TypedLevelReachesTheCue()
        Using form = Started()
            form.MenuItemCue.PerformClick()
            Press(form, 2)

            Typed(form.NumericUpDownMonochrome, "200")

            Assert.Equal(200, CInt(ActualCue.Data(6)))
            Assert.Equal(200, CInt(Lamp(form, 2).BackColor.R))
        End Using
    End Sub

    ' A level typed into the mono field reaches the lamp and the cue when the field is left without
    ' Enter.
    <Fact>
    Public Sub CueEditor_TypedLevelReachesTheCueWhenTheFieldIsLeft()
        Using form = Started()
            form.MenuItemCue.PerformClick()
            Press(form, 2)

            Typed(form.NumericUpDownMonochrome, "120", leave:=True)

            Assert.Equal(120, CInt(ActualCue.Data(6)))
            Assert.Equal(120, CInt(Lamp(form, 2).BackColor.R))
        End Using
    End Sub

    ' Mono hands the click that closes a menu to the supercue step list behind the start panel (its
    ' handle made): a selection there, with the element combos still empty, changes nothing.
    <Fact>
    Public Sub SupercueSteps_SelectedWhileHidden_ChangeNothing()
        Using form = Started()
            Dim handle = form.ListViewSuperCueSteps.Handle
            form.ListViewSuperCueSteps.Items(3).Selected = True

            Assert.False(Valuechanged.SuperCue)
        End Using
    End Sub

    ' A right click opens the colour dialog on the lamp's colour; its OK colours the lamp and the cue.
    <Fact>
    Public Sub CueEditor_ColourDialog_ColoursTheLamp()
        Using form = Started()
            form.MenuItemCue.PerformClick()
            Lamp(form, 1).BackColor = Drawing.Color.FromArgb(255, 0, 0)

            Answering(form, Sub() Press(form, 1, MouseButtons.Right), Sub(dialog) FindButton(dialog, "OK").PerformClick())

            Assert.Equal({255, 0, 0}, Data(ActualCue).Skip(3).Take(3))
            Assert.Equal(255, CInt(form.NumericUpDownRed.Value))
            Assert.True(Valuechanged.Cue)
        End Using
    End Sub

    ' In percent the faders run 0 to 100 and a lamp gets the level times 2.55 (50 % is 127); back
    ' in absolute they show the byte again.
    <Fact>
    Public Sub CueEditor_PercentAndAbsoluteScale()
        Using form = Started()
            form.MenuItemCue.PerformClick()
            Absolute = False
            form.Change_Settings()
            Assert.Equal(100, form.NumericUpDownRed.Maximum)

            Press(form, 0)
            form.NumericUpDownRed.Value = 50
            Assert.Equal(127, CInt(ActualCue.Data(0)))
            Press(form, 0)
            Assert.Equal(50, form.NumericUpDownRed.Value)

            Absolute = True
            form.Change_Settings()
            Assert.Equal(127, form.NumericUpDownRed.Value)
        End Using
    End Sub

    ' A cue picked in the list: the cue editor loads it, the cue-list editor puts it into the
    ' chosen steps, the sequence editor makes it the sequence's cue.
    <Fact>
    Public Sub ListViewCueClick_InItsThreeEditors()
        Using form = Started()
            CueArray(5).Name = "Five"
            CueArray(5).Data(0) = 99

            form.MenuItemCue.PerformClick()
            ClickRow(form.ListViewCue, 5)
            Assert.Equal(5, CueNumber)
            Assert.Equal("Five", form.TextBoxCue.Text)
            Assert.Equal(99, CInt(ActualCue.Data(0)))
            Assert.False(Valuechanged.Cue)

            form.MenuItemCuelist.PerformClick()
            Choose(form.ListViewCueListAdd, 2, 3)
            ClickRow(form.ListViewCue, 5)
            Assert.Equal({0, 0, 5, 5, 0}, Enumerable.Range(0, 5).Select(Function(i) CInt(ActualCuelist(i))))
            Assert.Equal({"6", "Five"}, {form.ListViewCueListAdd.Items(3).SubItems(1).Text, form.ListViewCueListAdd.Items(3).SubItems(2).Text})

            Valuechanged = New ClipboardsValues
            form.MenuItemSequence.PerformClick()
            ClickRow(form.ListViewCue, 5)
            Assert.Equal(5, CInt(ActualSequence.CueNumber))
            Assert.Equal("6  Five", form.TextBoxSequenceCue.Text)
        End Using
    End Sub

    ' Steps, cues in steps, fade and hold times (an odd millisecond count is refused), flags and
    ' name go into the picked list, which is kept in its own slot when the next is picked; loading
    ' that one with two steps chosen leaves its second step's times as they are.
    <Fact>
    Public Sub CueListEditor_EditedListIsKeptInItsSlot()
        Using form = Started()
            form.MenuItemCuelist.PerformClick()
            ClickRow(form.ListViewCueList, 2)

            form.NumericUpDownSteps.Value = 3
            Choose(form.ListViewCueListAdd, 1, 2)
            ClickRow(form.ListViewCue, 4)
            form.NumericUpDownCLFadeSec.Value = 2
            form.NumericUpDownCLHoldMin.Value = 1
            form.NumericUpDownCLFadeMs.Value = 30
            Dim check As New CancelEventArgs
            Assert.Equal({New Resources.ResourceManager("DMX_Programmiertool.ConvertsStrings", GetType(MainDialog).Assembly).GetString("OddMillis")},
                         Messages(Sub() Raise(form.GroupBoxCLFading, "OnValidating", check)))
            Assert.True(check.Cancel)
            form.NumericUpDownCLFadeMs.Value = 25
            form.CheckBoxCLSingle.Checked = True
            Assert.True(form.CheckBoxCLBlack.Enabled)
            form.CheckBoxCLBlack.Checked = True
            form.TextBoxCueList.Text = "List"
            Assert.Equal("0:2:25", form.ListViewCueListAdd.Items(2).SubItems(3).Text)
            Assert.Equal(Drawing.Color.Black, form.ListViewCueListAdd.Items(2).ForeColor)
            CueListArray(5).FadeingTime(1).Seconds = 7

            ClickRow(form.ListViewCueList, 5)

            Dim kept = CueListArray(2)
            Assert.Equal({"List", "True", "True", "True", "3"}, {kept.Name, kept.Active, kept.SingleFlag, kept.BlackFlag, kept.Steps}.Select(Function(v) CStr(v)))
            Assert.Equal({0, 4, 4, 0}, Enumerable.Range(0, 4).Select(Function(i) CInt(kept(i))))
            Assert.Equal({2, 2, 0}, Enumerable.Range(0, 3).Select(Function(i) CInt(kept.FadeingTime(i + 1).Seconds)))
            Assert.Equal(1, CInt(kept.HoldingTime(2).Minutes))
            Assert.False(CueListArray(5).Active)
            Assert.Equal("List", form.ListViewCueList.Items(2).SubItems(1).Text)
            Assert.Equal({7, 0}, {CInt(ActualCuelist.FadeingTime(1).Seconds), CInt(ActualCuelist.FadeingTime(2).Seconds)})
        End Using
    End Sub

    ' Cue, easy-mode shift 1, a second shift in the extra-shifts dialog, times, steps, name and
    ' flags go into the picked sequence, kept in its slot with the table that its shifts give.
    <Fact>
    Public Sub SequenceEditor_EditedSequenceIsKeptWithItsTable()
        Using form = Started()
            form.MenuItemSequence.PerformClick()
            ClickRow(form.ListViewSequence, 3)
            ClickRow(form.ListViewCue, 4)

            form.NumericUpDownSeq1Start.Value = 3
            form.NumericUpDownSeq1StopAddress.Value = 7
            form.NumericUpDownSeq1Width.Value = 2
            form.CheckBoxSeq1Left.Checked = True
            Raise(form.GroupBoxEasyMode, "OnValidating", New CancelEventArgs)
            Answering(form, AddressOf form.ButtonMoreSeq.PerformClick,
                      Sub(dialog)
                          Dim shifts = CType(dialog, SequenceExtraShifts)
                          shifts.CheckBoxSeq2Activate.Checked = True
                          shifts.NumericUpDownSeq2StopAddress.Value = 30
                          shifts.NumericUpDownSeq2Start.Value = 21
                          shifts.NumericUpDownSeq2Width.Value = 3
                          Raise(shifts.GroupBoxShift2, "OnValidating", New CancelEventArgs)
                          shifts.ButtonClose.PerformClick()
                      End Sub)
            form.NumericUpDownSeqFadeSec.Value = 1
            form.NumericUpDownSeqHoldMs.Value = 50
            Raise(form.GroupBoxTime, "OnValidating", New CancelEventArgs)
            form.NumericUpDownSeqSteps.Value = 4
            form.TextBoxSequence.Text = "Run"
            Raise(form.GroupBoxGlobal, "OnValidating", New CancelEventArgs)
            form.CheckBoxSeqSingle.Checked = True
            form.CheckBoxSeqBlack.Checked = True

            ClickRow(form.ListViewSequence, 8)

            Dim kept = SequenceArray(3)
            Assert.Equal({"Run", "True", "4", "4", "2", "True", "True"}, {kept.Name, kept.Active, kept.CueNumber, kept.ShiftSteps, kept.ActiveShifts, kept.SingleFlag, kept.BlackFlag}.Select(Function(v) CStr(v)))
            Assert.Equal({1, 50}, {CInt(kept.FadeingTime.Seconds), CInt(kept.HoldingTime.Millis)})
            Assert.Equal(New Short() {0, 1, -1, -1, 2, 3, 4, 7}, CType(kept.Table, Short()).Take(8))
            Assert.Equal(New Short() {23, 24, -1}, {kept.Table(20), kept.Table(21), kept.Table(27)}.Select(Function(v) CShort(v)))
            Assert.False(SequenceArray(8).Active)
            Assert.Equal("Run", form.ListViewSequence.Items(3).SubItems(1).Text)
        End Using
    End Sub

    ' Expert mode keeps the table as edited when the sequence is kept; leaving it (Yes to the
    ' question) rebuilds the table from the shifts.
    <Fact>
    Public Sub SequenceEditor_ExpertModeKeepsTheTable()
        Using form = Started()
            form.MenuItemSequence.PerformClick()
            Raise(form.CheckBoxExpert, "OnClick", EventArgs.Empty)
            Assert.True(CBool(ActualSequence.ProfMode) And form.GroupBoxProfMode.Enabled And Not form.GroupBoxEasyMode.Enabled)
            Using table As New SequenceTable
                table.Show()
                Raise(table.ListViewTable, "OnAfterLabelEdit", New LabelEditEventArgs(3, "10"))
            End Using

            ClickRow(form.ListViewSequence, 1)
            ClickRow(form.ListViewSequence, 0)
            Assert.Equal(9, CInt(ActualSequence.Table(3)))
            Assert.True(form.CheckBoxExpert.Checked)

            Assert.Single(Messages(Sub() Raise(form.CheckBoxExpert, "OnClick", EventArgs.Empty), "Yes"))
            Assert.Equal(3, CInt(ActualSequence.Table(3)))
            Assert.False(CBool(ActualSequence.ProfMode) Or form.GroupBoxProfMode.Enabled)
        End Using
    End Sub

    ' More shifts: the dialog opens on the active shifts; the next one can be switched on and takes
    ' its values; switching one off ends the run of active shifts before it.
    <Fact>
    Public Sub SequenceExtraShifts_OnInOrder_OffFromThere()
        ActualSequence = New Sequence
        ActualSequence.ActiveShifts = 8
        Using shifts As New SequenceExtraShifts
            shifts.Show()
            Assert.True(shifts.CheckBoxSeq8Activate.Checked And shifts.CheckBoxSeq9Activate.Enabled And Not shifts.CheckBoxSeq9Activate.Checked)

            shifts.CheckBoxSeq9Activate.Checked = True
            shifts.NumericUpDownSeq9StopAddress.Value = 512
            shifts.NumericUpDownSeq9Start.Value = 500
            shifts.NumericUpDownSeq9Width.Value = 4
            shifts.CheckBoxSeq9Left.Checked = True
            Raise(shifts.GroupBoxShift9, "OnValidating", New CancelEventArgs)
            Assert.Equal({"9", "499", "511", "4", "True"}, {ActualSequence.ActiveShifts, ActualSequence.Shift_9.ShiftStartAddress, ActualSequence.Shift_9.ShiftStopAddress, ActualSequence.Shift_9.ShiftWidth, ActualSequence.Shift_9.LeftFlag}.Select(Function(v) CStr(v)))

            shifts.CheckBoxSeq3Activate.Checked = False
            Assert.Equal(2, CInt(ActualSequence.ActiveShifts))
            Assert.False(shifts.CheckBoxSeq9Activate.Checked Or shifts.CheckBoxSeq4Activate.Enabled Or shifts.GroupBoxShift3.Enabled)
        End Using
    End Sub

    ' Expert mode's table dialog: Up and Down move the chosen channels' targets (wrapping), an
    ' edited target from 1 to 512 is taken, another refused and an emptied one undone, Reset gives
    ' the identity and Import the table of the shifts.
    <Fact>
    Public Sub SequenceTable_UpDownEditResetImport()
        ActualSequence = New Sequence
        ActualSequence.Shift_1.ShiftStartAddress = 2
        ActualSequence.Shift_1.ShiftStopAddress = 6
        ActualSequence.Shift_1.ShiftWidth = 2
        Valuechanged = New ClipboardsValues
        Using table As New SequenceTable
            table.Show()
            table.ListViewTable.Items(0).Selected = True
            table.ListViewTable.Items(511).Selected = True

            table.ButtonDown.PerformClick()
            Assert.Equal({511, 510}, {CInt(ActualSequence.Table(0)), CInt(ActualSequence.Table(511))})
            Assert.Equal("512", table.ListViewTable.Items(0).Text)
            table.ButtonUp.PerformClick()
            table.ButtonUp.PerformClick()
            Assert.Equal({1, 0}, {CInt(ActualSequence.Table(0)), CInt(ActualSequence.Table(511))})
            Assert.Equal("1", table.ListViewTable.Items(511).Text)
            Assert.True(Valuechanged.Sequence)

            Raise(table.ListViewTable, "OnAfterLabelEdit", New LabelEditEventArgs(5, "300"))
            Dim refused As New LabelEditEventArgs(6, "x7")
            Assert.Single(Messages(Sub() Raise(table.ListViewTable, "OnAfterLabelEdit", refused)))
            Assert.True(refused.CancelEdit)
            Dim emptied As New LabelEditEventArgs(6, "")
            Raise(table.ListViewTable, "OnAfterLabelEdit", emptied)
            Assert.True(emptied.CancelEdit)
            Assert.Equal({299, 6}, {CInt(ActualSequence.Table(5)), CInt(ActualSequence.Table(6))})

            table.ButtonReset.PerformClick()
            Assert.Equal(Enumerable.Range(0, 512), CType(ActualSequence.Table, Short()).Select(Function(v) CInt(v)))
            table.ButtonImport.PerformClick()
            Assert.Equal(New Short() {0, 1, 4, 5, 6, -1, -1, 7}, CType(ActualSequence.Table, Short()).Take(8))
            Assert.Equal("5", table.ListViewTable.Items(2).Text)
        End Using
    End Sub

    ' Steps; a cue list or sequence per chosen steps through the combos; repeats, flags and name
    ' go into the picked supercue, kept in its slot. The combos that the program sets itself (on a
    ' step chosen, on the editor opened) change no step.
    <Fact>
    Public Sub SupercueEditor_EditedSupercueIsKeptInItsSlot()
        Using form = Started()
            CueListArray(3).Name = "Four"
            SequenceArray(6).Name = "Seven"
            form.MenuItemSupercue.PerformClick()
            ClickRow(form.ListViewSuperCue, 2)

            form.NumericUpDownSCSteps.Value = 3
            Choose(form.ListViewSuperCueSteps, 1, 2)
            Valuechanged = New ClipboardsValues
            form.ComboBoxCueList.Focus()
            form.ComboBoxCueList.SelectedIndex = 3
            Assert.True(Valuechanged.SuperCue)
            Assert.Equal("4  Four", form.ListViewSuperCueSteps.Items(2).SubItems(2).Text)
            Choose(form.ListViewSuperCueSteps, 2, 2)
            form.RadioButtonSequence.PerformClick()
            form.ComboBoxSequence.Focus()
            form.ComboBoxSequence.SelectedIndex = 6
            Assert.Equal({"Sequence", "7  Seven"}, {form.ListViewSuperCueSteps.Items(2).SubItems(1).Text, form.ListViewSuperCueSteps.Items(2).SubItems(2).Text})
            form.NumericUpDownRepeats.Value = 4
            Choose(form.ListViewSuperCueSteps, 1, 2)
            Valuechanged = New ClipboardsValues
            form.MenuItemCue.PerformClick()
            form.MenuItemSupercue.PerformClick()
            Choose(form.ListViewSuperCueSteps, 1, 1)
            Choose(form.ListViewSuperCueSteps, 2, 2)
            form.CheckBoxSCSingle.Checked = True
            form.CheckBoxSCBlack.Checked = True
            form.TextBoxSuperCue.Text = "Show"

            ClickRow(form.ListViewSuperCue, 7)

            Dim kept = SuperCueArray(2)
            Assert.Equal({"Show", "True", "3", "True", "True"}, {kept.Name, kept.Active, kept.Steps, kept.SingleFlag, kept.BlackFlag}.Select(Function(v) CStr(v)))
            Assert.Equal({0, 3, 6}, Enumerable.Range(0, 3).Select(Function(i) CInt(kept(i))))
            Assert.Equal({0, 0, 1}, Enumerable.Range(0, 3).Select(Function(i) CInt(kept.BasicType(i))))
            Assert.Equal({0, 0, 4}, Enumerable.Range(0, 3).Select(Function(i) CInt(kept.Repeats(i))))
            Assert.False(SuperCueArray(7).Active)

            ' Cancel to the question keeps the edits, and the next row clicked asks again.
            form.TextBoxSuperCue.Text = "Kept"
            Warning = True
            Assert.Single(Messages(Sub() ClickRow(form.ListViewSuperCue, 4), "Cancel"))
            Assert.Single(Messages(Sub() ClickRow(form.ListViewSuperCue, 5), "Cancel"))
            Warning = False
            Assert.Equal("Kept", form.TextBoxSuperCue.Text)
        End Using
    End Sub

    ' Copy and Paste of a whole cue, cue list, sequence and supercue, each from its list into
    ' another element of its kind.
    <Fact>
    Public Sub CopyPaste_EachKindOfElement()
        Using form = Started()
            form.MenuItemCue.PerformClick()
            form.TextBoxCue.Text = "Cue A"
            Copy(form, form.ListViewCue)
            ClickRow(form.ListViewCue, 3)
            Paste(form, form.ListViewCue)
            Assert.Equal("Cue A", ActualCue.Name)

            Valuechanged = New ClipboardsValues
            form.MenuItemCuelist.PerformClick()
            form.TextBoxCueList.Text = "List A"
            Copy(form, form.ListViewCueList)
            ClickRow(form.ListViewCueList, 4)
            Paste(form, form.ListViewCueList)
            Assert.Equal("List A", form.TextBoxCueList.Text)

            Valuechanged = New ClipboardsValues
            form.MenuItemSequence.PerformClick()
            ClickRow(form.ListViewCue, 9)
            Copy(form, form.ListViewSequence)
            ClickRow(form.ListViewSequence, 2)
            Paste(form, form.ListViewSequence)
            Assert.Equal(9, CInt(ActualSequence.CueNumber))

            Valuechanged = New ClipboardsValues
            form.MenuItemSupercue.PerformClick()
            form.TextBoxSuperCue.Text = "Show A"
            Copy(form, form.ListViewSuperCue)
            ClickRow(form.ListViewSuperCue, 1)
            Paste(form, form.ListViewSuperCue)
            Assert.Equal("Show A", form.TextBoxSuperCue.Text)
            Assert.True(Valuechanged.SuperCue)
        End Using
    End Sub

    ' Copy and Paste of chosen steps (pasted from the chosen step on, also at the last row), of a
    ' lamp's colour onto the chosen lamps, and of text.
    <Fact>
    Public Sub CopyPaste_StepsColoursAndText()
        Using form = Started()
            form.MenuItemCue.PerformClick()
            Press(form, 0)
            form.NumericUpDownRed.Value = 40
            Copy(form, form.PanelDevice)
            Press(form, 1)
            Paste(form, form.PanelDevice)
            Assert.Equal({40, 0, 0, 40, 0, 0}, Data(ActualCue).Take(6))

            Valuechanged = New ClipboardsValues
            form.MenuItemCuelist.PerformClick()
            Choose(form.ListViewCueListAdd, 0, 1)
            ClickRow(form.ListViewCue, 7)
            Copy(form, form.ListViewCueListAdd)
            Choose(form.ListViewCueListAdd, 5, 5)
            Paste(form, form.ListViewCueListAdd)
            Choose(form.ListViewCueListAdd, 172, 172)
            Paste(form, form.ListViewCueListAdd)
            Assert.Equal({7, 7, 0, 7, 7, 0, 7}, {0, 1, 4, 5, 6, 7, 172}.Select(Function(i) CInt(ActualCuelist(i))))

            Valuechanged = New ClipboardsValues
            form.MenuItemSupercue.PerformClick()
            Choose(form.ListViewSuperCueSteps, 0, 0)
            form.NumericUpDownRepeats.Value = 3
            Copy(form, form.ListViewSuperCueSteps)
            Choose(form.ListViewSuperCueSteps, 2, 2)
            Paste(form, form.ListViewSuperCueSteps)
            Assert.Equal({3, 0, 3}, Enumerable.Range(0, 3).Select(Function(i) CInt(ActualSuperCue.Repeats(i))))

            form.TextBoxSuperCue.Text = "Words"
            form.TextBoxSuperCue.SelectAll()
            Copy(form, form.TextBoxSuperCue)
            form.TextBoxSuperCue.Text = ""
            Paste(form, form.TextBoxSuperCue)
            Assert.Equal("Words", form.TextBoxSuperCue.Text)
        End Using
    End Sub

    ' Delete empties the focused thing: the working cue, the chosen lamps, the cue list and its
    ' chosen steps, the sequence, the supercue and its chosen steps, a text box.
    <Fact>
    Public Sub Delete_EmptiesEachKind()
        Using form = Started()
            form.MenuItemCue.PerformClick()
            form.TextBoxCue.Text = "Cue A"
            form.NumericUpDownRed.Value = 40
            Delete(form, form.ListViewCue)
            Assert.Equal({"free", "0"}, {CStr(ActualCue.Name), CStr(ActualCue.Data(0))})
            Press(form, 1)
            form.NumericUpDownBlue.Value = 9
            Delete(form, form.PanelDevice)
            Assert.Equal(0, CInt(ActualCue.Data(5)))

            Valuechanged = New ClipboardsValues
            form.MenuItemCuelist.PerformClick()
            Choose(form.ListViewCueListAdd, 0, 1)
            ClickRow(form.ListViewCue, 7)
            Choose(form.ListViewCueListAdd, 1, 1)
            Delete(form, form.ListViewCueListAdd)
            Assert.Equal({7, 0}, {CInt(ActualCuelist(0)), CInt(ActualCuelist(1))})
            form.TextBoxCueList.Text = "List A"
            Delete(form, form.ListViewCueList)
            Assert.Equal({"free", "0"}, {CStr(ActualCuelist.Name), CStr(ActualCuelist(0))})
            Assert.True(Valuechanged.CueList)

            Valuechanged = New ClipboardsValues
            form.MenuItemSequence.PerformClick()
            ClickRow(form.ListViewCue, 9)
            Delete(form, form.ListViewSequence)
            Assert.Equal(0, CInt(ActualSequence.CueNumber))

            Valuechanged = New ClipboardsValues
            form.MenuItemSupercue.PerformClick()
            Choose(form.ListViewSuperCueSteps, 0, 1)
            form.NumericUpDownRepeats.Value = 3
            Choose(form.ListViewSuperCueSteps, 1, 1)
            Delete(form, form.ListViewSuperCueSteps)
            Assert.Equal({3, 0}, {CInt(ActualSuperCue.Repeats(0)), CInt(ActualSuperCue.Repeats(1))})
            form.TextBoxSuperCue.Text = "Show A"
            Delete(form, form.ListViewSuperCue)
            Assert.Equal({"free", "0"}, {CStr(ActualSuperCue.Name), CStr(ActualSuperCue.Repeats(0))})
            form.TextBoxSuperCue.Text = "Words"
            Delete(form, form.TextBoxSuperCue)
            Assert.Equal("", form.TextBoxSuperCue.Text)
        End Using
    End Sub

    ' Cut copies, then deletes: the cut steps are empty and paste elsewhere.
    <Fact>
    Public Sub Cut_CopiesThenDeletes()
        Using form = Started()
            form.MenuItemCuelist.PerformClick()
            Choose(form.ListViewCueListAdd, 0, 0)
            ClickRow(form.ListViewCue, 7)
            Choose(form.ListViewCueListAdd, 0, 0)

            form.MenuItemCut.PerformClick()
            Choose(form.ListViewCueListAdd, 3, 3)
            Paste(form, form.ListViewCueListAdd)

            Assert.Equal({0, 7}, {CInt(ActualCuelist(0)), CInt(ActualCuelist(3))})
        End Using
    End Sub

End Class
