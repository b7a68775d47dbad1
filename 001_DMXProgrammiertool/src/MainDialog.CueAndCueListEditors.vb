' Edits lighting cues and cue lists on the main form. A grid of PictureBox lamps stands for the
' devices: a FixedSingle border marks a lamp as selected, and each lamp's colour maps onto one
' byte (mono) or three bytes (RGB) of GlobalVariables.ActualCue.Data, found by walking the lamps
' in index order. Clicking a lamp selects it and loads its colour into the RGB or mono faders;
' moving a fader runs ChangeColor, which paints every selected lamp and writes the cue bytes. The
' Absolute setting switches the faders between 0..255 and percent, and Absolute_Update silences
' the fader handlers while Change_Settings rescales them. For cue lists, the selected step range
' CLStart..CLStop receives cue numbers and fade/hold times, and switching to another cue or cue
' list first offers to store the edited one through the Valuechanged flags.
Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    '********** Cuelistvariablen

    '***********************************************************
    '*** Änderung der Fader
    Private Sub NumericUpDownRed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownBlue.TextChanged, NumericUpDownGreen.TextChanged, NumericUpDownRed.TextChanged, NumericUpDownBlue.ValueChanged, NumericUpDownGreen.ValueChanged, NumericUpDownRed.ValueChanged
        ' Set by Change_Settings while it divides the fader values for percent mode, so the
        ' rescaling is not written into the selected lamps and the cue.
        If Absolute_Update Then Exit Sub
        ' Also wired to TextChanged, so a typed value takes effect while typing. SynchronizeFader
        ' moves the trackbars to the three values, then ChangeColor applies them to every selected
        ' lamp.
        SynchronizeFader(NumericUpDownRed.Value, NumericUpDownGreen.Value, NumericUpDownBlue.Value, True)
        ChangeColor(NumericUpDownRed.Value, NumericUpDownGreen.Value, NumericUpDownBlue.Value)
    End Sub

    Private Sub NumericUpDownMonochrome_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownMonochrome.TextChanged, NumericUpDownMonochrome.ValueChanged
        If Absolute_Update Then Exit Sub
        ' The mono fader feeds its one value as all three channels; SynchronizeFader with False
        ' uses only the first, and ChangeColor stores it as a mono lamp's single byte (a selected
        ' RGB lamp gets that value on all three channels, a grey).
        SynchronizeFader(NumericUpDownMonochrome.Value, NumericUpDownMonochrome.Value, NumericUpDownMonochrome.Value, False)
        ChangeColor(NumericUpDownMonochrome.Value, NumericUpDownMonochrome.Value, NumericUpDownMonochrome.Value)
    End Sub

    '**** Mono parst beim Verlassen nur eine Benutzereingabe; nach dem Lesen von Value in TextChanged bliebe die letzte Ziffer liegen
    Private Sub NumericUpDown_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownRed.Leave, NumericUpDownGreen.Leave, NumericUpDownBlue.Leave, NumericUpDownMonochrome.Leave, NumericUpDownCLFadeMin.Leave, NumericUpDownCLFadeSec.Leave, NumericUpDownCLFadeMs.Leave, NumericUpDownCLHoldMin.Leave, NumericUpDownCLHoldSec.Leave, NumericUpDownCLHoldMs.Leave, NumericUpDownSteps.Leave, NumericUpDownSCSteps.Leave
        ' One handler serves every listed numeric field, so the field comes from sender.
        Dim Field As NumericUpDown = DirectCast(sender, NumericUpDown)
        Dim Number As Decimal
        ' Text that does not parse is left alone; a parsed number is clamped into Minimum..Maximum
        ' before assignment, e.g. "150" in a field with Maximum 100 becomes 100.
        If Decimal.TryParse(Field.Text, Number) AndAlso Number <> Field.Value Then
            Field.Value = Math.Min(Math.Max(Number, Field.Minimum), Field.Maximum)
        End If
    End Sub

    '**** Maustaste wird runtergedrückt
    Private Sub Device_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Wired to each lamp's MouseDown in InstallDevice, so it runs on press. It selects the
        ' lamp, shows its channel addresses and loads its colour into the faders; the closing
        ' ChangeColor call writes that colour into every lamp still selected.
        Dim i, StartAdress, StopAdress As Integer
        Dim Color(2) As Byte
        Dim tmp As PictureBox
        'Casten zu PictureBox
        tmp = DirectCast(sender, PictureBox)
        Dim CueListAddFlag As Boolean = False
        ' Gives the panel focus so its KeyDown/KeyUp handler keeps CtrlKey current for the next
        ' click.
        PanelDevice.Select()
        ' A lamp is about to be selected, so copy, cut and delete become available in toolbar and
        ' menu.
        ToolBarButtonCopy.Enabled = True
        ToolBarButtonCut.Enabled = True
        ToolBarButtonDelete.Enabled = True
        MenuItemCopy.Enabled = True
        MenuItemCut.Enabled = True
        MenuItemDelete.Enabled = True

        ' Left click without Ctrl clears every other selection; with Ctrl the earlier selection
        ' stays and the clicked lamp is added further down.
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                '**************************************
                '******** Linke Maustaste
                '*************************************

                If ctrlkey = False Then
                    'Bei aktivem ControlKey wird nur das Device getoggled
                    For i = 0 To GlobalVariables.DeviceMatrixHeight * GlobalVariables.DeviceMatrixLength - 1
                        If DeviceArray(i).BorderStyle = BorderStyle.FixedSingle Then
                            DeviceArray(i).BorderStyle = BorderStyle.Fixed3D
                        End If
                    Next
                End If
            ' Right click keeps the current selection and asks for a colour, starting from the
            ' lamp's own.
            Case Windows.Forms.MouseButtons.Right
                '**************************************
                '******** Rechte Maustaste
                '*************************************

                '*** Color Dialog öffnen
                With ColorDialog
                    .FullOpen = True
                    .Color = tmp.BackColor
                    ' On OK only this lamp's BackColor changes here; its bytes are written by
                    ' ChangeColor at the end, which also gives the new colour to every other
                    ' selected lamp. On Cancel nothing is selected or changed.
                    If .ShowDialog() = DialogResult.OK Then
                        GlobalVariables.Valuechanged.Cue = True
                        tmp.BackColor = .Color
                    Else
                        Exit Sub
                    End If
                End With

        End Select
        '***********************************
        '** Device selektieren
        GlobalVariables.DeviceNumber = CInt(tmp.Name)
        DeviceArray(GlobalVariables.DeviceNumber).BorderStyle = BorderStyle.FixedSingle
        'Adressenberechnung
        For i = 0 To GlobalVariables.DeviceNumber
            If Not GlobalVariables.DeviceRGB(i) Then
                StopAdress += 1
                StartAdress = StopAdress
            Else
                StopAdress += 3
                StartAdress = StopAdress - 2
            End If
        Next
        'Ausgabe der Start- und Endadresse im Tool
        LabelAddress.Text = StartAdress.ToString & " / " & StopAdress.ToString

        '**********************************************
        '************* Anzeige und Device hochstellen
        Color(0) = tmp.BackColor.R
        Color(1) = tmp.BackColor.G
        Color(2) = tmp.BackColor.B
        If Not GlobalVariables.Absolute Then
            Color(0) = Color(0) / 2.55
            Color(1) = Color(1) / 2.55
            Color(2) = Color(2) / 2.55
        End If
        ' Mono lamps use only the red channel and the mono fader group; RGB lamps use the three
        ' RGB faders.
        If GlobalVariables.DeviceRGB(GlobalVariables.DeviceNumber) = False Then
            GroupBoxRGB.Enabled = False
            GroupBoxMonochrome.Enabled = True
            ' Passing the colour on to ChangeColor means a Ctrl-click gives the whole selection
            ' the clicked lamp's colour.
            SynchronizeFader(Color(0), Color(0), Color(0), False)
            ChangeColor(Color(0), Color(0), Color(0))
        ElseIf GlobalVariables.DeviceRGB(GlobalVariables.DeviceNumber) = True Then
            GroupBoxRGB.Enabled = True
            GroupBoxMonochrome.Enabled = False
            SynchronizeFader(Color(0), Color(1), Color(2), True)
            ChangeColor(Color(0), Color(1), Color(2))
        End If

    End Sub

    ''' <summary>
    ''' Marks every lamp selected without touching the faders, so the next fader move paints all
    ''' lamps.
    ''' </summary>
    Private Sub ButtonSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSelectAll.Click
        Dim i As Integer
        For i = 0 To GlobalVariables.DeviceMatrixHeight * GlobalVariables.DeviceMatrixLength - 1
            DeviceArray(i).BorderStyle = BorderStyle.FixedSingle
        Next
        PanelCue.Focus()
    End Sub

    Private Sub PanelCue_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelCue.Enter
        SetCopyPaste()
        ' Paste is offered only while Clipboards.Color is set.
        If Clipboards.Color = True Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sets the numeric field and the trackbar of one fader group to values already in the current
    ''' scale (0..255 or percent); with RGB False only Red is used, for the mono pair. A value
    ''' outside a control's Minimum..Maximum makes the assignment throw.
    ''' </summary>
    Private Sub SynchronizeFader(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer, ByVal RGB As Boolean)
        If RGB = True Then
            '***Übergebener Wert ist RGB
            Me.NumericUpDownRed.Value = Red
            Me.NumericUpDownGreen.Value = Green
            Me.NumericUpDownBlue.Value = Blue
            Me.TrackBarRed.Value = Red
            Me.TrackBarGreen.Value = Green
            Me.TrackBarBlue.Value = Blue
        Else
            '***Übergebener Wert ist Monochrom
            Me.NumericUpDownMonochrome.Value = Red
            Me.TrackBarMonochrome.Value = Red
        End If
    End Sub

    ''' <summary>
    ''' Values come in fader scale (0..255, or percent when not Absolute). Every selected lamp
    ''' takes the colour, and its bytes in ActualCue are found by the same walk as ActualizeCue.
    ''' </summary>
    Private Sub ChangeColor(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer)
        ' j is the byte offset into ActualCue.Data and starts at 0.
        Dim i, j As Integer
        ' Back from percent to 0..255; the conversion to Integer rounds, so a round trip can shift
        ' a byte, e.g. 100 becomes 39 % and then 99.
        If Not GlobalVariables.Absolute Then
            Red = Red * 2.55
            Green = Green * 2.55
            Blue = Blue * 2.55
        End If
        ' j advances for every lamp, selected or not, so each lamp keeps its own offset. Example:
        ' mono, RGB, mono puts lamp 0 at 0, lamp 1 at 1..3 and lamp 2 at 4, matching address 5
        ' shown by Device_Click.
        For i = 0 To GlobalVariables.DeviceMatrixHeight * GlobalVariables.DeviceMatrixLength - 1
            If DeviceArray(i).BorderStyle = BorderStyle.FixedSingle Then
                ' Color.FromArgb needs each channel within 0..255.
                DeviceArray(i).BackColor = Color.FromArgb(Red, Green, Blue)
                ' A mono lamp keeps one byte, the red value (its faders send the same value thrice).
                GlobalVariables.ActualCue.Data(j) = Red
                If GlobalVariables.DeviceRGB(i) Then
                    GlobalVariables.ActualCue.Data(j + 1) = Green
                    GlobalVariables.ActualCue.Data(j + 2) = Blue
                End If
            End If
            If GlobalVariables.DeviceRGB(i) Then j += 3 Else j += 1
        Next
        ' Set even when no lamp is selected.
        GlobalVariables.Valuechanged.Cue = True
    End Sub


    ' WENN PROGRAMM GESTARTET WIRD
    Public Sub Change_Settings()
        '******************* Settings
        If GlobalVariables.Absolute = True Then
            ' Applies the Absolute setting to every fader control and reloads the cue display. In
            ' absolute mode only the maxima are raised to 255; the current values are not rescaled
            ' here.
            NumericUpDownRed.Maximum = 255
            NumericUpDownGreen.Maximum = 255
            NumericUpDownBlue.Maximum = 255
            TrackBarRed.Maximum = 255
            TrackBarGreen.Maximum = 255
            TrackBarBlue.Maximum = 255
            NumericUpDownMonochrome.Maximum = 255
            TrackBarMonochrome.Maximum = 255
        Else
            ' Blocks the fader handlers so the rescaled values are not applied to the lamps.
            Absolute_Update = True
            ' Values are divided before the maxima drop to 100, since a Value above Maximum would
            ' throw; e.g. 255 becomes 100.
            TrackBarRed.Value = TrackBarRed.Value / 2.55
            TrackBarGreen.Value = TrackBarGreen.Value / 2.55
            TrackBarBlue.Value = TrackBarBlue.Value / 2.55
            NumericUpDownRed.Value = NumericUpDownRed.Value / 2.55
            NumericUpDownGreen.Value = NumericUpDownGreen.Value / 2.55
            NumericUpDownBlue.Value = NumericUpDownBlue.Value / 2.55
            NumericUpDownRed.Maximum = 100
            NumericUpDownGreen.Maximum = 100
            NumericUpDownBlue.Maximum = 100
            TrackBarRed.Maximum = 100
            TrackBarGreen.Maximum = 100
            TrackBarBlue.Maximum = 100


            TrackBarMonochrome.Value = TrackBarMonochrome.Value / 2.55
            NumericUpDownMonochrome.Value = NumericUpDownMonochrome.Value / 2.55
            NumericUpDownMonochrome.Maximum = 100
            TrackBarMonochrome.Maximum = 100
            Absolute_Update = False
        End If
        ' Reloads lamps and faders from ActualCue in the new scale.
        ActualizeCue()
    End Sub
    ''' <summary>
    ''' Paints every lamp from ActualCue.Data with the same offset walk as ChangeColor, clears all
    ''' selections, selects lamp 0 and loads its colour into the faders. It sets Valuechanged.Cue,
    ''' so a caller loading a stored cue clears the flag afterwards.
    ''' </summary>
    Private Sub ActualizeCue()
        '*************************************************************
        '******** Aktuelle Werte auslesen und neu laden
        Dim i, j As Integer
        Dim DeviceColor() As Byte

        ' Cue numbers are shown 1-based.
        Label4.Text = "Cue: " & (GlobalVariables.CueNumber + 1).ToString
        Me.TextBoxCue.Text = CStr(GlobalVariables.ActualCue.Name)

        For i = 0 To GlobalVariables.DeviceMatrixHeight * GlobalVariables.DeviceMatrixLength - 1
            If GlobalVariables.DeviceRGB(i) Then
                DeviceArray(i).BackColor = Color.FromArgb(GlobalVariables.ActualCue.Data(j), GlobalVariables.ActualCue.Data(j + 1), GlobalVariables.ActualCue.Data(j + 2))
                j = j + 3
            Else
                ' A mono lamp's single byte is shown as a grey of that value.
                DeviceArray(i).BackColor = Color.FromArgb(GlobalVariables.ActualCue.Data(j), GlobalVariables.ActualCue.Data(j), GlobalVariables.ActualCue.Data(j))
                j += 1
            End If
            DeviceArray(i).BorderStyle = BorderStyle.Fixed3D
        Next
        ' Lamp 0 becomes the only selected lamp, matching the faders loaded below.
        GlobalVariables.DeviceNumber = 0
        DeviceArray(0).BorderStyle = BorderStyle.FixedSingle
        ReDim DeviceColor(3)
        DeviceColor(0) = DeviceArray(0).BackColor.R
        DeviceColor(1) = DeviceArray(0).BackColor.G
        DeviceColor(2) = DeviceArray(0).BackColor.B

        ' Same percent conversion as in Device_Click.
        If GlobalVariables.Absolute = False Then
            DeviceColor(0) = DeviceColor(0) / 2.55
            DeviceColor(1) = DeviceColor(1) / 2.55
            DeviceColor(2) = DeviceColor(2) / 2.55
        End If
        GlobalVariables.Valuechanged.Cue = True
        If GlobalVariables.ActualCue.Active = True Then ToolBarButtonCopy.Enabled = True
        If GlobalVariables.DeviceRGB(0) = True Then
            GroupBoxRGB.Enabled = True
            GroupBoxMonochrome.Enabled = False
            ' When the value changes, these assignments run the fader ValueChanged handlers, which
            ' move the trackbars and write lamp 0's colour back through ChangeColor.
            NumericUpDownRed.Value = CInt(DeviceColor(0))
            NumericUpDownGreen.Value = CInt(DeviceColor(1))
            NumericUpDownBlue.Value = CInt(DeviceColor(2))
        Else
            GroupBoxRGB.Enabled = False
            GroupBoxMonochrome.Enabled = True
            NumericUpDownMonochrome.Value = CInt(DeviceColor(0))
        End If
    End Sub
    ''' <summary>
    ''' Creates one black, unselected PictureBox per grid cell, names it with its index, lays it out
    ''' row by row and adds it to PanelDevice and DeviceArray, which must hold DeviceMatrixLength ×
    ''' DeviceMatrixHeight entries.
    ''' </summary>
    Private Function InstallDevice()
        Dim numberarray As Integer = 0
        Dim hoch As Integer = 0
        Dim i As Integer
        Dim tmp As PictureBox
        For i = hoch To GlobalVariables.DeviceMatrixLength * GlobalVariables.DeviceMatrixHeight - 1
            tmp = New PictureBox
            tmp.BackColor = Color.Black
            tmp.BorderStyle = BorderStyle.Fixed3D
            tmp.Name = CStr(numberarray)
            tmp.Height = GlobalVariables.DeviceSize
            tmp.Width = GlobalVariables.DeviceSize
            ' A new PictureBox starts at Left 0, so each column step is DeviceSize + 5; column =
            ' index Mod DeviceMatrixLength, row = index / DeviceMatrixLength rounded down.
            ' Example: DeviceSize 20, length 8, index 10 gives column 2, row 1, so Left 60 and Top
            ' 35.
            tmp.Left = 10 + (tmp.Left + GlobalVariables.DeviceSize + 5) * (numberarray Mod GlobalVariables.DeviceMatrixLength)
            tmp.Top = 10 + (tmp.Height + 5) * CInt(Int(numberarray / GlobalVariables.DeviceMatrixLength))
            numberarray = numberarray + 1
            tmp.Focus()
            PanelDevice.Controls.Add(tmp)
            ' Presses on a lamp go to this handler rather than to PanelDevice's rubber-box
            ' handlers.
            AddHandler tmp.MouseDown, AddressOf Device_Click
            DeviceArray(numberarray - 1) = tmp
        Next
        ' Lamp 0 starts selected; Change_Settings then sets the scale and loads ActualCue into the
        ' grid.
        DeviceArray(0).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Change_Settings()
    End Function

    Private Sub PanelDevice_Keys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PanelDevice.KeyDown, PanelDevice.KeyUp
        ' Records the Ctrl state on every key press and release in the panel; Device_Click reads
        ' it.
        CtrlKey = e.Control
    End Sub

    Private Sub ListViewCue_Keys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewCue.KeyUp, ListViewCue.KeyDown
        ' Arrow keys reuse the click logic on the focused item; this runs on both KeyDown and
        ' KeyUp.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then ListViewCue_Click(Nothing, Nothing)
    End Sub


    '***************************************************
    ' *** Rubberbox
    Private Sub Panel2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelDevice.MouseDown
        ' Only presses on empty panel space arrive here, since presses on a lamp go to that lamp.
        Rubberbox.RubberBoxMouseDown(PanelDevice, e)
    End Sub

    Private Sub Panel2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelDevice.MouseMove
        Rubberbox.RubberBoxMouseMove(PanelDevice, e)
    End Sub

    Private Sub Panel2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelDevice.MouseUp
        ' Rubberbox gets the lamp array so it can select the lamps under the box; the panel is
        ' repainted afterwards.
        Rubberbox.RubberBoxMouseUp(DeviceArray)
        PanelDevice.Refresh()
    End Sub
    Private Sub Form1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' Leaving the form hands over to Rubberbox and repaints the panel.
        Rubberbox.RubberBoxLeave()
        PanelDevice.Refresh()
    End Sub

    ''' <summary>
    ''' The open editor decides what the clicked cue is for: the cue editor loads it (after
    ''' offering to keep the edited cue), the cue-list editor puts it into the selected steps, the
    ''' sequence editor makes it the sequence's cue.
    ''' </summary>
    Private Sub ListViewCue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewCue.Click
        Dim i As Integer
        If ToolBarButtonCue.Pushed Then
            SetCopyPaste()
            ' Unsaved cue changes: Yes keeps them in the cue being edited (also when warnings are
            ' off), No discards, and Cancel stays on the current cue.
            If GlobalVariables.Valuechanged.Cue Then
                If GlobalVariables.Warning Then
                    GlobalVariables.Result = MessageBox.Show(Language.GetString("WarningSaveCue"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                Else
                    GlobalVariables.Result = MsgBoxResult.Yes
                End If

                If GlobalVariables.Result = MsgBoxResult.Yes Then
                    GlobalVariables.ActualCue.Active = True
                    ' Yes copies the edited cue into its CueArray slot and updates the name and
                    ' colour of its list row.
                    GlobalVariables.CueArray(GlobalVariables.CueNumber).Copy(GlobalVariables.ActualCue)
                    Me.ListViewCue.Items(GlobalVariables.CueNumber).SubItems(1).Text = GlobalVariables.ActualCue.Name
                    Me.ListViewCue.Items(GlobalVariables.CueNumber).ForeColor = Color.Black
                ElseIf GlobalVariables.Result = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
            End If

            ' ActualizeCue also sets Label4 and marks the cue changed, so the flag is cleared last.
            GlobalVariables.CueNumber = Me.ListViewCue.FocusedItem.Index
            GlobalVariables.ActualCue.Copy(GlobalVariables.CueArray(GlobalVariables.CueNumber))
            ActualizeCue()
            GlobalVariables.Valuechanged.Cue = False
        ElseIf ToolBarButtonCueList.Pushed Then
            ' Every step from the first to the last selected one, unselected steps in between
            ' included, gets the clicked cue; the row shows the cue 1-based with its name.
            For i = CLStart To CLStop
                GlobalVariables.ActualCuelist(i) = Me.ListViewCue.FocusedItem.Index
                ListViewCueListAdd.Items(i).SubItems(1).Text = Me.ListViewCue.FocusedItem.Index + 1
                ListViewCueListAdd.Items(i).SubItems(2).Text = GlobalVariables.CueArray(Me.ListViewCue.FocusedItem.Index).Name
            Next
            GlobalVariables.Valuechanged.CueList = True
        ElseIf ToolBarButtonSequence.Pushed Then
            ' The sequence keeps the 0-based cue index; the text box shows it 1-based with the
            ' name.
            GlobalVariables.ActualSequence.CueNumber = Me.ListViewCue.FocusedItem.Index
            TextBoxSequenceCue.Text = (GlobalVariables.ActualSequence.CueNumber + 1).ToString + "  " + GlobalVariables.CueArray(GlobalVariables.ActualSequence.CueNumber).Name
            GlobalVariables.Valuechanged.Sequence = True
        End If
    End Sub

    Private Sub ListViewCueList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewCueList.Click
        ' Same keep/discard/cancel flow as for cues, applied to the cue list being edited.
        SetCopyPaste()
        If GlobalVariables.Valuechanged.CueList Then
            If GlobalVariables.Warning Then
                GlobalVariables.Result = MessageBox.Show(Language.GetString("WarningSaveCuelist"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            Else
                GlobalVariables.Result = MsgBoxResult.Yes
            End If

            If GlobalVariables.Result = MsgBoxResult.Yes Then
                ' A failed CheckCuelistValues aborts the switch, so the edited list stays open
                ' with its changes.
                If Converts.CheckCuelistValues() = False Then Exit Sub
                GlobalVariables.ActualCuelist.Active = True
                GlobalVariables.CueListArray(GlobalVariables.CueListNumber).Copy(GlobalVariables.ActualCuelist)
                Me.ListViewCueList.Items(GlobalVariables.CueListNumber).SubItems(1).Text = GlobalVariables.ActualCuelist.Name
                Me.ListViewCueList.Items(GlobalVariables.CueListNumber).ForeColor = Color.Black
            ElseIf GlobalVariables.Result = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        ' Loads the clicked list as a copy; the changed flag is cleared last, after
        ' ActualizeCueList and the label.
        GlobalVariables.CueListNumber = Me.ListViewCueList.FocusedItem.Index
        GlobalVariables.ActualCuelist.Copy(GlobalVariables.CueListArray(GlobalVariables.CueListNumber))
        ActualizeCueList()
        Label4.Text = "Cuelist: " & (GlobalVariables.CueListNumber + 1).ToString
        GlobalVariables.Valuechanged.CueList = False
    End Sub

    Private Sub ListViewCueListAdd_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewCueListAdd.SelectedIndexChanged
        ' Turns the selection in the step list into the range CLStart..CLStop that the time fields
        ' and ListViewCue_Click write to.
        Dim column As ListView.SelectedIndexCollection
        SetCopyPaste()
        column = ListViewCueListAdd.SelectedIndices
        ' The event also fires when the selection is emptied; the previous range is then kept.
        If column.Count = 0 Then Exit Sub
        CLStart = column.Item(0)
        CLStop = column.Item(column.Count - 1)
        ' Only a single step has its times and its cue shown; for a wider range the fields stay as
        ' they are, and the next change writes that one field's value to every step in the range.
        If CLStart = CLStop Then
            Me.NumericUpDownCLFadeMin.Value = GlobalVariables.ActualCuelist.FadeingTime(CLStart).Minutes
            Me.NumericUpDownCLFadeSec.Value = GlobalVariables.ActualCuelist.FadeingTime(CLStart).Seconds
            Me.NumericUpDownCLFadeMs.Value = GlobalVariables.ActualCuelist.FadeingTime(CLStart).Millis
            Me.NumericUpDownCLHoldMin.Value = GlobalVariables.ActualCuelist.HoldingTime(CLStart).Minutes
            Me.NumericUpDownCLHoldSec.Value = GlobalVariables.ActualCuelist.HoldingTime(CLStart).Seconds
            Me.NumericUpDownCLHoldMs.Value = GlobalVariables.ActualCuelist.HoldingTime(CLStart).Millis
            ' ActualCuelist(CLStart) is the step's cue index, which is selected and focused in
            ' ListViewCue.
            Me.ListViewCue.Items(GlobalVariables.ActualCuelist(CLStart)).Selected = True
            Me.ListViewCue.Items(GlobalVariables.ActualCuelist(CLStart)).Focused = True
        End If
    End Sub

    Private Sub ListViewCueListAdd_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewCueListAdd.Enter
        SetCopyPaste()
    End Sub

    ''' <summary>
    ''' Runs on each value or text change; writes the minutes to every step in the range and
    ''' rebuilds column 3 as min:sec:ms from all three fields, e.g. 1, 30 and 500 give "1:30:500".
    ''' The other five time handlers below work the same way for their part.
    ''' </summary>
    Private Sub NumericUpDownCLFadeMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCLFadeMin.TextChanged, NumericUpDownCLFadeMin.ValueChanged
        Dim i As Integer
        For i = CLStart To CLStop
            GlobalVariables.ActualCuelist.FadeingTime(i).Minutes = NumericUpDownCLFadeMin.Value
            ListViewCueListAdd.Items(i).SubItems(3).Text = NumericUpDownCLFadeMin.Value.ToString & ":" & NumericUpDownCLFadeSec.Value.ToString & ":" & NumericUpDownCLFadeMs.Value.ToString
        Next
        GlobalVariables.Valuechanged.CueList = True

    End Sub

    ''' <summary>
    ''' Same as the minutes handler, for the seconds of the fade time.
    ''' </summary>
    Private Sub NumericUpDownCLFadeSec_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCLFadeSec.TextChanged, NumericUpDownCLFadeSec.ValueChanged
        Dim i As Integer
        For i = CLStart To CLStop
            GlobalVariables.ActualCuelist.FadeingTime(i).Seconds = NumericUpDownCLFadeSec.Value
            ListViewCueListAdd.Items(i).SubItems(3).Text = NumericUpDownCLFadeMin.Value.ToString & ":" & NumericUpDownCLFadeSec.Value.ToString & ":" & NumericUpDownCLFadeMs.Value.ToString
        Next
        GlobalVariables.Valuechanged.CueList = True
    End Sub

    Private Sub NumericUpDownCLFadeMs_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCLFadeMs.TextChanged, NumericUpDownCLFadeMs.ValueChanged
        Dim i As Integer
        For i = CLStart To CLStop
            GlobalVariables.ActualCuelist.FadeingTime(i).Millis = NumericUpDownCLFadeMs.Value
            ListViewCueListAdd.Items(i).SubItems(3).Text = NumericUpDownCLFadeMin.Value.ToString & ":" & NumericUpDownCLFadeSec.Value.ToString & ":" & NumericUpDownCLFadeMs.Value.ToString
        Next
        GlobalVariables.Valuechanged.CueList = True
    End Sub

    ''' <summary>
    ''' Holding times go to column 4, built from the three hold fields.
    ''' </summary>
    Private Sub NumericUpDownCLHoldMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCLHoldMin.TextChanged, NumericUpDownCLHoldMin.ValueChanged
        Dim i As Integer
        For i = CLStart To CLStop
            GlobalVariables.ActualCuelist.HoldingTime(i).Minutes = NumericUpDownCLHoldMin.Value
            ListViewCueListAdd.Items(i).SubItems(4).Text = NumericUpDownCLHoldMin.Value.ToString & ":" & NumericUpDownCLHoldSec.Value.ToString & ":" & NumericUpDownCLHoldMs.Value.ToString
        Next
        GlobalVariables.Valuechanged.CueList = True
    End Sub

    Private Sub NumericUpDownCLHoldSec_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCLHoldSec.TextChanged, NumericUpDownCLHoldSec.ValueChanged
        Dim i As Integer
        For i = CLStart To CLStop
            GlobalVariables.ActualCuelist.HoldingTime(i).Seconds = NumericUpDownCLHoldSec.Value
            ListViewCueListAdd.Items(i).SubItems(4).Text = NumericUpDownCLHoldMin.Value.ToString & ":" & NumericUpDownCLHoldSec.Value.ToString & ":" & NumericUpDownCLHoldMs.Value.ToString
        Next
        GlobalVariables.Valuechanged.CueList = True
    End Sub

    Private Sub NumericUpDownCLHoldMs_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCLHoldMs.TextChanged, NumericUpDownCLHoldMs.ValueChanged
        Dim i As Integer
        For i = CLStart To CLStop
            GlobalVariables.ActualCuelist.HoldingTime(i).Millis = NumericUpDownCLHoldMs.Value
            ListViewCueListAdd.Items(i).SubItems(4).Text = NumericUpDownCLHoldMin.Value.ToString & ":" & NumericUpDownCLHoldSec.Value.ToString & ":" & NumericUpDownCLHoldMs.Value.ToString
        Next
        GlobalVariables.Valuechanged.CueList = True
    End Sub

    Private Sub NumericUpDownSteps_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownSteps.TextChanged, NumericUpDownSteps.ValueChanged
        Dim i As Integer
        ' Steps beyond the count are greyed in the list. Example: going from 4 to 6 turns rows 4
        ' and 5 (0-based) black; going back to 4 turns them light grey.
        If NumericUpDownSteps.Value > GlobalVariables.ActualCuelist.Steps Then
            For i = GlobalVariables.ActualCuelist.Steps + 1 To NumericUpDownSteps.Value
                ListViewCueListAdd.Items(i - 1).ForeColor = System.Drawing.Color.Black
            Next
        ElseIf NumericUpDownSteps.Value < GlobalVariables.ActualCuelist.Steps Then
            For i = NumericUpDownSteps.Value To GlobalVariables.ActualCuelist.Steps - 1
                ListViewCueListAdd.Items(i).ForeColor = System.Drawing.Color.LightGray
            Next
        End If
        ' Steps is stored only after the comparison, which needs the old count.
        GlobalVariables.ActualCuelist.Steps = NumericUpDownSteps.Value
        GlobalVariables.Valuechanged.CueList = True
    End Sub

    Private Sub CheckBoxCLSingle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxCLSingle.CheckedChanged
        GlobalVariables.ActualCuelist.SingleFlag = CheckBoxCLSingle.Checked
        ' The black option can only be set while the single option is checked.
        CheckBoxCLBlack.Enabled = CheckBoxCLSingle.Checked
        GlobalVariables.Valuechanged.CueList = True
    End Sub

    Private Sub CheckBoxCLBlack_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxCLBlack.CheckedChanged
        GlobalVariables.ActualCuelist.BlackFlag = CheckBoxCLBlack.Checked
        GlobalVariables.Valuechanged.CueList = True
    End Sub

    Private Sub TextBoxCueList_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCueList.TextChanged
        ' Each keystroke renames the edited list and marks it changed.
        GlobalVariables.ActualCuelist.Name = Me.TextBoxCueList.Text
        GlobalVariables.Valuechanged.CueList = True
    End Sub

    Private Sub GroupBoxCLFading_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxCLFading.Validating
        ' CheckTime decides; its last argument is True for the fade group and False for the hold
        ' group. Cancelling Validating keeps the focus in the group until the time passes.
        If Converts.CheckTime(NumericUpDownCLFadeMin.Value, NumericUpDownCLFadeSec.Value, NumericUpDownCLFadeMs.Value, True) = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub GroupBoxCLHolding_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GroupBoxCLHolding.Validating
        If Converts.CheckTime(NumericUpDownCLHoldMin.Value, NumericUpDownCLHoldSec.Value, NumericUpDownCLHoldMs.Value, False) = False Then
            e.Cancel = True
        End If
    End Sub

End Class
