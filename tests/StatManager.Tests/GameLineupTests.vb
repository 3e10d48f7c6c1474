Imports VistaDB.Provider

''' <summary>
''' Each test opens the sample file and drives GameLineups against game 1 or game 3. ClosesTeamFile
''' closes the file afterwards.
''' </summary>
Public Class GameLineupTests
    Inherits ClosesTeamFile

    ''' <summary>
    ''' The caller's text is appended to the SQL as it stands, so it must be a complete WHERE
    ''' condition.
    ''' </summary>
    Private Shared Function CountRows(ByVal where As String) As Integer
        Return CInt(New VistaDBCommand("SELECT COUNT(*) FROM GameLineup WHERE " & where, DBConnection).ExecuteScalar())
    End Function

    <Fact>
    Public Sub LoadsSavesCopiesAndRemovesAGamesLineup()
        OpenSample()
        Dim gl As New GameLineups(DBConnection)
        ' GetLineups loads one game's rows. Every test here calls it before reading or changing a
        ' lineup.
        gl.GetLineups(1)
        Dim start As GameLineups.GameStartingLineup = gl.GetStartingLineup()
        Assert.Equal("Jake Miller", start.BattingOrder(0))
        Assert.Equal("C", start.BattingPosition(1))
        Assert.Equal("Cole Turner", start.FieldingPositions(9))
        Assert.Null(start.FieldingPositions(0))
        Dim report() As String = gl.GetLineupReportData()
        ' The report is a flat array with four values per entry: name, position, the inning the
        ' player enters, and number. Skip(32).Take(4) is therefore the ninth entry (index 8).
        Assert.Equal(New String() {"Luis Garcia", "1B", "1", "7"}, report.Skip(32).Take(4).ToArray())

        ' Inning 2 lists every player (blank rows for the ones not yet placed); a copy of inning 1 fills it.
        Assert.Equal(10, gl.InningList(2).Count)
        gl.CopyInning(2)
        ' Player 10 is added to inning 2 in slot 10 as EH. After the save, inning 2 has 10 rows
        ' while inning 1 keeps 9.
        gl.InningList(2).First(Function(x) x.PlayerID = 10).BatOrder = 10
        gl.InningList(2).First(Function(x) x.PlayerID = 10).Position = "EH"
        ' The counts below are read with fresh SQL, so they show what Update wrote to the table
        ' rather than what the lists hold.
        gl.Update()
        Assert.Equal(10, CountRows("gl_game_id = 1 AND gl_inning = 2"))
        Assert.Equal(9, CountRows("gl_game_id = 1 AND gl_inning = 1"))

        ' A second GameLineups reads the game back from the database, proving the edits were
        ' stored and did not live only in gl.
        Dim again As New GameLineups(DBConnection)
        again.GetLineups(1)
        Dim byInning() As GameLineups.GameLineupByInning = again.GetLineupByInningReportData()
        Assert.Equal("Jake Miller", byInning(0).PlayerName)
        Assert.Equal("P", byInning(0).FieldingPosition(1))
        Dim max As GameLineups.GameLineupByInning = byInning.First(Function(x) x.PlayerName = "Max Foster")
        Assert.Equal(New Integer() {99, 10}, max.BattingOrder.Take(2).ToArray())
        ' Slot 10 has no inning-1 row, so the EH who enters in inning 2 is entry 1.
        Assert.Equal(New String() {"", "Max Foster", "EH", "2"}, again.GetLineupReportData().Skip(147).Take(4).ToArray())

        ' No Update follows, yet the count drops to 9, so RemoveItem deletes the stored row
        ' itself.
        again.RemoveItem(again.InningList(2).First(Function(x) x.PlayerID = 10))
        Assert.Equal(9, CountRows("gl_game_id = 1 AND gl_inning = 2"))
        ' RemoveInning touches only inning 2 of game 1; inning 1 and game 2 each keep their 9
        ' rows.
        again.RemoveInning(2)
        Assert.Equal(0, CountRows("gl_game_id = 1 AND gl_inning = 2"))
        Assert.Equal(9, CountRows("gl_game_id = 1 AND gl_inning = 1"))
        Assert.Equal(9, CountRows("gl_game_id = 2"))
    End Sub

    <Fact>
    Public Sub StartingLineupOfAGameWithNoLineupIsBlank()
        OpenSample()
        Dim gl As New GameLineups(DBConnection)
        ' Game 3 has no lineup rows in the sample, so the starting lineup's slots stay Nothing.
        gl.GetLineups(3)
        Assert.Null(gl.GetStartingLineup().BattingOrder(0))
    End Sub

    ''' <summary>A slot's players are listed by the inning they enter, whatever order they were set in.</summary>
    <Fact>
    Public Sub ReportListsASlotsPlayersByInning()
        OpenSample()
        Dim gl As New GameLineups(DBConnection)
        gl.GetLineups(3)
        ' The inning-2 player is edited before the inning-1 player, so an order that followed the
        ' edits would put the reliever first.
        Dim reliever As GameLineup = gl.InningList(2).First(Function(x) x.PlayerID = 2)
        reliever.BatOrder = 1
        reliever.Position = "P"
        Dim starter As GameLineup = gl.InningList(1).First(Function(x) x.PlayerID = 1)
        starter.BatOrder = 1
        starter.Position = "C"
        Assert.Equal({starter.PlayerName, "C", "1", starter.PlayerNumber, reliever.PlayerName, "P", "2", reliever.PlayerNumber}, gl.GetLineupReportData().Take(8).ToArray())
    End Sub

    ''' <summary>
    ''' Copies and removals work on the inning asked, not on the one last looked at, and saving
    ''' twice stores each row once.
    ''' </summary>
    <Fact>
    Public Sub CopiesRemovesAndSavesTheInningAsked()
        OpenSample()
        Dim gl As New GameLineups(DBConnection)
        gl.GetLineups(1)
        gl.GetStartingLineup()
        gl.CopyInning(2)
        gl.Update()
        ' A second Update with nothing changed must not insert the rows again; the counts of 9
        ' below show it does not.
        gl.Update()
        gl.CopyInningForward(3)
        gl.Update()
        For inning As Integer = 1 To 3
            Assert.Equal(9, CountRows("gl_game_id = 1 AND gl_inning = " & inning))
        Next
        gl.CopyInning(4)
        ' An inning that was copied and then removed before any save leaves no row once Update
        ' runs.
        gl.RemoveInning(4)
        gl.Update()
        Assert.Equal(0, CountRows("gl_game_id = 1 AND gl_inning = 4"))
    End Sub
End Class
