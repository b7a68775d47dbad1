' Runs the lamp grid and colour editor of the main form. Lamps are PictureBoxes in DeviceArray,
' laid out on a grid whose pitch follows GlobalVariables.DeviceSize, and the three zoom handlers
' rebuild that layout and the simulation size. A lamp's BorderStyle records whether it is
' selected: FixedSingle means selected and Fixed3D means not. Faders and up-down fields feed
' SynchronizeFader and ChangeColor, which paint the selected lamps and write their levels into
' GlobalVariables.ActualCue, using three channels per RGB lamp and one per monochrome lamp.
' ActualizeCue works the other way and paints every lamp from ActualCue; Change_Settings rescales
' the controls between 0–255 and percent before it calls ActualizeCue.
Imports System.Resources
Imports CustomDialogs
Imports System.IO
Imports System.Reflection
Imports System.Threading

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    Friend Sub MenuItemZoomIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles MenuItemZoomIn.Click
        ' Each zoom step changes the lamp size by 5 pixels; the enable checks at the end keep the
        ' size between 10 and 95.
        GlobalVariables.DeviceSize += 5

        ' Layout is suspended so that moving and resizing every lamp causes only one relayout of
        ' the panel.
        PanelDevice.SuspendLayout()

        DeviceArray(0).Height = GlobalVariables.DeviceSize
        DeviceArray(0).Width = GlobalVariables.DeviceSize

        For i As Integer = 0 To GlobalVariables.DeviceMatrixHeight * GlobalVariables.DeviceMatrixLength - 1
            ' The loop resets DeviceArray(0).Left to 10 when i is 0, so the column pitch is
            ' DeviceSize + 5, the same as the row pitch. With size 30 and 5 columns, lamp 7 lands
            ' in column 2, row 1: Left 10+35*2=80, Top 10+35*1=45.
            DeviceArray(i).Left = 10 + ((DeviceArray(0).Left + GlobalVariables.DeviceSize - 5) * (i Mod GlobalVariables.DeviceMatrixLength))
            ' Int floors the quotient, so this is the row index. CInt only converts it back to
            ' Integer.
            DeviceArray(i).Top = 10 + ((DeviceArray(0).Height + 5) * CInt(Int(i / (GlobalVariables.DeviceMatrixLength))))
            DeviceArray(i).Width = GlobalVariables.DeviceSize
            DeviceArray(i).Height = GlobalVariables.DeviceSize
        Next

        PanelDevice.ResumeLayout()

        ' Zoom-in stops once the next step would reach 100, so the largest size is 95.
        If GlobalVariables.DeviceSize + 5 >= 100 Then
            MenuItemZoomIn.Enabled = False
            ToolBarButtonPlus.Enabled = False
        Else
            ' Any zoom-in step that leaves room for another step means a smaller size is again
            ' reachable, so zoom-out is re-enabled.
            MenuItemZoomOut.Enabled = True
            ToolBarButtonMinus.Enabled = True
        End If
        ' The simulation area scales with the lamp pitch. At size 25 with 10 columns the width is
        ' 30*10+42=342.
        GlobalVariables.SimulationWidth = ((GlobalVariables.DeviceSize + 5) * _
                    GlobalVariables.DeviceMatrixLength) + 42
        GlobalVariables.SimulationHeight = ((GlobalVariables.DeviceSize + 5) * _
                    GlobalVariables.DeviceMatrixHeight) + 126

    End Sub


    Private Sub MenuItemNormalSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles MenuItemNormalSize.Click
        ' 25 is the normal lamp size. Every zoom control is re-enabled because 25 lies well inside
        ' the 10–95 range.
        GlobalVariables.DeviceSize = 25
        PanelDevice.SuspendLayout()

        DeviceArray(0).Height = GlobalVariables.DeviceSize
        DeviceArray(0).Width = GlobalVariables.DeviceSize


        For i As Integer = 0 To GlobalVariables.DeviceMatrixHeight * GlobalVariables.DeviceMatrixLength - 1
            DeviceArray(i).Width = GlobalVariables.DeviceSize
            DeviceArray(i).Height = GlobalVariables.DeviceSize
            ' This uses the same placement formula as the zoom handlers, so the grid pitch here is
            ' 30 pixels.
            DeviceArray(i).Left = 10 + ((DeviceArray(0).Left + GlobalVariables.DeviceSize - 5) * (i Mod GlobalVariables.DeviceMatrixLength))
            DeviceArray(i).Top = 10 + ((DeviceArray(0).Height + 5) * CInt(Int(i / (GlobalVariables.DeviceMatrixLength))))
        Next
        PanelDevice.ResumeLayout()
        MenuItemZoomOut.Enabled = True
        MenuItemZoomIn.Enabled = True
        ToolBarButtonPlus.Enabled = True
        ToolBarButtonMinus.Enabled = True
        GlobalVariables.SimulationWidth = ((GlobalVariables.DeviceSize + 5) * _
            GlobalVariables.DeviceMatrixLength) + 42
        GlobalVariables.SimulationHeight = ((GlobalVariables.DeviceSize + 5) * _
            GlobalVariables.DeviceMatrixHeight) + 126
    End Sub


    Friend Sub MenuItemZoomOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles MenuItemZoomOut.Click
        ' The zoom-out control is disabled before the size could drop below 10, so this
        ' subtraction never goes under 10 through the UI.
        GlobalVariables.DeviceSize -= 5

        PanelDevice.SuspendLayout()

        DeviceArray(0).Height = GlobalVariables.DeviceSize
        DeviceArray(0).Width = GlobalVariables.DeviceSize

        For i As Integer = 0 To (GlobalVariables.DeviceMatrixHeight * GlobalVariables.DeviceMatrixLength) - 1
            DeviceArray(i).Width = GlobalVariables.DeviceSize
            DeviceArray(i).Height = GlobalVariables.DeviceSize
            DeviceArray(i).Left = 10 + ((DeviceArray(0).Left + GlobalVariables.DeviceSize - 5) * (i Mod GlobalVariables.DeviceMatrixLength))
            DeviceArray(i).Top = 10 + ((DeviceArray(0).Height + 5) * CInt(Int(i / (GlobalVariables.DeviceMatrixLength))))
        Next

        PanelDevice.ResumeLayout()


        ' The button is disabled at size 10, because one more step would give 5. For example,
        ' going from 15 to 10 gives 10-5=5, and 5<=5 disables it.
        If GlobalVariables.DeviceSize - 5 <= 5 Then
            MenuItemZoomOut.Enabled = False
            ToolBarButtonMinus.Enabled = False
        Else
            ' Leaving the largest size re-enables zoom-in.
            MenuItemZoomIn.Enabled = True
            ToolBarButtonPlus.Enabled = True
        End If
        GlobalVariables.SimulationWidth = ((GlobalVariables.DeviceSize + 5) * _
            GlobalVariables.DeviceMatrixLength) + 42
        GlobalVariables.SimulationHeight = ((GlobalVariables.DeviceSize + 5) * _
            GlobalVariables.DeviceMatrixHeight) + 126
    End Sub

    Private Sub MenuItemInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles MenuItemInfo.Click
        ' The whole text comes from the Language resources, so a new line here needs a matching
        ' resource key.
        MessageBox.Show(Language.GetString("Info") & vbNewLine & vbNewLine & _
                        Language.GetString("FirmName") & vbNewLine & _
                        Language.GetString("Address") & vbNewLine & _
                        Language.GetString("Home") & vbNewLine & vbNewLine & _
                        Language.GetString("Phone") & vbNewLine & _
                        Language.GetString("Fax") & vbNewLine & vbNewLine & _
                        Language.GetString("E-Mail") & vbNewLine & _
                        Language.GetString("Internet"), _
                        Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Information, _
                        MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub MenuItemShowHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles MenuItemShowHelp.Click
        Try
            ' The help PDF is looked up in a Help folder next to the executing assembly, not in
            ' the working directory.
            Dim di As New FileInfo(System.Reflection.Assembly.GetExecutingAssembly().Location)
            Help.ShowHelp(Me, di.DirectoryName & "\Help\help.pdf")
        Catch
            MessageBox.Show(Language.GetString("NoHelp"), Language.GetString("Titel"), MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuItemInternet_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles MenuItemInternet.Click
        ' Help.ShowHelp is passed a URL here, so it is opened with the system handler rather than
        ' as a local help file.
        Help.ShowHelp(Me, "http://www.manufacturer.example")
    End Sub

    Private Sub ToolBar_ButtonClick(ByVal sender As System.Object, _
                            ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) _
            Handles ToolBar.ButtonClick
        ' Each toolbar button is matched by reference and sent to its menu handler with Nothing as
        ' sender and e. A button not listed here does nothing.
        If e.Button Is ToolBarButtonNew Then
            MenuItemNew_Click(Nothing, Nothing)
        ElseIf e.Button Is ToolBarButtonOpen Then
            MenuItemOpenFile_Click(Nothing, Nothing)
        ElseIf e.Button Is ToolBarButtonSave Then
            MenuItemSave_Click(Nothing, Nothing)
        ElseIf e.Button Is ToolBarButtonCut Then
            MenuItemCut_Click(Nothing, Nothing)
        ElseIf e.Button Is ToolBarButtonCopy Then
            MenuItemCopy_Click(Nothing, Nothing)
        ElseIf e.Button Is ToolBarButtonPaste Then
            MenuItemPaste_Click(Nothing, Nothing)
        ElseIf e.Button Is ToolBarButtonDelete Then
            MenuItemDelete_Click(Nothing, Nothing)
        ElseIf e.Button Is ToolBarButtonCue Then
            MenuItemCue_Click(Nothing, Nothing)
        ElseIf e.Button Is ToolBarButtonCueList Then
            MenuItemCuelist_Click(Nothing, Nothing)
        ElseIf e.Button Is ToolBarButtonSequence Then
            MenuItemSequence_Click(Nothing, Nothing)
        ElseIf e.Button Is ToolBarButtonSuperCue Then
            MenuItemSupercue_Click(Nothing, Nothing)
        ElseIf e.Button Is ToolBarButtonPlus Then
            MenuItemZoomIn_Click(Nothing, Nothing)
        ElseIf e.Button Is ToolBarButtonMinus Then
            MenuItemZoomOut_Click(Nothing, Nothing)
        ElseIf e.Button Is ToolBarButtonSimulation Then
            MenuItemSimulation_Click(Nothing, Nothing)
        End If
    End Sub


    Private Sub ButtonControl_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub TextBoxCue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles TextBoxCue.TextChanged
        ' ActualizeCue assigns this text box too, so loading a cue also runs this handler and
        ' marks the cue as changed.
        GlobalVariables.ActualCue.Name = TextBoxCue.Text
        GlobalVariables.Valuechanged.Cue = True
    End Sub

    Private Sub TrackBars_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles TrackBarRed.Scroll, TrackBarGreen.Scroll, TrackBarBlue.Scroll

        ' Setting the up-down values raises their ValueChanged handlers, which run this sync and
        ' ChangeColor again from the up-down values. Setting a TrackBar's Value in code does not
        ' raise Scroll, so the chain stops there.
        SynchronizeFader(TrackBarRed.Value, TrackBarGreen.Value, TrackBarBlue.Value, True)
        ChangeColor(TrackBarRed.Value, TrackBarGreen.Value, TrackBarBlue.Value)
    End Sub

    Private Sub TrackBarMonochrome_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles TrackBarMonochrome.Scroll
        ' One fader value drives all three channels. False makes SynchronizeFader touch only the
        ' monochrome controls.
        SynchronizeFader(TrackBarMonochrome.Value, TrackBarMonochrome.Value, TrackBarMonochrome.Value, False)
        ChangeColor(TrackBarMonochrome.Value, TrackBarMonochrome.Value, TrackBarMonochrome.Value)
    End Sub

    ''' <summary>
    ''' This is bound to TextChanged, so it also runs while a value is typed, and to ValueChanged,
    ''' which brings the typed value once the control validates. It reads all three
    ''' controls, whichever one fired.
    ''' </summary>
    Private Sub NumericUpDownRed_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles NumericUpDownRed.TextChanged, NumericUpDownGreen.TextChanged, _
            NumericUpDownBlue.TextChanged, NumericUpDownRed.ValueChanged, _
            NumericUpDownGreen.ValueChanged, NumericUpDownBlue.ValueChanged
        ' Absolute_Update is True only while Change_Settings rescales the controls. Skipping here
        ' stops those in-between values from being written into the cue.
        If Absolute_Update = True Then Exit Sub
        SynchronizeFader(NumericUpDownRed.Value, NumericUpDownGreen.Value, _
                         NumericUpDownBlue.Value, True)
        ChangeColor(NumericUpDownRed.Value, NumericUpDownGreen.Value, NumericUpDownBlue.Value)
    End Sub

    Private Sub NumericUpDownMonochrome_ValueChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs) _
            Handles NumericUpDownMonochrome.TextChanged, NumericUpDownMonochrome.ValueChanged
        If Absolute_Update = True Then Exit Sub
        SynchronizeFader(NumericUpDownMonochrome.Value, NumericUpDownMonochrome.Value, _
                         NumericUpDownMonochrome.Value, False)
        ChangeColor(NumericUpDownMonochrome.Value, NumericUpDownMonochrome.Value, _
                         NumericUpDownMonochrome.Value)
    End Sub

    ''' <summary>
    ''' Under Mono, reading Value in the TextChanged handlers leaves the last keystroke unparsed when
    ''' the field is left without Enter; the typed number is set here, so ValueChanged brings it.
    ''' </summary>
    Private Sub NumericUpDown_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles NumericUpDownRed.Leave, NumericUpDownGreen.Leave, NumericUpDownBlue.Leave, _
            NumericUpDownMonochrome.Leave, NumericUpDownCLFadeMin.Leave, NumericUpDownCLFadeSec.Leave, _
            NumericUpDownCLFadeMs.Leave, NumericUpDownCLHoldMin.Leave, NumericUpDownCLHoldSec.Leave, _
            NumericUpDownCLHoldMs.Leave, NumericUpDownSteps.Leave, NumericUpDownSCSteps.Leave
        Dim field As NumericUpDown = DirectCast(sender, NumericUpDown)
        Dim number As Decimal
        ' Only a parsable value that differs from Value is assigned, so an unchanged field raises
        ' no ValueChanged. The clamp keeps the setter from throwing: with Maximum 100, a typed 300
        ' becomes 100.
        If Decimal.TryParse(field.Text, number) AndAlso number <> field.Value Then
            field.Value = Math.Min(Math.Max(number, field.Minimum), field.Maximum)
        End If
    End Sub

    Private Sub Device_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim pbDevice As PictureBox
        Dim DeviceRGB(2) As Byte
        ' Device_Click is wired to MouseDown of lamp PictureBoxes only, in InstallDevice, so this
        ' cast holds.
        pbDevice = CType(sender, PictureBox)
        Dim MultiSelection As Boolean = False
        ' Giving the panel focus sends later Ctrl key events to PanelDevice_Keys, which keeps
        ' CtrlKey current.
        PanelDevice.Select()
        ToolBarButtonCopy.Enabled = True
        ToolBarButtonCut.Enabled = True
        ToolBarButtonDelete.Enabled = True
        MenuItemCopy.Enabled = True
        MenuItemCut.Enabled = True
        MenuItemDelete.Enabled = True
        Select Case e.Button
            Case MouseButtons.Left
                ' A plain left click clears the existing selection. With Ctrl held, the other
                ' selected lamps stay selected, so the click adds to the selection.
                If CtrlKey = False Then
                    For k As Integer = 0 To GlobalVariables.DeviceMatrixHeight * GlobalVariables.DeviceMatrixLength - 1
                        If DeviceArray(k).BorderStyle = BorderStyle.FixedSingle Then
                            DeviceArray(k).BorderStyle = BorderStyle.Fixed3D
                        End If
                    Next
                End If
            ' A right click keeps the current selection. The colour chosen here is read back below
            ' and passed to ChangeColor, so it goes to every selected lamp.
            Case MouseButtons.Right
                With Me.ColorDialog
                    .FullOpen = True
                    .Color = pbDevice.BackColor
                    If .ShowDialog() <> DialogResult.OK Then
                        ' Cancelling the dialog leaves the selection and the cue untouched.
                        Exit Sub
                    End If
                    GlobalVariables.Valuechanged.Cue = True
                    pbDevice.BackColor = .Color
                End With
        End Select

        ' InstallDevice names each lamp with its array index, so the name converts straight back
        ' to the index.
        GlobalVariables.DeviceNumber = CInt(pbDevice.Name)
        DeviceArray(GlobalVariables.DeviceNumber).BorderStyle = BorderStyle.FixedSingle
        Dim j As Integer = 0
        Dim i As Integer = 0
        Dim i2 As Integer = 0
        ' This walks the lamps up to the clicked one, counting 3 channels per RGB lamp and 1 per
        ' monochrome lamp. i ends as the clicked lamp's last 1-based channel and i2 as its first.
        ' With lamps RGB, mono, RGB, clicking lamp 2 gives "5 / 7".
        For j = 0 To GlobalVariables.DeviceNumber
            If GlobalVariables.DeviceRGB(j) = False Then
                i += 1
                i2 = i
            Else
                i += 3
                i2 = i - 2
            End If
        Next
        LabelAddress.Text = (i2).ToString & " / " & (i).ToString
        DeviceRGB(0) = pbDevice.BackColor.R
        DeviceRGB(1) = pbDevice.BackColor.G
        DeviceRGB(2) = pbDevice.BackColor.B
        If GlobalVariables.Absolute = False Then
            ' In percent mode each byte is scaled down and rounded back into a Byte. For example,
            ' 200 becomes 78, and ChangeColor then writes 78*2.55, rounded to 199.
            DeviceRGB(0) /= 2.55
            DeviceRGB(1) /= 2.55
            DeviceRGB(2) /= 2.55
        End If

        ' A monochrome lamp shows its level through the red channel alone, so only that value is
        ' passed on.
        If GlobalVariables.DeviceRGB(GlobalVariables.DeviceNumber) = False Then
            GroupBoxRGB.Enabled = False
            GroupBoxMonochrome.Enabled = True
            SynchronizeFader(DeviceRGB(0), DeviceRGB(0), DeviceRGB(0), False)
            ChangeColor(DeviceRGB(0), DeviceRGB(0), DeviceRGB(0))
        ElseIf GlobalVariables.DeviceRGB(GlobalVariables.DeviceNumber) = True Then
            GroupBoxRGB.Enabled = True
            GroupBoxMonochrome.Enabled = False
            SynchronizeFader(DeviceRGB(0), DeviceRGB(1), DeviceRGB(2), True)
            ChangeColor(DeviceRGB(0), DeviceRGB(1), DeviceRGB(2))
        End If
    End Sub

    Private Sub ButtonSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles ButtonSelectAll.Click
        For i As Integer = 0 To GlobalVariables.DeviceMatrixHeight * GlobalVariables.DeviceMatrixLength - 1
            ' Marking every lamp FixedSingle selects the whole grid, so the next ChangeColor
            ' paints all of them.
            DeviceArray(i).BorderStyle = BorderStyle.FixedSingle
        Next
        ' Focus moves to PanelCue, whose Enter handler updates the copy/paste state.
        PanelCue.Focus()
    End Sub

    Private Sub PanelCue_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles PanelCue.Enter
        SetCopyPaste()
        ' Paste is only switched on here and never off; a colour on the clipboard enables it.
        If Clipboards.Color = True Then
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The values must fit the controls' current Maximum, which is 100 in percent mode and 255
    ''' otherwise, because both the NumericUpDown and TrackBar Value setters throw when given a
    ''' value out of range.
    ''' </summary>
    Private Sub SynchronizeFader(ByVal Red As Integer, ByVal Green As Integer, _
                                 ByVal Blue As Integer, ByVal RGB As Boolean)
        If RGB Then
            NumericUpDownRed.Value = Red
            NumericUpDownGreen.Value = Green
            NumericUpDownBlue.Value = Blue

            TrackBarRed.Value = Red
            TrackBarGreen.Value = Green
            TrackBarBlue.Value = Blue
        Else
            NumericUpDownMonochrome.Value = Red
            TrackBarMonochrome.Value = Red
        End If

    End Sub

    ''' <summary>
    ''' Values come in fader scale: 0 to 255 in absolute mode, otherwise percent. Every selected
    ''' lamp takes the colour, and its channels in ActualCue take the bytes.
    ''' </summary>
    Friend Sub ChangeColor(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer)
        If GlobalVariables.Absolute = False Then
            ' Percent is mapped to bytes with banker's rounding. For example, 50 becomes
            ' CInt(127.5)=128, and 100 becomes 255.
            Red = CInt(Red * 2.55)
            Green = CInt(Green * 2.55)
            Blue = CInt(Blue * 2.55)
        End If
        Dim i As Integer = 0
        ' Same channel walk as ActualizeCue: three channels for an RGB lamp, one for a monochrome
        ' lamp.
        For j As Integer = 0 To GlobalVariables.DeviceMatrixHeight * GlobalVariables.DeviceMatrixLength - 1
            ' Only selected lamps are painted and written, but i still advances for every lamp so
            ' that each lamp's channel offset in ActualCue stays correct.
            If DeviceArray(j).BorderStyle = BorderStyle.FixedSingle Then
                DeviceArray(j).BackColor = Color.FromArgb(Red, Green, Blue)
                ' A monochrome lamp stores only Red, which is why the monochrome path passes one
                ' value as all three channels.
                GlobalVariables.ActualCue(i) = Red
                If GlobalVariables.DeviceRGB(j) = True Then
                    GlobalVariables.ActualCue(i + 1) = Green
                    GlobalVariables.ActualCue(i + 2) = Blue
                End If
            End If
            If GlobalVariables.DeviceRGB(j) = True Then
                i += 3
            Else
                i += 1
            End If
        Next
        GlobalVariables.Valuechanged.Cue = True
    End Sub


    Public Sub Change_Settings()
        ' In absolute mode only the maxima are raised and the values are not rescaled.
        ' ActualizeCue below reloads the controls from the cue bytes in any case.
        If GlobalVariables.Absolute = True Then
            NumericUpDownRed.Maximum = 255
            NumericUpDownGreen.Maximum = 255
            NumericUpDownBlue.Maximum = 255
            TrackBarRed.Maximum = 255
            TrackBarGreen.Maximum = 255
            TrackBarBlue.Maximum = 255

            NumericUpDownMonochrome.Maximum = 255
            TrackBarMonochrome.Maximum = 255
        Else
            ' The values are divided before the maxima drop to 100, so a full 255 ends at 100
            ' instead of being clamped. Absolute_Update stops the up-down handlers from writing
            ' these intermediate values into the cue.
            Absolute_Update = True
            TrackBarRed.Value /= 2.55
            TrackBarGreen.Value /= 2.55
            TrackBarBlue.Value /= 2.55
            NumericUpDownRed.Value /= 2.55
            NumericUpDownGreen.Value /= 2.55
            NumericUpDownBlue.Value /= 2.55

            NumericUpDownRed.Maximum = 100
            NumericUpDownGreen.Maximum = 100
            NumericUpDownBlue.Maximum = 100
            TrackBarRed.Maximum = 100
            TrackBarGreen.Maximum = 100
            TrackBarBlue.Maximum = 100

            TrackBarMonochrome.Value /= 2.55
            NumericUpDownMonochrome.Value /= 2.55

            NumericUpDownMonochrome.Maximum = 100
            TrackBarMonochrome.Maximum = 100
            Absolute_Update = False
        End If
        ' After the scale change the lamps and controls are reloaded from the cue in the new
        ' scale.
        ActualizeCue()
    End Sub


    Private Sub ActualizeCue()
        ' CueNumber counts from zero, but the label shows it counting from one.
        Label4.Text = "Cue: " & (GlobalVariables.CueNumber + 1).ToString
        TextBoxCue.Text = CType(GlobalVariables.ActualCue.Name, String)
        Dim i As Integer = 0
        ' Every lamp is repainted from the cue bytes with the same channel walk as ChangeColor,
        ' and the selection is cleared in the same pass.
        For j As Integer = 0 To GlobalVariables.DeviceMatrixHeight * GlobalVariables.DeviceMatrixLength - 1
            If GlobalVariables.DeviceRGB(j) = True Then
                DeviceArray(j).BackColor = Color.FromArgb( _
                CType(GlobalVariables.ActualCue(i), Integer), _
                CType(GlobalVariables.ActualCue(i + 1), Integer), _
                CType(GlobalVariables.ActualCue(i + 2), Integer))
                i += 3
            Else
                ' A monochrome lamp is drawn as grey, with its one channel used for R, G and B.
                DeviceArray(j).BackColor = Color.FromArgb( _
                CType(GlobalVariables.ActualCue(i), Integer), _
                CType(GlobalVariables.ActualCue(i), Integer), _
                CType(GlobalVariables.ActualCue(i), Integer))
                i += 1
            End If
            DeviceArray(j).BorderStyle = BorderStyle.Fixed3D
        Next
        GlobalVariables.DeviceNumber = 0
        ' After a cue loads, lamp 0 alone is selected and its level fills the editor controls.
        DeviceArray(0).BorderStyle = BorderStyle.FixedSingle
        Dim DeviceRGB(3) As Byte
        DeviceRGB(0) = DeviceArray(0).BackColor.R
        DeviceRGB(1) = DeviceArray(0).BackColor.G
        DeviceRGB(2) = DeviceArray(0).BackColor.B
        If GlobalVariables.Absolute = False Then
            ' Byte = Byte / 2.55 rounds the quotient back into a Byte, so 255 gives 100.
            DeviceRGB(0) = DeviceRGB(0) / 2.55
            DeviceRGB(1) = DeviceRGB(1) / 2.55
            DeviceRGB(2) = DeviceRGB(2) / 2.55
        End If
        GlobalVariables.Valuechanged.Cue = True
        If GlobalVariables.ActualCue.Active = True Then
			' Copy is only switched on here, and only for an active cue.
			ToolBarButtonCopy.Enabled = True
		End If


        ' Setting the up-down values raises their ValueChanged handlers, which sync the trackbars
        ' and re-apply the colour to the selected lamp 0.
        If GlobalVariables.DeviceRGB(0) = True Then
            GroupBoxRGB.Enabled = True
            GroupBoxMonochrome.Enabled = False
            NumericUpDownRed.Value = DeviceRGB(0)
            NumericUpDownGreen.Value = DeviceRGB(1)
            NumericUpDownBlue.Value = DeviceRGB(2)

        Else
            GroupBoxRGB.Enabled = False
            GroupBoxMonochrome.Enabled = True
            NumericUpDownMonochrome.Value = DeviceRGB(0)

        End If
    End Sub

    Private Function InstallDevice()
        Dim Counter As Int32 = 0
        ' One lamp is made per grid cell, so DeviceArray must already hold at least
        ' DeviceMatrixLength * DeviceMatrixHeight entries.
        For j As Integer = 0 To GlobalVariables.DeviceMatrixLength * GlobalVariables.DeviceMatrixHeight - 1
            Dim NewDevice As New PictureBox
            NewDevice.BackColor = Color.Black
            NewDevice.BorderStyle = BorderStyle.Fixed3D
            NewDevice.Name = CStr(Counter)
            NewDevice.Height = GlobalVariables.DeviceSize
            NewDevice.Width = GlobalVariables.DeviceSize
            ' NewDevice.Left is still 0 at this point, so the column pitch is DeviceSize + 5,
            ' matching the zoom handlers.
            NewDevice.Left = 10 + (NewDevice.Left + GlobalVariables.DeviceSize + 5) * (Counter Mod GlobalVariables.DeviceMatrixLength)
            NewDevice.Top = 10 + (NewDevice.Height + 5) * CInt(Int(Counter / GlobalVariables.DeviceMatrixLength))

            Counter += 1
            NewDevice.Focus()
            Me.PanelDevice.Controls.Add(NewDevice)
            ' The lamp's own MouseDown goes to Device_Click; a click on a lamp goes to that
            ' control, not to PanelDevice's rubber-box handlers.
            AddHandler NewDevice.MouseDown, AddressOf Device_Click

            DeviceArray(Counter - 1) = NewDevice
        Next
        DeviceArray(0).BorderStyle = BorderStyle.FixedSingle
        ' Change_Settings ends in ActualizeCue, so the new black lamps are then repainted from the
        ' current cue.
        Change_Settings()
    End Function


    Private Sub PanelDevice_Keys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles PanelDevice.KeyDown, PanelDevice.KeyUp
        ' Both KeyDown and KeyUp set CtrlKey, so it follows Ctrl being pressed and released while
        ' the panel has focus.
        CtrlKey = e.Control
    End Sub

    Private Sub ListViewCue_Keys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles ListViewCue.KeyDown, ListViewCue.KeyUp
        ' Both KeyDown and KeyUp reach this handler, so ListViewCue_Click runs twice for each
        ' arrow press.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            ListViewCue_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub CheckBoxCueOnline_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles CheckBoxCueOnline.CheckedChanged
        If CheckBoxCueOnline.Checked = True Then
            ' The box's text names the action that the next click will take, not the current
            ' state.
            CheckBoxCueOnline.Text = "Offline"
            ' Download and control menus stay disabled while the link is open.
            DownloadMenu.Enabled = False
            MenuItemControl.Enabled = False
            DLThread.ConnectVario_Sequencer()
            ' TimerDMX runs only while online: a failed connect has unticked the box already
            ' (ErrorOccured).
            If CheckBoxCueOnline.Checked = True Then
                TimerDMX.Enabled = True
                TimerDMX.Start()
            End If
        Else
            CheckBoxCueOnline.Text = "Online"
            DownloadMenu.Enabled = True
            MenuItemControl.Enabled = True
            ' Closing the link and stopping the timer happen together, so the timer never sends
            ' over a closed link.
            DLThread.Close_Vario_Sequencer()
            TimerDMX.Stop()
            TimerDMX.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sends the levels of the cue being edited over the link opened by the Online box.
    ''' </summary>
    Private Sub TimerDMX_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDMX.Tick
        ' Without Preview the frame would be read from RemoteConfigFile.
        DLThread.Preview = True
        ' DLThread.Vario_DMX_Data sends one frame on each tick.
        DLThread.Vario_DMX_Data()
    End Sub

    Private Sub Panel2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles PanelDevice.MouseDown
        ' Rubber-box dragging starts only on the bare panel, since clicks on lamps go to the
        ' lamps' own handlers.
        Rubberbox.RubberBoxMouseDown(PanelDevice, e)
    End Sub

    Private Sub Panel2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles PanelDevice.MouseMove
        Rubberbox.RubberBoxMouseMove(PanelDevice, e)
    End Sub

    Private Sub Panel2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles PanelDevice.MouseUp
        ' The rubber box is given DeviceArray when the drag ends. The Refresh that follows
        ' repaints the panel so the drawn box disappears.
        Rubberbox.RubberBoxMouseUp(DeviceArray)
        PanelDevice.Refresh()
    End Sub


    Private Sub Form1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' Leaving the form ends any rubber-box drag in progress and repaints the panel.
        Rubberbox.RubberBoxLeave()
        PanelDevice.Refresh()
    End Sub

End Class
