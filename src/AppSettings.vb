Imports System.Xml.Serialization

''' <summary>
''' The program's own settings beyond the recent-file list: the saved online login and the team
''' files kept online. Kept as XML in the file it was loaded from.
''' </summary>
Public Class AppSettings

    Public Structure StatMgrOnlineFile
        Private mGUID As String
        Private mLastUpdate As Date
        Private mTeamName As String

        Public Property GUID() As String
            Get
                Return mGUID
            End Get
            Set(ByVal value As String)
                mGUID = value
            End Set
        End Property

        Public Property LastUpdate() As Date
            Get
                Return mLastUpdate
            End Get
            Set(ByVal value As Date)
                mLastUpdate = value
            End Set
        End Property

        Public Property TeamName() As String
            Get
                Return mTeamName
            End Get
            Set(ByVal value As String)
                mTeamName = value
            End Set
        End Property
    End Structure

    Public StatMgrOnlineFileList As New List(Of StatMgrOnlineFile)
    ''' <summary>The encrypted online login.</summary>
    Public StatManagerOnline As Byte()

    <XmlIgnore()> Public FileName As String

    ''' <summary>
    ''' Reads the settings file; a missing or unreadable file gives empty settings.
    ''' </summary>
    Public Shared Function Load(ByVal fileName As String) As AppSettings
        Dim settings As New AppSettings()
        Try
            If System.IO.File.Exists(fileName) Then
                Using stream As New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    settings = CType(New XmlSerializer(GetType(AppSettings)).Deserialize(stream), AppSettings)
                End Using
            End If
        Catch ex As Exception
            LogException(ex, "Error reading settings")
        End Try
        settings.FileName = fileName
        Return settings
    End Function

    Public Sub SaveSettings()
        System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(FileName))
        Using stream As New System.IO.FileStream(FileName, System.IO.FileMode.Create)
            Dim serializer As New XmlSerializer(GetType(AppSettings))
            serializer.Serialize(stream, Me)
        End Using
    End Sub
End Class
