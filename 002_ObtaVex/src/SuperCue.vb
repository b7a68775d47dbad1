''' <summary>
''' Holds one super cue: a name, flags, a step count and, for each of 32 step slots, a number, a
''' type that marks the step as a cue list or a sequence, and a repeat count. New leaves every slot
''' at number 0, type Cuelist and 0 repeats. Copy takes every value from another super cue through
''' its properties, so each step type passes through the masking in the BasicType getter. The
''' BasicNumber getter and setter cap the index at 31, while BasicType and Repeats use the index as
''' given, and Steps has no limit.
''' </summary>
<Serializable()> Friend Class SuperCue
    ' Serializable Class SuperCue
    ' Die Klasse SuperCue beinhaltet alle Informationen über eine SuperCue:
    ' Name, Active, Single, Black, BasicNumber (0-31), BasicType (0 = Cuelist, 1 = Sequence), Repeats
    ' Wobei BasicNumber und BasicType Arrays sind.

    Public Enum BasicTypes                                                                          ' Basictypes Enum
        Cuelist = 0
        Sequence = 1
    End Enum

    Private SuperCueSteps As Integer = 0
    Private SuperCueName As String = "free"                                                         ' Default Name = "free"
    Private SuperCueActive As Boolean = False                                                       ' Default = Not Active
    Private SuperCueSingle As Boolean = False                                                       ' Defaulf Single
    Private SuperCueBlack As Boolean = False                                                        ' Default Black
    ''' <summary>
    ''' These three arrays are parallel: slot i of each describes the same step, and Copy walks all
    ''' 32 slots together.
    ''' </summary>
    Private SuperCueBasicNumber(31) As Integer                                                      ' die Stepnummern
    Private SuperCueBasicType(31) As BasicTypes                                                     ' enthält den Steptyp
    Private SuperCueRepeats(31) As Integer                                                          ' Enthält die Wiederholungsanzahl
    Private SuperCueNumber As Integer = 0                                                           ' Nummer der SuperCue

    Public Sub New()
    End Sub
    Public Sub Copy(ByVal Source As SuperCue)
        SuperCueSteps = Source.Steps
        SuperCueName = Source.Name
        SuperCueActive = Source.Active
        SuperCueSingle = Source.SingleFlag
        SuperCueBlack = Source.BlackFlag
        SuperCueNumber = Source.Number
        For i = 0 To 31
            SuperCueBasicNumber(i) = Source.BasicNumber(i)
            ' Because the getter keeps only the lowest bit, a stored 2 arrives here as 0 and a
            ' stored 3 as 1; CType turns the result back into a BasicTypes value.
            SuperCueBasicType(i) = CType(Source.BasicType(i), BasicTypes)
            SuperCueRepeats(i) = Source.Repeats(i)
        Next i
    End Sub

    Public Property Name()
        Get
            Return SuperCueName
        End Get
        Set(ByVal Value)
            SuperCueName = Value
        End Set
    End Property

    Public Property Active()
        Get
            Return SuperCueActive
        End Get
        Set(ByVal Value)
            SuperCueActive = Value
        End Set
    End Property

    Public Property Steps()
        Get
            Return SuperCueSteps
        End Get
        Set(ByVal Value)
            SuperCueSteps = Value
        End Set
    End Property

    Public Property BlackFlag()
        Get
            Return SuperCueBlack
        End Get
        Set(ByVal Value)
            SuperCueBlack = Value
        End Set
    End Property

    Public Property SingleFlag()
        Get
            Return SuperCueSingle
        End Get
        Set(ByVal Value)
            SuperCueSingle = Value
        End Set
    End Property

    Default Public Property BasicNumber(ByVal Index As Integer)
        Get
            ' For example, index 40 reads and writes slot 31, so every index of 32 or more shares
            ' that last slot.
            If Index >= 32 Then Index = 31
            Return SuperCueBasicNumber(Index)
        End Get
        Set(ByVal Value)
            If Index >= 32 Then Index = 31
            SuperCueBasicNumber(Index) = Value
        End Set
    End Property

    Public Property BasicType(ByVal Index As Integer)
        Get
            ' The And with 1 keeps only the lowest bit, so the result is always 0 (Cuelist) or 1
            ' (Sequence), whatever was stored.
            Return (SuperCueBasicType(Index) And &H1)
        End Get
        Set(ByVal value)
            ' Stored unchecked; a value above 1 is only reduced to its lowest bit when it is read
            ' back.
            SuperCueBasicType(Index) = value
        End Set
    End Property

    Public Property Repeats(ByVal Index As Integer)
        Get
            ' Neither the index nor the count is limited here.
            Return SuperCueRepeats(Index)
        End Get
        Set(ByVal value)
            SuperCueRepeats(Index) = value
        End Set
    End Property

    Public Property Number()
        Get
            Return SuperCueNumber
        End Get
        Set(ByVal Value)
            SuperCueNumber = Value
        End Set
    End Property
End Class
