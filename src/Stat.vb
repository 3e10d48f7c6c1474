Imports VistaDB.Provider

''' <summary>
''' One player's stats in one game (a Stats row) and the player's hit placements in that game (a
''' HitPlacement row). Each counting property is stored in the column "st_" + its name in lower case;
''' the innings pitched and played are stored as outs (st_pip_outs, st_finn_outs). Update does not
''' insert a new row that is still all zeros with no hit placement, so only looking at a player
''' adds no game to the player's totals.
''' </summary>
Public Class Stat
    ''' <summary>
    ''' Load, Update and IsEmpty all walk this list and reach each property through CallByName, so
    ''' every entry must match a public property's name exactly. A property left out is never read,
    ''' saved or tested for emptiness, and the list order is the order of the columns and parameters
    ''' Update builds.
    ''' </summary>
    Private Shared ReadOnly CountNames() As String = {
        "PA", "BB", "K", "Singles", "Doubles", "Triples", "HR", "R", "RBI", "HBP", "ROE", "FC", "SAC", "SF", "SB", "CS", "LOB", "GIDP",
        "Batting1", "Batting2", "Batting3", "Batting4", "Batting5",
        "PApp", "PBF", "PR", "PER", "PK", "PBB", "P1B", "P2B", "P3B", "PHR", "PFB", "PGB", "PHBP", "PBalls", "PStrikes", "PWP", "PBK",
        "Pitching1", "Pitching2", "Pitching3", "Pitching4", "Pitching5", "PCG", "PBlownSaves", "PWins", "PLosses", "PSaves", "PHolds",
        "FPO", "FA", "FDP", "FE", "FPB", "FSB", "FCS", "Fielding1", "Fielding2", "Fielding3", "Fielding4", "Fielding5"}
    ''' <summary>
    ''' Kept from the constructor for Update's writes.
    ''' </summary>
    Private mConnection As VistaDBConnection
    Private mID As Integer
    ''' <summary>
    ''' 0 means no HitPlacement row is known yet; the constructor sets it from the first row found
    ''' and Update sets it from the insert.
    ''' </summary>
    Private mHitPlacementID As Integer
    ''' <summary>
    ''' A new Stat with no Stats row keeps these zero innings; Load replaces both when a row is
    ''' found.
    ''' </summary>
    Private mPInningsPitched As New Inning(0)
    Private mFInningsPlayed As New Inning(0)
    Private mHitPlacementString As String = ""

    ''' <summary>Reads the row for this game and player (the first, if there are several) or starts a new one.</summary>
    Public Sub New(ByVal game As Integer, ByVal player As Integer, ByVal conn As VistaDBConnection)
        mConnection = conn
        GameID = game
        PlayerID = player
        ' Load and the lambda below both keep only the first row they are given, so ORDER BY makes
        ' that the row of lowest id.
        DbUtil.Read("SELECT * FROM Stats WHERE st_game_id = @game AND st_player_id = @player ORDER BY st_id", conn, AddressOf Load, "@game", game, "@player", player)
        DbUtil.Read("SELECT hp_id, hp_data FROM HitPlacement WHERE hp_game_id = @game AND hp_player_id = @player ORDER BY hp_id", conn,
                    Sub(r)
                        ' Skips every row after the first one that gave a non-zero id, so a second
                        ' HitPlacement row for the same game and player is never loaded or
                        ' written.
                        If mHitPlacementID <> 0 Then Exit Sub
                        mHitPlacementID = CheckDBNullInt(r("hp_id"))
                        mHitPlacementString = CheckDBNullString(r("hp_data"))
                    End Sub, "@game", game, "@player", player)
    End Sub

    Private Sub Load(ByVal r As VistaDBDataReader)
        ' Once mID is set, later Stats rows of the same game and player are skipped.
        If mID <> 0 Then Exit Sub
        mID = CheckDBNullInt(r("st_id"))
        For Each name As String In CountNames
            ' Each counter is assigned by name from its column, e.g. Singles from st_singles and
            ' P1B from st_p1b.
            CallByName(Me, name, CallType.Let, CheckDBNullInt(r("st_" & name.ToLowerInvariant())))
        Next
        ' Stored outs become an Inning, e.g. 17 gives 5 innings and 2 outs, shown as 5.2.
        mPInningsPitched = New Inning(CheckDBNullInt(r("st_pip_outs")))
        mFInningsPlayed = New Inning(CheckDBNullInt(r("st_finn_outs")))
    End Sub

    ''' <summary>The Stats row's id; 0 until the row is saved.</summary>
    Public ReadOnly Property ID() As Integer
        Get
            ' Set by Update from the insert, after which every later Update runs an UPDATE on this
            ' id.
            Return mID
        End Get
    End Property

    ''' <summary>
    ''' Written to both rows on every Update, so changing GameID or PlayerID after loading moves the
    ''' existing rows to the new game or player.
    ''' </summary>
    Public Property GameID As Integer
    Public Property PlayerID As Integer
    Public Property PA As Integer
    Public Property BB As Integer
    Public Property K As Integer
    Public Property Singles As Integer
    Public Property Doubles As Integer
    Public Property Triples As Integer
    Public Property HR As Integer
    Public Property R As Integer
    Public Property RBI As Integer
    Public Property HBP As Integer
    Public Property ROE As Integer
    Public Property FC As Integer
    Public Property SAC As Integer
    Public Property SF As Integer
    Public Property SB As Integer
    Public Property CS As Integer
    Public Property LOB As Integer
    Public Property GIDP As Integer
    Public Property Batting1 As Integer
    Public Property Batting2 As Integer
    Public Property Batting3 As Integer
    Public Property Batting4 As Integer
    Public Property Batting5 As Integer
    Public Property PApp As Integer
    Public Property PBF As Integer
    Public Property PR As Integer
    Public Property PER As Integer
    Public Property PK As Integer
    Public Property PBB As Integer
    Public Property P1B As Integer
    Public Property P2B As Integer
    Public Property P3B As Integer
    Public Property PHR As Integer
    Public Property PFB As Integer
    Public Property PGB As Integer
    Public Property PHBP As Integer
    Public Property PBalls As Integer
    Public Property PStrikes As Integer
    Public Property PWP As Integer
    Public Property PBK As Integer
    Public Property Pitching1 As Integer
    Public Property Pitching2 As Integer
    Public Property Pitching3 As Integer
    Public Property Pitching4 As Integer
    Public Property Pitching5 As Integer
    Public Property PCG As Integer
    Public Property PBlownSaves As Integer
    Public Property PWins As Integer
    Public Property PLosses As Integer
    Public Property PSaves As Integer
    Public Property PHolds As Integer
    Public Property FPO As Integer
    Public Property FA As Integer
    Public Property FDP As Integer
    Public Property FE As Integer
    Public Property FPB As Integer
    Public Property FSB As Integer
    Public Property FCS As Integer
    Public Property Fielding1 As Integer
    Public Property Fielding2 As Integer
    Public Property Fielding3 As Integer
    Public Property Fielding4 As Integer
    Public Property Fielding5 As Integer

    ''' <summary>Never Nothing: setting Nothing gives 0 innings.</summary>
    Public Property PInningsPitched() As Inning
        Get
            Return mPInningsPitched
        End Get
        Set(ByVal value As Inning)
            mPInningsPitched = If(value, New Inning(0))
        End Set
    End Property

    ''' <summary>Never Nothing: setting Nothing gives 0 innings.</summary>
    Public Property FInningsPlayed() As Inning
        Get
            Return mFInningsPlayed
        End Get
        Set(ByVal value As Inning)
            mFInningsPlayed = If(value, New Inning(0))
        End Set
    End Property

    ''' <summary>The HitPlacementItems data string, absolute coordinates; never Nothing.</summary>
    Public Property HitPlacementString() As String
        Get
            Return mHitPlacementString
        End Get
        Set(ByVal value As String)
            mHitPlacementString = If(value, "")
        End Set
    End Property

    Private ReadOnly Property IsEmpty() As Boolean
        Get
            ' True only when both innings are zero outs, the hit placement string is empty and
            ' every counter in CountNames reads 0; any single non-zero value makes a new row worth
            ' inserting.
            Return mPInningsPitched.TotalOuts = 0 AndAlso mFInningsPlayed.TotalOuts = 0 AndAlso mHitPlacementString = "" AndAlso
                CountNames.All(Function(n) CInt(CallByName(Me, n, CallType.Get)) = 0)
        End Get
    End Property

    ''' <summary>Inserts or updates the Stats row and the HitPlacement row.</summary>
    Public Sub Update()
        ' Only a new, empty Stat is skipped; once either row exists Update always writes, so
        ' setting everything back to zero stores zeros rather than removing the row.
        If mID = 0 AndAlso mHitPlacementID = 0 AndAlso IsEmpty Then Exit Sub
        ' Parameters are passed as alternating names and values; the four fixed pairs come first,
        ' then one pair per counter.
        Dim values As New List(Of Object)(New Object() {"@game", GameID, "@player", PlayerID, "@pip", mPInningsPitched.TotalOuts, "@finn", mFInningsPlayed.TotalOuts})
        Dim columns As String = "st_game_id, st_player_id, st_pip_outs, st_finn_outs"
        Dim params As String = "@game, @player, @pip, @finn"
        Dim sets As String = "st_game_id = @game, st_player_id = @player, st_pip_outs = @pip, st_finn_outs = @finn"
        ' Each counter extends the parameters, the INSERT column list, its VALUES list and the SET
        ' clause in the same order, so they stay aligned; e.g. PBalls adds @pballs and st_pballs =
        ' @pballs.
        For Each name As String In CountNames
            Dim n As String = name.ToLowerInvariant()
            values.Add("@" & n)
            values.Add(CInt(CallByName(Me, name, CallType.Get)))
            columns &= ", st_" & n
            params &= ", @" & n
            sets &= ", st_" & n & " = @" & n
        Next
        If mID = 0 Then
            ' Keeping the returned id makes the next Update take the UPDATE branch instead of
            ' inserting a second row.
            mID = DbUtil.Insert("INSERT INTO Stats (" & columns & ") VALUES (" & params & ")", mConnection, values.ToArray())
        Else
            ' @id is appended after the counters because only the WHERE clause uses it.
            values.AddRange(New Object() {"@id", mID})
            DbUtil.Execute("UPDATE Stats SET " & sets & " WHERE st_id = @id", mConnection, values.ToArray())
        End If

        ' An existing HitPlacement row is updated even when the string is now empty, so clearing
        ' placements leaves a row with empty data; a row is inserted only when there is data to
        ' store.
        If mHitPlacementID <> 0 Then
            DbUtil.Execute("UPDATE HitPlacement SET hp_game_id = @game, hp_player_id = @player, hp_data = @data WHERE hp_id = @id", mConnection,
                           "@game", GameID, "@player", PlayerID, "@data", mHitPlacementString, "@id", mHitPlacementID)
        ElseIf mHitPlacementString <> "" Then
            mHitPlacementID = DbUtil.Insert("INSERT INTO HitPlacement (hp_game_id, hp_player_id, hp_data) VALUES (@game, @player, @data)", mConnection,
                                            "@game", GameID, "@player", PlayerID, "@data", mHitPlacementString)
        End If
        ' Raised after both tables are written, on insert and update alike, but not when an empty
        ' new Stat returns early.
        RaiseDBUpdatedEvent()
    End Sub
End Class
