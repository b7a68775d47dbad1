' Converts between entered minute/second/millisecond times and integer counts of TimeBase units,
' which are capped at the 16-bit limit of 65535. It also spreads a base fade and hold time over
' the nine time sets of cue-list steps or a sequence by percentage factors, clamping each result.
' Integers, longs and strings are packed to and from byte arrays for device traffic, and frames
' are checked with an inverted-XOR check byte. The validators show localized message boxes through
' LanguageConverts and most of them set the shared CancelEvent flag. TimeBase, Channels and the
' CL/Seq main time globals come from outside this module, and LanguageConverts must be assigned
' before any check can show its message.
Imports System.Resources

Module Converts

#Region "Declarations"
    ''' <summary>
    ''' Supplies every message text and the "Titel" caption used by the check functions below; it
    ''' stays Nothing until assigned, so a failing check before that would throw instead of showing
    ''' its message.
    ''' </summary>
    Friend LanguageConverts As ResourceManager
#End Region

#Region "Time Convert and Checking Functions"
    ''' <summary>
    ''' Inverse of the Time/Fade overload below: it turns the three entry fields into a single count
    ''' of TimeBase units.
    ''' </summary>
    Friend Function ConvertTime(ByVal Min As Integer, ByVal Sec As Integer, ByVal MS As Integer) As Integer
        'ConvertTime function converts time values entered into the textboxes into an integer value
        Dim Value As Integer
        ' Division gives a Double, and Math.Round without a mode rounds halves to even: if
        ' TimeBase were 10, 25 ms would give 2 units, not 3, and 1 min 2 s 500 ms would give 62500
        ' / 10 = 6250.
        Value = Math.Round((MS + (1000 * (Sec + (Min * 60)))) / TimeBase, 0)
        If Value > 65535 Then Return 65535 'If converted time is longer ther 65536 the new ConvertTime, used in ConvertTime(CueList), works with a forced value of 65535 due to the possibility of synchronisation errors at longer times
        Return Value
    End Function
    ''' <summary>
    ''' Splits a unit count back into minutes, seconds and milliseconds; the ConvertTime(CueList)
    ''' and ConvertTime(Sequence) overloads call it three times per value and keep one element from
    ''' each call.
    ''' </summary>
    Friend Function ConvertTime(ByVal Time As Integer, ByVal Fade As Boolean) As Integer() 'Converts an Integer validation value into three time units (minutes, seconds, milliseconds) represented by an array
        Dim Value(2) As Integer 'Fade represents an internal control to avoid fading to zero
        If Time > 65535 Then Time = 65535 'Only used for Cuelist calculations
        ' Comparison binds tighter than And, so this reads Fade And (Time = 0): only a zero fade
        ' is lifted to one unit, and a zero hold stays zero.
        If Fade And Time = 0 Then Time = 1
        ' Each component is taken from the full millisecond total by integer division: with
        ' TimeBase 10 and Time 6250, 62500 \ 60000 = 1 minute, (62500 - 60000) \ 1000 = 2 seconds,
        ' and 62500 - 2000 - 60000 = 500 ms.
        Value(0) = Time * TimeBase \ 60000
        Value(1) = (Time * TimeBase - Value(0) * 60000) \ 1000
        Value(2) = Time * TimeBase - Value(1) * 1000 - Value(0) * 60000
        Return Value
    End Function
    ''' <summary>
    ''' Writes the fade and hold times of every step from CLStart to CLStop, filling all nine time
    ''' sets of each step. The base times come from the global CLMainFadetime and CLMainHoldtime,
    ''' and CL supplies only the factors and the target arrays.
    ''' </summary>
    Friend Sub ConvertTime(ByVal CL As CueList)
        'ConvertTime(Cuelist) is one of two ConvertTime-Functions. It does the math to convert the Entry of the first step into the other subsequent steps by multiplying the time by their factor
        Dim ValidationTime As Integer
        Dim IndividualStepTime As Integer
        Dim StepFadeTime As Integer
        Dim StepHoldTime As Integer
        ' PrecisClick turns False as soon as any scaled value had to be clamped, so after the loop
        ' it tells whether every step got its exact scaled time.
        Dim PrecisClick As Boolean = True
        ' CLStart and CLStop are inclusive bounds and must be valid indexes into CL.FadeingTime
        ' and CL.HoldingTime.
        For i As Integer = CLStart To CLStop
            ' Both base times are recomputed from the same globals on every pass, so every step in
            ' the range receives identical values.
            ValidationTime = ConvertTime(CLMainFadetime.Minutes, CLMainFadetime.Seconds, CLMainFadetime.Millis)
            IndividualStepTime = ConvertTime(CLMainHoldtime.Minutes, CLMainHoldtime.Seconds, CLMainHoldtime.Millis)
            ' Factor values are percentages: a base of 6250 units with factor 150 gives 6250 * 150
            ' / 100 = 9375. The comparison uses the unrounded Double, and the later assignment to
            ' Integer rounds halves to even.
            If ValidationTime * CL.Factor(0) / 100 > 65535 Then 'these IF-statements are to determine if the IndividualStepTime is longer than 65535-ValidationUnits. A value of 65536 or higher is not allowed to by limitation of 2 bytes for one value
                StepFadeTime = 65535
                PrecisClick = False
            ElseIf ValidationTime * CL.Factor(0) / 100 < 1 Then
                StepFadeTime = 1
                PrecisClick = False
            Else
                StepFadeTime = ValidationTime * CL.Factor(0) / 100
            End If
            ' Fade times go into Time(0) of step i, matching Factor(0). The True flag would also
            ' lift a zero, but the clamp above has already ensured at least 1.
            CL.FadeingTime(i).Time(0).Minutes = ConvertTime(StepFadeTime, True)(0)
            CL.FadeingTime(i).Time(0).Seconds = ConvertTime(StepFadeTime, True)(1)
            CL.FadeingTime(i).Time(0).Millis = ConvertTime(StepFadeTime, True)(2)
            ' Hold times are clamped only from above, so a factor of 0 yields a hold of 0, which
            ' the fade path never allows.
            If IndividualStepTime * CL.Factor(0) / 100 > 65535 Then
                StepHoldTime = 65535
                PrecisClick = False
            Else
                StepHoldTime = IndividualStepTime * CL.Factor(0) / 100
            End If
            CL.HoldingTime(i).Time(0).Minutes = ConvertTime(StepHoldTime, False)(0)
            CL.HoldingTime(i).Time(0).Seconds = ConvertTime(StepHoldTime, False)(1)
            CL.HoldingTime(i).Time(0).Millis = ConvertTime(StepHoldTime, False)(2)
            ' This clamp-and-split block repeats for Factor(1) through Factor(8), each writing the
            ' Time entry with the same index, so the nine factors map one-to-one onto the nine
            ' time sets of a step.
            If ValidationTime * CL.Factor(1) / 100 > 65535 Then
                StepFadeTime = 65535
                PrecisClick = False
            ElseIf ValidationTime * CL.Factor(1) / 100 < 1 Then
                StepFadeTime = 1
                PrecisClick = False
            Else
                StepFadeTime = ValidationTime * CL.Factor(1) / 100
            End If
            CL.FadeingTime(i).Time(1).Minutes = ConvertTime(StepFadeTime, True)(0)
            CL.FadeingTime(i).Time(1).Seconds = ConvertTime(StepFadeTime, True)(1)
            CL.FadeingTime(i).Time(1).Millis = ConvertTime(StepFadeTime, True)(2)
            If IndividualStepTime * CL.Factor(1) / 100 > 65535 Then
                StepHoldTime = 65535
                PrecisClick = False
            Else
                StepHoldTime = IndividualStepTime * CL.Factor(1) / 100
            End If
            CL.HoldingTime(i).Time(1).Minutes = ConvertTime(StepHoldTime, False)(0)
            CL.HoldingTime(i).Time(1).Seconds = ConvertTime(StepHoldTime, False)(1)
            CL.HoldingTime(i).Time(1).Millis = ConvertTime(StepHoldTime, False)(2)
            If ValidationTime * CL.Factor(2) / 100 > 65535 Then
                StepFadeTime = 65535
                PrecisClick = False
            ElseIf ValidationTime * CL.Factor(2) / 100 < 1 Then
                StepFadeTime = 1
                PrecisClick = False
            Else
                StepFadeTime = ValidationTime * CL.Factor(2) / 100
            End If
            CL.FadeingTime(i).Time(2).Minutes = ConvertTime(StepFadeTime, True)(0)
            CL.FadeingTime(i).Time(2).Seconds = ConvertTime(StepFadeTime, True)(1)
            CL.FadeingTime(i).Time(2).Millis = ConvertTime(StepFadeTime, True)(2)
            If IndividualStepTime * CL.Factor(2) / 100 > 65535 Then
                StepHoldTime = 65535
                PrecisClick = False
            Else
                StepHoldTime = IndividualStepTime * CL.Factor(2) / 100
            End If
            CL.HoldingTime(i).Time(2).Minutes = ConvertTime(StepHoldTime, False)(0)
            CL.HoldingTime(i).Time(2).Seconds = ConvertTime(StepHoldTime, False)(1)
            CL.HoldingTime(i).Time(2).Millis = ConvertTime(StepHoldTime, False)(2)
            If ValidationTime * CL.Factor(3) / 100 > 65535 Then
                StepFadeTime = 65535
                PrecisClick = False
            ElseIf ValidationTime * CL.Factor(3) / 100 < 1 Then
                StepFadeTime = 1
                PrecisClick = False
            Else
                StepFadeTime = ValidationTime * CL.Factor(3) / 100
            End If
            CL.FadeingTime(i).Time(3).Minutes = ConvertTime(StepFadeTime, True)(0)
            CL.FadeingTime(i).Time(3).Seconds = ConvertTime(StepFadeTime, True)(1)
            CL.FadeingTime(i).Time(3).Millis = ConvertTime(StepFadeTime, True)(2)
            If IndividualStepTime * CL.Factor(3) / 100 > 65535 Then
                StepHoldTime = 65535
                PrecisClick = False
            Else
                StepHoldTime = IndividualStepTime * CL.Factor(3) / 100
            End If
            CL.HoldingTime(i).Time(3).Minutes = ConvertTime(StepHoldTime, False)(0)
            CL.HoldingTime(i).Time(3).Seconds = ConvertTime(StepHoldTime, False)(1)
            CL.HoldingTime(i).Time(3).Millis = ConvertTime(StepHoldTime, False)(2)
            If ValidationTime * CL.Factor(4) / 100 > 65535 Then
                StepFadeTime = 65535
                PrecisClick = False
            ElseIf ValidationTime * CL.Factor(4) / 100 < 1 Then
                StepFadeTime = 1
                PrecisClick = False
            Else
                StepFadeTime = ValidationTime * CL.Factor(4) / 100
            End If
            CL.FadeingTime(i).Time(4).Minutes = ConvertTime(StepFadeTime, True)(0)
            CL.FadeingTime(i).Time(4).Seconds = ConvertTime(StepFadeTime, True)(1)
            CL.FadeingTime(i).Time(4).Millis = ConvertTime(StepFadeTime, True)(2)
            If IndividualStepTime * CL.Factor(4) / 100 > 65535 Then
                StepHoldTime = 65535
                PrecisClick = False
            Else
                StepHoldTime = IndividualStepTime * CL.Factor(4) / 100
            End If
            CL.HoldingTime(i).Time(4).Minutes = ConvertTime(StepHoldTime, False)(0)
            CL.HoldingTime(i).Time(4).Seconds = ConvertTime(StepHoldTime, False)(1)
            CL.HoldingTime(i).Time(4).Millis = ConvertTime(StepHoldTime, False)(2)
            If ValidationTime * CL.Factor(5) / 100 > 65535 Then
                StepFadeTime = 65535
                PrecisClick = False
            ElseIf ValidationTime * CL.Factor(5) / 100 < 1 Then
                StepFadeTime = 1
                PrecisClick = False
            Else
                StepFadeTime = ValidationTime * CL.Factor(5) / 100
            End If
            CL.FadeingTime(i).Time(5).Minutes = ConvertTime(StepFadeTime, True)(0)
            CL.FadeingTime(i).Time(5).Seconds = ConvertTime(StepFadeTime, True)(1)
            CL.FadeingTime(i).Time(5).Millis = ConvertTime(StepFadeTime, True)(2)
            If IndividualStepTime * CL.Factor(5) / 100 > 65535 Then
                StepHoldTime = 65535
                PrecisClick = False
            Else
                StepHoldTime = IndividualStepTime * CL.Factor(5) / 100
            End If
            CL.HoldingTime(i).Time(5).Minutes = ConvertTime(StepHoldTime, False)(0)
            CL.HoldingTime(i).Time(5).Seconds = ConvertTime(StepHoldTime, False)(1)
            CL.HoldingTime(i).Time(5).Millis = ConvertTime(StepHoldTime, False)(2)
            If ValidationTime * CL.Factor(6) / 100 > 65535 Then
                StepFadeTime = 65535
                PrecisClick = False
            ElseIf ValidationTime * CL.Factor(6) / 100 < 1 Then
                StepFadeTime = 1
                PrecisClick = False
            Else
                StepFadeTime = ValidationTime * CL.Factor(6) / 100
            End If
            CL.FadeingTime(i).Time(6).Minutes = ConvertTime(StepFadeTime, True)(0)
            CL.FadeingTime(i).Time(6).Seconds = ConvertTime(StepFadeTime, True)(1)
            CL.FadeingTime(i).Time(6).Millis = ConvertTime(StepFadeTime, True)(2)
            If IndividualStepTime * CL.Factor(6) / 100 > 65535 Then
                StepHoldTime = 65535
                PrecisClick = False
            Else
                StepHoldTime = IndividualStepTime * CL.Factor(6) / 100
            End If
            CL.HoldingTime(i).Time(6).Minutes = ConvertTime(StepHoldTime, False)(0)
            CL.HoldingTime(i).Time(6).Seconds = ConvertTime(StepHoldTime, False)(1)
            CL.HoldingTime(i).Time(6).Millis = ConvertTime(StepHoldTime, False)(2)
            If ValidationTime * CL.Factor(7) / 100 > 65535 Then
                StepFadeTime = 65535
                PrecisClick = False
            ElseIf ValidationTime * CL.Factor(7) / 100 < 1 Then
                StepFadeTime = 1
                PrecisClick = False
            Else
                StepFadeTime = ValidationTime * CL.Factor(7) / 100
            End If
            CL.FadeingTime(i).Time(7).Minutes = ConvertTime(StepFadeTime, True)(0)
            CL.FadeingTime(i).Time(7).Seconds = ConvertTime(StepFadeTime, True)(1)
            CL.FadeingTime(i).Time(7).Millis = ConvertTime(StepFadeTime, True)(2)
            If IndividualStepTime * CL.Factor(7) / 100 > 65535 Then
                StepHoldTime = 65535
                PrecisClick = False
            Else
                StepHoldTime = IndividualStepTime * CL.Factor(7) / 100
            End If
            CL.HoldingTime(i).Time(7).Minutes = ConvertTime(StepHoldTime, False)(0)
            CL.HoldingTime(i).Time(7).Seconds = ConvertTime(StepHoldTime, False)(1)
            CL.HoldingTime(i).Time(7).Millis = ConvertTime(StepHoldTime, False)(2)
            If ValidationTime * CL.Factor(8) / 100 > 65535 Then
                StepFadeTime = 65535
                PrecisClick = False
            ElseIf ValidationTime * CL.Factor(8) / 100 < 1 Then
                StepFadeTime = 1
                PrecisClick = False
            Else
                StepFadeTime = ValidationTime * CL.Factor(8) / 100
            End If
            CL.FadeingTime(i).Time(8).Minutes = ConvertTime(StepFadeTime, True)(0)
            CL.FadeingTime(i).Time(8).Seconds = ConvertTime(StepFadeTime, True)(1)
            CL.FadeingTime(i).Time(8).Millis = ConvertTime(StepFadeTime, True)(2)
            If IndividualStepTime * CL.Factor(8) / 100 > 65535 Then
                StepHoldTime = 65535
                PrecisClick = False
            Else
                StepHoldTime = IndividualStepTime * CL.Factor(8) / 100
            End If
            CL.HoldingTime(i).Time(8).Minutes = ConvertTime(StepHoldTime, False)(0)
            CL.HoldingTime(i).Time(8).Seconds = ConvertTime(StepHoldTime, False)(1)
            CL.HoldingTime(i).Time(8).Millis = ConvertTime(StepHoldTime, False)(2)
        Next
        If PrecisClick = False Then
        End If
    End Sub
    ''' <summary>
    ''' Same scaling as the CueList overload, but for one sequence with no step loop. The base times
    ''' come from SeqMainFadetime and SeqMainHoldtime, and SQ(k) reads factor k through the
    ''' Sequence's default indexer. Results are written straight into SQ.FadeingTime and
    ''' SQ.HoldingTime.
    ''' </summary>
    Friend Sub ConvertTime(ByVal SQ As Sequence)
        'The entry of the times for the first step is led through the actual validation process by multiplying the times by the steps factor. This includes checking for synchronisation-limits in fading times and bounds of 16-bit value (max 65535)
        Dim ValidationTime As Integer
        Dim IndividualStepTime As Integer
        Dim StepFadeTime As Integer
        Dim StepHoldTime As Integer
        Dim PrecisClick As Boolean = True
        ValidationTime = ConvertTime(SeqMainFadetime.Minutes, SeqMainFadetime.Seconds, SeqMainFadetime.Millis)
        IndividualStepTime = ConvertTime(SeqMainHoldtime.Minutes, SeqMainHoldtime.Seconds, SeqMainHoldtime.Millis)
        ' Same bounds as for cue lists: fades are clamped to 1..65535, holds to at most 65535, and
        ' any clamp clears PrecisClick.
        If ValidationTime * SQ(0) / 100 > 65535 Then
            StepFadeTime = 65535
            PrecisClick = False
        ElseIf ValidationTime * SQ(0) / 100 < 1 Then
            StepFadeTime = 1
            PrecisClick = False
        Else : StepFadeTime = ValidationTime * SQ(0) / 100
        End If
        SQ.FadeingTime.Time(0).Minutes = ConvertTime(StepFadeTime, True)(0)
        SQ.FadeingTime.Time(0).Seconds = ConvertTime(StepFadeTime, True)(1)
        SQ.FadeingTime.Time(0).Millis = ConvertTime(StepFadeTime, True)(2)
        If IndividualStepTime * SQ(0) / 100 > 65535 Then
            StepHoldTime = 65535
            PrecisClick = False
        Else : StepHoldTime = IndividualStepTime * SQ(0) / 100
        End If
        SQ.HoldingTime.Time(0).Minutes = ConvertTime(StepHoldTime, False)(0)
        SQ.HoldingTime.Time(0).Seconds = ConvertTime(StepHoldTime, False)(1)
        SQ.HoldingTime.Time(0).Millis = ConvertTime(StepHoldTime, False)(2)
        If ValidationTime * SQ(1) / 100 > 65535 Then
            StepFadeTime = 65535
            PrecisClick = False
        ElseIf ValidationTime * SQ(1) / 100 < 1 Then
            StepFadeTime = 1
            PrecisClick = False
        Else : StepFadeTime = ValidationTime * SQ(1) / 100
        End If
        SQ.FadeingTime.Time(1).Minutes = ConvertTime(StepFadeTime, True)(0)
        SQ.FadeingTime.Time(1).Seconds = ConvertTime(StepFadeTime, True)(1)
        SQ.FadeingTime.Time(1).Millis = ConvertTime(StepFadeTime, True)(2)
        If IndividualStepTime * SQ(1) / 100 > 65535 Then
            StepHoldTime = 65535
            PrecisClick = False
        Else : StepHoldTime = IndividualStepTime * SQ(1) / 100
        End If
        SQ.HoldingTime.Time(1).Minutes = ConvertTime(StepHoldTime, False)(0)
        SQ.HoldingTime.Time(1).Seconds = ConvertTime(StepHoldTime, False)(1)
        SQ.HoldingTime.Time(1).Millis = ConvertTime(StepHoldTime, False)(2)
        If ValidationTime * SQ(2) / 100 > 65535 Then
            StepFadeTime = 65535
            PrecisClick = False
        ElseIf ValidationTime * SQ(2) / 100 < 1 Then
            StepFadeTime = 1
            PrecisClick = False
        Else : StepFadeTime = ValidationTime * SQ(2) / 100
        End If
        SQ.FadeingTime.Time(2).Minutes = ConvertTime(StepFadeTime, True)(0)
        SQ.FadeingTime.Time(2).Seconds = ConvertTime(StepFadeTime, True)(1)
        SQ.FadeingTime.Time(2).Millis = ConvertTime(StepFadeTime, True)(2)
        If IndividualStepTime * SQ(2) / 100 > 65535 Then
            StepHoldTime = 65535
            PrecisClick = False
        Else : StepHoldTime = IndividualStepTime * SQ(2) / 100
        End If
        SQ.HoldingTime.Time(2).Minutes = ConvertTime(StepHoldTime, False)(0)
        SQ.HoldingTime.Time(2).Seconds = ConvertTime(StepHoldTime, False)(1)
        SQ.HoldingTime.Time(2).Millis = ConvertTime(StepHoldTime, False)(2)
        If ValidationTime * SQ(3) / 100 > 65535 Then
            StepFadeTime = 65535
            PrecisClick = False
        ElseIf ValidationTime * SQ(3) / 100 < 1 Then
            StepFadeTime = 1
            PrecisClick = False
        Else : StepFadeTime = ValidationTime * SQ(3) / 100
        End If
        SQ.FadeingTime.Time(3).Minutes = ConvertTime(StepFadeTime, True)(0)
        SQ.FadeingTime.Time(3).Seconds = ConvertTime(StepFadeTime, True)(1)
        SQ.FadeingTime.Time(3).Millis = ConvertTime(StepFadeTime, True)(2)
        If IndividualStepTime * SQ(3) / 100 > 65535 Then
            StepHoldTime = 65535
            PrecisClick = False
        Else : StepHoldTime = IndividualStepTime * SQ(3) / 100
        End If
        SQ.HoldingTime.Time(3).Minutes = ConvertTime(StepHoldTime, False)(0)
        SQ.HoldingTime.Time(3).Seconds = ConvertTime(StepHoldTime, False)(1)
        SQ.HoldingTime.Time(3).Millis = ConvertTime(StepHoldTime, False)(2)
        If ValidationTime * SQ(4) / 100 > 65535 Then
            StepFadeTime = 65535
            PrecisClick = False
        ElseIf ValidationTime * SQ(4) / 100 < 1 Then
            StepFadeTime = 1
            PrecisClick = False
        Else : StepFadeTime = ValidationTime * SQ(4) / 100
        End If
        SQ.FadeingTime.Time(4).Minutes = ConvertTime(StepFadeTime, True)(0)
        SQ.FadeingTime.Time(4).Seconds = ConvertTime(StepFadeTime, True)(1)
        SQ.FadeingTime.Time(4).Millis = ConvertTime(StepFadeTime, True)(2)
        If IndividualStepTime * SQ(4) / 100 > 65535 Then
            StepHoldTime = 65535
            PrecisClick = False
        Else : StepHoldTime = IndividualStepTime * SQ(4) / 100
        End If
        SQ.HoldingTime.Time(4).Minutes = ConvertTime(StepHoldTime, False)(0)
        SQ.HoldingTime.Time(4).Seconds = ConvertTime(StepHoldTime, False)(1)
        SQ.HoldingTime.Time(4).Millis = ConvertTime(StepHoldTime, False)(2)
        If ValidationTime * SQ(5) / 100 > 65535 Then
            StepFadeTime = 65535
            PrecisClick = False
        ElseIf ValidationTime * SQ(5) / 100 < 1 Then
            StepFadeTime = 1
            PrecisClick = False
        Else : StepFadeTime = ValidationTime * SQ(5) / 100
        End If
        SQ.FadeingTime.Time(5).Minutes = ConvertTime(StepFadeTime, True)(0)
        SQ.FadeingTime.Time(5).Seconds = ConvertTime(StepFadeTime, True)(1)
        SQ.FadeingTime.Time(5).Millis = ConvertTime(StepFadeTime, True)(2)
        If IndividualStepTime * SQ(5) / 100 > 65535 Then
            StepHoldTime = 65535
            PrecisClick = False
        Else : StepHoldTime = IndividualStepTime * SQ(5) / 100
        End If
        SQ.HoldingTime.Time(5).Minutes = ConvertTime(StepHoldTime, False)(0)
        SQ.HoldingTime.Time(5).Seconds = ConvertTime(StepHoldTime, False)(1)
        SQ.HoldingTime.Time(5).Millis = ConvertTime(StepHoldTime, False)(2)
        If ValidationTime * SQ(6) / 100 > 65535 Then
            StepFadeTime = 65535
            PrecisClick = False
        ElseIf ValidationTime * SQ(6) / 100 < 1 Then
            StepFadeTime = 1
            PrecisClick = False
        Else : StepFadeTime = ValidationTime * SQ(6) / 100
        End If
        SQ.FadeingTime.Time(6).Minutes = ConvertTime(StepFadeTime, True)(0)
        SQ.FadeingTime.Time(6).Seconds = ConvertTime(StepFadeTime, True)(1)
        SQ.FadeingTime.Time(6).Millis = ConvertTime(StepFadeTime, True)(2)
        If IndividualStepTime * SQ(6) / 100 > 65535 Then
            StepHoldTime = 65535
            PrecisClick = False
        Else : StepHoldTime = IndividualStepTime * SQ(6) / 100
        End If
        SQ.HoldingTime.Time(6).Minutes = ConvertTime(StepHoldTime, False)(0)
        SQ.HoldingTime.Time(6).Seconds = ConvertTime(StepHoldTime, False)(1)
        SQ.HoldingTime.Time(6).Millis = ConvertTime(StepHoldTime, False)(2)
        If ValidationTime * SQ(7) / 100 > 65535 Then
            StepFadeTime = 65535
            PrecisClick = False
        ElseIf ValidationTime * SQ(7) / 100 < 1 Then
            StepFadeTime = 1
            PrecisClick = False
        Else : StepFadeTime = ValidationTime * SQ(7) / 100
        End If
        SQ.FadeingTime.Time(7).Minutes = ConvertTime(StepFadeTime, True)(0)
        SQ.FadeingTime.Time(7).Seconds = ConvertTime(StepFadeTime, True)(1)
        SQ.FadeingTime.Time(7).Millis = ConvertTime(StepFadeTime, True)(2)
        If IndividualStepTime * SQ(7) / 100 > 65535 Then
            StepHoldTime = 65535
            PrecisClick = False
        Else : StepHoldTime = IndividualStepTime * SQ(7) / 100
        End If
        SQ.HoldingTime.Time(7).Minutes = ConvertTime(StepHoldTime, False)(0)
        SQ.HoldingTime.Time(7).Seconds = ConvertTime(StepHoldTime, False)(1)
        SQ.HoldingTime.Time(7).Millis = ConvertTime(StepHoldTime, False)(2)
        If ValidationTime * SQ(8) / 100 > 65535 Then
            StepFadeTime = 65535
            PrecisClick = False
        ElseIf ValidationTime * SQ(8) / 100 < 1 Then
            StepFadeTime = 1
            PrecisClick = False
        Else : StepFadeTime = ValidationTime * SQ(8) / 100
        End If
        SQ.FadeingTime.Time(8).Minutes = ConvertTime(StepFadeTime, True)(0)
        SQ.FadeingTime.Time(8).Seconds = ConvertTime(StepFadeTime, True)(1)
        SQ.FadeingTime.Time(8).Millis = ConvertTime(StepFadeTime, True)(2)
        If IndividualStepTime * SQ(8) / 100 > 65535 Then
            StepHoldTime = 65535
            PrecisClick = False
        Else : StepHoldTime = IndividualStepTime * SQ(8) / 100
        End If
        SQ.HoldingTime.Time(8).Minutes = ConvertTime(StepHoldTime, False)(0)
        SQ.HoldingTime.Time(8).Seconds = ConvertTime(StepHoldTime, False)(1)
        SQ.HoldingTime.Time(8).Millis = ConvertTime(StepHoldTime, False)(2)
        If PrecisClick = False Then
        End If
    End Sub
#End Region

#Region "Communication Convert Functions"
    ''' <summary>
    ''' Rebuilds a 16-bit value from its low and high bytes: Low 52 and High 18 give 18 * 256 + 52 =
    ''' 4660.
    ''' </summary>
    Friend Function BytesToInt(ByVal Low As Byte, ByVal High As Byte) As Integer
        'To put two bytes to one INT value, the implemented byte (High) has to be shifted by 8 bit
        Dim Value As Integer
        Value = High
        ' Value is an Integer, so shifting a byte by 8 cannot overflow, and the result always lies
        ' between 0 and 65535.
        Value <<= 8
        Value += Low
        Return Value
    End Function
    ''' <summary>
    ''' Counterpart of BytesToInt, returning the low byte first: 4660 gives {52, 18}.
    ''' </summary>
    Friend Function IntToBytes(ByVal number As Integer) As Byte()
        Dim Value(1) As Byte
        Dim LowByte As Integer
        ' Masking with 255 keeps only the lowest eight bits, so the low byte always fits.
        LowByte = number And 255
        Value(0) = LowByte
        ' The shifted value is stored into a Byte unmasked, so number must lie in 0..65535 for the
        ' high byte to fit.
        Value(1) = number >> 8
        Return Value
    End Function
    ''' <summary>
    ''' Reads eight bytes with Array(0) as the least significant byte, so {0, 1, 0, 0, 0, 0, 0, 0}
    ''' gives 256. The array needs at least eight elements.
    ''' </summary>
    Friend Function BytesToLong(ByVal Array As Byte()) As Long
        'Function to convert 8 Bytes in Array into one Long value
        Dim Value As Long
        Dim i As Integer = 7
        Dim Mul As Long
        Do
            ' Mul has just been shifted left by 8, so its low byte is zero and the XOR acts as an
            ' OR that inserts the next byte. When Array(7) is 128 or more, the sign bit is set and
            ' the Long comes out negative.
            Mul = Mul Xor Array(i)
            ' The loop returns from inside once index 0 has been merged, before a final shift
            ' could push the bytes up once more.
            If i = 0 Then
                Return Mul
            Else : Mul <<= 8
            End If
            i -= 1
        Loop While i >= 0
        Return Value
    End Function

    ''' <summary>
    ''' Encodes a string as one byte per character, followed by a zero terminator that BytesToString
    ''' stops at.
    ''' </summary>
    Friend Function StringToBytes(ByVal Characters As String) As Byte()
        'Function to convert string into Bytearrays
        If Characters.Length > 80 Then Characters = Characters.Substring(0, 80)
        ' A VB array bound is the last index, so this array has Length + 1 elements and its last
        ' byte stays 0: "ABC" becomes {65, 66, 67, 0}, and an empty string becomes {0}.
        Dim Value(Characters.Length) As Byte
        For i As Integer = 0 To Characters.Length - 1
            ' Asc gives the character code in the current ANSI code page; a code outside 0..255
            ' makes Convert.ToByte throw.
            Value(i) = Convert.ToByte(Asc(Characters(i)))
        Next
        Return Value
    End Function
    ''' <summary>
    ''' Decodes bytes up to the first zero byte, reading each byte as the character with that code.
    ''' </summary>
    Friend Function BytesToString(ByVal Bytearray As Byte()) As String
        'Function to convert bytearrays into string. The string is divided into single elements, read out one by one and reassembled to one string, which is converted from char to string
        Dim Readout(Bytearray.Length - 1) As Char
        Dim StringConvert As String
        ' The scan reads at most 256 bytes and stops at the first zero, which pairs with the
        ' terminator written by StringToBytes.
        For i As Integer = 0 To 255
            If Bytearray(i) = 0 Then Exit For
            Readout(i) = Convert.ToChar(Bytearray(i))
        Next
        StringConvert = New String(Readout)
        Return Convert.ToString(StringConvert)
    End Function

    ''' <summary>
    ''' Treats the last byte of the buffer as the check byte for all the bytes before it.
    ''' </summary>
    Friend Function ParityCheck(ByVal buffer As Byte()) As Boolean
        'When receiving an Answer string from the device or sending a command byte to device, the byte Parity has to be checked, if the information got right send. By XOR all bytes except the last and inverting the result, the checkbyte is generated to compare with the last Byte of the array
        Dim Parity As Byte
        ' Worked example: for {1, 2, X}, 1 Xor 2 = 3, and Not 3 = 252, so the check passes only
        ' when X is 252.
        Parity = buffer(0)
        ' With a one-byte buffer this loop does not run, and the comparison is Not b against b
        ' itself, which never matches, so such a buffer always fails. An empty buffer throws at
        ' buffer(0).
        For i As Integer = 1 To buffer.Length - 2
            Parity = Parity Xor buffer(i)
        Next
        ' Not on a Byte flips all eight bits, so the expected check byte is the complement of the
        ' XOR of the data bytes.
        Parity = Not Parity
        If Parity = buffer(buffer.Length - 1) Then
            Return True
        Else : Return False
        End If
    End Function

    ''' <summary>
    ''' Linear scan that returns the first matching index, or -1 when the value is absent or the
    ''' array is empty.
    ''' </summary>
    Friend Function Search(ByVal Value As Integer, ByVal Array As Integer()) As Integer
        'This function searches the given array for a given value and returns the index of first important occurance of that value inside the array
        For i As Integer = 0 To Array.Length - 1
            If Array(i) = Value Then Return i
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Byte version of the same scan, with the same -1 result when nothing matches.
    ''' </summary>
    Friend Function Search(ByVal Value As Byte, ByVal Array As Byte()) As Integer
        'This function searches the given array for a given value and returns the index of first important occurance of that value inside the array
        For i As Integer = 0 To Array.Length - 1
            If Array(i) = Value Then Return i
        Next
        Return -1
    End Function
#End Region

#Region "Value Checking Function"
    ''' <summary>
    ''' Validates one time entry. On the first failing rule it shows that rule's message and returns
    ''' False with CancelEvent set to True; only a fully valid entry resets CancelEvent to False, so
    ''' callers read the outcome of the last check made.
    ''' </summary>
    Friend Function CheckTime(ByVal Minutes As Integer, ByVal Seconds As Integer, ByVal Millis As Integer, ByVal Fade As Boolean) As Boolean
        'Function to check for millis to be divideable by the TimeBase with no remainder. If not it isn't definable to synchronise lights
        If Millis Mod TimeBase <> 0 Then
            MessageBox.Show(LanguageConverts.GetString("OddMillis"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
            CancelEvent = True
            Return False
        End If
        ' The limit matches the 65535 cap in ConvertTime, but here the division is unrounded, so
        ' the check is made on the exact quotient.
        If (Millis + (1000 * (Seconds + (Minutes * 60)))) / TimeBase > 65535 Then
            MessageBox.Show(LanguageConverts.GetString("ToLongTime"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
            CancelEvent = True
            Return False
        End If
        ' Zero is refused only for fades (Fade = True); a hold of 0:00.000 passes.
        If Fade And Millis = 0 And Seconds = 0 And Minutes = 0 Then
            MessageBox.Show(LanguageConverts.GetString("ToShortTime"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
            CancelEvent = True
            Return False
        End If
        CancelEvent = False
        Return True
    End Function
    ''' <summary>
    ''' Checks a 1-based start/stop channel range and a shift width against the global Channels
    ''' count, using the same message and CancelEvent pattern as CheckTime.
    ''' </summary>
    Friend Function CheckSequenceShift(ByVal StartAddress As Integer, ByVal StopAddress As Integer, ByVal Width As Integer) As Boolean
        ' Start must be at least 1 and no greater than Stop, so a reversed range is reported as a
        ' start error before the stop test runs.
        If StartAddress < 1 Or StartAddress > StopAddress Then
            MessageBox.Show(LanguageConverts.GetString("WrongStartaddress"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
            CancelEvent = True
            Return False
        End If
        ' Stop may equal Channels but may not exceed it.
        If StopAddress < StartAddress Or StopAddress > Channels Then
            MessageBox.Show(LanguageConverts.GetString("WrongStopaddress"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
            CancelEvent = True
            Return False
        End If
        ' Zero and negative widths reach neither of the width tests as failures.
        If Width > Channels Then
            MessageBox.Show(LanguageConverts.GetString("WrongShiftWidth"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
            CancelEvent = True
            Return False
        End If
        ' Width must fit inside the range span: start 1 and stop 10 allow widths up to 9.
        If Width > StopAddress - StartAddress Then
            MessageBox.Show(LanguageConverts.GetString("WrongShiftWidth"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
            CancelEvent = True
            Return False
        End If
        CancelEvent = False
        Return True
    End Function
    ''' <summary>
    ''' The check ListViewCueList_Click runs before it stores the edited cue list: the fade and hold
    ''' times of the main time set, all 16 steps. The message comes from CheckTime.
    ''' </summary>
    Friend Function CheckCuelistValues() As Boolean
        ' The 16 steps are checked in order, and the first invalid time ends the loop, so only one
        ' message is shown per call.
        For i As Integer = 0 To 15
            ' MainTimeValue is 1-based: a value of 1 selects Time(0), the set filled from
            ' Factor(0) by ConvertTime(CueList). Fades are checked with Fade = True, so a zero
            ' fade is refused.
            If Not CheckTime(CInt(ActualCuelist.FadeingTime(i).Time(ActualCuelist.MainTimeValue - 1).Minutes), _
                             CInt(ActualCuelist.FadeingTime(i).Time(ActualCuelist.MainTimeValue - 1).Seconds), _
                             CInt(ActualCuelist.FadeingTime(i).Time(ActualCuelist.MainTimeValue - 1).Millis), True) Then Return False
            ' Holds are checked with Fade = False, so a zero hold passes. On failure CheckTime has
            ' already set CancelEvent and shown the message.
            If Not CheckTime(CInt(ActualCuelist.HoldingTime(i).Time(ActualCuelist.MainTimeValue - 1).Minutes), _
                             CInt(ActualCuelist.HoldingTime(i).Time(ActualCuelist.MainTimeValue - 1).Seconds), _
                             CInt(ActualCuelist.HoldingTime(i).Time(ActualCuelist.MainTimeValue - 1).Millis), False) Then Return False
        Next i
        Return True
    End Function
    Friend Function CheckSupercueValues() As Boolean
        'Check if the repeats and steps the user entered in the supercue are valid
        For i As Integer = 0 To ActualSuperCue.Steps - 1
            If ActualSuperCue.Repeats(i) < 0 Then
                MessageBox.Show(LanguageConverts.GetString("WrongRepeats"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                CancelEvent = True
                Return False
            End If
        Next i
        ' The accepted step count is 0 to 32 inclusive; with 0 steps the loop above does nothing.
        If ActualSuperCue.Steps < 0 Or ActualSuperCue.Steps > 32 Then
            MessageBox.Show(LanguageConverts.GetString("WrongSupercueSteps"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
            CancelEvent = True
            Return False
        End If
        CancelEvent = False
        Return True
    End Function
    ''' <summary>
    ''' Refuses a device matrix whose cell count exceeds the channel count: 4 by 8 needs at least 32
    ''' channels. Unlike the checks above, it leaves CancelEvent untouched.
    ''' </summary>
    Friend Function CheckChannels(ByVal Height As Integer, ByVal length As Integer) As Boolean
        If Height * length > Channels Then
            MessageBox.Show(LanguageConverts.GetString("WrongDevices"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Counts the channels that the configured device matrix occupies and compares the total with
    ''' Channels; it does not touch CancelEvent either.
    ''' </summary>
    Friend Function CheckRGBSettings() As Boolean
        Dim RGBCount As Integer
        ' DeviceRGB must hold at least DeviceMatrixHeight * DeviceMatrixLength entries, one per
        ' matrix cell.
        For i As Integer = 0 To DeviceMatrixHeight * DeviceMatrixLength - 1
            ' An RGB device takes three channels and any other device takes one: a 2 by 2 matrix
            ' with one RGB device needs 3 + 1 + 1 + 1 = 6.
            If DeviceRGB(i) = True Then RGBCount += 3
            If DeviceRGB(i) = False Then RGBCount += 1
        Next
        ' The total may equal Channels exactly; only a larger count is refused.
        If RGBCount > Channels Then
            MessageBox.Show(LanguageConverts.GetString("WrongRGB"), LanguageConverts.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function
#End Region

End Module
