' Keeps one game's lineup in memory as GameLineup rows, one per player per inning, read from the
' GameLineup table joined to players. It writes them back or deletes them through the same VistaDB
' connection. GetLineups must run first: it creates the row list and loads the roster that
' InningList and the by-inning report walk. Callers edit rows from InningList, fill innings from
' earlier ones with the copy methods, then call Update; deletions hit the database at once. List
' predicates take no extra arguments, so each search first sets a shared "to find" field.
Imports VistaDB.Provider

Public Class GameLineups
    Dim mConnection As VistaDBConnection = Nothing
    ''' <summary>
    ''' Every lineup row of the loaded game across all innings, created by GetLineups. Rows added by
    ''' AddNew or InningList start with Exists False until Update inserts them.
    ''' </summary>
    Dim mItems As List(Of GameLineup)
    ''' <summary>
    ''' Inning that FindByInning and FindPlayerInBattingOrderPerInning compare against; set just
    ''' before each FindAll or RemoveAll, and saved and restored by the copy methods.
    ''' </summary>
    Dim mCurrentInning As Integer
    ''' <summary>
    ''' Bat order FindByBatOrder compares against, set per pass in GetLineupReportData.
    ''' </summary>
    Dim mBatOrderToFind As Integer
    ''' <summary>
    ''' Player ID FindByPlayer compares against, set per player in GetLineupByInningReportData.
    ''' </summary>
    Dim mPlayerIDToFind As Integer
    ''' <summary>
    ''' Roster reloaded by every GetLineups call and walked by InningList and
    ''' GetLineupByInningReportData.
    ''' </summary>
    Dim mPlayers As Players
    Dim mGameID As Integer

    Public Property Players() As Players
        Get
            Return mPlayers
        End Get
        Set(ByVal value As Players)
            mPlayers = value
        End Set
    End Property


    ''' <summary>
    ''' Starting lineup text arrays, sized by GetStartingLineup: batting arrays have 16 slots
    ''' indexed by bat order minus one, fielding positions 21 slots indexed by position code.
    ''' </summary>
    Public Class GameStartingLineup
        Dim mBattingOrder As String()
        Dim mBattingNumber As String()
        Dim mBattingPosition As String()
        Dim mBench As String()
        Dim mFieldingPositions As String()

        Public Property BattingNumber() As String()
            Get
                Return mBattingNumber
            End Get
            Set(ByVal value As String())
                mBattingNumber = value
            End Set
        End Property

        Public Property BattingPosition() As String()
            Get
                Return mBattingPosition
            End Get
            Set(ByVal value As String())
                mBattingPosition = value
            End Set
        End Property

        Public Property BattingOrder() As String()
            Get
                Return mBattingOrder
            End Get
            Set(ByVal value As String())
                mBattingOrder = value
            End Set
        End Property

        Public Property Bench() As String()
            Get
                Return mBench
            End Get
            Set(ByVal value As String())
                mBench = value
            End Set
        End Property

        Public Property FieldingPositions() As String()
            Get
                Return mFieldingPositions
            End Get
            Set(ByVal value As String())
                mFieldingPositions = value
            End Set
        End Property


    End Class

    ''' <summary>
    ''' One report row per player. The arrays have 11 slots (0 to 10, since VB bounds are
    ''' inclusive), indexed by inning minus one.
    ''' </summary>
    Public Class GameLineupByInning
        Dim mPlayerName As String
        Dim mNumber As String
        Dim mBattingOrder(10) As Integer
        Dim mFieldingPosition(10) As String

        Public Property BattingOrder() As Integer()
            Get
                Return mBattingOrder
            End Get
            Set(ByVal value As Integer())
                mBattingOrder = value
            End Set
        End Property

        Public Property FieldingPosition() As String()
            Get
                Return mFieldingPosition
            End Get
            Set(ByVal value As String())
                mFieldingPosition = value
            End Set
        End Property


        Public Property PlayerName() As String
            Get
                Return mPlayerName
            End Get
            Set(ByVal value As String)
                mPlayerName = value
            End Set
        End Property
        Public Property Number() As String
            Get
                Return mNumber
            End Get
            Set(ByVal value As String)
                mNumber = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Builds one row per roster player, fills each inning the player has a row for, and sorts by
    ''' first-inning bat order. Innings must be 1 to 11 here, because the index is Inning - 1 into
    ''' the 11-slot arrays.
    ''' </summary>
    Public Function GetLineupByInningReportData() As GameLineupByInning()
        Dim lItems As New List(Of GameLineupByInning)
        For Each player As Player In Players.Items
            Dim line As New GameLineupByInning

            line.PlayerName = player.FirstName & " " & player.LastName
            line.Number = player.Number

            ' Innings without a row keep 99 and "-". A player with no inning-1 row therefore keeps
            ' 99 in slot 0 and sorts to the end.
            For i As Integer = 0 To 10
                line.BattingOrder(i) = 99
                line.FieldingPosition(i) = "-"
            Next

            ' Must be set before FindAll, because FindByPlayer reads this field.
            mPlayerIDToFind = player.ID
            Dim rItems As List(Of GameLineup) = mItems.FindAll(AddressOf FindByPlayer)
            For Each rItem As GameLineup In rItems
                ' Example: a row with Inning 3, BatOrder 5 and Position "SS" sets BattingOrder(2)
                ' = 5 and FieldingPosition(2) = "SS".
                line.BattingOrder(rItem.Inning - 1) = rItem.BatOrder()
                line.FieldingPosition(rItem.Inning - 1) = rItem.Position()
            Next

            lItems.Add(line)

        Next

        If Not lItems Is Nothing Then
            lItems.Sort(New GameLineupDetailByInningComparer)
        End If

        Return lItems.ToArray
    End Function


    ''' <summary>
    ''' Comparison used by GetStartingLineup: Nothing sorts before any row, and other rows sort by
    ''' ascending BatOrder.
    ''' </summary>
    Private Shared Function SortByBattingOrder(ByVal x As GameLineup, ByVal y As GameLineup) As Integer
        If x Is Nothing Then
            If y Is Nothing Then
                ' If x is null and y is null, they're equal. 
                Return 0
            Else
                ' If x is null and y is not null, y is greater. 
                Return -1
            End If
        Else
            ' If x is not null and y is null, x is greater. 
            If y Is Nothing Then
                Return 1
            Else
                Return x.BatOrder.CompareTo(y.BatOrder)
            End If

        End If
    End Function
    ''' <summary>
    ''' Uses inning-1 rows only, leaving out rows whose bat order is 255.
    ''' </summary>
    Public Function GetStartingLineup() As GameStartingLineup
        Dim lineup As New GameStartingLineup
        mCurrentInning = 1
        Dim rItems As List(Of GameLineup) = mItems.FindAll(AddressOf FindByInning)
        rItems = rItems.FindAll(AddressOf FindPlayerInBattingOrderPerInning)

        rItems.Sort(AddressOf SortByBattingOrder)
        ' Upper bound 15 gives 16 slots. Bat orders 1 to 15 land in slots 0 to 14; other orders,
        ' such as -1, stay out of the batting arrays but still reach the fielding loop.
        ReDim lineup.BattingOrder(15)
        ReDim lineup.BattingNumber(15)
        ReDim lineup.BattingPosition(15)
        ReDim lineup.FieldingPositions(20)

        ' For each order, every row is scanned. If two rows share an order, the later one in
        ' sorted order overwrites the slot.
        For i As Integer = 1 To 15
            For Each rItem As GameLineup In rItems
                If rItem.BatOrder = i Then
                    lineup.BattingOrder(i - 1) = rItem.PlayerName
                    lineup.BattingNumber(i - 1) = rItem.PlayerNumber
                    lineup.BattingPosition(i - 1) = rItem.Position
                End If
            Next
        Next

        ' Each position code maps to a fixed slot from 0 to 12. "EH" and codes not listed set
        ' nothing, and if a code repeats, the last row wins.
        For Each rItem As GameLineup In rItems
            Select Case rItem.Position

                Case "EH"

                Case "DH"
                    lineup.FieldingPositions(0) = rItem.PlayerName
                Case "P"
                    lineup.FieldingPositions(1) = rItem.PlayerName
                Case "C"
                    lineup.FieldingPositions(2) = rItem.PlayerName
                Case "1B"
                    lineup.FieldingPositions(3) = rItem.PlayerName
                Case "2B"
                    lineup.FieldingPositions(4) = rItem.PlayerName
                Case "3B"
                    lineup.FieldingPositions(5) = rItem.PlayerName
                Case "SS"
                    lineup.FieldingPositions(6) = rItem.PlayerName
                Case "LF"
                    lineup.FieldingPositions(7) = rItem.PlayerName
                Case "CF"
                    lineup.FieldingPositions(8) = rItem.PlayerName
                Case "RF"
                    lineup.FieldingPositions(9) = rItem.PlayerName
                Case "LC"
                    lineup.FieldingPositions(10) = rItem.PlayerName
                Case "RC"
                    lineup.FieldingPositions(11) = rItem.PlayerName
                Case "SF"
                    lineup.FieldingPositions(12) = rItem.PlayerName
            End Select
        Next
        Return lineup
    End Function

    ''' <summary>
    ''' Returns 240 strings: 15 bat orders by 16 strings, each block holding up to 4 players by 4
    ''' fields (name, position, inning, number). Example: bat order 3, sub order 1 starts at (3 - 1)
    ''' * 16 + 4 = 36.
    ''' </summary>
    Public Function GetLineupReportData() As String()
        Dim lineup(239) As String
        Dim baseIndex As Integer = 0

        For i As Integer = 0 To 239
            lineup(i) = ""
        Next

        For i As Integer = 1 To 15
            mBatOrderToFind = i
            Dim rItems As List(Of GameLineup) = mItems.FindAll(AddressOf FindByBatOrder)
            If Not rItems Is Nothing AndAlso rItems.Count > 0 Then
                ' The whole list is cleared to "" first, so unused blocks hold empty strings
                ' rather than Nothing.
                rItems.Sort(New GameLineupComparerBySubOrder)
                baseIndex = (i - 1) * 16
                Dim lastID As Integer
                ' An inning-1 first row fills block 0 as the starter. Otherwise lastID = -1 makes
                ' the loop take row 0 as sub order 1, leaving block 0 empty.
                If rItems(0).Inning = 1 Then
                    lineup(baseIndex) = rItems(0).PlayerName()
                    lineup(baseIndex + 1) = rItems(0).Position()
                    ' Inning is an Integer stored into a String array, so it is converted to text.
                    lineup(baseIndex + 2) = rItems(0).Inning
                    lineup(baseIndex + 3) = rItems(0).PlayerNumber()
                    lastID = rItems(0).PlayerID
                Else
                    lastID = -1    'force the first player
                End If
                Dim subOrder As Integer = 0
                For j As Integer = If(lastID = -1, 0, 1) To rItems.Count - 1
                    ' Consecutive rows of the same player collapse into one block. A player who
                    ' returns after someone else takes a new block.
                    If rItems(j).PlayerID <> lastID Then
                        lastID = rItems(j).PlayerID
                        subOrder += 1
                        baseIndex = (i - 1) * 16 + (subOrder * 4)
                        lineup(baseIndex) = rItems(j).PlayerName()
                        lineup(baseIndex + 1) = rItems(j).Position()
                        lineup(baseIndex + 2) = rItems(j).Inning
                        lineup(baseIndex + 3) = rItems(j).PlayerNumber()
                        ' Sub order 3 fills the last block, offsets 12 to 15, so any later player
                        ' for this bat order is dropped.
                        If subOrder = 3 Then
                            Exit For
                        End If
                    End If
                Next
            End If
        Next

        Return lineup
    End Function

    ''' <summary>
    ''' Leaves mConnection as Nothing. The database methods read its State, so they need the
    ''' constructor that takes a connection.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal dbConn As VistaDB.Provider.VistaDBConnection)
        mConnection = dbConn
    End Sub
    ''' <summary>
    ''' Replaces mItems with this game's rows and opens the connection if needed, leaving it open.
    ''' The left join keeps rows whose player has no players match, with the pl_ columns null.
    ''' </summary>
    Public Sub GetLineups(ByVal GameID As Integer)
        mGameID = GameID
        If mConnection.State <> ConnectionState.Open Then
            mConnection.Open()
        End If

        Dim mComm As New VistaDBCommand("Select * From GameLineup left join players on gl_player_id = pl_id where gl_game_id=" & GameID, mConnection)

        Dim rData As VistaDB.Provider.VistaDBDataReader

        rData = mComm.ExecuteReader

        mItems = New List(Of GameLineup)

        While rData.Read()
            Dim Item As New GameLineup

            With Item
                .BatOrder = CheckDBNullInt(rData("gl_bat_order"))
                .GameID = CheckDBNullInt(rData("gl_game_id"))
                .Inning = CheckDBNullInt(rData("gl_inning"))
                .PlayerID = CheckDBNullInt(rData("gl_player_id"))
                .Position = CheckDBNullString(rData("gl_position"))
                .PlayerNumber = CheckDBNullString(rData("pl_number"))
                .PlayerName = CheckDBNullString(rData("pl_firstname")) & " " & CheckDBNullString(rData("pl_lastname"))
                ' Exists True makes Update issue an UPDATE for this row instead of an INSERT.
                .Exists = True
                mItems.Add(Item)
            End With
        End While
        rData.Close()
        mPlayers = New Players(mConnection)
        mPlayers.GetObjects()
    End Sub

    ''' <summary>
    ''' Placeholder with bat order -1 and empty position, which Update skips until one of them is
    ''' set.
    ''' </summary>
    Private Function AddNew() As GameLineup
        Dim Item As New GameLineup
        Item.Exists = False
        Item.GameID = mGameID
        Item.BatOrder = -1
        Item.Position = ""

        mItems.Add(Item)
        Return Item
    End Function

    ''' <summary>
    ''' Opens the connection only when it is Closed, and closes it afterward only in that case.
    ''' Stored rows are matched on game, player and inning, so those three keys are never rewritten.
    ''' </summary>
    Public Sub Update()
        Dim mComm As New VistaDBCommand("", mConnection)
        Dim wasClosed As Boolean
        Dim Item As GameLineup
        If mConnection.State = ConnectionState.Closed Then
            mConnection.Open()
            wasClosed = True
        End If

        For Each Item In mItems
            With Item
                If .Exists Then
                    ' The command is reused for every row, so the previous row's @position must be
                    ' dropped first.
                    mComm.Parameters.Clear()
                    mComm.Parameters.AddWithValue("@position", .Position)
                    mComm.CommandText = "UPDATE GameLineup SET gl_position=@position" _
                                                    & ", gl_bat_order=" & .BatOrder _
                                                    & " WHERE gl_game_id=" & .GameID _
                                                    & " AND gl_player_id=" & .PlayerID _
                                                    & " AND gl_inning=" & .Inning
                    mComm.ExecuteNonQuery()
                Else
                    ' Same test as the copy helper: rows with no bat order above zero and no
                    ' position are not inserted.
                    If Item.BatOrder > 0 OrElse Item.Position <> "" Then
                        mComm.Parameters.Clear()
                        mComm.Parameters.AddWithValue("@position", .Position)
                        mComm.CommandText = "INSERT INTO GameLineup (gl_game_id, gl_player_id, gl_inning, gl_position, gl_bat_order) VALUES (" & .GameID _
                                            & ", " & .PlayerID _
                                            & ", " & .Inning _
                                            & ", @position" _
                                            & ", " & .BatOrder & ")"
                        mComm.ExecuteNonQuery()
                        ' Marks the row as inserted so a later Update call updates it instead of
                        ' inserting a duplicate.
                        .Exists = True
                    End If

                End If
            End With
        Next
        If wasClosed Then
            mConnection.Close()
        End If
        RaiseDBUpdatedEvent()
    End Sub
    Private Function FindByInning(ByVal gl As GameLineup) As Boolean
        If gl.Inning = mCurrentInning Then Return True Else Return False
    End Function
    Public Function FindByPlayer(ByVal gl As GameLineup) As Boolean
        If gl.PlayerID = mPlayerIDToFind Then Return True Else Return False
    End Function
    Public Function FindPlayerInBattingOrderPerInning(ByVal gl As GameLineup) As Boolean
        If gl.BatOrder <> 255 AndAlso gl.Inning = mCurrentInning Then Return True Else Return False
    End Function
    Public Function FindByBatOrder(ByVal gl As GameLineup) As Boolean
        If gl.BatOrder = mBatOrderToFind Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Copies only when inning inn has no rows and is not the first inning; mCurrentInning is
    ''' restored afterward.
    ''' </summary>
    Public Sub CopyInningIfBlank(ByVal inn As Integer)
        Dim saveCurrInning As Integer = mCurrentInning
        mCurrentInning = inn

        Dim items As List(Of GameLineup) = mItems.FindAll(AddressOf FindByInning)
        If items.Count = 0 AndAlso inn > 1 Then
            CopyInningBase(inn)
        End If
        mCurrentInning = saveCurrInning
    End Sub

    ''' <summary>
    ''' Clears inning inn from the database and the list, then refills it from the nearest earlier
    ''' inning with rows. The loop walks the FindAll copy, so RemoveItem changing mItems does not
    ''' disturb it.
    ''' </summary>
    Public Sub CopyInning(ByVal inn As Integer)
        Dim saveCurrInning As Integer = mCurrentInning
        mCurrentInning = inn
        Dim items As List(Of GameLineup) = mItems.FindAll(AddressOf FindByInning)
        For Each Item As GameLineup In items
            RemoveItem(Item)
        Next
        CopyInningBase(inn)
        mCurrentInning = saveCurrInning
    End Sub

    ''' <summary>
    ''' Deletes every row of the inning from the database and from mItems. mCurrentInning stays set
    ''' to that inning afterward.
    ''' </summary>
    Public Sub RemoveInning(ByVal inning As Integer)
        Dim mComm As New VistaDBCommand("", mConnection)
        Dim wasClosed As Boolean
        If mConnection.State = ConnectionState.Closed Then
            mConnection.Open()
            wasClosed = True
        End If
        mComm.CommandText = "DELETE GameLineup WHERE gl_game_id=" & mGameID _
                            & " AND gl_inning=" & inning
        mComm.ExecuteNonQuery()

        mCurrentInning = inning
        mItems.RemoveAll(AddressOf FindByInning)
        If wasClosed Then
            mConnection.Close()
        End If
        RaiseDBUpdatedEvent()
    End Sub

    ''' <summary>
    ''' Deletes by game, player and inning. A row never inserted matches nothing in the database but
    ''' is still removed from mItems.
    ''' </summary>
    Public Sub RemoveItem(ByVal gl As GameLineup)
        Dim mComm As New VistaDBCommand("", mConnection)
        Dim wasClosed As Boolean
        If mConnection.State = ConnectionState.Closed Then
            mConnection.Open()
            wasClosed = True
        End If
        With gl
            mComm.CommandText = "DELETE GameLineup WHERE gl_game_id=" & .GameID _
                                & " AND gl_player_id=" & .PlayerID _
                                & " AND gl_inning=" & .Inning
            mComm.ExecuteNonQuery()
        End With

        mItems.Remove(gl)

        If wasClosed Then
            mConnection.Close()
        End If
        RaiseDBUpdatedEvent()
    End Sub

    ''' <summary>
    ''' Walks back from inn - 1 to the nearest inning that has rows, then copies that list into each
    ''' inning after it through inn. Example: inn 5 with rows only in inning 2 copies to innings 3,
    ''' 4 and 5; innings 3 and 4 are empty because the scan stopped at 2.
    ''' </summary>
    Private Sub CopyInningBase(ByVal inn As Integer)
        Dim saveCurrInning As Integer = mCurrentInning
        Dim lastItemList As List(Of GameLineup)

        For i = inn - 1 To 0 Step -1
            mCurrentInning = i
            lastItemList = mItems.FindAll(AddressOf FindByInning)
            If lastItemList.Count > 0 Then
                For j As Integer = i + 1 To inn
                    CopyInning(lastItemList, j)
                Next
                Exit For
            End If
        Next
        mCurrentInning = saveCurrInning
    End Sub

    ''' <summary>
    ''' Walks up from inn - 1 to 9 and stops at the first inning with rows. Only a stop at i = inn -
    ''' 1 copies anything, into inn alone; for a larger i, the range i + 1 To inn is empty.
    ''' </summary>
    Public Sub CopyInningForward(ByVal inn As Integer)
        Dim saveCurrInning As Integer = mCurrentInning
        Dim lastItemList As List(Of GameLineup)

        For i = inn - 1 To 9
            mCurrentInning = i
            lastItemList = mItems.FindAll(AddressOf FindByInning)
            If lastItemList.Count > 0 Then
                For j As Integer = i + 1 To inn
                    CopyInning(lastItemList, j)
                Next
                Exit For
            End If
        Next
        mCurrentInning = saveCurrInning
    End Sub

    ''' <summary>
    ''' Copies only rows with a bat order above zero or a position. CopyFrom takes the old values,
    ''' then Inning is overwritten with the target inning.
    ''' </summary>
    Private Sub CopyInning(ByVal oldInnList As List(Of GameLineup), ByVal newInn As Integer)
        Dim newItem As GameLineup

        For Each oldItem As GameLineup In oldInnList

            If oldItem.BatOrder > 0 OrElse oldItem.Position <> "" Then
                newItem = New GameLineup
                newItem.CopyFrom(oldItem)
                newItem.Inning = newInn

                mItems.Add(newItem)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A getter with side effects: it sets mCurrentInning, refreshes names and numbers from the
    ''' roster, and adds a placeholder row to mItems for each roster player missing from the inning.
    ''' Later calls find those placeholders and add no more.
    ''' </summary>
    Public ReadOnly Property InningList(ByVal innNumber As Integer) As List(Of GameLineup)
        Get
            mCurrentInning = innNumber
            Dim gl As List(Of GameLineup) = mItems.FindAll(AddressOf FindByInning)
            Dim newGL As GameLineup
            Dim playersList As New ArrayList

            If mPlayers IsNot Nothing AndAlso mPlayers.Items IsNot Nothing Then
                playersList.AddRange(mPlayers.Items)
            End If

            For Each line As GameLineup In gl
                For Each player As Player In playersList
                    If player.ID = line.PlayerID Then
                        line.PlayerName = player.FirstName & " " & player.LastName
                        line.PlayerNumber = player.Number
                        ' Each roster player matches at most one row per call. Exit For right
                        ' after the Remove keeps the ArrayList enumeration from continuing over a
                        ' changed list.
                        playersList.Remove(player)
                        Exit For
                    End If
                Next
            Next

            For Each player As Player In playersList
                newGL = New GameLineup
                With newGL
                    .BatOrder = -1
                    .Exists = False
                    .GameID = mGameID
                    .Inning = innNumber
                    .PlayerID = player.ID
                    .PlayerName = player.FirstName & " " & player.LastName
                    .PlayerNumber = player.Number
                    .Position = ""
                    mItems.Add(newGL)
                    gl.Add(newGL)
                End With
            Next
            Return gl
        End Get
    End Property

End Class
''' <summary>
''' Orders report rows by first-inning bat order. Nothing and 0 count as 99, tying with players who
''' had no inning-1 row. Example: x at 2 and y at 0 compare 2 against 99, so x comes first.
''' </summary>
Friend Class GameLineupDetailByInningComparer
    Implements System.Collections.Generic.IComparer(Of GameLineups.GameLineupByInning)

    Public Function Compare(ByVal x As GameLineups.GameLineupByInning, _
    ByVal y As GameLineups.GameLineupByInning) As Integer _
    Implements System.Collections.Generic.IComparer(Of GameLineups.GameLineupByInning).Compare

        Dim xNum As Integer
        Dim yNum As Integer

        If x Is Nothing Then
            'set to high number so they go to end of the list
            xNum = 99
        Else
            xNum = x.BattingOrder(0)
            If xNum = 0 Then
                xNum = 99
            End If
        End If

        If y Is Nothing Then
            'set to high number so they go to end of the list
            yNum = 99
        Else
            yNum = y.BattingOrder(0)
            If yNum = 0 Then
                yNum = 99
            End If
        End If

        If xNum = yNum Then
            Return 0
        Else
            Return xNum.CompareTo(yNum)
        End If

    End Function
End Class
