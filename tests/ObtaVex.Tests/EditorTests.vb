Imports System.ComponentModel
Imports System.Linq

' The editing jobs of MainDialog as a user runs them: rows are clicked (focus, selection, Click),
' lamps pressed, values typed into the number fields, menu items clicked. Questions are off
' (Warning = False); a message box that still shows is closed and its text read. The lamp grid is
' a row of four lamps, the first two RGB (channels 0-2, 3-5, 6, 7).
<Collection("Windows")>
Public Class EditorTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        DeviceMatrixLength = 16
        Array.Clear(DeviceRGB, 0, DeviceRGB.Length)
        Warning = True
        CancelEvent = False
    End Sub

    ' The main window as the program starts it; Load's message about the test host's own argument
    ' (no project file) is closed.
    Private Shared Function Started() As MainDialog
        DeviceMatrixHeight = 1
        DeviceMatrixLength = 4
        For i = 0 To 95
            DeviceRGB(i) = i < 2
        Next
        TimeBase = 25
        CueNumber = 0 : CueListNumber = 0 : SequenceNumber = 0 : SuperCueNumber = 0
        CLStart = 0 : CLStop = 0 : SCStart = 0 : SCStop = 0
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

    Private Shared Function Factors(ByVal dialog As Form) As Double()
        Return Enumerable.Range(1, 9).Select(Function(n) CDbl(CType(dialog.Controls.Find("NumericUpDownFaktor" & n, True)(0), NumericUpDown).Value)).ToArray()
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

    ' The lists that the start fills (InitLists) leave the cue list unchanged: the spinner it sets
    ' writes into no element.
    <Fact>
    Public Sub AfterStart_TheCueListIsNotMarkedChanged()
        Valuechanged = New ClipboardsValues
        Using form As New MainDialog
            Messages(AddressOf form.Show)

            Assert.False(Valuechanged.CueList)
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
            Assert.Equal("7 / 7", form.LabelAddress.Text)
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
            Assert.Equal({"Scene", "True"}, {CStr(CueArray(0).Name), CStr(CueArray(0).Active)})
            Assert.Equal("Scene", form.ListViewCue.Items(0).SubItems(1).Text)
            Assert.Equal(1, CueNumber)
        End Using
    End Sub

    ' ChangeColor gives the chosen lamps the fader levels: three channels of an RGB lamp, the one of
    ' a mono lamp. In percent the levels are turned into bytes (50 % is 127) and back.
    <Fact>
    Public Sub ChangeColor_AbsoluteAndPercent()
        Using form = Started()
            form.MenuItemCue.PerformClick()
            Press(form, 1)
            Raise(form.PanelDevice, "OnKeyDown", New KeyEventArgs(Keys.ControlKey Or Keys.Control))
            Press(form, 2)
            Raise(form.PanelDevice, "OnKeyUp", New KeyEventArgs(Keys.ControlKey))

            form.ChangeColor(200, 100, 50)
            Assert.Equal({0, 0, 0, 200, 100, 50, 200, 0}, Data(ActualCue))
            Assert.Equal(Drawing.Color.FromArgb(200, 100, 50), Lamp(form, 1).BackColor)
            Assert.True(Valuechanged.Cue)

            Absolute = False
            form.Change_Settings()
            Assert.Equal(100, form.NumericUpDownRed.Maximum)
            form.ButtonSelectAll.PerformClick()
            form.ChangeColor(50, 100, 0)
            Assert.Equal({127, 255, 0, 127, 255, 0, 127, 127}, Data(ActualCue))
            Press(form, 0)
            Assert.Equal({50, 100, 0}, {form.NumericUpDownRed.Value, form.NumericUpDownGreen.Value, form.NumericUpDownBlue.Value})

            Absolute = True
            form.Change_Settings()
            Assert.Equal(127, form.NumericUpDownRed.Value)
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

            Answering(form, Sub() Press(form, 1, MouseButtons.Right),
                      Sub(dialog) FindButton(dialog, "OK").PerformClick())

            Assert.Equal({255, 0, 0}, Data(ActualCue).Skip(3).Take(3))
            Assert.Equal(255, CInt(form.NumericUpDownRed.Value))
            Assert.True(Valuechanged.Cue)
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
            Assert.Equal({New Resources.ResourceManager("ObtaVex.ConvertsStrings", GetType(MainDialog).Assembly).GetString("OddMillis")},
                         Messages(Sub() Raise(form.GroupBoxCLFading, "OnValidating", check)))
            Assert.True(check.Cancel)
            form.NumericUpDownCLFadeMs.Value = 25
            form.CheckBoxCLSingle.Checked = True
            Assert.True(form.CheckBoxCLBlack.Enabled)
            form.CheckBoxCLBlack.Checked = True
            form.TextBoxCueList.Text = "List"
            Assert.Equal("0:2:25", form.ListViewCueListAdd.Items(2).SubItems(3).Text)
            Assert.Equal(Drawing.Color.Black, form.ListViewCueListAdd.Items(2).ForeColor)
            CueListArray(5).FadeingTime(1).Time(4).Seconds = 7

            ClickRow(form.ListViewCueList, 5)

            Dim kept = CueListArray(2)
            Assert.Equal({"List", "True", "True", "True", "3"}, {kept.Name, kept.Active, kept.SingleFlag, kept.BlackFlag, kept.Steps}.Select(Function(v) CStr(v)))
            Assert.Equal({0, 4, 4, 0}, Enumerable.Range(0, 4).Select(Function(i) CInt(kept(i))))
            Assert.Equal({2, 2, 0}, Enumerable.Range(1, 3).Select(Function(i) CInt(kept.FadeingTime(i).Time(4).Seconds)))
            Assert.Equal(1, CInt(kept.HoldingTime(2).Time(4).Minutes))
            Assert.False(CueListArray(5).Active)
            Assert.Equal("List", form.ListViewCueList.Items(2).SubItems(1).Text)
            Assert.Equal({7, 0}, {CInt(ActualCuelist.FadeingTime(1).Time(4).Seconds), CInt(ActualCuelist.FadeingTime(2).Time(4).Seconds)})
        End Using
    End Sub

    ' Advanced opens the cue list's time settings: a main time takes its own factor set, Reset the
    ' defaults, expert mode opens the time pages, whose times go into the chosen step.
    <Fact>
    Public Sub CueListTimeSettings_MainTimeFactorsResetExpert()
        Using form = Started()
            form.MenuItemCuelist.PerformClick()
            Choose(form.ListViewCueListAdd, 1, 1)

            Answering(form, AddressOf form.ButtonAdvanced.PerformClick,
                      Sub(dialog)
                          Dim times = CType(dialog, CLTimeSettings)
                          times.RadioButtonRight.PerformClick()
                          Assert.Equal(New Double() {2.5, 5, 10, 20, 25, 37.5, 50, 75, 100}, Factors(times))
                          Assert.False(times.NumericUpDownFaktor9.Enabled)
                          times.RadioButtonLeft.PerformClick()
                          Assert.Equal(New Double() {100, 200, 400, 800, 1000, 1500, 2000, 3000, 4000}, Factors(times))
                          times.ButtonReset.PerformClick()
                          Assert.Equal(New Double() {10, 20, 40, 80, 100, 150, 200, 300, 400}, Factors(times))
                          times.CheckBoxExpert.Checked = True
                          Assert.True(times.TabControl.TabPages(1).Enabled)
                          times.NumericUpDownFade2Sec.Value = 3
                          Raise(times.GroupBoxFade2, "OnValidating", New CancelEventArgs)
                          times.ButtonClose.PerformClick()
                      End Sub)

            Assert.Equal({"1", "True", "3"}, {ActualCuelist.MainTimeValue, ActualCuelist.ProfMode, ActualCuelist.FadeingTime(1).Time(1).Seconds}.Select(Function(v) CStr(v)))
            Assert.Equal(400, CDbl(ActualCuelist.Factor(8)))
            Assert.True(Valuechanged.CueList)
        End Using
    End Sub

    ' The time settings scale the chosen step's own main time, not the one of the step edited last.
    <Fact>
    Public Sub CueListTimeSettings_ScaleTheChosenStepsOwnTime()
        Using form = Started()
            form.MenuItemCuelist.PerformClick()
            form.NumericUpDownSteps.Value = 2
            For Each edit In {(0, 2, 0), (1, 0, 500)}
                Choose(form.ListViewCueListAdd, edit.Item1, edit.Item1)
                form.NumericUpDownCLFadeSec.Value = edit.Item2
                form.NumericUpDownCLFadeMs.Value = edit.Item3
                Raise(form.GroupBoxCLFading, "OnValidating", New CancelEventArgs)
            Next
            Choose(form.ListViewCueListAdd, 0, 0)

            Answering(form, AddressOf form.ButtonAdvanced.PerformClick, Sub(dialog) CType(dialog, CLTimeSettings).ButtonClose.PerformClick())

            Assert.Equal({2, 8}, {CInt(ActualCuelist.FadeingTime(0).Time(4).Seconds), CInt(ActualCuelist.FadeingTime(0).Time(8).Seconds)})
        End Using
    End Sub

    ' A factor set in the time settings is kept when the user moves to another cue list.
    <Fact>
    Public Sub CueListTimeSettings_FactorIsKeptOnTheNextCueList()
        Using form = Started()
            form.MenuItemCuelist.PerformClick()
            ClickRow(form.ListViewCueList, 0)
            Choose(form.ListViewCueListAdd, 0, 0)

            Answering(form, AddressOf form.ButtonAdvanced.PerformClick,
                      Sub(dialog)
                          Dim times = CType(dialog, CLTimeSettings)
                          times.NumericUpDownFaktor9.Value = 800
                          times.ButtonClose.PerformClick()
                      End Sub)
            ClickRow(form.ListViewCueList, 1)

            Dim kept = CueListArray(0)
            Assert.Equal(800, CDbl(kept.Factor(8)))
            Assert.Equal({25, 200}, {CInt(kept.FadeingTime(0).Time(4).Millis), CInt(kept.FadeingTime(0).Time(8).Millis)})
        End Using
    End Sub

    ' Cue, start, stop, width, direction, snake, times, steps, name and flags go into the picked
    ' sequence, kept in its own slot when the next is picked.
    <Fact>
    Public Sub SequenceEditor_EditedSequenceIsKeptInItsSlot()
        Using form = Started()
            form.MenuItemSequence.PerformClick()
            ClickRow(form.ListViewSequence, 3)
            ClickRow(form.ListViewCue, 4)

            form.NumericUpDownSeq1Start.Value = 3
            form.NumericUpDownSeq1StopAddress.Value = 7
            form.NumericUpDownSeq1Width.Value = 2
            form.CheckBoxSeq1Left.Checked = True
            form.RadioButtonSnake.Checked = True
            Raise(form.GroupBoxShift, "OnValidating", New CancelEventArgs)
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
            Assert.Equal({"Run", "True", "4", "4", "True", "True"}, {kept.Name, kept.Active, kept.CueNumber, kept.ShiftSteps, kept.SingleFlag, kept.BlackFlag}.Select(Function(v) CStr(v)))
            Assert.Equal({2, 6, 2, 1}, {kept.ShiftStartAddress, kept.ShiftStopAddress, kept.ShiftWidth, kept.Rotate}.Select(Function(v) CInt(v)))
            Assert.True(kept.LeftFlag)
            Assert.Equal({1, 25, 50}, {kept.FadeingTime.Time(4).Seconds, kept.FadeingTime.Time(4).Millis, kept.HoldingTime.Time(4).Millis}.Select(Function(v) CInt(v)))
            Assert.False(SequenceArray(8).Active)
            Assert.Equal("Run", form.ListViewSequence.Items(3).SubItems(1).Text)
        End Using
    End Sub

    ' Advanced opens the sequence's time settings: a main time takes its own factor set, Reset the
    ' factors of a new sequence; in expert mode a time page refuses an odd millisecond count and
    ' keeps a good one. The sequence is still marked changed when the dialog closes.
    <Fact>
    Public Sub SequenceTimeSettings_MainTimeFactorsResetAndValidation()
        Using form = Started()
            form.MenuItemSequence.PerformClick()
            Dim refused As New CancelEventArgs

            Answering(form, AddressOf form.ButtonSeqAdvanced.PerformClick,
                      Sub(dialog)
                          Dim times = CType(dialog, SQTimeSettings)
                          times.RadioButtonLeft.PerformClick()
                          Assert.Equal(New Double() {100, 200, 400, 800, 1000, 1500, 2000, 3000, 4000}, Factors(times))
                          Assert.False(times.NumericUpDownFaktor1.Enabled)
                          times.RadioButtonRight.PerformClick()
                          Assert.Equal(New Double() {2.5, 5, 10, 20, 25, 37.5, 50, 75, 100}, Factors(times))
                          Assert.True(Valuechanged.Sequence)
                          times.ButtonReset.PerformClick()
                          Assert.Equal(New Double() {10, 20, 40, 80, 100, 150, 200, 300, 400}, Factors(times))
                          times.CheckBoxExpert.Checked = True
                          times.NumericUpDownFade3Ms.Value = 30
                          Assert.Single(Messages(Sub() Raise(times.GroupBoxFade3, "OnValidating", refused)))
                          times.NumericUpDownHold3Sec.Value = 4
                          Raise(times.GroupBoxHold3, "OnValidating", New CancelEventArgs)
                          times.ButtonClose.PerformClick()
                      End Sub)

            Assert.True(refused.Cancel)
            Assert.True(Valuechanged.Sequence)
            Assert.Equal(9, CInt(ActualSequence.MainTime))
            Assert.Equal({10, 400}, {CDbl(ActualSequence.Factor(0)), CDbl(ActualSequence.Factor(8))})
            Assert.Equal(4, CInt(ActualSequence.HoldingTime.Time(2).Seconds))
        End Using
    End Sub

    ' Steps; a cue list or sequence per chosen steps through the combos; repeats, flags and name
    ' go into the picked supercue, kept in its slot. The combos that the program sets itself (on a
    ' step chosen, on the editor opened) change no step.
    <Fact>
    Public Sub SupercueEditor_EditedSupercueIsKeptInItsSlot()
        Using form = Started()
            CueListArray(3).Name = "Four"
            SequenceArray(9).Name = "Ten"
            form.MenuItemSupercue.PerformClick()
            ClickRow(form.ListViewSuperCue, 1)

            form.NumericUpDownSCSteps.Value = 3
            Choose(form.ListViewSuperCueSteps, 1, 2)
            form.ComboBoxCueList.Focus()
            form.ComboBoxCueList.SelectedIndex = 3
            Assert.Equal("4  Four", form.ListViewSuperCueSteps.Items(2).SubItems(2).Text)
            Choose(form.ListViewSuperCueSteps, 2, 2)
            form.RadioButtonSequence.PerformClick()
            form.ComboBoxSequence.Focus()
            form.ComboBoxSequence.SelectedIndex = 9
            Assert.Equal({"Sequence", "10  Ten"}, {form.ListViewSuperCueSteps.Items(2).SubItems(1).Text, form.ListViewSuperCueSteps.Items(2).SubItems(2).Text})
            form.NumericUpDownRepeats.Value = 4
            Valuechanged = New ClipboardsValues
            form.MenuItemCue.PerformClick()
            form.MenuItemSupercue.PerformClick()
            Choose(form.ListViewSuperCueSteps, 1, 1)
            Choose(form.ListViewSuperCueSteps, 2, 2)
            form.CheckBoxSCSingle.Checked = True
            form.CheckBoxSCBlack.Checked = True
            form.TextBoxSuperCue.Text = "Show"

            ClickRow(form.ListViewSuperCue, 0)

            Dim kept = SuperCueArray(1)
            Assert.Equal({"Show", "True", "3", "True", "True"}, {kept.Name, kept.Active, kept.Steps, kept.SingleFlag, kept.BlackFlag}.Select(Function(v) CStr(v)))
            Assert.Equal({0, 3, 9}, Enumerable.Range(0, 3).Select(Function(i) CInt(kept(i))))
            Assert.Equal({0, 0, 1}, Enumerable.Range(0, 3).Select(Function(i) CInt(kept.BasicType(i))))
            Assert.Equal({0, 0, 4}, Enumerable.Range(0, 3).Select(Function(i) CInt(kept.Repeats(i))))
            Assert.False(SuperCueArray(0).Active)

            ' Cancel to the question keeps the edits, and the next row clicked asks again.
            form.TextBoxSuperCue.Text = "Kept"
            Warning = True
            Assert.Single(Messages(Sub() ClickRow(form.ListViewSuperCue, 1), "Cancel"))
            Assert.Single(Messages(Sub() ClickRow(form.ListViewSuperCue, 1), "Cancel"))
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
            Assert.Equal({"Cue A", "True"}, {CStr(CueArray(3).Name), CStr(CueArray(3).Active)})

            Valuechanged = New ClipboardsValues
            form.MenuItemCuelist.PerformClick()
            form.TextBoxCueList.Text = "List A"
            Copy(form, form.ListViewCueList)
            ClickRow(form.ListViewCueList, 4)
            Paste(form, form.ListViewCueList)
            Assert.Equal("List A", CueListArray(4).Name)

            Valuechanged = New ClipboardsValues
            form.MenuItemSequence.PerformClick()
            ClickRow(form.ListViewCue, 9)
            Copy(form, form.ListViewSequence)
            ClickRow(form.ListViewSequence, 2)
            Paste(form, form.ListViewSequence)
            Assert.Equal(9, CInt(SequenceArray(2).CueNumber))

            Valuechanged = New ClipboardsValues
            form.MenuItemSupercue.PerformClick()
            form.TextBoxSuperCue.Text = "Show A"
            Copy(form, form.ListViewSuperCue)
            ClickRow(form.ListViewSuperCue, 1)
            Paste(form, form.ListViewSuperCue)
            Assert.Equal({"Show A", "Show A"}, {CStr(SuperCueArray(1).Name), form.ListViewSuperCue.Items(1).SubItems(1).Text})
        End Using
    End Sub

    ' Copy and Paste of chosen steps (pasted from the chosen step on, up to the last row), of a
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
            form.NumericUpDownCLFadeSec.Value = 3
            Choose(form.ListViewCueListAdd, 1, 1)
            form.NumericUpDownCLFadeSec.Value = 5
            Choose(form.ListViewCueListAdd, 0, 1)
            Copy(form, form.ListViewCueListAdd)
            Choose(form.ListViewCueListAdd, 5, 6)
            Paste(form, form.ListViewCueListAdd)
            Choose(form.ListViewCueListAdd, 15, 15)
            Paste(form, form.ListViewCueListAdd)
            Assert.Equal({7, 7, 0, 7, 7, 0, 7}, {0, 1, 4, 5, 6, 7, 15}.Select(Function(i) CInt(ActualCuelist(i))))
            Assert.Equal({3, 5, 3}, {5, 6, 15}.Select(Function(i) CInt(ActualCuelist.FadeingTime(i).Time(4).Seconds)))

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
