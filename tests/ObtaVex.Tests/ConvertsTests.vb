Public Class ConvertsTests

    ' Speed step n of a sequence is the main fade and hold times scaled by its factor n, read
    ' through the sequence's default index (1 s fade = 40 units, 2 s hold = 80 units at 25 ms).
    <Fact>
    Public Sub ConvertTime_ScalesEachSequenceStepByItsFactor()
        GlobalVariables.TimeBase = 25
        GlobalVariables.SeqMainFadetime.Minutes = 0
        GlobalVariables.SeqMainFadetime.Seconds = 1
        GlobalVariables.SeqMainFadetime.Millis = 0
        GlobalVariables.SeqMainHoldtime.Minutes = 0
        GlobalVariables.SeqMainHoldtime.Seconds = 2
        GlobalVariables.SeqMainHoldtime.Millis = 0
        Dim SQ As New Sequence
        SQ.Factor(3) = 250

        Converts.ConvertTime(SQ)

        ' Factor 10: 100 ms fade, 200 ms hold.
        Assert.Equal({0, 0, 100}, {SQ.FadeingTime.Time(0).Minutes, SQ.FadeingTime.Time(0).Seconds, SQ.FadeingTime.Time(0).Millis})
        Assert.Equal({0, 0, 200}, {SQ.HoldingTime.Time(0).Minutes, SQ.HoldingTime.Time(0).Seconds, SQ.HoldingTime.Time(0).Millis})
        ' Factor 250: 2.5 s fade, 5 s hold.
        Assert.Equal({0, 2, 500}, {SQ.FadeingTime.Time(3).Minutes, SQ.FadeingTime.Time(3).Seconds, SQ.FadeingTime.Time(3).Millis})
        Assert.Equal({0, 5, 0}, {SQ.HoldingTime.Time(3).Minutes, SQ.HoldingTime.Time(3).Seconds, SQ.HoldingTime.Time(3).Millis})
        ' Factor 400: 4 s fade.
        Assert.Equal({0, 4, 0}, {SQ.FadeingTime.Time(8).Minutes, SQ.FadeingTime.Time(8).Seconds, SQ.FadeingTime.Time(8).Millis})
    End Sub

End Class
