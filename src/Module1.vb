' Shared helpers for the stat application: constants and app-wide objects, the six-entry
' recent-file list kept in user settings, opening a team database file, loading team settings into
' TeamVariables, stat formulas, XML transfer and database upgrade. OpenTeamFile is the main path:
' it assigns the shared DBConnection through OpenDB, moves the file to the front of the recent
' list, fills TeamVariables and makes sure the team has a GUID. BatAVG's neighbours PitchERA and
' InningsPerGame read TeamVariables, so getTeamVariables must have run for the open file first.
' Recent-list entries for paths under COMMON_APP_PATH are stored as the controller's current file
' and team name joined by "*".
Imports StatManager.StatManagerOnline
Imports VistaDB
Imports VistaDB.Provider
Imports System.Xml
Imports System.Drawing
Imports VistaDB.DDA
Imports ComponentFactory.Krypton.Toolkit

Public Module Module1
    Public Const APP_NAME As String = "Baseball Stat Manager"
    Public Const DB_PASS As String = "YOUR_DB_PASSWORD"
    Public Const LOG_FILE_NAME As String = "BSMApp.log"
    Public Const WEBSITE_ADDRESS As String = "http://www.teamscorebook.example"
    Public Const PURCHASE_WEBSITE_ADDRESS As String = "http://www.teamscorebook.example/purchase.aspx"
    Public Const SPORT_SHORT As String = "BS"
    Public Const MANAGER_NAME As String = "Manager"
    Public Const REG_T1 As String = "YOUR_REGISTRATION_SEED"
    Public Const REG_T2 As Integer = 45043
    Public Const UPDATE_URL As String = "http://www.teamscorebook.example/updates/update.xml"
    Public Const SAMPLE_DB_FILE As String = "sample.vdb3"
    ''' <summary>
    ''' Paths starting with this folder are never written to the recent list as given; they are
    ''' replaced with the online controller's file and team name.
    ''' </summary>
    Public COMMON_APP_PATH As String = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\BaseballStatManager"
    Public LOGO_SMALL As Bitmap = My.Resources.logo_small
    Public ICON_IMG As Bitmap = My.Resources.field_icon
    Public ICON_ICON As Icon = My.Resources.field
    ''' <summary>
    ''' Must be assigned before ReplaceLastUsedFileName or UpdateFileSettings receives a path under
    ''' COMMON_APP_PATH, since both read CurrentFile and CurrentTeamName from it.
    ''' </summary>
    Public mStatMgrOnlineController As StatMgrOnlineController
    Public mUpdateChecker As New UpdateChecker()

    ''' <summary>
    ''' Runs FixGameStats for every game id, opening the shared connection if it was closed and
    ''' closing it again only in that case. An exception on any game ends the pass for the remaining
    ''' games and is discarded.
    ''' </summary>
    Public Sub FixAllGameStats()

        Dim wasClosed As Object = False
        Try
            If DBConnection.State = ConnectionState.Closed Then
                DBConnection.Open()
                wasClosed = True
            End If
            Dim cmd As New VistaDBCommand("select ga_id from games", DBConnection)
            ' This reader stays open while FixGameStats reads and deletes on the same connection
            ' for each row.
            Using gameReader As VistaDBDataReader = cmd.ExecuteReader()
                While gameReader.Read()
                    FixGameStats(CInt(gameReader.Item("ga_id")))
                End While
            End Using
        Catch ex As Exception

        End Try
        If wasClosed = True Then
            DBConnection.Close()
        End If
    End Sub


    ''' <summary>
    ''' Keeps one stats row per player in the game and deletes the rest. Rows come back grouped by
    ''' player, so a row whose player equals the previous row's is an extra. Example: (st_id 10,
    ''' player 3), (11, 3), (12, 4), (13, 4) collects 11 and 13 and deletes "11, 13". The connection
    ''' must already be open.
    ''' </summary>
    Public Sub FixGameStats(ByVal gameID As Integer)
        Dim cmd As New VistaDBCommand("select st_id, st_game_id, st_player_id from stats where st_game_id = " & gameID & " order by st_game_id, st_player_id", DBConnection)
        Dim gameReader As VistaDBDataReader = cmd.ExecuteReader()
        Dim ids As List(Of Integer) = New List(Of Integer)
        ' Starting value that no real player id is expected to match, so the first row always
        ' counts as a new player.
        Dim lastPlayerId As Integer = -1
        While gameReader.Read()
            If gameReader.Item("st_player_id") = lastPlayerId Then
                ids.Add(CInt(gameReader.Item("st_id")))
            End If
            lastPlayerId = CInt(gameReader.Item("st_player_id"))
        End While
        gameReader.Close()

        If ids.Count > 0 Then
            Dim ids_to_del As String = ""
            For Each id As Integer In ids
                ids_to_del = ids_to_del & id & ", "
            Next
            ' Drops the trailing ", " left by the loop so the list fits the IN clause.
            ids_to_del = ids_to_del.Remove(ids_to_del.Length - 2)

            ' Logged before the delete so the affected ids are recorded even if the delete fails.
            CommonModule.LogText("Game Data Corruption Error.  Game ID=" & gameID & ".  St_id = " & ids_to_del)

            Dim delcmd As New VistaDBCommand("delete stats where st_id in (" & ids_to_del & ")", DBConnection)
            Dim rec = delcmd.ExecuteNonQuery()
            CommonModule.LogText("game corruption fix returned " & rec)

        End If

    End Sub

    ''' <summary>
    ''' Replaces every recent-list slot equal to oldFileName with newFileName and saves. Both names
    ''' are converted to controller form first, so if both lie under COMMON_APP_PATH they become the
    ''' same string and the slots end up unchanged.
    ''' </summary>
    Public Sub ReplaceLastUsedFileName(ByVal oldFileName As String, ByVal newFileName As String)

        If newFileName.StartsWith(COMMON_APP_PATH) Then
            newFileName = mStatMgrOnlineController.CurrentFile & "*" & mStatMgrOnlineController.CurrentTeamName
        End If

        If oldFileName.StartsWith(COMMON_APP_PATH) Then
            oldFileName = mStatMgrOnlineController.CurrentFile & "*" & mStatMgrOnlineController.CurrentTeamName
        End If

        Dim m_Settings As My.MySettings = My.Settings
        If m_Settings.LastFile1 = oldFileName Then
            m_Settings.LastFile1 = newFileName
        End If

        If m_Settings.LastFile2 = oldFileName Then
            m_Settings.LastFile2 = newFileName
        End If

        If m_Settings.LastFile3 = oldFileName Then
            m_Settings.LastFile3 = newFileName
        End If
        If m_Settings.LastFile4 = oldFileName Then
            m_Settings.LastFile4 = newFileName
        End If

        If m_Settings.LastFile5 = oldFileName Then
            m_Settings.LastFile5 = newFileName
        End If

        If m_Settings.LastFile6 = oldFileName Then
            m_Settings.LastFile6 = newFileName
        End If

        m_Settings.Save()
        m_Settings = Nothing
    End Sub

    ''' <summary>
    ''' Moves the file to the front of the recent list. Example: A,B,C,D,E,F and opening C gives
    ''' C,A,B,D,E,F; opening a new X gives X,A,B,C,D,E and F falls off. If the file is already first
    ''' nothing changes and nothing is saved.
    ''' </summary>
    Private Sub UpdateFileSettings(ByVal fileToOpen As String)
        If fileToOpen.StartsWith(COMMON_APP_PATH) Then
            fileToOpen = mStatMgrOnlineController.CurrentFile & "*" & mStatMgrOnlineController.CurrentTeamName
        End If

        Dim m_Settings As My.MySettings = My.Settings
        If m_Settings.LastFile1 = fileToOpen Then
            Exit Sub
        End If
        Dim originalList = New List(Of String)
        originalList.Insert(0, m_Settings.LastFile1)
        originalList.Insert(1, m_Settings.LastFile2)
        originalList.Insert(2, m_Settings.LastFile3)
        originalList.Insert(3, m_Settings.LastFile4)
        originalList.Insert(4, m_Settings.LastFile5)
        originalList.Insert(5, m_Settings.LastFile6)

        ' Stays Nothing when the file is not in the list; only the first matching entry is
        ' removed.
        Dim lastItem As String = Nothing
        For Each item As String In originalList
            If item = fileToOpen Then
                lastItem = item
                Exit For
            End If
        Next
        If Not lastItem Is Nothing Then
            originalList.Remove(lastItem)
        End If
        m_Settings.LastFile1 = fileToOpen
        ' After an optional removal the list holds five or six items, so indexes 0 to 4 always
        ' exist.
        m_Settings.LastFile2 = originalList.Item(0)
        m_Settings.LastFile3 = originalList.Item(1)
        m_Settings.LastFile4 = originalList.Item(2)
        m_Settings.LastFile5 = originalList.Item(3)
        m_Settings.LastFile6 = originalList.Item(4)
        Try
            m_Settings.Save()
        Catch ex As Exception
            LogException(ex, "Error Saving FileSettings")
        End Try
        m_Settings = Nothing
    End Sub

    ''' <summary>
    ''' Returns False after showing a message when the file is missing or cannot be opened, and True
    ''' after the file is set up. The Open/Close pair only tests the file, leaving DBConnection
    ''' assigned and closed; a wrong-sport file gets its own message and is not logged.
    ''' </summary>
    Public Function OpenTeamFile(ByVal fileToOpen As String) As Boolean
        If My.Computer.FileSystem.FileExists(fileToOpen) Then
            Try
                DBConnection = OpenDB(fileToOpen)
                DBConnection.Open()
                DBConnection.Close()
            Catch ve As WrongSportVersionException
                MsgBox("Error!  File cannot be opened - the database file is configured for another sport!", MsgBoxStyle.Critical)
                Return False
            Catch ex As Exception
                MsgBox("Error!  File cannot be opened.  It either does not exist or is not a valid database file", MsgBoxStyle.Critical)
                LogException(ex, "FileError")
                Return False
            End Try

            ' Runs only after the test open succeeded, so a bad file never enters the recent list.
            UpdateFileSettings(fileToOpen)
            getTeamVariables()

            Dim tinfo As New TeamInfo(DBConnection)
            If String.IsNullOrEmpty(tinfo.TeamGUID) Then
                tinfo.TeamGUID = Guid.NewGuid().ToString()
                tinfo.Update()
            End If

            My.Settings.Save()
            frmMain.EnableControls()
        Else
            MsgBox("Error!  File does not exist.", MsgBoxStyle.Critical)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Copies the open file's TeamInfo values into the shared TeamVariables table under fixed keys;
    ''' the manager name is keyed by MANAGER_NAME, and the batting and fielding values are stored as
    ''' the enums below.
    ''' </summary>
    Public Sub getTeamVariables()
        Dim tinfo As New TeamInfo(DBConnection)
        TeamVariables("Innings") = tinfo.Innings
        TeamVariables("TeamName") = tinfo.TeamName
        TeamVariables(MANAGER_NAME) = tinfo.ManagerName
        TeamVariables("ERAInnings") = tinfo.ERAInnings
        TeamVariables("BattingOptions") = CType(tinfo.BatOptions, BattingOptions)
        TeamVariables("FieldingOptions") = CType(tinfo.FieldOptions, FieldingOptions)
        TeamVariables("Batting1") = tinfo.Batting1
        TeamVariables("Batting2") = tinfo.Batting2
        TeamVariables("Batting3") = tinfo.Batting3
        TeamVariables("Batting4") = tinfo.Batting4
        TeamVariables("Batting5") = tinfo.Batting5
        TeamVariables("Pitching1") = tinfo.Pitching1
        TeamVariables("Pitching2") = tinfo.Pitching2
        TeamVariables("Pitching3") = tinfo.Pitching3
        TeamVariables("Pitching4") = tinfo.Pitching4
        TeamVariables("Pitching5") = tinfo.Pitching5
        TeamVariables("Fielding1") = tinfo.Fielding1
        TeamVariables("Fielding2") = tinfo.Fielding2
        TeamVariables("Fielding3") = tinfo.Fielding3
        TeamVariables("Fielding4") = tinfo.Fielding4
        TeamVariables("Fielding5") = tinfo.Fielding5
        TeamVariables("TeamGUID") = tinfo.TeamGUID
    End Sub

    ''' <summary>
    ''' Hits divided by at-bats, or 0 when there are no at-bats. Example: 7 hits in 20 at-bats gives
    ''' 0.35.
    ''' </summary>
    Public Function BatAVG(ByVal AtBats As UInteger, ByVal Hits As UInteger) As Single
        If AtBats = 0 Then Return 0.0
        Return CSng(Hits / AtBats)
    End Function

    ''' <summary>
    ''' Innings is divided by 3 to get full innings, then runs are scaled to ERAInnings. Example:
    ''' ERAInnings 7, 4 runs, Innings 42 gives 4 * 7 / 14 = 2.0. Returns 0 when Innings is 0.
    ''' </summary>
    Public Function PitchERA(ByVal Runs As UInteger, ByVal Innings As UInteger) As Single
        If Innings = 0 Then Return 0.0
        Return CSng((Runs * TeamVariables("ERAInnings")) / (Innings / 3))
    End Function

    ''' <summary>
    ''' Reads the value loaded by getTeamVariables; the file must be opened first.
    ''' </summary>
    Public Function InningsPerGame() As Integer
        Return CInt(TeamVariables("Innings"))
    End Function

    ''' <summary>
    ''' Creates a new database at newFile with DB_PASS and loads data from xmlFile for the listed
    ''' tables. The table list matches ExportDataToXML, so a file written by that method can be read
    ''' back here.
    ''' </summary>
    Public Sub ImportXMLDataToFile(ByVal xmlFile As String, ByVal newFile As String)
        Dim ddaEngine As VistaDBEngine = VistaDBEngine.Connections
        Dim db As IVistaDBDatabase = Nothing
        Using ddaConnection As IVistaDBDDA = ddaEngine.OpenDDA()
            db = ddaConnection.CreateDatabase(newFile, True, DB_PASS, 8, 1033, False)

            db.AddToXmlTransferList("Coaches")
            db.AddToXmlTransferList("Drills")
            db.AddToXmlTransferList("Fields")
            db.AddToXmlTransferList("GameLineup")
            db.AddToXmlTransferList("Games")
            db.AddToXmlTransferList("GameTypes")
            db.AddToXmlTransferList("HitPlacement")
            db.AddToXmlTransferList("Opponents")
            db.AddToXmlTransferList("Players")
            db.AddToXmlTransferList("PracticePlanner")
            db.AddToXmlTransferList("PracticePlannerItems")
            db.AddToXmlTransferList("Practices")

            db.AddToXmlTransferList("Stats")
            db.AddToXmlTransferList("TeamInfo")

            db.ImportXml(xmlFile, VistaDBXmlReadMode.DataOnly, False)
            db.Close()
        End Using
    End Sub


    ''' <summary>
    ''' Opens the file behind dbc through a separate DDA connection in nonexclusive read-only mode,
    ''' so dbc itself is not used, and writes the fourteen listed tables to fileName.
    ''' </summary>
    Public Sub ExportDataToXML(ByVal dbc As VistaDBConnection, ByVal fileName As String)
        Dim ddaEngine As VistaDBEngine = VistaDBEngine.Connections
        Dim db As IVistaDBDatabase = Nothing
        Using ddaConnection As IVistaDBDDA = ddaEngine.OpenDDA()
            db = ddaConnection.OpenDatabase(dbc.DataSource, VistaDBDatabaseOpenMode.NonexclusiveReadOnly, DB_PASS)

            db.AddToXmlTransferList("Coaches")
            db.AddToXmlTransferList("Drills")
            db.AddToXmlTransferList("Fields")
            db.AddToXmlTransferList("GameLineup")
            db.AddToXmlTransferList("Games")
            db.AddToXmlTransferList("GameTypes")
            db.AddToXmlTransferList("HitPlacement")
            db.AddToXmlTransferList("Opponents")
            db.AddToXmlTransferList("Players")
            db.AddToXmlTransferList("PracticePlanner")
            db.AddToXmlTransferList("PracticePlannerItems")
            db.AddToXmlTransferList("Practices")

            db.AddToXmlTransferList("Stats")
            db.AddToXmlTransferList("TeamInfo")

            db.ExportXml(fileName, VistaDBXmlWriteMode.All)

            db.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Reads the DBVersion row from TEAMINFO and runs the single upgrade script whose version
    ''' matches exactly after trimming. Example: "1.2" runs update_db_1_2 only; any version not
    ''' listed runs nothing. The connection is opened if needed and closed again only if it was
    ''' closed.
    ''' </summary>
    Public Sub UpdateDBVersion(ByVal dbc As VistaDBConnection)
        Dim wasClosed As Boolean = False
        If dbc.State <> ConnectionState.Open Then
            wasClosed = True
            dbc.Open()
        End If
        Dim vstrCmd As New VistaDBCommand("Select ti_value from TEAMINFO where ti_name='DBVersion'", dbc)
        Dim dbVersion As String = CStr(vstrCmd.ExecuteScalar())
        If dbVersion.Trim = "1.1" Then
            Dim cmd As New VistaDBCommand(My.Resources.update_db_1_1, dbc)
            cmd.ExecuteScalar()
        ElseIf dbVersion.Trim = "1.2" Then
            Dim cmd As New VistaDBCommand(My.Resources.update_db_1_2, dbc)
            cmd.ExecuteScalar()
        ElseIf dbVersion.Trim = "1.3" Then
            Dim cmd As New VistaDBCommand(My.Resources.update_db_1_3, dbc)
            cmd.ExecuteScalar()

        ElseIf dbVersion.Trim = "2.0" Then
            Dim cmd As New VistaDBCommand(My.Resources.update_db_2_0, dbc)
            cmd.ExecuteScalar()
        ElseIf dbVersion.Trim = "2.1" Then
            Dim cmd As New VistaDBCommand(My.Resources.update_db_2_1, dbc)
            cmd.ExecuteScalar()
        ElseIf dbVersion.Trim = "3.0" Then
            Dim cmd As New VistaDBCommand(My.Resources.update_db_3_0, dbc)
            cmd.ExecuteScalar()
        ElseIf dbVersion.Trim = "4.0" Then
            Dim cmd As New VistaDBCommand(My.Resources.update_db_4_0, dbc)
            cmd.ExecuteScalar()
        End If
        If wasClosed Then
            dbc.Close()
        End If
    End Sub
    ''' <summary>
    ''' Stored in TeamInfo as a number and cast in getTeamVariables, so existing values must keep
    ''' their numbers.
    ''' </summary>
    Public Enum BattingOptions
        DefaultOption = 0
        NineBattersWithPitcher = 1
        DH = 2
        EH = 3
        EveryoneBats = 4
    End Enum

    ''' <summary>
    ''' Also stored as a number in TeamInfo and cast in getTeamVariables; keep the numbering stable.
    ''' </summary>
    Public Enum FieldingOptions
        DefaultOption = 0
        Regular = 1
        ShortField = 2
        LeftCenterAndRightCenter = 3
    End Enum
End Module
