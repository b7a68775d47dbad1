' Plays cuelists, sequences and supercues on a grid of coloured PictureBoxes, one box per device,
' each device fed by one channel or by three RGB channels. Go copies the chosen global program
' into a private copy and asks the matching GetNext...Step method for its first step. Each step
' makes the previous target the start cue, loads a new target cue, and reads fade and hold times
' for the current speed index. TimerFade then calls FadeCue once per tick to paint one frame; when
' the fade ends, either the next step starts at once or TimerHold counts out the hold first. A
' supercue hands each entry to the cuelist or sequence stepper, which calls back into
' GetNextSuperCueStep when its pass is done, and all step positions live in Static locals that
' survive between ticks and between Go presses.
Option Strict Off
Option Explicit On 
Public Class Simulation
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Hold length of the current step in timer ticks: HoldingCuelist and HoldingSequence add one
    ''' per TimerHold tick until their counter reaches it, and 0 skips the hold altogether.
    ''' </summary>
    Private HoldingTime As Integer
    ''' <summary>
    ''' Fade length of the current step in timer ticks, which is the number of frames FadeCue paints
    ''' from StartColorCue to StopColorCue.
    ''' </summary>
    Private FadingTime As Integer

    'zwei Colorcues oder globale Ausgabearray verwenden
    Private StartColorCue As New Cue
    ''' <summary>
    ''' Together with StartColorCue, this is the target of the running fade. Each new step copies it
    ''' into StartColorCue before loading the next target, so every fade starts where the previous
    ''' one ended.
    ''' </summary>
    Private StopColorCue As New Cue

    ''' <summary>
    ''' One PictureBox per device, filled by InstallDevice in device order. FadeCue colours entry j
    ''' for device j, so the device matrix may hold at most 96 devices.
    ''' </summary>
    Private DeviceArray(95) As PictureBox
    ''' <summary>
    ''' Decides which handlers the two timers call. Go sets it for cuelists and sequences; during a
    ''' supercue, GetNextSuperCueStep sets it to Cuelist or Sequence for the entry it starts.
    ''' </summary>
    Private ActualSimulation As GlobalVariables.Types

    ''' <summary>
    ''' Private copies of the programs being played. They are filled with Copy from the global ones
    ''' on Go or, for a supercue, once per entry.
    ''' </summary>
    Private SimulationCuelist As New CueList
    Private SimulationSequence As New Sequence
    Private SimulationSupercue As New SuperCue

    ''' <summary>
    ''' Index into every Time(...) table of fade and hold times. Faster moves it down and Slower
    ''' moves it up; it starts at 4, in the middle of the range the buttons allow.
    ''' </summary>
    Private SimulationMainTime As Integer = 4
    Private SequenceTable(95) As Integer
    ''' <summary>
    ''' Set by GetNextCuelistStep to the index of the step its next call will start. Faster and
    ''' Slower read fade and hold times at this index.
    ''' </summary>
    Private CuelistCounter As Integer
    ''' <summary>
    ''' 1-based number of the frame FadeCue paints next within the current fade. It goes back to 1
    ''' when a fade is finished, when FadingTime has fallen below it, and on an error.
    ''' </summary>
    Private FadingTimesteps As Integer = 1

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds the device grid row by row, with DeviceMatrixLength devices per row, and stores each
    ''' box under its index in DeviceArray.
    ''' </summary>
    Private Function InstallDevice()
        Dim j As Integer = 0
        Dim i As Integer = 0
        Dim picDevice As PictureBox
        For i = 0 To GlobalVariables.DeviceMatrixLength * GlobalVariables.DeviceMatrixHeight - 1
            picDevice = New PictureBox
            picDevice.BackColor = Color.Black
            picDevice.BorderStyle = BorderStyle.Fixed3D
            picDevice.Name = j
            picDevice.Height = GlobalVariables.DeviceSize
            picDevice.Width = GlobalVariables.DeviceSize
            ' A new PictureBox has Left 0, so the column pitch is DeviceSize plus 5 pixels. With
            ' DeviceSize 20 and DeviceMatrixLength 8, device 10 sits in column 2 of row 1: Left =
            ' 10 + 25 * 2 = 60 and Top = 10 + 25 * 1 = 35.
            picDevice.Left = 10 + (picDevice.Left + GlobalVariables.DeviceSize + 5) * (j Mod GlobalVariables.DeviceMatrixLength)
            picDevice.Top = 10 + (picDevice.Height + 5) * CInt(Int(j / GlobalVariables.DeviceMatrixLength))
            j = j + 1
            picDevice.Focus()
            Me.Panel1.Controls.Add(picDevice)
            ' j has already been incremented, so j - 1 is the index of the box just made.
            DeviceArray(j - 1) = picDevice
        Next i
    End Function

    Private Sub Simulation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Size = New Size(GlobalVariables.SimulationWidth, GlobalVariables.SimulationHeight)

        InstallDevice()
        ' Both timers tick at TimeBase, so every FadingTime and HoldingTime value is counted in
        ' TimeBase ticks.
        Me.TimerHold.Interval = GlobalVariables.TimeBase
        Me.TimerFade.Interval = GlobalVariables.TimeBase
    End Sub

    Private Sub Size_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' Static, so it counts over the form's lifetime. The first two SizeChanged events are only
        ' counted; from the third on, each new size is written to the globals that Load reads.
        Static FirstStart = 0

        If FirstStart >= 2 Then
            GlobalVariables.SimulationWidth = Me.Size.Width
            GlobalVariables.SimulationHeight = Me.Size.Height
        Else
            FirstStart = FirstStart + 1
        End If
    End Sub

    Private Sub ButtonGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGo.Click
        ' Go stays disabled while a program runs. It is enabled again only when a single run ends,
        ' when a program has no steps, or when FadeCue fails.
        Me.ButtonGo.Enabled = False
        Select GlobalVariables.SimulationType

            Case GlobalVariables.Types.Cuelist
                SimulationCuelist.Copy(GlobalVariables.ActualCuelist)
                ActualSimulation = GlobalVariables.Types.Cuelist
                GetNextCuelistStep()

            Case GlobalVariables.Types.Sequence
                SimulationSequence.Copy(GlobalVariables.ActualSequence)
                ActualSimulation = GlobalVariables.Types.Sequence

                LabelFade.Text = Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Millis)
                LabelHold.Text = Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Millis)
                GetNextSequenceStep()

            Case GlobalVariables.Types.Supercue
                ' ActualSimulation is not set here; GetNextSuperCueStep sets it for each entry.
                SimulationSupercue.Copy(GlobalVariables.ActualSuperCue)
                GetNextSuperCueStep()

        End Select
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonFaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFaster.Click
        SimulationMainTime = SimulationMainTime - 1
        Me.ButtonSlower.Enabled = True

        ' For a sequence, the new times take effect in the running fade or hold without changing
        ' step. FadingTimesteps is kept, so if the new FadingTime is below it, FadeCue ends the
        ' fade on its next call.
        If ActualSimulation = GlobalVariables.Types.Sequence Then
            FadingTime = Converts.ConvertTime(SimulationSequence.FadeingTime.Time(SimulationMainTime).Minutes, SimulationSequence.FadeingTime.Time(SimulationMainTime).Seconds, SimulationSequence.FadeingTime.Time(SimulationMainTime).Millis)
            HoldingTime = Converts.ConvertTime(SimulationSequence.HoldingTime.Time(SimulationMainTime).Minutes, SimulationSequence.HoldingTime.Time(SimulationMainTime).Seconds, SimulationSequence.HoldingTime.Time(SimulationMainTime).Millis)

            LabelFade.Text = Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Millis)
            LabelHold.Text = Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Millis)

        ElseIf ActualSimulation = GlobalVariables.Types.Cuelist Then
            FadingTime = Converts.ConvertTime(SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Minutes, SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Seconds, SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Millis)
            HoldingTime = Converts.ConvertTime(SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Minutes, SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Seconds, SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Millis)

            LabelFade.Text = Convert.ToString(SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Millis)
            LabelHold.Text = Convert.ToString(SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Millis)
            ' For a cuelist, the change also starts the next step at once. That call starts the
            ' step CuelistCounter names, so it loads the times just read again.
            GetNextCuelistStep()
        End If

        ' 0 is the lowest index, the smallest factor, so Faster is disabled there.
        If SimulationMainTime = 0 Then Me.ButtonFaster.Enabled = False
    End Sub

    Private Sub ButtonSlower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSlower.Click
        SimulationMainTime = SimulationMainTime + 1
        Me.ButtonFaster.Enabled = True


        If ActualSimulation = GlobalVariables.Types.Sequence Then
            FadingTime = Converts.ConvertTime(SimulationSequence.FadeingTime.Time(SimulationMainTime).Minutes, SimulationSequence.FadeingTime.Time(SimulationMainTime).Seconds, SimulationSequence.FadeingTime.Time(SimulationMainTime).Millis)
            HoldingTime = Converts.ConvertTime(SimulationSequence.HoldingTime.Time(SimulationMainTime).Minutes, SimulationSequence.HoldingTime.Time(SimulationMainTime).Seconds, SimulationSequence.HoldingTime.Time(SimulationMainTime).Millis)

            LabelFade.Text = Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Millis)
            LabelHold.Text = Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Millis)

        ElseIf ActualSimulation = GlobalVariables.Types.Cuelist Then

            FadingTime = Converts.ConvertTime(SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Minutes, SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Seconds, SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Millis)
            HoldingTime = Converts.ConvertTime(SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Minutes, SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Seconds, SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Millis)

            LabelFade.Text = Convert.ToString(SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Millis)
            LabelHold.Text = Convert.ToString(SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Millis)

            GetNextCuelistStep()
        End If

        ' 8 is the highest index, the largest factor, so Slower is disabled there.
        If SimulationMainTime = 8 Then Me.ButtonSlower.Enabled = False
    End Sub


    Private Sub TimerFade_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerFade.Tick

        ' Each tick paints one fade frame through the handler for the kind being played.
        Select Case ActualSimulation
            Case GlobalVariables.Types.Cuelist
                FadingCuelist()
            Case GlobalVariables.Types.Sequence
                FadingSequence()
        End Select

    End Sub

    Private Sub TimerHold_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerHold.Tick
        Select Case ActualSimulation
            Case GlobalVariables.Types.Cuelist
                HoldingCuelist()
            Case GlobalVariables.Types.Sequence
                HoldingSequence()
        End Select
    End Sub

    Private Sub HoldingCuelist()
        ' Static, so the count survives between ticks, and it is separate from HoldingSequence's
        ' counter. With HoldingTime 3, the first two ticks raise it to 3 and the third tick ends
        ' the hold, so a hold lasts HoldingTime ticks and at least one.
        Static Counter As Integer = 1

        If Counter >= HoldingTime Then
            Counter = 1
            ' TimerHold is stopped before the next step, which turns TimerFade on for its own
            ' fade.
            TimerHold.Enabled = False
            GetNextCuelistStep()
        Else
            Counter = Counter + 1
        End If
    End Sub

    Private Sub HoldingSequence()
        Static Counter As Integer = 1

        If Counter >= HoldingTime Then
            Counter = 1
            TimerHold.Enabled = False
            GetNextSequenceStep()
        Else
            Counter = Counter + 1
        End If
    End Sub

    Private Sub FadingCuelist()
        If FadeCue(StartColorCue, StopColorCue, FadingTime) = True Then
            ' The fade is over. Without a hold, the next step starts on this same timer; otherwise
            ' the timers swap and TimerHold counts out the hold.
            If HoldingTime = 0 Then
                GetNextCuelistStep()
            Else
                TimerFade.Enabled = False
                TimerHold.Enabled = True
            End If
        End If

    End Sub

    Private Sub FadingSequence()
        If FadeCue(StartColorCue, StopColorCue, FadingTime) = True Then
            If HoldingTime = 0 Then
                GetNextSequenceStep()
            Else
                TimerFade.Enabled = False
                TimerHold.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Paints one frame of the fade from StartCue to StopCue and returns True when the fade is
    ''' over, False while frames remain. The frame number comes from the field FadingTimesteps
    ''' rather than a parameter, so only one fade can be in progress at a time.
    ''' </summary>
    Private Function FadeCue(ByVal StartCue As Cue, ByVal StopCue As Cue, ByVal FadingTime As Integer) As Boolean
        ' Any exception ends the call with the result False. The error is shown, the fade timer
        ' is stopped and Go is enabled again.
        Try
            Dim i As Integer
            Dim j As Integer
            Dim ColorValues(0 To 95) As Byte

            ' The last frame shows StopCue exactly instead of an interpolated value.
            If FadingTime = FadingTimesteps Then
                For j = 0 To 95
                    ColorValues(j) = StopCue(j)
                Next
            ElseIf FadingTime < FadingTimesteps Then
                ' Reached when FadingTime has shrunk below the frames already painted, and also
                ' when FadingTime is 0: the fade ends without painting anything.
                FadingTimesteps = 1
                Return True
            Else
                For j = 0 To 95
                    ' Frame s shows the fraction (FadingTime - s) / FadingTime of the way back
                    ' from StopCue toward StartCue. With FadingTime 4, start 200 and stop 0,
                    ' frames 1 to 3 give 150, 100 and 50, and frame 4 takes the branch above and
                    ' gives 0. The Double result becomes a Byte by implicit conversion under
                    ' Option Strict Off.
                    ColorValues(j) = ((FadingTime - FadingTimesteps) / FadingTime) * (StartCue(j) - StopCue(j)) + StopCue(j)
                Next
            End If

            ' i walks through the channel values while j walks through the devices. An RGB device
            ' takes three channels as red, green and blue; any other device takes one channel,
            ' shown as grey. With device 0 RGB and device 1 not, device 0 uses channels 0 to 2 and
            ' device 1 uses channel 3, and more than 96 channels raise an exception that the Catch
            ' handles.
            i = 0
            For j = 0 To (GlobalVariables.DeviceMatrixHeight * GlobalVariables.DeviceMatrixLength - 1)
                If GlobalVariables.DeviceRGB(j) Then
                    DeviceArray(j).BackColor = Color.FromArgb(ColorValues(i), ColorValues(i + 1), ColorValues(i + 2))
                    i = i + 3
                Else
                    DeviceArray(j).BackColor = Color.FromArgb(ColorValues(i), ColorValues(i), ColorValues(i))
                    i = i + 1
                End If
            Next

            ' True comes back on the same call that painted the last frame. With FadingTime 4,
            ' frame 4 raises the count to 5, which resets it to 1 for the next fade.
            FadingTimesteps = FadingTimesteps + 1
            If FadingTimesteps > FadingTime Then
                FadingTimesteps = 1
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            FadingTimesteps = 1
            Me.TimerFade.Enabled = False
            Me.ButtonGo.Enabled = True
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function


    Private Sub GetNextCuelistStep()
        ' Index of the step to start. It is Static, so it persists between calls and between Go
        ' presses, and only the wrap at the end of a pass sets it back to 0.
        Static Counter As Integer = 0

        If SimulationCuelist.Steps = 0 Then Me.ButtonGo.Enabled = True : Exit Sub

        ' The pass is complete, so both counters wrap and the next call starts at step 0 again.
        If Counter = SimulationCuelist.Steps Then
            Counter = 0
            CuelistCounter = 0


            ' The global type is checked because ActualSimulation reads Cuelist while a supercue
            ' plays, and the supercue decides what comes next.
            If GlobalVariables.SimulationType = GlobalVariables.Types.Supercue Then
                GetNextSuperCueStep()
                Exit Sub
            End If

            ' A single run stops here. Otherwise execution falls through and step 0 starts again,
            ' so a looping cuelist keeps repeating.
            If SimulationCuelist.SingleFlag = True Then
                If SimulationCuelist.BlackFlag = True Then
                    ' With BlackFlag, both cues are replaced by new ones, and FadingTime 1 makes
                    ' FadeCue paint the new cue in a single frame.
                    StartColorCue = New Cue
                    StopColorCue = New Cue

                    FadeCue(StopColorCue, StartColorCue, 1)
                End If

                Me.TimerFade.Enabled = False
                Me.ButtonGo.Enabled = True

                Exit Sub
            End If
        End If

        ' The new fade runs from the previous target to the cue this step names in the global
        ' CueArray.
        StartColorCue.Copy(StopColorCue)
        StopColorCue.Copy(GlobalVariables.CueArray(SimulationCuelist(Counter)))

        FadingTime = Converts.ConvertTime(SimulationCuelist.FadeingTime(Counter).Time(SimulationMainTime).Minutes, SimulationCuelist.FadeingTime(Counter).Time(SimulationMainTime).Seconds, SimulationCuelist.FadeingTime(Counter).Time(SimulationMainTime).Millis)
        HoldingTime = Converts.ConvertTime(SimulationCuelist.HoldingTime(Counter).Time(SimulationMainTime).Minutes, SimulationCuelist.HoldingTime(Counter).Time(SimulationMainTime).Seconds, SimulationCuelist.HoldingTime(Counter).Time(SimulationMainTime).Millis)

        LabelFade.Text = Convert.ToString(SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationCuelist.FadeingTime(CuelistCounter).Time(SimulationMainTime).Millis)
        LabelHold.Text = Convert.ToString(SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationCuelist.HoldingTime(CuelistCounter).Time(SimulationMainTime).Millis)

        ' CuelistCounter follows Counter, so after this call it names the step the next call will
        ' start.
        Counter = Counter + 1
        CuelistCounter = Counter
        Me.TimerFade.Enabled = True
    End Sub

    ''' <summary>
    ''' The sequence counterpart of GetNextCuelistStep. Step 0 shows the sequence's cue, and each
    ''' further step moves the channels ShiftStartAddress to ShiftStopAddress on by ShiftWidth.
    ''' SequenceTable holds the channel values of the running sequence.
    ''' </summary>
    Private Sub GetNextSequenceStep()
        ' Same role as in GetNextCuelistStep: the step to produce next, kept between calls and Go
        ' presses, with 0 meaning the base cue is loaded again.
        Static Counter As Integer = 0
        Dim j As Integer

        If SimulationSequence.ShiftSteps = 0 Then Me.ButtonGo.Enabled = True : Exit Sub

        ' After ShiftSteps steps the counter wraps, so each pass is the base cue followed by
        ' ShiftSteps - 1 shifts. A supercue takes over at this point, and a single run stops.
        If Counter = SimulationSequence.ShiftSteps Then
            Counter = 0

            If GlobalVariables.SimulationType = GlobalVariables.Types.Supercue Then
                GetNextSuperCueStep()
                Exit Sub
            End If

            If SimulationSequence.SingleFlag = True Then
                If SimulationSequence.BlackFlag = True Then
                    StartColorCue = New Cue
                    StopColorCue = New Cue

                    FadeCue(StopColorCue, StartColorCue, 1)
                End If

                Me.TimerFade.Enabled = False
                Me.ButtonGo.Enabled = True

                Exit Sub
            End If
        End If

        If Counter = 0 Then
            For j = 0 To 95
                SequenceTable(j) = GlobalVariables.CueArray(SimulationSequence.CueNumber)(j)
            Next
        Else
            ' The shift reads from a snapshot, because reading SequenceTable while writing it
            ' would move values that were already moved. Length counts the channels from
            ' ShiftStartAddress to ShiftStopAddress inclusive.
            Dim OldTable(95) As Integer
            Dim Start As Integer = SimulationSequence.ShiftStartAddress
            Dim Length As Integer = SimulationSequence.ShiftStopAddress - Start + 1
            Dim Width As Integer = SimulationSequence.ShiftWidth
            Dim Source As Integer
            SequenceTable.CopyTo(OldTable, 0)
            ' Left moves the values towards lower channels. Rotate wraps them around the range;
            ' a snake leaves the freed channels with their colour or black.
            For j = Start To Start + Length - 1
                If SimulationSequence.LeftFlag = True Then
                    Source = j - Start + Width
                Else
                    ' Source is an offset inside the range. For the channel at offset k, the value
                    ' comes from offset k + Width when moving left and from k - Width when moving
                    ' right.
                    Source = j - Start - Width
                End If
                If SimulationSequence.Rotate = Sequence.Rotieren.Rotate Then
                    ' VB Mod keeps the sign of the dividend, so -1 Mod 4 is -1; adding Length and
                    ' taking Mod again maps it to 3. With Start 0, Stop 3 and Width 1, the values
                    ' a b c d become b c d a moving left and d a b c moving right.
                    SequenceTable(j) = OldTable(Start + ((Source Mod Length) + Length) Mod Length)
                ElseIf Source >= 0 And Source < Length Then
                    ' Without rotation, moving left with Width 1 turns a b c d into b c d d, or
                    ' into b c d 0 with Black_Snake.
                    SequenceTable(j) = OldTable(Start + Source)
                ElseIf SimulationSequence.Rotate = Sequence.Rotieren.Black_Snake Then
                    SequenceTable(j) = 0
                End If
            Next
        End If

        ' As for a cuelist, the fade runs from the previous target to the new table.
        StartColorCue.Copy(StopColorCue)
        For j = 0 To 95
            StopColorCue(j) = SequenceTable(j)
        Next

        FadingTime = Converts.ConvertTime(SimulationSequence.FadeingTime.Time(SimulationMainTime).Minutes, SimulationSequence.FadeingTime.Time(SimulationMainTime).Seconds, SimulationSequence.FadeingTime.Time(SimulationMainTime).Millis)
        HoldingTime = Converts.ConvertTime(SimulationSequence.HoldingTime.Time(SimulationMainTime).Minutes, SimulationSequence.HoldingTime.Time(SimulationMainTime).Seconds, SimulationSequence.HoldingTime.Time(SimulationMainTime).Millis)

        LabelFade.Text = Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Millis)
        LabelHold.Text = Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Millis)

        Counter = Counter + 1
        Me.TimerFade.Enabled = True
    End Sub

    Private Sub GetNextSuperCueStep()
        ' State of the supercue: RoundCounter is the entry being played, and SequenceCounter is
        ' how often that entry has been started again. Both persist between calls and between Go
        ' presses.
        Static CueFlag As Boolean = True
        Static RoundCounter As Integer = 0
        Static SequenceCounter As Integer = 0

        If SimulationSupercue.Steps = 0 Then Me.ButtonGo.Enabled = True : Exit Sub

        ' All entries are done, so the counter wraps to the first entry, or a single run stops the
        ' same way the other steppers stop.
        If RoundCounter = SimulationSupercue.Steps Then
            RoundCounter = 0

            If SimulationSupercue.SingleFlag = True Then
                If SimulationSupercue.BlackFlag = True Then
                    StartColorCue = New Cue
                    StopColorCue = New Cue

                    FadeCue(StopColorCue, StartColorCue, 1)
                End If

                Me.TimerFade.Enabled = False
                Me.ButtonGo.Enabled = True

                Exit Sub
            End If
        End If

        StartColorCue.Copy(StopColorCue)

        ' Each entry names a cuelist or a sequence by index into the global arrays. Its stepper's
        ' counter was wrapped to 0 by the previous pass, so it starts at its first step, and when
        ' that pass ends it calls back here because SimulationType is Supercue.
        If SimulationSupercue.BasicType(RoundCounter) = SuperCue.BasicTypes.Cuelist Then

            SimulationCuelist.Copy(GlobalVariables.CueListArray(SimulationSupercue(RoundCounter)))
            ActualSimulation = GlobalVariables.Types.Cuelist
            GetNextCuelistStep()

        Else
            If RoundCounter = 0 Then
                If CueFlag Then
                    FadingTime = 1
                    HoldingTime = 0
                    CueFlag = False
                End If
            Else

                FadingTime = Converts.ConvertTime(SimulationSequence.FadeingTime.Time(SimulationMainTime).Minutes, SimulationSequence.FadeingTime.Time(SimulationMainTime).Seconds, SimulationSequence.FadeingTime.Time(SimulationMainTime).Millis)
                HoldingTime = Converts.ConvertTime(SimulationSequence.HoldingTime.Time(SimulationMainTime).Minutes, SimulationSequence.HoldingTime.Time(SimulationMainTime).Seconds, SimulationSequence.HoldingTime.Time(SimulationMainTime).Millis)

            End If

            ' The sequence is copied before the labels are set and GetNextSequenceStep runs, so
            ' both see the entry's own times and cue.
            SimulationSequence.Copy(GlobalVariables.SequenceArray(SimulationSupercue(RoundCounter)))

            LabelFade.Text = Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationSequence.FadeingTime.Time(SimulationMainTime).Millis)
            LabelHold.Text = Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Minutes) & ":" & Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Seconds) & ":" & Convert.ToString(SimulationSequence.HoldingTime.Time(SimulationMainTime).Millis)

            ActualSimulation = GlobalVariables.Types.Sequence
            GetNextSequenceStep()
        End If

        TimerFade.Enabled = True

        ' An entry is started Repeats + 1 times. With Repeats 2, the counter goes from 0 to 1,
        ' then from 1 to 2, and on the third start 2 is not below 2, so RoundCounter moves on. The
        ' counters change after the entry has been started, so RoundCounter still names that entry
        ' during the stepper call above.
        If SequenceCounter < SimulationSupercue.Repeats(RoundCounter) Then
            SequenceCounter = SequenceCounter + 1
        Else
            RoundCounter = RoundCounter + 1
            SequenceCounter = 0
        End If

    End Sub

End Class
