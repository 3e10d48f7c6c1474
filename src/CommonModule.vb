Imports VistaDB.Provider
Imports VistaDB.DDA

Public Module CommonModule
    Public DBConnection As VistaDBConnection
    Public TeamVariables As New Hashtable()
    Public mAppSettings As AppSettings = AppSettings.Load(COMMON_APP_PATH & "\AppSettings.xml")
    Public mReports As New Reports()

    ''' <summary>
    ''' Raised whenever the open team file changes, so the online copy can be sent again.
    ''' </summary>
    Public Event DatabaseUpdated()

    Public Sub RaiseDBUpdatedEvent()
        RaiseEvent DatabaseUpdated()
    End Sub

    ''' <summary>
    ''' Opens a team file and brings an older one up to the current version. A file whose TeamInfo
    ''' names another sport is refused with WrongSportVersionException; a file that is no team file
    ''' fails on the TeamInfo query.
    ''' </summary>
    Public Function OpenDB(ByVal fileName As String) As VistaDBConnection
        Dim conn As New VistaDBConnection("Data Source=" & fileName)
        conn.Open()
        Try
            Dim cmd As New VistaDBCommand("SELECT ti_value FROM TeamInfo WHERE ti_name = @name", conn)
            cmd.Parameters.AddWithValue("@name", "Sport")
            Dim sport As Object = cmd.ExecuteScalar()
            If sport IsNot Nothing AndAlso Not IsDBNull(sport) AndAlso CStr(sport) <> SPORT_SHORT Then
                Throw New WrongSportVersionException()
            End If
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@name", "DBVersion")
            Dim version As String
            Do
                version = CStr(cmd.ExecuteScalar())
                UpdateDBVersion(conn)
            Loop While CStr(cmd.ExecuteScalar()) <> version
        Finally
            conn.Close()
        End Try
        Return conn
    End Function

    ''' <summary>
    ''' Creates an empty team file with every table and the team settings at their defaults. An
    ''' existing file of that name is replaced.
    ''' </summary>
    Public Sub NewDB(ByVal fileName As String)
        If System.IO.File.Exists(fileName) Then System.IO.File.Delete(fileName)
        Using dda As IVistaDBDDA = VistaDBEngine.Connections.OpenDDA()
            dda.CreateDatabase(fileName, False, DB_PASS, 8, 1033, False).Close()
        End Using
        Dim conn As New VistaDBConnection("Data Source=" & fileName)
        conn.Open()
        Try
            Dim schema As String
            Using reader As New System.IO.StreamReader(GetType(CommonModule).Assembly.GetManifestResourceStream("StatManager.Schema.sql"))
                schema = reader.ReadToEnd()
            End Using
            Dim cmd As New VistaDBCommand(schema, conn)
            cmd.ExecuteNonQuery()
            cmd.CommandText = "INSERT INTO TeamInfo (ti_name, ti_value) VALUES (@name, @value)"
            For Each row As String() In New String()() {New String() {"DBVersion", "4.1"}, New String() {"Sport", SPORT_SHORT}}
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@name", row(0))
                cmd.Parameters.AddWithValue("@value", row(1))
                cmd.ExecuteNonQuery()
            Next
        Finally
            conn.Close()
        End Try
        Dim tinfo As New TeamInfo(conn)
        tinfo.Update()
    End Sub

    Public Sub LogText(ByVal msg As String)
        Try
            System.IO.Directory.CreateDirectory(COMMON_APP_PATH)
            System.IO.File.AppendAllText(COMMON_APP_PATH & "\" & LOG_FILE_NAME, Now.ToString("s") & " " & msg & Environment.NewLine)
        Catch
        End Try
    End Sub

    Public Sub LogException(ByVal ex As Exception, ByVal context As String)
        LogText(context & ": " & ex.ToString())
    End Sub

    Public Function CheckDBNullInt(ByVal value As Object) As Integer
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return CInt(value)
    End Function

    Public Function CheckDBNullString(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function

    Public Function CheckNegativeValue(ByVal value As Integer) As Integer
        If value < 0 Then Return 0
        Return value
    End Function
End Module

''' <summary>
''' The team file belongs to another sport's program.
''' </summary>
Public Class WrongSportVersionException
    Inherits Exception
End Class

''' <summary>
''' A value and its display text, for binding lists through ValueMember and DisplayMember.
''' </summary>
Public Class ListItem
    Private mValue As String
    Private mDisplay As String

    Public Sub New(ByVal value As String, ByVal display As String)
        mValue = value
        mDisplay = display
    End Sub

    Public ReadOnly Property Value() As String
        Get
            Return mValue
        End Get
    End Property

    Public ReadOnly Property Display() As String
        Get
            Return mDisplay
        End Get
    End Property
End Class
