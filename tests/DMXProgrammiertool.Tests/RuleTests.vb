Imports System.Linq
Imports System.Resources

' The rules the editors rest on (Converts): time conversion, the time and shift checks, and the
' cue-list and supercue step checks. A refused value shows its message and sets CancelEvent.
<Collection("Windows")>
Public Class RuleTests

    Private Shared ReadOnly Strings As New ResourceManager("DMX_Programmiertool.ConvertsStrings", GetType(MainDialog).Assembly)

    Public Sub New()
        Converts.LanguageConverts = Strings
        InternalTimeBase = 25
    End Sub

    ' Runs a check: Nothing when it passes, else the key of the one message it showed.
    Private Shared Function Refusal(ByVal check As Func(Of Boolean)) As String
        Dim passed As Boolean
        Dim shown = Messages(Sub() passed = check())
        Assert.Equal(Not passed, CancelEvent)
        Assert.Equal(If(passed, 0, 1), shown.Count)
        Return {"OddMillis", "ToLongTime", "ToShortTime", "WrongStartaddress", "WrongStopaddress", "WrongShiftWidth", "WrongRepeats", "WrongSupercueSteps"}.
            FirstOrDefault(Function(key) shown.Contains(Strings.GetString(key)))
    End Function

    ' Minutes, seconds and milliseconds become steps of the time base (nearest step, a half to
    ' the even one) and back; more than 65535 steps are cut to 65535.
    <Fact>
    Public Sub ConvertTime_ToStepsAndBack()
        Assert.Equal(2500, ConvertTime(1, 2, 500))
        Assert.Equal({1, 2}, {ConvertTime(0, 0, 37), ConvertTime(0, 0, 38)})
        InternalTimeBase = 50
        Assert.Equal({0, 2}, {ConvertTime(0, 0, 25), ConvertTime(0, 0, 75)})
        InternalTimeBase = 25

        Assert.Equal({1, 2, 500}, ConvertTime(2500))
        Assert.Equal({27, 18, 375}, ConvertTime(70000))
    End Sub

    ' Milliseconds must be whole steps, the time at most 65535 steps, a fade longer than zero; a
    ' hold may be zero.
    <Fact>
    Public Sub CheckTime_Rules()
        Assert.Null(Refusal(Function() CheckTime(27, 18, 375, True)))
        Assert.Null(Refusal(Function() CheckTime(0, 0, 0, False)))
        Assert.Equal("OddMillis", Refusal(Function() CheckTime(0, 1, 30, False)))
        Assert.Equal("ToLongTime", Refusal(Function() CheckTime(27, 18, 400, False)))
        Assert.Equal("ToShortTime", Refusal(Function() CheckTime(0, 0, 0, True)))
    End Sub

    ' A shift runs from an address of 1 up to its stop address of at most 512, and its width fits
    ' between them.
    <Fact>
    Public Sub CheckSequenceShift_Rules()
        Assert.Null(Refusal(Function() CheckSequenceShift(1, 512, 511)))
        Assert.Equal("WrongStartaddress", Refusal(Function() CheckSequenceShift(0, 10, 1)))
        Assert.Equal("WrongStartaddress", Refusal(Function() CheckSequenceShift(11, 10, 1)))
        Assert.Equal("WrongStopaddress", Refusal(Function() CheckSequenceShift(1, 513, 1)))
        Assert.Equal("WrongShiftWidth", Refusal(Function() CheckSequenceShift(10, 20, 11)))
    End Sub

    ' Every cue-list row, the last included, needs a fade above zero and whole-step times; a
    ' supercue's repeats are checked over its steps (up to the full 512), its step count must not
    ' be negative.
    <Fact>
    Public Sub StepChecks_CueListAndSupercue()
        ActualCuelist = New CueList
        Assert.Null(Refusal(AddressOf CheckCuelistValues))
        ActualCuelist.FadeingTime(172).Millis = 0
        Assert.Equal("ToShortTime", Refusal(AddressOf CheckCuelistValues))
        ActualCuelist = New CueList
        ActualCuelist.HoldingTime(0).Millis = 10
        Assert.Equal("OddMillis", Refusal(AddressOf CheckCuelistValues))

        ActualSuperCue = New SuperCue
        ActualSuperCue.Steps = 512
        Assert.Null(Refusal(AddressOf CheckSupercueValues))
        ActualSuperCue.Steps = 2
        ActualSuperCue.Repeats(2) = -1
        Assert.Null(Refusal(AddressOf CheckSupercueValues))
        ActualSuperCue.Repeats(0) = -1
        Assert.Equal("WrongRepeats", Refusal(AddressOf CheckSupercueValues))
        ActualSuperCue.Steps = -1
        Assert.Equal("WrongSupercueSteps", Refusal(AddressOf CheckSupercueValues))
    End Sub

End Class
