''' <summary>
''' Plays a cue list, sequence or super cue as colour changes on a grid of picture boxes, one box
''' per device. Go loads the selected item into working objects and starts its first step. Each step
''' copies the previous target cue into the start cue, picks a new target and enables TimerFade.
''' Each fade tick draws one interpolated frame through FadeCue; when the fade ends, TimerHold
''' counts the hold and then the next step is fetched, so the two timers take turns. Step positions
''' live in Static locals that carry over between Go presses on the same form, and a super cue
''' drives the cue list and sequence steppers, which call back into it at their end.
''' </summary>
Public Class Simulation

    ''' <summary>
    ''' Fade and hold durations of the current step in timer ticks, compared once per tick against
    ''' the Static counters in FadeCue and the holding routines.
    ''' </summary>
    Dim HoldingTime As Integer
    Dim FadingTime As Integer
    ''' <summary>
    ''' StartColorCue is the frame a fade begins from and StopColorCue its target; each step copies
    ''' the old target into the start, so fades chain without a jump.
    ''' </summary>
    Dim StartColorCue As New Cue
    Dim StopColorCue As New Cue
    ''' <summary>
    ''' Indexed by device number in row-major order; InstallDevice fills only the first
    ''' DeviceMatrixLength * DeviceMatrixHeight slots.
    ''' </summary>
    Dim DeviceArray(511) As PictureBox
    ''' <summary>
    ''' Tells the timer handlers whether the cue list or the sequence routines are running; a super
    ''' cue sets it per element, while SimulationType keeps the kind the user started.
    ''' </summary>
    Dim ActualSimulation As Types
    Dim SimulationCuelist As New CueList
    Dim SimulationSequence As New Sequence
    Dim SimulationSupercue As New SuperCue

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Function InstallDevice()
        Dim Count As Integer
        Dim DeviceNo As Integer

        Dim ActualDevice As PictureBox
        For DeviceNo = 0 To DeviceMatrixLength * DeviceMatrixHeight - 1
            ActualDevice = New PictureBox
            ActualDevice.BackColor = Color.Black
            ActualDevice.BorderStyle = BorderStyle.Fixed3D
            ActualDevice.Name = Count
            ActualDevice.Height = DeviceSize
            ActualDevice.Width = DeviceSize
            ' A new box starts at Left 0, so this is 10 plus (DeviceSize + 5) per column: with
            ' DeviceSize 20 and 8 devices per row, Count 10 lands in column 2, row 1, at Left 60
            ' and Top 35.
            ActualDevice.Left = 10 + ((ActualDevice.Left + DeviceSize + 5) * (Count Mod DeviceMatrixLength))
            ActualDevice.Top = 10 + ((ActualDevice.Height + 5) * CInt(Int(Count / DeviceMatrixLength)))
            Count = Count + 1
            ActualDevice.Focus()
            Panel1.Controls.Add(ActualDevice)
            ' Count was already advanced, so Count - 1 equals DeviceNo and the box is stored under
            ' its own index.
            DeviceArray(Count - 1) = ActualDevice
        Next
    End Function

    Private Sub Simulation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Size = New Size(SimulationWidth, SimulationHeight)
        InstallDevice()
        ' Both timers tick at the same base interval, which is the unit of FadingTime and
        ' HoldingTime.
        TimerFade.Interval = InternalTimeBase
        TimerHold.Interval = InternalTimeBase
    End Sub

    Private Sub Size_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' A Static local in an instance method, so it counts per form: the first two size changes
        ' are ignored and each later one is saved to SimulationWidth and SimulationHeight, which
        ' Simulation_Load applies next time.
        Static Repeats As Object = 0
        If Repeats < 2 Then
            Repeats += 1
        Else
            SimulationWidth = Me.Size.Width
            SimulationHeight = Me.Size.Height
        End If
    End Sub

    Private Sub ButtonGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGo.Click
        ' Go stays disabled until a run ends, either on an empty list or at the end of a
        ' single-shot cue list, sequence or super cue.
        ButtonGo.Enabled = False
        Select Case SimulationType
            Case Types.Cuelist
                SimulationCuelist.Copy(ActualCuelist)
                ActualSimulation = Types.Cuelist
                GetNextCuelistStep()
            Case Types.Sequence
                SimulationSequence.Copy(ActualSequence)
                ' A sequence has one fade time and one hold time for all its steps, so they are
                ' set once here.
                FadingTime = ConvertTime(SimulationSequence.FadeingTime.Minutes, SimulationSequence.FadeingTime.Seconds, SimulationSequence.FadeingTime.Millis)
                HoldingTime = ConvertTime(SimulationSequence.HoldingTime.Minutes, SimulationSequence.HoldingTime.Seconds, SimulationSequence.HoldingTime.Millis)
                ActualSimulation = Types.Sequence
                GetNextSequenceStep()
            Case Types.Supercue
                SimulationSupercue.Copy(ActualSuperCue)
                ' ActualSimulation is not set here; GetNextSuperCueStep sets it for each element
                ' it starts.
                GetNextSuperCueStep()
        End Select
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub TimerFade_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerFade.Tick
        Select Case ActualSimulation
            Case Types.Cuelist
                FadingCuelist()
            Case Types.Sequence
                FadingSequence()
        End Select
    End Sub

    Private Sub TimerHold_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerHold.Tick
        Select Case ActualSimulation
            Case Types.Cuelist
                HoldingCuelist()
            Case Types.Sequence
                HoldingSequence()
        End Select
    End Sub

    Private Sub HoldingCuelist()
        ' Counts from 1, so a HoldingTime of 3 advances on the third tick after ticks 1 and 2 only
        ' increment; it is reset to 1 for the next hold.
        Static HoldingTimeCount As Integer = 1
        If HoldingTimeCount = HoldingTime Then
            HoldingTimeCount = 1
            TimerHold.Enabled = False
            GetNextCuelistStep()
        Else
            HoldingTimeCount += 1
        End If
    End Sub

    Private Sub HoldingSequence()
        Static HoldingTimeCount As Integer = 1
        If HoldingTimeCount = HoldingTime Then
            HoldingTimeCount = 1
            TimerHold.Enabled = False
            GetNextSequenceStep()
        Else
            HoldingTimeCount += 1
        End If
    End Sub

    Private Sub FadingCuelist()
        ' Once the final frame is drawn, the next step starts on the still-running fade timer if
        ' there is no hold; otherwise the hold timer takes over.
        If FadeCue(StartColorCue, StopColorCue, FadingTime) Then
            If HoldingTime = 0 Then
                GetNextCuelistStep()
            Else
                TimerFade.Enabled = False
                TimerHold.Enabled = True
            End If
        End If
    End Sub

    Private Sub FadingSequence()
        ' Same hand-off as FadingCuelist, but it continues with the sequence stepper.
        If FadeCue(StartColorCue, StopColorCue, FadingTime) Then
            If HoldingTime = 0 Then
                GetNextSequenceStep()
            Else
                TimerFade.Enabled = False
                TimerHold.Enabled = True
            End If
        End If
    End Sub

    Private Function FadeCue(ByVal StartCue As Cue, ByVal StopCue As Cue, ByVal FadingTime As Integer) As Boolean
        ' One counter serves every fade and is reset to 1 only when a fade completes, so it relies
        ' on one fade running at a time.
        Static StepCount As Integer = 1
        Dim channelColor(511) As Byte
        Dim Count As Integer
        Dim ColorCount As Integer
        ' A FadingTime of 0 or 1 shows the target on the first call.
        If FadingTime <= StepCount Then
            For Count = 0 To 511
                channelColor(Count) = CByte(StopCue.Data(Count))
            Next
        Else
            ' Linear blend with the start weighted (FadingTime - StepCount) / FadingTime. With
            ' FadingTime 4, start 200 and stop 0, steps 1 to 3 give 150, 100 and 50, and step 4
            ' takes the branch above and gives 0.
            For Count = 0 To 511
                channelColor(Count) = CByte(
                                        ((FadingTime - StepCount) / FadingTime) * ((StartCue.Data(Count) - StopCue.Data(Count))) + StopCue.Data(Count))
            Next

        End If

        ' Channels are used in device order. An RGB device takes three consecutive channels as
        ' red, green and blue, and any other device takes one channel shown as grey, so devices
        ' RGB, plain, RGB read channels 0-2, 3 and 4-6.
        For Count = 0 To (DeviceMatrixHeight * DeviceMatrixLength) - 1
            If DeviceRGB(Count) Then
                DeviceArray(Count).BackColor = Color.FromArgb(CInt(channelColor(ColorCount)), CInt(channelColor(ColorCount + 1)), CInt(channelColor(ColorCount + 2)))
                ColorCount += 3
            Else
                DeviceArray(Count).BackColor = Color.FromArgb(CInt(channelColor(ColorCount)), CInt(channelColor(ColorCount)), CInt(channelColor(ColorCount)))
                ColorCount += 1
            End If
        Next


        ' Returns True on the call that drew the final frame and resets the counter for the next
        ' fade.
        StepCount += 1
        If StepCount > FadingTime Then
            StepCount = 1
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub GetNextCuelistStep()
        ' Position in the cue list; it wraps to 0 at the end of the list and otherwise keeps its
        ' value between runs.
        Static CueCount As Integer = 0
        If SimulationCuelist.Steps = 0 Then ButtonGo.Enabled = True : Exit Sub
        ' At the end of the list, control goes back to the super cue if one is running. A
        ' single-shot list stops, after an optional blackout. Otherwise the code falls through and
        ' replays from cue 0.
        If CueCount = SimulationCuelist.Steps Then

            CueCount = 0
            If SimulationType = Types.Supercue Then
                GetNextSuperCueStep()
                Exit Sub
            Else
                If SimulationCuelist.SingleFlag = True Then
                    If SimulationCuelist.BlackFlag = True Then
                        StartColorCue = New Cue
                        StopColorCue = New Cue
                        ' With a fading time of 1, FadeCue draws its stop argument at once and
                        ' resets its step counter.
                        FadeCue(StopColorCue, StartColorCue, 1)
                    End If
                    TimerFade.Enabled = False
                    ButtonGo.Enabled = True
                    Exit Sub
                End If
            End If
        End If

        StartColorCue.Copy(StopColorCue)
        ' The list holds indexes into CueArray, together with a fade and hold time for each cue.
        StopColorCue.Copy(CueArray(SimulationCuelist.CueNumber(CueCount)))
        FadingTime = ConvertTime(SimulationCuelist.FadeingTime(CueCount).Minutes, SimulationCuelist.FadeingTime(CueCount).Seconds, SimulationCuelist.FadeingTime(CueCount).Millis)
        HoldingTime = ConvertTime(SimulationCuelist.HoldingTime(CueCount).Minutes, SimulationCuelist.HoldingTime(CueCount).Seconds, SimulationCuelist.HoldingTime(CueCount).Millis)
        CueCount += 1
        TimerFade.Enabled = True
    End Sub

    ''' <summary>
    ''' The sequence counterpart of GetNextCuelistStep. Step 0 fades to the sequence's cue; each
    ''' further step moves every level from channel i to channel Table(i), and a channel nothing
    ''' moves into goes dark. The callers set FadingTime and HoldingTime.
    ''' </summary>
    Private Sub GetNextSequenceStep()
        Static StepCount As Integer = 0
        If SimulationSequence.ShiftSteps = 0 Then ButtonGo.Enabled = True : Exit Sub
        ' Same end-of-run handling as the cue list: back to the super cue, stop after an optional
        ' blackout, or loop so that step 0 reloads the base cue.
        If StepCount = SimulationSequence.ShiftSteps Then

            StepCount = 0
            If SimulationType = Types.Supercue Then
                GetNextSuperCueStep()
                Exit Sub
            ElseIf SimulationSequence.SingleFlag = True Then
                If SimulationSequence.BlackFlag = True Then
                    StartColorCue = New Cue
                    StopColorCue = New Cue
                    FadeCue(StopColorCue, StartColorCue, 1)
                End If
                TimerFade.Enabled = False
                ButtonGo.Enabled = True
                Exit Sub
            End If
        End If

        StartColorCue.Copy(StopColorCue)
        If StepCount = 0 Then
            StopColorCue.Copy(CueArray(SimulationSequence.CueNumber))
        Else
            Dim Levels(511) As Byte
            For Count As Integer = 0 To 511
                ' Table entries below 0 move nothing, and when two channels map to the same
                ' target, the later channel overwrites the earlier one.
                If SimulationSequence.Table(Count) >= 0 Then Levels(SimulationSequence.Table(Count)) = StartColorCue.Data(Count)
            Next
            StopColorCue.Data = Levels
        End If
        StepCount += 1
        TimerFade.Enabled = True
    End Sub

    Private Sub GetNextSuperCueStep()
        ' StepCount picks the super cue element, and RepeatCount counts how often the current
        ' element has been started.
        Static StepCount As Integer = 0
        Static RepeatCount As Integer = 0

        If SimulationSupercue.Steps = 0 Then ButtonGo.Enabled = True : Exit Sub
        ' After the last element, a single-shot super cue stops, with an optional blackout;
        ' otherwise it starts over from element 0.
        If StepCount = SimulationSupercue.Steps Then

            StepCount = 0
            If SimulationSupercue.SingleFlag = True Then
                If SimulationSupercue.BlackFlag = True Then
                    StartColorCue = New Cue
                    StopColorCue = New Cue
                    FadeCue(StopColorCue, StartColorCue, 1)
                End If
                TimerFade.Enabled = False
                ButtonGo.Enabled = True
                Exit Sub
            End If
        End If

        StartColorCue.Copy(StopColorCue)
        ' BasicType 0 selects a cue list from CueListArray and any other value a sequence from
        ' SequenceArray; the started stepper calls back here at its end because SimulationType is
        ' Supercue.
        If SimulationSupercue.BasicType(StepCount) = 0 Then
            SimulationCuelist.Copy(CueListArray(SimulationSupercue.BasicNumber(StepCount)))
            ActualSimulation = Types.Cuelist
            GetNextCuelistStep()
        Else
            SimulationSequence.Copy(SequenceArray(SimulationSupercue.BasicNumber(StepCount)))
            FadingTime = ConvertTime(SimulationSequence.FadeingTime.Minutes, SimulationSequence.FadeingTime.Seconds, SimulationSequence.FadeingTime.Millis)
            HoldingTime = ConvertTime(SimulationSequence.HoldingTime.Minutes, SimulationSequence.HoldingTime.Seconds, SimulationSequence.HoldingTime.Millis)
            ActualSimulation = Types.Sequence
            GetNextSequenceStep()
        End If
        TimerFade.Enabled = True
        ' Each element plays Repeats + 1 times: with Repeats 2 it starts with RepeatCount 0, 1 and
        ' 2, and only then does StepCount advance.
        If RepeatCount < SimulationSupercue.Repeats(StepCount) Then
            RepeatCount += 1
        Else
            StepCount += 1
            RepeatCount = 0
        End If
    End Sub

End Class
