''' <summary>
''' Holds the serializable show records that the program copies and stores: a cue of 512 byte
''' values, a super cue of up to 512 steps (each a number, a type of Cuelist or Sequence, and a
''' repeat count), a sequence with a 512-entry table, fade and hold times and ten shift ranges, and
''' a cue list of cue numbers with per-step fade and hold times. Every record exposes its state
''' through Object-typed properties, so values are converted late when assigned. Each class has a
''' Copy method that overwrites an existing instance from another, with array contents copied into
''' the target's own arrays rather than shared. Many indexed properties clamp a high index or value
''' to the top of its range instead of failing. The binder at the end limits binary deserialization
''' to types from this program's own assembly.
''' </summary>
<Serializable()> Friend Class Cue
    Private CueName     As String = "free"
    Private CueActive   As Boolean = False
    ''' <summary>
    ''' One byte per slot, indexes 0 to 511, each holding 0 to 255.
    ''' </summary>
    Private CueData() As Byte = New Byte(511) {}
    Private CueNumber   As Integer

    Public Sub Copy(ByVal Source As Cue)
        CueName = Source.Name
        ' Shared Array.Copy called through the instance: it fills this cue's existing buffer, so
        ' later edits to the source's buffer do not show up here. A source array shorter than 512
        ' makes Array.Copy throw.
        CueData.Copy(Source.Data, CueData, CueData.Length)
        CueActive = Source.Active
        CueNumber = Source.Number
    End Sub

    ''' <summary>
    ''' Object-typed like every property here; a non-string value is converted to String at
    ''' assignment.
    ''' </summary>
    Public Property Name() As Object
        Get
            Return (CueName)
        End Get
        Set(ByVal Value As Object)
            CueName = Value
        End Set
    End Property
    Public Property Data() As Object
        Get
            Return (CueData)
        End Get
        Set(ByVal Value As Object)
            ' Replaces the buffer reference itself, so the caller's array and this cue share
            ' storage from then on, unlike Copy.
            CueData = Value
        End Set
    End Property
    ''' <summary>
    ''' Indexes of 512 and above are clamped, so Data(700) reads or writes slot 511; a negative
    ''' index is not clamped and raises the array's index exception.
    ''' </summary>
    Public Property Data(ByVal Index As Integer) As Object
        Get
            If Index >= 512 Then
                Index = 511
            End If
            Return (CueData(Index))
        End Get
        Set(ByVal Value As Object)
            If Index >= 512 Then
                Index = 511
            End If
            ' The value is converted to Byte at assignment, so anything outside 0 to 255 raises an
            ' overflow error.
            CueData(Index) = Value
        End Set
    End Property
    Public Property Active() As Object
        Get
            Return (CueActive)
        End Get
        Set(ByVal Value As Object)
            CueActive = Value
        End Set
    End Property
    Public Property Number() As Object
        Get
            Return (CueNumber)
        End Get
        Set(ByVal Value As Object)
            CueNumber = Value
        End Set
    End Property
End Class

<Serializable()> Class SuperCue
    ''' <summary>
    ''' The only two kinds a super cue step can refer to; BasicType reads back only these two
    ''' values.
    ''' </summary>
    Enum BasicTypes
        Cuelist = 0
        Sequence = 1
    End Enum
    Private SuperCueSteps               As Integer = 0
    Private SuperCueName                As String = "free"
    Private SuperCueActive              As Boolean = False
    Private SuperCueSingle              As Boolean = False
    Private SuperCueBlack               As Boolean = False
    Private SuperCueBasicNumber(511)    As Integer
    Private SuperCueBasicType(511) As BasicTypes
    Private SuperCueRepeats(511)        As Integer
    Private SuperCueNumber              As Integer = 0

    Public Sub Copy(ByVal Source As SuperCue)
        SuperCueSteps = Source.Steps
        SuperCueName = Source.Name
        SuperCueActive = Source.Active
        SuperCueSingle = Source.SingleFlag
        SuperCueBlack = Source.BlackFlag
        SuperCueNumber = Source.Number
        ' All 512 slots are copied regardless of Steps; BasicType values pass through the getter's
        ' low-bit mask.
        For I = 0 To 511
            SuperCueBasicNumber(I) = Source.BasicNumber(I)
            SuperCueBasicType(I) = Source.BasicType(I)
            SuperCueRepeats(I) = Source.Repeats(I)
        Next
    End Sub

    Public Property Name() As Object
        Get
            Return (SuperCueName)
        End Get
        Set(ByVal Value As Object)
            SuperCueName = Value
        End Set
    End Property
    Public Property Active() As Object
        Get
            Return (SuperCueActive)
        End Get
        Set(ByVal Value As Object)
            SuperCueActive = Value
        End Set
    End Property
    Public Property Steps() As Object
        Get
            Return (SuperCueSteps)
        End Get
        Set(ByVal Value As Object)
            SuperCueSteps = Value
        End Set
    End Property
    Public Property BlackFlag() As Object
        Get
            Return (SuperCueBlack)
        End Get
        Set(ByVal Value As Object)
            SuperCueBlack = Value
        End Set
    End Property
    Public Property SingleFlag() As Object
        Get
            Return (SuperCueSingle)
        End Get
        Set(ByVal Value As Object)
            SuperCueSingle = Value
        End Set
    End Property
    ''' <summary>
    ''' Default property, so a SuperCue instance indexed directly, as in sc(3), reads or writes
    ''' BasicNumber(3).
    ''' </summary>
    Default Public Property BasicNumber(ByVal Index As Integer) As Object
        Get
            If Index >= 512 Then
                Index = 511
            End If
            Return (SuperCueBasicNumber(Index))
        End Get
        Set(ByVal Value As Object)
            If Index >= 512 Then
                Index = 511
            End If
            SuperCueBasicNumber(Index) = Value
        End Set
    End Property
    Public Property BasicType(ByVal Index As Integer) As Object
        Get
            ' Masks the stored value to its lowest bit, so a stored 3 reads back as 1 (Sequence)
            ' and a stored 2 as 0 (Cuelist).
            Return (SuperCueBasicType(Index) And 1)
        End Get
        Set(ByVal Value As Object)
            ' Unlike BasicNumber, this setter and the Repeats accessors do not clamp, so index 512
            ' raises the array's index exception.
            SuperCueBasicType(Index) = Value
        End Set
    End Property
    Public Property Repeats(ByVal Index As Integer) As Object
        Get
            Return (SuperCueRepeats(Index))
        End Get
        Set(ByVal Value As Object)
            SuperCueRepeats(Index) = Value
        End Set
    End Property
    Public Property Number() As Object
        Get
            Return (SuperCueNumber)
        End Get
        Set(ByVal Value As Object)
            SuperCueNumber = Value
        End Set
    End Property
End Class

<Serializable()> Class Sequence
    ''' <summary>
    ''' A duration split into minutes, seconds and milliseconds fields; the setters store values as
    ''' given without normalizing, so 1500 milliseconds stays in Millis.
    ''' </summary>
    <Serializable()> Public Structure Times
        Private Min As Integer
        Private Sec As Integer
        Private MS As Integer

        Public Property Minutes() As Object
            Get
                Return (Min)
            End Get
            Set(ByVal Value As Object)
                Min = Value
            End Set
        End Property
        Public Property Seconds() As Object
            Get
                Return (Sec)
            End Get
            Set(ByVal Value As Object)
                Sec = Value
            End Set
        End Property
        Public Property Millis() As Object
            Get
                Return (MS)
            End Get
            Set(ByVal Value As Object)
                MS = Value
            End Set
        End Property
    End Structure
    <Serializable()> Public Structure Shifts
        Private SequenceShiftWidth As Integer
        Private SequenceShiftStart As Integer
        Private SequenceShiftStop As Integer
        Private SequenceLeft As Boolean

        Public Property ShiftWidth() As Object
            Get
                Return (SequenceShiftWidth)
            End Get
            Set(ByVal Value As Object)
                ' Values above 512 are stored as 512, so setting 600 keeps 512; values at or below
                ' pass through unchanged, including negatives. The start and stop setters below
                ' follow the same rule.
                If Value > 512 Then
                    SequenceShiftWidth = 512
                Else
                    SequenceShiftWidth = Value
                End If
            End Set
        End Property
        Public Property ShiftStartAddress() As Object
            Get
                Return (SequenceShiftStart)
            End Get
            Set(ByVal Value As Object)
                If Value > 512 Then
                    SequenceShiftStart = 512
                Else
                    SequenceShiftStart = Value
                End If
            End Set
        End Property
        Public Property ShiftStopAddress() As Object
            Get
                Return (SequenceShiftStop)
            End Get
            Set(ByVal Value As Object)
                If Value > 512 Then
                    SequenceShiftStop = 512
                Else
                    SequenceShiftStop = Value
                End If
            End Set
        End Property
        Public Property LeftFlag() As Object
            Get
                Return (SequenceLeft)
            End Get
            Set(ByVal Value As Object)
                SequenceLeft = Value
            End Set
        End Property
    End Structure

    Private SequenceName            As String = "free"
    Private SequenceActive          As Boolean = False
    Private SequenceCueNumber       As Integer = 0
    Private SequenceSingle          As Boolean = False
    Private SequenceBlack           As Boolean = False
    Private SequenceNumber          As Integer = 0
    ''' <summary>
    ''' Holds one Short per index; the constructor fills it so that entry i starts out equal to i.
    ''' </summary>
    Private SequenceTable(511)      As Short
    Private SequenceProf            As Boolean = False
    ''' <summary>
    ''' Both counters start at 1 rather than 0.
    ''' </summary>
    Private SequenceShiftSteps      As Integer = 1
    Private SequenceActiveShifts    As Integer = 1

    ''' <summary>
    ''' Public structure fields, so callers change their parts in place, as in FadeingTime.Seconds =
    ''' 1.
    ''' </summary>
    Public FadeingTime      As Times
    Public HoldingTime      As Times

    Public Shift_1          As Shifts
    Public Shift_2          As Shifts
    Public Shift_3          As Shifts
    Public Shift_4          As Shifts
    Public Shift_5          As Shifts
    Public Shift_6          As Shifts
    Public Shift_7          As Shifts
    Public Shift_8          As Shifts
    Public Shift_9          As Shifts
    Public Shift_10         As Shifts

    Sub New()
        ' When InternalTimeBase equals 1000, the default fade is one second in the Seconds field;
        ' for any other base its value goes into Millis, so a base of 25 gives a 25 ms fade.
        ' HoldingTime stays all zero.
        If InternalTimeBase = 1000 Then
            FadeingTime.Seconds = 1
        Else
            FadeingTime.Millis = InternalTimeBase
        End If
        For i = 0 To 511
            ' Entry 5 holds 5, entry 511 holds 511, so an untouched table maps each index to
            ' itself.
            SequenceTable(i) = i
        Next
    End Sub
    Public Sub Copy(ByVal Source As Sequence)
        SequenceName = Source.Name
        SequenceActive = Source.Active
        SequenceCueNumber = Source.CueNumber
        SequenceSingle = Source.SingleFlag
        SequenceBlack = Source.BlackFlag
        ' Times and Shifts are structures, so these assignments copy their values; later edits to
        ' the source do not reach this copy.
        FadeingTime = Source.FadeingTime
        HoldingTime = Source.HoldingTime
        SequenceNumber = Source.Number
        SequenceProf = Source.ProfMode
        ' Copies 512 entries into this sequence's own table instead of taking the source's array
        ' reference.
        SequenceTable.Copy(Source.Table, SequenceTable, SequenceTable.Length)
        SequenceShiftSteps = Source.ShiftSteps
        SequenceActiveShifts = Source.ActiveShifts
        Shift_1 = Source.Shift_1
        Shift_2 = Source.Shift_2
        Shift_3 = Source.Shift_3
        Shift_4 = Source.Shift_4
        Shift_5 = Source.Shift_5
        Shift_6 = Source.Shift_6
        Shift_7 = Source.Shift_7
        Shift_8 = Source.Shift_8
        Shift_9 = Source.Shift_9
        Shift_10 = Source.Shift_10
    End Sub

    Public Property Name() As Object
        Get
            Return (SequenceName)
        End Get
        Set(ByVal Value As Object)
            SequenceName = Value
        End Set
    End Property
    Public Property Active() As Object
        Get
            Return (SequenceActive)
        End Get
        Set(ByVal Value As Object)
            SequenceActive = Value
        End Set
    End Property
    Public Property CueNumber() As Object
        Get
            Return (SequenceCueNumber)
        End Get
        Set(ByVal Value As Object)
            ' Clamps the stored value: 600 becomes 511, while values below 512, including
            ' negatives, are stored as given.
            If Value >= 512 Then
                SequenceCueNumber = 511
            Else
                SequenceCueNumber = Value
            End If
        End Set
    End Property
    Public Property BlackFlag() As Object
        Get
            Return (SequenceBlack)
        End Get
        Set(ByVal Value As Object)
            SequenceBlack = Value
        End Set
    End Property
    Public Property SingleFlag() As Object
        Get
            Return (SequenceSingle)
        End Get
        Set(ByVal Value As Object)
            SequenceSingle = Value
        End Set
    End Property
    Public Property Number() As Object
        Get
            Return (SequenceNumber)
        End Get
        Set(ByVal Value As Object)
            SequenceNumber = Value
        End Set
    End Property
    Public Property Table() As Object
        Get
            Return (SequenceTable)
        End Get
        Set(ByVal Value As Object)
            ' Like Cue.Data, this replaces the array reference; a shorter array given here would
            ' make a later Copy from this instance throw.
            SequenceTable = Value
        End Set
    End Property
    ''' <summary>
    ''' Same index clamping as Cue.Data: indexes of 512 and above map to 511; negative indexes are
    ''' not clamped.
    ''' </summary>
    Public Property Table(ByVal Index As Integer) As Object
        Get
            If Index >= 512 Then
                Index = 511
            End If
            Return (SequenceTable(Index))
        End Get
        Set(ByVal Value As Object)
            If Index >= 512 Then
                Index = 511
            End If
            SequenceTable(Index) = Value
        End Set
    End Property

    Public Property ProfMode() As Object
        Get
            Return (SequenceProf)
        End Get
        Set(ByVal Value As Object)
            SequenceProf = Value
        End Set
    End Property

    Public Property ShiftSteps() As Object
        Get
            Return (SequenceShiftSteps)
        End Get
        Set(ByVal Value As Object)
            ' Caps the step count at 512; ActiveShifts below has no cap.
            If Value > 512 Then
                SequenceShiftSteps = 512
            Else
                SequenceShiftSteps = Value
            End If
        End Set
    End Property
    Public Property ActiveShifts() As Object
        Get
            Return (SequenceActiveShifts)
        End Get
        Set(ByVal Value As Object)
            SequenceActiveShifts = Value
        End Set
    End Property
End Class

''' <summary>
''' Its nested Times structure has the same fields as Sequence.Times but is a separate type, so
''' values are not assignable between the two without copying field by field.
''' </summary>
<Serializable()> Class CueList
    <Serializable()> Public Structure Times
        Private Min As Integer
        Private Sec As Integer
        Private MS As Integer

        Public Property Minutes() As Object
            Get
                Return (Min)
            End Get
            Set(ByVal Value As Object)
                Min = Value
            End Set
        End Property
        Public Property Seconds() As Object
            Get
                Return (Sec)
            End Get
            Set(ByVal Value As Object)
                Sec = Value
            End Set
        End Property
        Public Property Millis() As Object
            Get
                Return (MS)
            End Get
            Set(ByVal Value As Object)
                MS = Value
            End Set
        End Property
    End Structure

    Private CueListName         As String = "free"
    Private CueListActive       As Boolean = False
    Private CueListSingle       As Boolean = False
    Private CueListBlack        As Boolean = False
    ''' <summary>
    ''' Declared with upper bound 173, so the array has 174 entries, indexes 0 to 173.
    ''' </summary>
    Private CueListCueNumber(173) As Integer
    Private CueListSteps        As Integer = 0
    Private CueListNumber       As Integer = 0
    ''' <summary>
    ''' Fade and hold times per cue-list step, index-aligned with CueListCueNumber.
    ''' </summary>
    Public FadeingTime(173)     As Times
    Public HoldingTime(173)     As Times

    ''' <summary>
    ''' Resets the scalar fields to the values their declarations already give.
    ''' </summary>
    Public Sub New()
        CueListName = "free"
        CueListActive = False
        CueListSingle = False
        CueListBlack = False
        CueListSteps = 0
        ' The loop covers indexes 0 to 172, so the slot at 173 keeps the structure's all-zero fade
        ' and a cue number of 0.
        For i = 0 To 172
            ' Same default-fade rule as the Sequence constructor, applied to each step in the
            ' loop.
            If InternalTimeBase = 1000 Then
                FadeingTime(i).Seconds = 1
            Else
                FadeingTime(i).Millis = InternalTimeBase
            End If
            CueListCueNumber(i) = 0
        Next
    End Sub
    ''' <summary>
    ''' Overwrites this list from Source; Times elements are structures, so each assignment copies
    ''' values.
    ''' </summary>
    Public Sub Copy(ByVal Source As CueList)
        CueListName = Source.Name
        CueListActive = Source.Active
        CueListSingle = Source.SingleFlag
        CueListBlack = Source.BlackFlag
        ' Reads Source's private field directly, which Visual Basic allows between instances of
        ' the same class.
        CueListSteps = Source.CueListSteps
        CueListNumber = Source.Number
        ' Copies indexes 0 to 172, matching the range the constructor initializes.
        For i = 0 To 172
            CueListCueNumber(i) = Source.CueNumber(i)
            FadeingTime(i) = Source.FadeingTime(i)
            HoldingTime(i) = Source.HoldingTime(i)
        Next
    End Sub

    Public Property Name() As Object
        Get
            Return (CueListName)
        End Get
        Set(ByVal Value As Object)
            CueListName = Value
        End Set
    End Property
    Public Property Active() As Object
        Get
            Return (CueListActive)
        End Get
        Set(ByVal Value As Object)
            CueListActive = Value
        End Set
    End Property
    Public Property SingleFlag() As Object
        Get
            Return (CueListSingle)
        End Get
        Set(ByVal Value As Object)
            CueListSingle = Value
        End Set
    End Property
    Public Property BlackFlag() As Object
        Get
            Return (CueListBlack)
        End Get
        Set(ByVal Value As Object)
            CueListBlack = Value
        End Set
    End Property
    ''' <summary>
    ''' Default property, so list(2) reads or writes CueNumber(2). The getter clamps an index of 512
    ''' or above to 511, while the setter leaves the index unchanged and clamps the value instead.
    ''' </summary>
    Default Public Property CueNumber(ByVal Index As Integer) As Object
        Get
            If Index >= 512 Then
                Index = 511
            End If
            Return (CueListCueNumber(Index))
        End Get
        Set(ByVal Value As Object)
            ' A value of 512 or more is stored as 511, so setting 700 keeps 511; the index is used
            ' as given.
            If Value >= 512 Then
                CueListCueNumber(Index) = 511
            Else
                CueListCueNumber(Index) = Value
            End If
        End Set
    End Property
    Public Property Steps() As Object
        Get
            Return (CueListSteps)
        End Get
        Set(ByVal Value As Object)
            ' Values above 173 are stored as 173; smaller values, including 0 and negatives, are
            ' stored as given.
            If Value > 173 Then
                CueListSteps = 173
            Else
                CueListSteps = Value
            End If
        End Set
    End Property
    Public Property Number() As Object
        Get
            Return (CueListNumber)
        End Get
        Set(ByVal Value As Object)
            CueListNumber = Value
        End Set
    End Property
End Class

''' <summary>
''' Lets the binary formatter build only this program's own classes, so an opened file that names
''' any other type is refused. Plain values and their arrays are read without a binder.
''' </summary>
Friend Class FileTypesBinder
    Inherits System.Runtime.Serialization.SerializationBinder

    ''' <summary>
    ''' Called by the binary formatter for each type named in the stream; the type it returns is the
    ''' one that gets built.
    ''' </summary>
    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        Dim Own As System.Reflection.Assembly = GetType(Cue).Assembly
        Dim Found As Type = Nothing
        ' Parsing the full assembly name and comparing only its simple Name ignores version,
        ' culture and key, so files saved by other builds of the program still load.
        ' Assembly.GetType returns Nothing for a name it does not hold, such as a type from
        ' another assembly.
        If New System.Reflection.AssemblyName(assemblyName).Name = Own.GetName().Name Then Found = Own.GetType(typeName)
        ' Any type name that did not resolve inside this assembly ends deserialization with an
        ' exception carrying that name, so nothing from the stream is built from foreign types.
        If Found Is Nothing Then Throw New System.Runtime.Serialization.SerializationException(typeName)
        Return Found
    End Function
End Class
