''' <summary>
''' Holds one cue: name, active flag, number and the channel bytes. It is serializable so cues can
''' be saved.
''' </summary>
<Serializable()> Friend Class Cue
    ' Serializable Class Cue
    ' Die Klasse Cue beinhaltet alle Informationen über eine Cue:
    ' Name, Active, Data (512 Bytes, diese müssen in Wirklichkeit aber nur 288 enthalten)

    Private CueName As String = "free"                                                              ' Default Name = "free"
    Private CueActive As Boolean = False                                                            ' Default = Not Active
    Private CueData(511) As Byte                                                                    ' Daten
    Private CueNumber As Integer

    Public Sub New()
    End Sub
    Public Sub Copy(ByVal Source As Cue)
        CueName = Source.Name
        ' Copies the bytes into this cue's own array, so later edits to Source do not show here.
        ' Source.Data must hold at least 512 bytes.
        CueData.Copy(Source.Data, CueData, CueData.Length)
        CueActive = Source.Active
        CueNumber = Source.Number
    End Sub

    Public Property Name()
        Get
            Return CueName
        End Get
        Set(ByVal Value)
            CueName = Value
        End Set
    End Property

    Public Property Data()
        Get
            Return CueData
        End Get
        Set(ByVal Value)
            CueData = Value
        End Set
    End Property

    Public Property Data(ByVal Index As Integer)
        Get
            ' Indexes of 96 and above fall back to 95, so only channels 0 to 95 are reachable
            ' here. A negative index throws.
            If Index >= 96 Then Index = 95
            Return CueData(Index)
        End Get
        Set(ByVal Value)
            If Index >= 96 Then Index = 95
            CueData(Index) = Value
        End Set
    End Property

    ' Indexing a cue means its channel byte, Data(Index).
    Default Public Property Item(ByVal Index As Integer)
        Get
            Return Data(Index)
        End Get
        Set(ByVal Value)
            Data(Index) = Value
        End Set
    End Property

    Public Property Active()
        Get
            Return CueActive
        End Get
        Set(ByVal Value)
            CueActive = Value
        End Set
    End Property

    Public Property Number()
        Get
            Return CueNumber
        End Get
        Set(ByVal Value)
            CueNumber = Value
        End Set
    End Property
End Class

''' <summary>
''' Lets the binary formatter build only this program's own classes, so an opened file that names
''' any other type is refused. Plain values and their arrays are read without a binder.
''' </summary>
Friend Class FileTypesBinder
    Inherits System.Runtime.Serialization.SerializationBinder

    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        Dim Own As System.Reflection.Assembly = GetType(Cue).Assembly
        Dim Found As Type = Nothing
        If New System.Reflection.AssemblyName(assemblyName).Name = Own.GetName().Name Then Found = Own.GetType(typeName)
        If Found Is Nothing Then Throw New System.Runtime.Serialization.SerializationException(typeName)
        Return Found
    End Function
End Class
