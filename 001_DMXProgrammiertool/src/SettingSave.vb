' Holds the tool's persisted settings and round-trips them through XML. Load returns a
' deserialized instance when the named file exists, otherwise a new default instance, and lets
' read or parse errors reach the caller. Save writes the whole object over the named file.
' XmlSerializer calls the parameterless constructor before applying stored values, so every load
' or new instance resets GlobalVariables.InitFolder to the default folder.
Imports System
Imports System.IO
Imports System.Xml.Serialization

<Serializable()> _
Public Class SettingSave

    Private SettingSave_BaudRate As Integer = 38400
    Private SettingSave_Port As Integer = 1
    Private SettingSave_DeviceSize As Integer = 25
    Private SettingSave_Absolute As Boolean = True
    Private SettingSave_FolderName As String
    Private SettingSave_Warning As Boolean = True
    Private SettingSave_Version As Integer = 2

    Sub New()
        Dim folder As New DirectoryInfo(".")
        ' Built from the current working directory, so a run from C:\Tool gives C:\Tool\DMX
        ' Projects\, with a trailing backslash.
        Dim folderstr As String = folder.FullName + "\DMX Projects\"
        GlobalVariables.InitFolder = folderstr
        FolderName = GlobalVariables.InitFolder
    End Sub

    Public Shared Function Load(Optional ByVal FileName As String = Nothing) As SettingSave
        ' Only an existing file is read; an omitted name or a missing file falls through to
        ' defaults.
        If FileName <> Nothing Then
            If File.Exists(FileName) Then
                Try
                    Dim xmlSerializer As New XmlSerializer(GetType(SettingSave))
                    Using fs As New FileStream(FileName, FileMode.Open)
                        Return DirectCast(xmlSerializer.Deserialize(fs), SettingSave)
                    End Using
                Catch ex As Exception
                    Throw ex
                End Try
            End If
        End If
        Return New SettingSave
    End Function

    Public Sub Save(ByVal FileName As String)
        Try
            Dim xmlSerializer As New XmlSerializer(GetType(SettingSave))
            If File.Exists(FileName) Then
                ' The old file is removed, so the new XML fully replaces it.
                File.Delete(FileName)
            End If
            Using fs As New FileStream(FileName, FileMode.Create)
                xmlSerializer.Serialize(fs, Me)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The properties are untyped, so each setter converts its value with CInt, CBool or CStr, and
    ''' a value that can't convert throws.
    ''' </summary>
    Public Property BaudRate
        Set(ByVal value)
            SettingSave_BaudRate = CInt(value)
        End Set
        Get
            Return SettingSave_BaudRate
        End Get
    End Property
    Public Property Port
        Set(ByVal value)
            SettingSave_Port = CInt(value)
        End Set
        Get
            Return SettingSave_Port
        End Get
    End Property
    Public Property DeviceSize
        Set(ByVal value)
            SettingSave_DeviceSize = CInt(value)
        End Set
        Get
            Return SettingSave_DeviceSize
        End Get
    End Property
    Public Property Absolute
        Set(ByVal value)
            SettingSave_Absolute = CBool(value)
        End Set
        Get
            Return SettingSave_Absolute
        End Get
    End Property
    Public Property Warning
        Set(ByVal value)
            SettingSave_Warning = CBool(value)
        End Set
        Get
            Return SettingSave_Warning
        End Get
    End Property
    Public Property FolderName
        Set(ByVal value)
            SettingSave_FolderName = CStr(value)
        End Set
        Get
            Return SettingSave_FolderName
        End Get
    End Property

    ''' <summary>
    ''' Starts at 2 and is overwritten by whatever value a loaded file stores.
    ''' </summary>
    Public Property Version
        Set(ByVal value)
            SettingSave_Version = CInt(value)
        End Set
        Get
            Return SettingSave_Version
        End Get
    End Property

End Class
