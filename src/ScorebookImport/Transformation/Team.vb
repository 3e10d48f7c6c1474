Namespace ScorebookImport.Transformation
    ''' <summary>
    ''' Turns a SixFourThree game into a scorebook game for Driver.StartGame. The file's first team
    ''' bats first, so it is the visiting team and the second is home.
    ''' </summary>
    Public Class Team
        Public Shared Function ToScorebookGame(ByVal g As SixFourThree.Game) As Scorebook.StatManagerScorebook.Game
            Dim sg As New Scorebook.StatManagerScorebook.Game
            sg.GameID = g.GameID
            sg.GameStartDateTime = g.GameDate
            sg.Location = g.Location
            sg.Weather = g.Weather
            sg.VisitingTeam = ToScorebookTeam(g.Teams(0))
            sg.HomeTeam = ToScorebookTeam(g.Teams(1))
            Return sg
        End Function

        ''' <summary>
        ''' The first player listed in a lineup slot starts there, at the first position he played;
        ''' players listed later in the same slot come in later, so they start on the bench.
        ''' </summary>
        Public Shared Function ToScorebookTeam(ByVal t As SixFourThree.Team) As Scorebook.StatManagerScorebook.Team
            Dim st As New Scorebook.StatManagerScorebook.Team
            st.TeamID = t.TeamID
            st.TeamName = t.Name
            Dim slotsTaken As New List(Of Integer)
            For Each ls As SixFourThree.LineupSlot In t.Lineup
                Dim p As New Scorebook.StatManagerScorebook.Player
                p.PlayerID = ls.Player.ID
                ' Players compare by GUID, so a player sent without one gets his own.
                p.PlayerGUID = If(ls.Player.UUID = Guid.Empty, Guid.NewGuid(), ls.Player.UUID)
                p.PlayerName = ls.Player.PlayerName
                p.Number = ls.Player.Number
                If Not slotsTaken.Contains(ls.Slot) Then
                    slotsTaken.Add(ls.Slot)
                    p.StartingBattingOrder = ls.Slot
                    If ls.Player.Positions IsNot Nothing AndAlso ls.Player.Positions.Count > 0 Then p.StartingPosition = ls.Player.Positions(0).Position
                End If
                st.Roster.Add(p)
            Next
            Return st
        End Function
    End Class
End Namespace
