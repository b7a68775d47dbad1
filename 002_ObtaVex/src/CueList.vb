''' <summary>
''' Holds one cue list: a name, flags, cue numbers for 16 steps (0 to 15), and for each step nine
''' fading and nine holding times, plus nine speed factors and a main time. New gives every step's
''' nine fading times GlobalVariables.TimeBase milliseconds, sets the factors to 10 through 400, and
''' leaves the holding times at zero. Copy then overwrites these values from another list. Copy
''' writes into the TimeArray objects this list already owns and does not create new ones, so both
''' lists must have been built by New. All properties take and return Object, so callers get
''' late-bound conversions.
''' </summary>
<Serializable()> Friend Class CueList
    ' Serializable Class CueList
    ' Die Klasse CueList beinhaltet alle Informationen über eine CueList:
    ' Name, Active, BlackFlag, SingleFlag, 
    ' CueliSteps (Anzahl Schritte), CuelistMainTime
    ' Faktor (9,10, 20, 40, 80, 100, 150, 200, 300, 400)

    Private CueListName As String = "free"                                                          ' Default Name = "free"
    Private CueListActive As Boolean = False                                                        ' Default = Not Active
    Private CueListSingle As Boolean = False                                                        ' Default = False
    Private CueListBlack As Boolean = False                                                         ' Default = False
    ''' <summary>
    ''' Seventeen slots (0 to 16), but New and Copy only touch 0 to 15, so slot 16 stays 0 after New
    ''' and is never copied.
    ''' </summary>
    Private CueListCueNumber(16) As Integer                                                         ' gehörende Cues
    Private CueListSteps As Integer = 0                                                             ' Anzahl Schritte in der Cuelist
    Private CueListNumber As Integer = 0
    Private CuelistMainTime As Integer = 5                                                          ' Default Maintime 00005 1/10 Sekunden
    ''' <summary>
    ''' Nine entries, the same count as each TimeArray.Time array.
    ''' </summary>
    Private CuelistFactor(8) As Double                                                              ' Default 10 bis 400 in %
    Private CuelistProfMode As Boolean = False                                                      ' Default = False

    ''' <summary>
    ''' Sixteen TimeArray objects, one per step 0 to 15. They are Nothing until New creates them,
    ''' and Copy relies on that having happened in both lists.
    ''' </summary>
    Public FadeingTime(15) As TimeArray                                                             ' Defaults 1 Sekunde
    Public HoldingTime(15) As TimeArray                                                             ' Holding Times

    ''' <summary>
    ''' Each Times is a structure stored inside the Time array, so copying the array copies the
    ''' values and no references are shared.
    ''' </summary>
    <Serializable()> Public Class TimeArray
        <Serializable()> Public Structure Times
            ''' <summary>
            ''' Minutes, seconds and milliseconds are stored as given; these setters do not enforce
            ''' the ranges listed below.
            ''' </summary>
            Private Min As Integer
            Private Sec As Integer
            Private MS As Integer
            ' Eine Fadeing- oder Holdingzeit setzt sich Zusammen aus:
            ' Minuten Von 0-99 (2 Digit)
            ' Sekunden Von 0-59 (2 Digit)
            ' Millisekunden 000-950 Schritte von 0.05 (3 Digit)

            Public Property Minutes()                                                                    ' Minuten 0-99
                Get
                    Return Min
                End Get
                Set(ByVal Value)
                    Min = Value
                End Set
            End Property

            Public Property Seconds()
                Get
                    Return Sec
                End Get
                Set(ByVal Value)                                                                    ' Sekunden 0-59
                    Sec = Value
                End Set
            End Property

            Public Property Millis()
                Get
                    Return MS                                                                       ' Millisekunden 000-950
                End Get
                Set(ByVal Value)
                    MS = Value
                End Set
            End Property

        End Structure
        Public Time(8) As Times
    End Class

    Public Sub New()
        CueListName = "free"
        CueListActive = False
        CueListSingle = False
        CueListBlack = False
        CueListSteps = 0
        CuelistMainTime = 5
        ' Each step gets its own fresh TimeArray objects, so no two steps share a time.
        For i = 0 To 15                                                                             ' für die Dauer der Speedliste immer ...
            FadeingTime(i) = New TimeArray                                                          ' Fadeing Time Array und
            HoldingTime(i) = New TimeArray                                                          ' Holding Time Array einrichten
            For x = 0 To 8                                                                          ' für alle möglichen Fadeing und Holdingspeeds
                ' Only the fading Millis gets the TimeBase default; every holding time stays 0 min
                ' 0 s 0 ms.
                FadeingTime(i).Time(x).Millis = GlobalVariables.TimeBase                            ' mit Default belegen
            Next x
            CueListCueNumber(i) = 0
        Next i
        CuelistFactor(0) = 10
        CuelistFactor(1) = 20
        CuelistFactor(2) = 40
        CuelistFactor(3) = 80
        CuelistFactor(4) = 100
        CuelistFactor(5) = 150
        CuelistFactor(6) = 200                                                                      ' Default Faktoren
        CuelistFactor(7) = 300
        CuelistFactor(8) = 400
    End Sub

    ''' <summary>
    ''' Copies element by element into the arrays this list already owns, so afterwards the two
    ''' lists share no arrays and later edits to one do not show in the other.
    ''' </summary>
    Public Sub Copy(ByVal Source As CueList)
        CueListName = Source.Name
        CueListActive = Source.Active
        CueListSingle = Source.SingleFlag
        CueListBlack = Source.BlackFlag
        ' Reads the private field of the source directly, so the Steps setter's limit of 16 is not
        ' applied again here.
        CueListSteps = Source.CueListSteps
        CueListNumber = Source.Number
        CuelistMainTime = Source.MainTimeValue
        CuelistProfMode = Source.ProfMode
        For i = 0 To 15
            CueListCueNumber(i) = Source.CueNumber(i)
            ' Array.Copy copies the nine Times structures by value into this list's own TimeArray,
            ' which must already exist.
            System.Array.Copy(Source.FadeingTime(i).Time, FadeingTime(i).Time, Source.FadeingTime(i).Time.Length)
            System.Array.Copy(Source.HoldingTime(i).Time, HoldingTime(i).Time, Source.HoldingTime(i).Time.Length)
        Next
        ' This calls the shared Array.Copy through the instance; it copies the array returned by
        ' Source.Factor into this list's nine factors.
        CuelistFactor.Copy(Source.Factor, CuelistFactor, CuelistFactor.Length)
    End Sub

    Public Property Name()
        Get
            Return CueListName
        End Get
        Set(ByVal Value)
            CueListName = Value
        End Set
    End Property

    Public Property Active()
        Get
            Return CueListActive
        End Get
        Set(ByVal Value)
            CueListActive = Value
        End Set
    End Property

    Public Property SingleFlag()
        Get
            Return CueListSingle
        End Get
        Set(ByVal Value)
            CueListSingle = Value
        End Set
    End Property

    Public Property BlackFlag()
        Get
            Return CueListBlack
        End Get
        Set(ByVal Value)
            CueListBlack = Value
        End Set
    End Property

    ''' <summary>
    ''' As the default property, myList(i) means CueNumber(i). The getter limits the index, while
    ''' the setter limits the value and uses the index as given; for example, setting step 3 to 80
    ''' stores 63 in slot 3.
    ''' </summary>
    Default Public Property CueNumber(ByVal Index As Integer)
        Get
            ' Get Cuenumber from speed list
            If Index >= 64 Then Index = 63
            Return CueListCueNumber(Index)
        End Get
        Set(ByVal Value)
            ' Set Cuenumber of speed list
            If Value >= 64 Then
                ' Values from 64 up are stored as 63, the last cue. Below 64 they go in unchanged.
                CueListCueNumber(Index) = 63
            Else
                CueListCueNumber(Index) = Value
            End If

        End Set
    End Property

    Public Property Steps()
        Get
            Return CueListSteps
        End Get
        Set(ByVal Value)
            ' There is no lower limit, so 0 or negative values are stored unchanged. For example,
            ' 20 becomes 16 and 12 stays 12.
            If Value > 16 Then                                          ' sind Schritte größer als MaxSteps, dann
                CueListSteps = 16                                       '  CueListSteps auf MaxSteps setzen
            Else
                CueListSteps = Value                                    ' Sonst neuer wert
            End If
        End Set
    End Property

    Public Property Number()
        Get
            Return CueListNumber
        End Get
        Set(ByVal Value)
            CueListNumber = Value
        End Set
    End Property

    Public Property MainTimeValue()
        Get
            Return CuelistMainTime
        End Get
        Set(ByVal Value)
            CuelistMainTime = Value
        End Set
    End Property

    ''' <summary>
    ''' Index is untyped and is converted at run time; valid indices are 0 to 8.
    ''' </summary>
    Public Property Factor(ByVal Index)
        Get
            Return CuelistFactor(Index)
        End Get
        Set(ByVal Value)
            CuelistFactor(Index) = Value
        End Set
    End Property

    Public Property Factor()
        Get
            ' Returns the internal array itself, so writing into the returned array changes this
            ' list's factors.
            Return CuelistFactor
        End Get
        Set(ByVal Value)
            ' Copies the entries of Value into the existing nine-element array instead of keeping
            ' Value, so the caller's array stays separate; Value needs at least nine entries.
            CuelistFactor.Copy(Value, CuelistFactor, CuelistFactor.Length)
        End Set
    End Property

    Public Property ProfMode()
        Get
            Return CuelistProfMode
        End Get
        Set(ByVal Value)
            CuelistProfMode = Value
        End Set
    End Property
End Class
