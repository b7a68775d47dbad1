''' <summary>
''' Holds one sequence: a name, flags, one cue number, shift settings, a rotation mode, and a single
''' set of nine fading and nine holding times with nine speed factors and a main time. New gives the
''' nine fading times GlobalVariables.TimeBase milliseconds, sets the factors to 10 through 400, and
''' leaves the holding times at zero. Copy then overwrites every stored value from another sequence
''' element by element, so no arrays end up shared. The setters cap the cue number and the four
''' shift values, while all other values are stored as given.
''' </summary>
<Serializable()> Friend Class Sequence
    ' Serializable Class Sequence
    ' Die Klasse Sequence beinhaltet alle Informationen über eine Sequence:
    ' Name, Active, CueNumber, ModSpeedFlag, SingleFlag, BlackFlag, Rotate, 
    ' ShiftSeq, ShiftSteps, ShiftWidth, ShiftStartAddress, ShiftStopAddress, LeftFlag

    Public Enum Rotieren                                                                            ' Rotations Status Enum
        Rotate = 0
        Colored_Snake = 1
        Black_Snake = 2
    End Enum

    Private SequenceName As String = "free"                                                         ' Default Name = "free"
    Private SequenceActive As Boolean = False                                                       ' Default = Not Active
    Private SequenceCueNumber As Integer = 0                                                        ' Default Cuenummer = 0
    Private SequenceSingle As Boolean = False                                                       ' Default Single
    Private SequenceBlack As Boolean = False                                                        ' Default Black
    Private SequenceNumber As Integer = 0
    ''' <summary>
    ''' Only the shift step count has a non-zero default, 1; width, start and stop start at 0, and
    ''' LeftFlag starts at False.
    ''' </summary>
    Private SequenceShiftSteps As Integer = 1                                                       ' Default Schritte 1
    Private SequenceShiftWidth As Integer
    Private SequenceShiftStart As Integer
    Private SequenceShiftStop As Integer
    Private SequenceLeft As Boolean
    Private SequenceRotate As Rotieren
    Private SequenceProfMode As Boolean = False
    ''' <summary>
    ''' Nine speed factors, the same count as TimeArray.Time; Copy relies on this because it copies
    ''' both in one loop.
    ''' </summary>
    Private SequenceFactor(8) As Double
    Private SequenceMainTime As Integer = 5
    ''' <summary>
    ''' One TimeArray each for fading and holding. The field initializers create them before the
    ''' body of New runs, so New can fill them at once.
    ''' </summary>
    Public FadeingTime As New TimeArray
    Public HoldingTime As New TimeArray

    <Serializable()> Public Class TimeArray
        ''' <summary>
        ''' Minutes, seconds and milliseconds are stored as given; these setters do not enforce the
        ''' ranges listed below.
        ''' </summary>
        <Serializable()> Public Structure Times
            Private Min As Integer
            Private Sec As Integer
            Private MS As Integer
            ' Eine Fadeing- oder Holdingzeit setzt sich Zusammen aus:
            ' Minuten Von 0-99 (2 Digit)
            ' Sekunden Von 0-59 (2 Digit)
            ' Millisekunden 000-950 Schritte von 0.05 (3 Digit)

            Public Property Minutes()                                                               ' Minuten 0-99
                Get
                    Return Min
                End Get
                Set(ByVal Value)
                    Min = Value
                End Set
            End Property

            Public Property Seconds()                                                               ' Sekunden 0-59
                Get
                    Return Sec
                End Get
                Set(ByVal Value)
                    Sec = Value
                End Set
            End Property

            Public Property Millis()                                                                ' Millisekunden 000-950 Schritte von 0.05
                Get
                    Return MS
                End Get
                Set(ByVal Value)
                    MS = Value
                End Set
            End Property

        End Structure

        ''' <summary>
        ''' Nine slots with indices 0 to 8.
        ''' </summary>
        Public Time(8) As Times                                                                     ' Array mit allen möglichen Zeiten
    End Class

    Public Sub New()
        ' Only Millis of each fading slot gets TimeBase; minutes, seconds and all holding values
        ' stay 0.
        For i = 0 To 8
            FadeingTime.Time(i).Millis = GlobalVariables.TimeBase                                   ' mit Default belegen
        Next
        SequenceFactor(0) = 10                                                                      ' Default Faktoren
        SequenceFactor(1) = 20
        SequenceFactor(2) = 40
        SequenceFactor(3) = 80
        SequenceFactor(4) = 100
        SequenceFactor(5) = 150
        SequenceFactor(6) = 200
        SequenceFactor(7) = 300
        SequenceFactor(8) = 400
    End Sub

    ''' <summary>
    ''' Assigns the source's values straight to the fields, so the caps in the CueNumber and shift
    ''' setters are not applied again here.
    ''' </summary>
    Public Sub Copy(ByVal Source As Sequence)
        SequenceName = Source.Name                                                                  ' Name ist 
        SequenceActive = Source.Active                                                              ' Active ist
        SequenceCueNumber = Source.CueNumber                                                        ' CueNumber ist 
        SequenceSingle = Source.SingleFlag                                                          ' SingleFlag ist 
        SequenceBlack = Source.BlackFlag                                                            ' BlackFlag ist 
        SequenceNumber = Source.Number
        SequenceShiftSteps = Source.ShiftSteps                                                      ' ShiftSteps ist
        SequenceShiftStart = Source.ShiftStartAddress                                               ' ShiftStartAddress ist
        SequenceShiftStop = Source.ShiftStopAddress                                                 ' ShiftStopAddress ist
        SequenceShiftWidth = Source.ShiftWidth                                                      ' ShiftSeq ist
        SequenceLeft = Source.LeftFlag                                                              ' LeftFlag ist
        SequenceRotate = Source.Rotate                                                              ' Rotate ist
        SequenceMainTime = Source.MainTime                                                          ' Maintime ist
        SequenceProfMode = Source.ProfMode
        ' A single loop of nine passes copies the minutes, seconds and milliseconds of each fading
        ' and holding slot, plus the factor at the same index. If TimeArray.Time and the factor
        ' array ever differed in length, this loop would miss entries or run past the end.
        For i = 0 To Me.FadeingTime.Time.Length - 1
            With Source
                ' Time(i) is an array element, so setting its properties changes this sequence's
                ' own Times slot in place.
                Me.FadeingTime.Time(i).Millis = .FadeingTime.Time(i).Millis
                Me.FadeingTime.Time(i).Minutes = .FadeingTime.Time(i).Minutes
                Me.FadeingTime.Time(i).Seconds = .FadeingTime.Time(i).Seconds
                Me.HoldingTime.Time(i).Millis = .HoldingTime.Time(i).Millis
                Me.HoldingTime.Time(i).Minutes = .HoldingTime.Time(i).Minutes
                Me.HoldingTime.Time(i).Seconds = .HoldingTime.Time(i).Seconds
                SequenceFactor(i) = .Factor(i)
            End With
        Next
    End Sub

    Public Property Name()
        Get
            Return SequenceName
        End Get
        Set(ByVal Value)
            SequenceName = Value
        End Set
    End Property

    Public Property Active()
        Get
            Return SequenceActive
        End Get
        Set(ByVal Value)
            SequenceActive = Value
        End Set
    End Property

    Public Property CueNumber()
        Get
            Return SequenceCueNumber
        End Get
        Set(ByVal Value)
            ' For example, 70 is stored as 63 and 12 as 12. There is no lower limit, so negative
            ' numbers pass unchanged.
            If Value >= 64 Then
                SequenceCueNumber = 63
            Else
                SequenceCueNumber = Value
            End If
        End Set
    End Property

    Public Property BlackFlag()
        Get
            Return SequenceBlack
        End Get
        Set(ByVal Value)
            SequenceBlack = Value
        End Set
    End Property

    Public Property SingleFlag()
        Get
            Return SequenceSingle
        End Get
        Set(ByVal Value)
            SequenceSingle = Value
        End Set
    End Property

    Public Property Rotate()
        Get
            Return SequenceRotate
        End Get
        Set(ByVal Value)
            SequenceRotate = Value
        End Set
    End Property

    Public Property Number()
        Get
            Return SequenceNumber
        End Get
        Set(ByVal Value)
            SequenceNumber = Value
        End Set
    End Property

    Public Property ShiftSteps()
        Get
            Return SequenceShiftSteps
        End Get
        Set(ByVal Value)
            ' For example, 120 becomes 96 and 40 stays 40. Values of 0 and below are kept as
            ' given.
            If Value > 96 Then
                SequenceShiftSteps = 96
            Else
                SequenceShiftSteps = Value
            End If
        End Set
    End Property

    Public Property ShiftWidth()
        Get
            Return SequenceShiftWidth
        End Get
        Set(ByVal Value)
            ' Same cap of 96 as ShiftSteps, with no lower limit.
            If Value > 96 Then
                SequenceShiftWidth = 96
            Else
                SequenceShiftWidth = Value
            End If
        End Set
    End Property

    Public Property ShiftStartAddress()
        Get
            Return SequenceShiftStart
        End Get
        Set(ByVal Value)
            ' Same cap of 96 as ShiftSteps, with no lower limit.
            If Value > 96 Then
                SequenceShiftStart = 96
            Else
                SequenceShiftStart = Value
            End If
        End Set
    End Property

    Public Property ShiftStopAddress()
        Get
            Return SequenceShiftStop
        End Get
        Set(ByVal Value)
            ' Same cap of 96 as ShiftSteps, with no lower limit.
            If Value > 96 Then
                SequenceShiftStop = 96
            Else
                SequenceShiftStop = Value
            End If
        End Set
    End Property

    Public Property LeftFlag()
        Get
            Return SequenceLeft
        End Get
        Set(ByVal Value)
            SequenceLeft = Value
        End Set
    End Property

    Public Property ProfMode()
        Get
            Return SequenceProfMode
        End Get
        Set(ByVal Value)
            SequenceProfMode = Value
        End Set
    End Property

    ''' <summary>
    ''' Index is untyped and is converted at run time; valid indices are 0 to 8.
    ''' </summary>
    Public Property Factor(ByVal Index)
        Get
            Return SequenceFactor(Index)
        End Get
        Set(ByVal Value)
            SequenceFactor(Index) = Value
        End Set
    End Property

    Public Property Factor()
        Get
            ' Returns the internal array itself, so writing into the returned array changes this
            ' sequence's factors.
            Return SequenceFactor
        End Get
        Set(ByVal Value)
            ' Copies the entries of Value into the existing array rather than keeping Value, so
            ' the caller's array stays separate; Value needs at least nine entries.
            SequenceFactor.Copy(Value, SequenceFactor, SequenceFactor.Length)
        End Set
    End Property

    ' Indexing a sequence means its speed factor, Factor(Index).
    Default Public Property Item(ByVal Index As Integer)
        Get
            ' Goes through Factor, so mySeq(4) reads the fifth factor, which is 100 after New.
            Return Factor(Index)
        End Get
        Set(ByVal Value)
            Factor(Index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts at 5 and is stored without any check.
    ''' </summary>
    Public Property MainTime()
        Get
            Return SequenceMainTime
        End Get
        Set(ByVal Value)
            SequenceMainTime = Value
        End Set
    End Property
End Class
