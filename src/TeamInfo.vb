Imports VistaDB.Provider

''' <summary>
''' The team settings, kept as name/value rows in the team file's TeamInfo table. A row that is
''' missing reads as its default and is written by Update.
''' </summary>
Public Class TeamInfo
    ''' <summary>
    ''' The connection is kept only for Update; the constructor and Update each open it themselves
    ''' when it is closed, so it may be passed in either open or closed.
    ''' </summary>
    Private mConnection As VistaDBConnection
    ''' <summary>
    ''' Holds every ti_name row read at construction plus any value set through the properties;
    ''' Update writes every entry back, including keys added through CustomName that no property
    ''' names. Keys use the default ordinal comparer, so "batting1" and "Batting1" would be separate
    ''' rows.
    ''' </summary>
    Private mValues As New Dictionary(Of String, String)

    Public Sub New(ByVal conn As VistaDBConnection)
        mConnection = conn
        ' The connection is opened only if it was closed and closed again only in that case, so a
        ' caller's open connection stays open after the read.
        Dim wasClosed As Boolean = conn.State = ConnectionState.Closed
        If wasClosed Then conn.Open()
        Try
            Dim reader As VistaDBDataReader = New VistaDBCommand("SELECT ti_name, ti_value FROM TeamInfo", conn).ExecuteReader()
            While reader.Read()
                ' If two rows share a ti_name, the later one read overwrites the earlier in the
                ' dictionary.
                mValues(CStr(reader("ti_name"))) = CheckDBNullString(reader("ti_value"))
            End While
            reader.Close()
        Finally
            If wasClosed Then conn.Close()
        End Try
    End Sub

    Private Function GetValue(ByVal name As String, ByVal defaultValue As String) As String
        ' A key that is present returns its stored value even when that value is empty; the
        ' default applies only to a name with no row.
        If mValues.ContainsKey(name) Then Return mValues(name)
        Return defaultValue
    End Function

    Private Function GetNumber(ByVal name As String, ByVal defaultValue As Integer) As Integer
        Dim value As Integer
        ' A missing name reads as "", which fails TryParse, so the default is returned; a stored
        ' "abc" also gives the default, while " 7" parses to 7 because Integer.TryParse allows
        ' surrounding white space.
        If Integer.TryParse(GetValue(name, ""), value) Then Return value
        Return defaultValue
    End Function

    Public Property TeamName() As String
        Get
            Return GetValue("TeamName", "")
        End Get
        Set(ByVal value As String)
            ' Setters change only the cached dictionary; nothing reaches the table until Update
            ' runs.
            mValues("TeamName") = value
        End Set
    End Property

    Public Property ManagerName() As String
        Get
            Return GetValue("ManagerName", "")
        End Get
        Set(ByVal value As String)
            mValues("ManagerName") = value
        End Set
    End Property

    Public Property TeamGUID() As String
        Get
            Return GetValue("TeamGUID", "")
        End Get
        Set(ByVal value As String)
            mValues("TeamGUID") = value
        End Set
    End Property

    Public Property Innings() As Integer
        Get
            ' With no usable stored value this reads 9; ERAInnings below uses the same default.
            Return GetNumber("Innings", 9)
        End Get
        Set(ByVal value As Integer)
            mValues("Innings") = CStr(value)
        End Set
    End Property

    Public Property ERAInnings() As Integer
        Get
            Return GetNumber("ERAInnings", 9)
        End Get
        Set(ByVal value As Integer)
            mValues("ERAInnings") = CStr(value)
        End Set
    End Property

    Public Property BatOptions() As Integer
        Get
            ' The stored name is "BattingOptions", not the property's name, and FieldOptions
            ' likewise uses "FieldingOptions"; Update relies on these same strings.
            Return GetNumber("BattingOptions", 0)
        End Get
        Set(ByVal value As Integer)
            mValues("BattingOptions") = CStr(value)
        End Set
    End Property

    Public Property FieldOptions() As Integer
        Get
            Return GetNumber("FieldingOptions", 0)
        End Get
        Set(ByVal value As Integer)
            mValues("FieldingOptions") = CStr(value)
        End Set
    End Property

    ''' <summary>
    ''' The names of the five custom batting, pitching and fielding stats, keyed like their
    ''' TeamVariables: "Batting1" to "Batting5", "Pitching1" to "Pitching5", "Fielding1" to "Fielding5".
    ''' </summary>
    Public Property CustomName(ByVal key As String) As String
        Get
            ' Any key is accepted, and a key set here becomes a new TeamInfo row on the next
            ' Update.
            Return GetValue(key, "")
        End Get
        Set(ByVal value As String)
            mValues(key) = value
        End Set
    End Property

    Public Property Batting1() As String
        Get
            ' The fifteen named properties all go through CustomName, so their keys are exactly
            ' the ones Update's loop rebuilds.
            Return CustomName("Batting1")
        End Get
        Set(ByVal value As String)
            CustomName("Batting1") = value
        End Set
    End Property

    Public Property Batting2() As String
        Get
            Return CustomName("Batting2")
        End Get
        Set(ByVal value As String)
            CustomName("Batting2") = value
        End Set
    End Property

    Public Property Batting3() As String
        Get
            Return CustomName("Batting3")
        End Get
        Set(ByVal value As String)
            CustomName("Batting3") = value
        End Set
    End Property

    Public Property Batting4() As String
        Get
            Return CustomName("Batting4")
        End Get
        Set(ByVal value As String)
            CustomName("Batting4") = value
        End Set
    End Property

    Public Property Batting5() As String
        Get
            Return CustomName("Batting5")
        End Get
        Set(ByVal value As String)
            CustomName("Batting5") = value
        End Set
    End Property

    Public Property Pitching1() As String
        Get
            Return CustomName("Pitching1")
        End Get
        Set(ByVal value As String)
            CustomName("Pitching1") = value
        End Set
    End Property

    Public Property Pitching2() As String
        Get
            Return CustomName("Pitching2")
        End Get
        Set(ByVal value As String)
            CustomName("Pitching2") = value
        End Set
    End Property

    Public Property Pitching3() As String
        Get
            Return CustomName("Pitching3")
        End Get
        Set(ByVal value As String)
            CustomName("Pitching3") = value
        End Set
    End Property

    Public Property Pitching4() As String
        Get
            Return CustomName("Pitching4")
        End Get
        Set(ByVal value As String)
            CustomName("Pitching4") = value
        End Set
    End Property

    Public Property Pitching5() As String
        Get
            Return CustomName("Pitching5")
        End Get
        Set(ByVal value As String)
            CustomName("Pitching5") = value
        End Set
    End Property

    Public Property Fielding1() As String
        Get
            Return CustomName("Fielding1")
        End Get
        Set(ByVal value As String)
            CustomName("Fielding1") = value
        End Set
    End Property

    Public Property Fielding2() As String
        Get
            Return CustomName("Fielding2")
        End Get
        Set(ByVal value As String)
            CustomName("Fielding2") = value
        End Set
    End Property

    Public Property Fielding3() As String
        Get
            Return CustomName("Fielding3")
        End Get
        Set(ByVal value As String)
            CustomName("Fielding3") = value
        End Set
    End Property

    Public Property Fielding4() As String
        Get
            Return CustomName("Fielding4")
        End Get
        Set(ByVal value As String)
            CustomName("Fielding4") = value
        End Set
    End Property

    Public Property Fielding5() As String
        Get
            Return CustomName("Fielding5")
        End Get
        Set(ByVal value As String)
            CustomName("Fielding5") = value
        End Set
    End Property

    ''' <summary>
    ''' Writes every setting: a changed row is updated and a missing one inserted.
    ''' </summary>
    Public Sub Update()
        ' Each fixed setting gets an entry, "" if absent, so Update inserts a row for it even when
        ' it was never read or set.
        For Each name As String In New String() {"TeamName", "ManagerName", "TeamGUID", "Innings", "ERAInnings", "BattingOptions", "FieldingOptions"}
            If Not mValues.ContainsKey(name) Then mValues(name) = ""
        Next
        ' Numeric settings are written back in normalised form: an absent or unparsable Innings is
        ' stored as "9", and a stored " 7" becomes "7".
        mValues("Innings") = CStr(Innings)
        mValues("ERAInnings") = CStr(ERAInnings)
        mValues("BattingOptions") = CStr(BatOptions)
        mValues("FieldingOptions") = CStr(FieldOptions)
        ' Fills all fifteen custom keys, Batting1 to Fielding5, so any missing one is inserted
        ' with "".
        For Each kind As String In New String() {"Batting", "Pitching", "Fielding"}
            For i As Integer = 1 To 5
                mValues(kind & i) = CustomName(kind & i)
            Next
        Next
        Dim wasClosed As Boolean = mConnection.State = ConnectionState.Closed
        If wasClosed Then mConnection.Open()
        Try
            ' One command object is reused for every setting, swapping its text and parameters on
            ' each pass.
            Dim cmd As New VistaDBCommand("UPDATE TeamInfo SET ti_value = @value WHERE ti_name = @name", mConnection)
            For Each pair As KeyValuePair(Of String, String) In mValues
                ' The text is reset on each pass because an earlier pass may have left the INSERT
                ' text on the command.
                cmd.CommandText = "UPDATE TeamInfo SET ti_value = @value WHERE ti_name = @name"
                ' The parameters are rebuilt per pair so the name and value always belong to the
                ' current entry.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@name", pair.Key)
                cmd.Parameters.AddWithValue("@value", pair.Value)
                ' Zero rows affected means no row has this name, so the same parameters are reused
                ' for an insert; a name already having several rows would have all of them
                ' updated.
                If cmd.ExecuteNonQuery() = 0 Then
                    cmd.CommandText = "INSERT INTO TeamInfo (ti_name, ti_value) VALUES (@name, @value)"
                    cmd.ExecuteNonQuery()
                End If
            Next
        Finally
            ' Closes only a connection this method opened, matching the constructor's rule.
            If wasClosed Then mConnection.Close()
        End Try
    End Sub
End Class
