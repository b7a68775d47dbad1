Imports System.Linq
Imports System.Resources

' The rules the editors rest on (Converts): time conversion, the factor scaling of the speed steps,
' the time, shift and step checks, and the lamp-count checks. A refused value shows its message.
<Collection("Windows")>
Public Class RuleTests
    Implements IDisposable

    Private Shared ReadOnly Strings As New ResourceManager("ObtaVex.ConvertsStrings", GetType(MainDialog).Assembly)

    Public Sub New()
        Converts.LanguageConverts = Strings
        TimeBase = 25
    End Sub

    ' A refusal leaves CancelEvent set, which would keep the next window from asking on close.
    Public Sub Dispose() Implements IDisposable.Dispose
        CancelEvent = False
    End Sub

    ' Runs a check: Nothing when it passes, else the key of the one message it showed.
    Private Shared Function Refusal(ByVal check As Func(Of Boolean)) As String
        Dim passed As Boolean
        Dim shown = Messages(Sub() passed = check())
        Assert.Equal(If(passed, 0, 1), shown.Count)
        Return {"OddMillis", "ToLongTime", "ToShortTime", "WrongStartaddress", "WrongStopaddress", "WrongShiftWidth",
                "WrongRepeats", "WrongSupercueSteps", "WrongDevices", "WrongRGB"}.FirstOrDefault(Function(key) shown.Contains(Strings.GetString(key)))
    End Function

    ' The same, for the checks that leave their answer in CancelEvent as well.
    Private Shared Function Cancelling(ByVal check As Func(Of Boolean)) As String
        Dim key = Refusal(check)
        Assert.Equal(key IsNot Nothing, CancelEvent)
        Return key
    End Function

    Private Shared Function Time(ByVal t As CueList.TimeArray.Times) As Integer()
        Return {t.Minutes, t.Seconds, t.Millis}
    End Function

    ' Minutes, seconds and milliseconds become units of the time base (nearest unit, a half to the
    ' even one, at most 65535) and back; a fade of no units is raised to one, a hold may stay none.
    <Fact>
    Public Sub ConvertTime_ToUnitsAndBack()
        Assert.Equal(2500, ConvertTime(1, 2, 500))
        Assert.Equal({1, 2}, {ConvertTime(0, 0, 37), ConvertTime(0, 0, 38)})
        Assert.Equal(65535, ConvertTime(60, 0, 0))
        TimeBase = 50
        Assert.Equal({0, 2}, {ConvertTime(0, 0, 25), ConvertTime(0, 0, 75)})
        TimeBase = 25

        Assert.Equal({1, 2, 500}, ConvertTime(2500, False))
        Assert.Equal({27, 18, 375}, ConvertTime(70000, False))
        Assert.Equal({0, 0, 25}, ConvertTime(0, True))
        Assert.Equal({0, 0, 0}, ConvertTime(0, False))
    End Sub

    ' The main fade and hold times scaled by each speed step's factor (in percent) go into the
    ' chosen cue-list steps only; a fade stays within 1 to 65535 units, a hold at most 65535 and
    ' may be none. A sequence's fade keeps the same bounds.
    <Fact>
    Public Sub ConvertTime_FactorsScaleTheChosenSteps()
        Dim CL As New CueList
        CL.Factor(0) = 10
        CL.Factor(8) = 400
        CLMainFadetime.Minutes = 0 : CLMainFadetime.Seconds = 2 : CLMainFadetime.Millis = 0
        CLMainHoldtime.Minutes = 0 : CLMainHoldtime.Seconds = 0 : CLMainHoldtime.Millis = 25
        CLStart = 1 : CLStop = 2

        ConvertTime(CL)

        Assert.Equal({0, 0, 200}, Time(CL.FadeingTime(2).Time(0)))
        Assert.Equal({0, 8, 0}, Time(CL.FadeingTime(1).Time(8)))
        Assert.Equal({0, 0, 0}, Time(CL.HoldingTime(1).Time(0)))
        Assert.Equal({0, 0, 100}, Time(CL.HoldingTime(1).Time(8)))
        Assert.Equal({0, 0, 25}, Time(CL.FadeingTime(3).Time(8)))

        CLMainFadetime.Minutes = 27 : CLMainFadetime.Seconds = 18 : CLMainFadetime.Millis = 375
        CLMainHoldtime = CLMainFadetime
        CL.Factor(0) = 0
        ConvertTime(CL)
        Assert.Equal({27, 18, 375}, Time(CL.FadeingTime(1).Time(8)))
        Assert.Equal({27, 18, 375}, Time(CL.HoldingTime(1).Time(8)))
        Assert.Equal({0, 0, 25}, Time(CL.FadeingTime(1).Time(0)))

        Dim SQ As New Sequence
        SQ.Factor(0) = 0
        SeqMainFadetime.Minutes = 27 : SeqMainFadetime.Seconds = 18 : SeqMainFadetime.Millis = 375
        ConvertTime(SQ)
        Assert.Equal({0, 0, 25}, {SQ.FadeingTime.Time(0).Minutes, SQ.FadeingTime.Time(0).Seconds, SQ.FadeingTime.Time(0).Millis})
        Assert.Equal({27, 18, 375}, {SQ.FadeingTime.Time(8).Minutes, SQ.FadeingTime.Time(8).Seconds, SQ.FadeingTime.Time(8).Millis})
    End Sub

    ' Milliseconds must be whole units, the time at most 65535 units, a fade longer than zero; a
    ' hold may be zero.
    <Fact>
    Public Sub CheckTime_Rules()
        Assert.Null(Cancelling(Function() CheckTime(27, 18, 375, True)))
        Assert.Null(Cancelling(Function() CheckTime(0, 0, 0, False)))
        Assert.Equal("OddMillis", Cancelling(Function() CheckTime(0, 1, 30, False)))
        Assert.Equal("ToLongTime", Cancelling(Function() CheckTime(27, 18, 400, False)))
        Assert.Equal("ToShortTime", Cancelling(Function() CheckTime(0, 0, 0, True)))
    End Sub

    ' A shift runs from an address of 1 up to its stop address of at most the channel count, and
    ' its width fits between them.
    <Fact>
    Public Sub CheckSequenceShift_Rules()
        Channels = 48
        Assert.Null(Cancelling(Function() CheckSequenceShift(1, 48, 47)))
        Assert.Equal("WrongStartaddress", Cancelling(Function() CheckSequenceShift(0, 10, 1)))
        Assert.Equal("WrongStartaddress", Cancelling(Function() CheckSequenceShift(11, 10, 1)))
        Assert.Equal("WrongStopaddress", Cancelling(Function() CheckSequenceShift(1, 49, 1)))
        Assert.Equal("WrongShiftWidth", Cancelling(Function() CheckSequenceShift(10, 20, 11)))
    End Sub

    ' Every cue-list row, past the step count too, needs a fade above zero and whole-unit times in
    ' its main time set; a supercue's repeats are checked over its steps, whose count is not negative.
    <Fact>
    Public Sub StepChecks_CueListAndSupercue()
        ActualCuelist = New CueList
        Assert.Null(Cancelling(AddressOf CheckCuelistValues))
        ActualCuelist.FadeingTime(15).Time(4).Millis = 0
        Assert.Equal("ToShortTime", Cancelling(AddressOf CheckCuelistValues))
        ActualCuelist = New CueList
        ActualCuelist.MainTimeValue = 1
        ActualCuelist.HoldingTime(0).Time(0).Millis = 10
        Assert.Equal("OddMillis", Cancelling(AddressOf CheckCuelistValues))

        ActualSuperCue = New SuperCue
        ActualSuperCue.Steps = 32
        Assert.Null(Cancelling(AddressOf CheckSupercueValues))
        ActualSuperCue.Steps = 2
        ActualSuperCue.Repeats(2) = -1
        Assert.Null(Cancelling(AddressOf CheckSupercueValues))
        ActualSuperCue.Repeats(0) = -1
        Assert.Equal("WrongRepeats", Cancelling(AddressOf CheckSupercueValues))
        ActualSuperCue.Steps = -1
        Assert.Equal("WrongSupercueSteps", Cancelling(AddressOf CheckSupercueValues))
    End Sub

    ' The lamps of a grid must fit the channel count: one channel a mono lamp, three an RGB lamp.
    <Fact>
    Public Sub LampChecks_GridAndRGB()
        Channels = 48
        Assert.Null(Refusal(Function() CheckChannels(3, 16)))
        Assert.Equal("WrongDevices", Refusal(Function() CheckChannels(7, 7)))

        DeviceMatrixHeight = 1 : DeviceMatrixLength = 16
        For i = 0 To 15
            DeviceRGB(i) = True
        Next
        Assert.Null(Refusal(AddressOf CheckRGBSettings))
        DeviceMatrixLength = 17
        Assert.Equal("WrongRGB", Refusal(AddressOf CheckRGBSettings))
        DeviceMatrixLength = 16
        Array.Clear(DeviceRGB, 0, DeviceRGB.Length)
    End Sub

End Class
