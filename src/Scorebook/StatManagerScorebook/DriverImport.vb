Namespace Scorebook.StatManagerScorebook
Partial Public Class Driver
    ''' <summary>
    ''' Builds Game from a team-file game, ready for StartGame. The team is every player of the file,
    ''' with the batting order and position of the game's inning-1 lineup (bench players have
    ''' neither). The file keeps no opponent roster, so the opponent is nine batters named after it,
    ''' batting 1 to 9 at positions 1 to 9. The team is home when game.Home is True.
    ''' </summary>
    Public Sub ImportFromDB(ByVal game As BusinessObjects.Game)
        Dim lineups As New GameLineups(DBConnection)
        lineups.GetLineups(game.ID)

        Dim ourTeam As New Team
        ourTeam.TeamName = CStr(TeamVariables("TeamName"))
        For Each gl As GameLineup In lineups.InningList(1)
            Dim p As New Player
            p.PlayerID = gl.PlayerID
            p.PlayerGUID = Guid.NewGuid()
            p.PlayerName = gl.PlayerName
            p.Number = gl.PlayerNumber
            p.StartingBattingOrder = gl.BatOrder
            p.StartingPosition = HelperPositionStringToNumber(gl.Position)
            ourTeam.Roster.Add(p)
        Next

        Dim opponent As New Team
        opponent.TeamName = game.OpponentName
        For i As Integer = 1 To 9
            Dim p As New Player
            p.PlayerGUID = Guid.NewGuid()
            p.PlayerName = game.OpponentName & " " & CStr(i)
            p.Number = CStr(i)
            p.StartingBattingOrder = i
            p.StartingPosition = i
            opponent.Roster.Add(p)
        Next

        Me.Game = New Game
        Me.Game.GameID = game.ID
        Me.Game.GameStartDateTime = game.Date
        Me.Game.Location = game.Location
        If game.Home Then
            Me.Game.HomeTeam = ourTeam
            Me.Game.VisitingTeam = opponent
        Else
            Me.Game.HomeTeam = opponent
            Me.Game.VisitingTeam = ourTeam
        End If
    End Sub
End Class
End Namespace
