' Runs a live scorebook for one baseball game. Public pitch and play calls move the batter, the
' runners on first to third, the count, outs and the half-inning; they add to each player's
' GameStats and append at-bat and substitution records to Game.GameInnings. StartGame must run
' first, because it builds the per-team position lists and batting orders that every later call
' reads. Each finished plate appearance goes through NextBatter or NextInning, which pick the next
' batter from the batting order and open a new GameInningAtBat for later pitches to write into.
' CurrentGameSequence is the shared counter that numbers every recorded detail.
Option Strict On
Option Explicit On
Namespace Scorebook.StatManagerScorebook
Public Class Driver
    ''' <summary>
    ''' Must be set, with both rosters filled, before StartGame; every inning and at-bat record is
    ''' added to it.
    ''' </summary>
    Public Game As StatManagerScorebook.Game
    Public CurrentBatter As Player

    ''' <summary>
    ''' May be Nothing until NextInning picks one, so every pitcher stat update is guarded by a null
    ''' check.
    ''' </summary>
    Public CurrentPitcher As Player
    ''' <summary>
    ''' Bases hold Player references, and Nothing means the base is empty. Walk, RunnerAction and
    ''' BatterAction rewrite all three together.
    ''' </summary>
    Public CurrentOnFirst As Player
    Public CurrentOnSecond As Player
    Public CurrentOnThird As Player

    Public CountBalls As Integer
    Public CountStrikes As Integer
    Public Outs As Integer
    ''' <summary>
    ''' Counts half-innings from 1: odd values mean the visitors bat and even values mean the home
    ''' team bats. NextInning derives GameInning.Inning from it.
    ''' </summary>
    Public CurrentInning As Integer

    Public CurrentGameInning As GameInning
    Public CurrentGameInningAtBat As GameInningAtBat
    ''' <summary>
    ''' Last number given to an at-bat or substitution record. It is incremented before each use, so
    ''' numbers rise by one per record.
    ''' </summary>
    Public CurrentGameSequence As Integer

    ''' <summary>
    ''' Keyed by batting slot 1 to 9 in insertion order, and FindNextBatter depends on that
    ''' enumeration order. A slot holds Nothing when no roster player starts there.
    ''' </summary>
    Public CurrentHomeBattingOrder As Dictionary(Of Integer, Player)
    Public CurrentVisitorBattingOrder As Dictionary(Of Integer, Player)

    ''' <summary>
    ''' Indexed by fielding position number (see HelperPositionNumberToString), with 11 entries. A
    ''' player whose StartingPosition is 0 lands at index 0, which ChangePosition and SubPlayer do
    ''' not search.
    ''' </summary>
    Public CurrentHomePosition As List(Of Player)
    Public CurrentVisitorPosition As List(Of Player)

    ''' <summary>
    ''' Holds the batter who will lead off the other team's next half-inning. NextInning swaps it
    ''' for the batter after the one who made the last out.
    ''' </summary>
    Private mNextInningFirstBatter As Object

    ''' <summary>
    ''' Precondition: Game and both rosters are set, and each StartingPosition is 0 to 10, or the
    ''' list index throws. Both sides are built the same way, then the top of the first inning opens
    ''' with the visitors' first batter against the home pitcher.
    ''' </summary>
    Public Sub StartGame()
        'setup the current position
        Dim Player As Player
        Dim vBattingOrder As Integer
        Dim Pl As Player
        Dim i As Integer

        'current home 1.Player 2. batting order
        CurrentHomeBattingOrder = New Dictionary(Of Integer, Player)
        ' Pre-filled with 11 Nothing entries because assigning to a List by index needs that slot
        ' to exist already.
        CurrentHomePosition = New List(Of Player)(11)

        For i = 1 To 11
            CurrentHomePosition.Add(Nothing)
        Next

        For Each Player In Game.HomeTeam.Roster
            ' If two players share a StartingPosition, the later roster entry overwrites the
            ' earlier one in the list, though both keep that CurrentPosition.
            CurrentHomePosition(Player.StartingPosition) = Player
            Player.CurrentPosition = Player.StartingPosition
        Next

        'setup batter 1 to 9
        For vBattingOrder = 1 To 9
            'Lets assume the batter is empty
            CurrentHomeBattingOrder.Item(vBattingOrder) = Nothing
            ' Every slot 1 to 9 gets a key even when empty, so the dictionary always has nine
            ' entries in key order. With duplicate StartingBattingOrder values the last roster
            ' player wins.
            For Each Pl In Game.HomeTeam.Roster
                If Pl.StartingBattingOrder = vBattingOrder Then
                    CurrentHomeBattingOrder.Item(vBattingOrder) = Pl
                    Pl.CurrentBattingOrder = Pl.StartingBattingOrder
                End If
            Next
        Next

        'let see about the guest
        CurrentVisitorBattingOrder = New Dictionary(Of Integer, Player)(20)
        CurrentVisitorPosition = New List(Of Player)(11)
        For i = 1 To 11
            CurrentVisitorPosition.Add(Nothing)
        Next
        For Each Player In Game.VisitingTeam.Roster
            CurrentVisitorPosition(Player.StartingPosition) = Player
            Player.CurrentPosition = Player.StartingPosition
        Next

        For vBattingOrder = 1 To 9
            'Lets assume the batter is empty
            CurrentVisitorBattingOrder.Item(vBattingOrder) = Nothing
            For Each Pl In Game.VisitingTeam.Roster
                If Pl.StartingBattingOrder = vBattingOrder Then
                    CurrentVisitorBattingOrder.Item(vBattingOrder) = Pl
                    Pl.CurrentBattingOrder = Pl.StartingBattingOrder
                End If
            Next
        Next
        'game started so lets associate the right batter and pitcher
        mNextInningFirstBatter = CurrentHomeBattingOrder.Item(1)


        CurrentOnFirst = Nothing
        CurrentOnSecond = Nothing
        CurrentOnThird = Nothing
        CurrentInning = 1
        ' The visitors bat first, so CurrentInning 1 is the top half. The home leadoff batter
        ' waits in mNextInningFirstBatter for half-inning 2.
        CurrentBatter = CurrentVisitorBattingOrder.Item(1)
        ' Index 1 is the pitcher's slot. This is Nothing if no home player started there, and no
        ' placeholder is used until NextInning.
        CurrentPitcher = CurrentHomePosition(1)

        CountBalls = 0
        CountStrikes = 0


        'Let start the pitches
        Game.GameInnings.Add(New GameInning)
        ' Index 0 is taken as the inning just added, which holds while GameInnings starts empty as
        ' Game.New leaves it.
        CurrentGameInning = Game.GameInnings(0)
        CurrentGameInning.Inning = 1
        ' -1 marks a top half, the same value CInt(True) gives in NextInning.
        CurrentGameInning.Top = -1

        ' Starts at 1 and NextGameInningAtBat increments first, so the first at-bat is numbered 2.
        CurrentGameSequence = 1
        NextGameInningAtBat()
    End Sub

#Region "Define type"
    ''' <summary>
    ''' Numbering starts at 1; each value selects the stats and out handling in ProcessBatterAction.
    ''' </summary>
    Public Enum BatterActionType
        Single1B = 1
        Double2B
        Triple3B
        HomeRun
        HBP
        ROE
        FC
        FlyOut
        GroundOut
        GIDP
        Dropped3rdStrike
        SacFly
        SacBunt
        DoublePlay
        TriplePlay
    End Enum
    ''' <summary>
    ''' NoAction is 0, the default value, and it makes ProcessRunnerAction skip the runner entirely.
    ''' </summary>
    Public Enum RunnerActionType
        NoAction
        SB
        CS
        PickedOff
        AdvancedToFirst
        AdvancedToSecond
        AdvancedToThird
        AdvancedHome
        AdvancedToFirstOnError
        AdvancedToSecondOnError
        AdvancedToThirdOnError
        AdvancedHomeOnError
        OutAtFirst
        OutAtSecond
        OutAtThird
        OutAtHome
    End Enum
#End Region

    ''' <summary>
    ''' Opens a fresh record for CurrentBatter and appends it to the current inning; later pitches
    ''' and results write into it through CurrentGameInningAtBat. CurrentBatter must not be Nothing,
    ''' because its PlayerGUID is read.
    ''' </summary>
    Private Sub NextGameInningAtBat()
        CurrentGameInningAtBat = New GameInningAtBat
        CurrentGameInning.InningDetails.Add(CurrentGameInningAtBat)
        CurrentGameSequence = CurrentGameSequence + 1
        CurrentGameInningAtBat.Sequence = CurrentGameSequence
        CurrentGameInningAtBat.PlayerID = CurrentBatter.PlayerGUID

    End Sub

    ''' <summary>
    ''' Each ball appends a B to the pitch record. The fourth ball goes through Walk, which resets
    ''' the count, so CountBalls never stays at 4.
    ''' </summary>
    Public Sub Ball()
        CountBalls = CountBalls + 1
        If Not CurrentPitcher Is Nothing Then
            CurrentPitcher.GameStats.P_Balls += 1
        End If
        CurrentGameInningAtBat.PitchSequence += "B"
        If CountBalls = 4 Then
            Walk()
        End If
    End Sub

    ''' <summary>
    ''' Forced advance: a runner moves only when every base behind him is occupied. Runners on first
    ''' and third: first goes to second, and third stays because second was empty, so no run scores.
    ''' With the bases loaded, third scores, the batter gets an RBI, and the pitcher is charged a
    ''' run and an earned run. The nested tests read CurrentOnSecond and CurrentOnThird before those
    ''' fields are rewritten, so they still see the old runners.
    ''' </summary>
    Private Sub Walk()
        CountBalls = 0
        CountStrikes = 0
        ' Snapshots are taken because the bases are overwritten while their old occupants still
        ' have to be moved.
        Dim tempOnFirst As Player = CurrentOnFirst
        Dim tempOnSecond As Player = CurrentOnSecond
        Dim tempOnThird As Player = CurrentOnThird


        CurrentOnFirst = CurrentBatter
        If Not tempOnFirst Is Nothing Then
            If Not CurrentOnSecond Is Nothing Then
                If Not (CurrentOnThird Is Nothing) Then
                    'Make the run
                    CurrentOnThird.GameStats.H_R += 1
                    CurrentBatter.GameStats.H_RBI += 1
                    If Not CurrentPitcher Is Nothing Then
                        CurrentPitcher.GameStats.P_ER += 1
                        CurrentPitcher.GameStats.P_R += 1
                    End If
                End If
                CurrentOnThird = tempOnSecond
            End If
            CurrentOnSecond = tempOnFirst
        End If
        CurrentOnFirst = CurrentBatter
        ' A walk stores BB and does not append an A to PitchSequence, unlike ProcessBatterAction.
        CurrentGameInningAtBat.Result = "BB"
        CurrentBatter.GameStats.H_BB += 1
        If Not CurrentPitcher Is Nothing Then
            CurrentPitcher.GameStats.P_BB += 1
        End If

        NextBatter()
    End Sub

    ''' <summary>
    ''' Returns the batting-order entry after CurrentBatter for the side at bat, where odd
    ''' CurrentInning means the visitors. It counts entries until CurrentBatter matches by
    ''' reference. A batter in slot 3 gives a count of 3 and returns slot 4. A batter in slot 9
    ''' gives 9, which equals Count, wraps to 0 and returns slot 1. A batter not in the order also
    ''' runs the count to Count and gets slot 1. The result is Nothing if that slot is empty.
    ''' </summary>
    Private Function FindNextBatter() As Player
        Dim BattingOrder As Dictionary(Of Integer, Player)
        Dim iBattingOrder As Integer
        If (CurrentInning Mod 2 = 1) Then
            BattingOrder = CurrentVisitorBattingOrder
        Else
            BattingOrder = CurrentHomeBattingOrder
        End If
        iBattingOrder = 0
        For Each de As KeyValuePair(Of Integer, Player) In BattingOrder
            iBattingOrder += 1
            If CurrentBatter Is de.Value Then
                Exit For
            End If
        Next
        If iBattingOrder = BattingOrder.Count Then
            iBattingOrder = 0
        End If
        Return BattingOrder.Item(iBattingOrder + 1)
    End Function
    ''' <summary>
    ''' Ends the plate appearance without touching outs or bases, so callers must have updated those
    ''' first.
    ''' </summary>
    Private Sub NextBatter()
        CountBalls = 0
        CountStrikes = 0
        CurrentBatter = FindNextBatter()
        NextGameInningAtBat()
    End Sub

    ''' <summary>
    ''' A foul is always charged to the pitcher as a strike, but it raises the count only below two
    ''' strikes, so it never completes a strikeout. With two strikes, a foul raises P_Strikes and
    ''' CountStrikes stays at 2.
    ''' </summary>
    Public Sub Foul()
        CurrentGameInningAtBat.PitchSequence += "F"
        If Not CurrentPitcher Is Nothing Then
            CurrentPitcher.GameStats.P_Strikes += 1
        End If
        If (CountStrikes < 2) Then
            CountStrikes += 1
        End If
    End Sub
    ''' <summary>
    ''' Reaching exactly 3 ends the at-bat through StrikeOut, which also resets the count.
    ''' </summary>
    Public Sub Strike()
        CountStrikes = CountStrikes + 1
        CurrentGameInningAtBat.PitchSequence += "S"
        If Not CurrentPitcher Is Nothing Then
            CurrentPitcher.GameStats.P_Strikes += 1
        End If
        If CountStrikes = 3 Then
            StrikeOut()
        End If
    End Sub

    ''' <summary>
    ''' Public, so callers can record an out directly. It neither resets the count nor checks for
    ''' three outs, and it raises P_IP by one per out.
    ''' </summary>
    Public Sub Out()
        Outs += 1
        If Not CurrentPitcher Is Nothing Then
            CurrentPitcher.GameStats.P_IP += 1
        End If
    End Sub

    ''' <summary>
    ''' Records a K and one out, then ends the half-inning at exactly three outs or moves on to the
    ''' next batter.
    ''' </summary>
    Public Sub StrikeOut()
        Out()
        CountBalls = 0
        CountStrikes = 0
        CurrentGameInningAtBat.Result = "K"
        CurrentBatter.GameStats.H_K += 1
        If Not CurrentPitcher Is Nothing Then
            CurrentPitcher.GameStats.P_K += 1
        End If
        If Outs = 3 Then
            NextInning()
        Else
            NextBatter()
        End If
    End Sub
    ''' <summary>
    ''' Switches sides: the batter saved in mNextInningFirstBatter bats now, and the batter after
    ''' CurrentBatter is saved for this team's next turn. FindNextBatter runs before CurrentInning
    ''' changes, so it reads the team that just batted. Bases, count and outs are all cleared.
    ''' </summary>
    Public Sub NextInning()
        'Setup the next inning
        Dim po As List(Of Player)
        Dim firstBatter As Player = CType(mNextInningFirstBatter, Player)
        mNextInningFirstBatter = FindNextBatter()


        CurrentInning += 1
        CountStrikes = 0
        CountBalls = 0
        Outs = 0
        CurrentOnFirst = Nothing
        CurrentOnSecond = Nothing
        CurrentOnThird = Nothing
        CurrentBatter = firstBatter
        ' An odd inning means the visitors bat, so the home team fields and position 1 of its list
        ' pitches.
        If (CurrentInning Mod 2 = 1) Then
            po = CurrentHomePosition
        Else
            po = CurrentVisitorPosition
        End If
        CurrentPitcher = po(1)
        ' When the fielding side has no one at position 1, that side's placeholder named Pitcher
        ' collects the pitching stats.
        If CurrentPitcher Is Nothing Then
            If (CurrentInning Mod 2 = 1) Then
                CurrentPitcher = mHomeTempPitcher
            Else
                CurrentPitcher = mVisitingTempPitcher
            End If
        End If

        CurrentGameInning = New GameInning
        Game.GameInnings.Add(CurrentGameInning)

        ' Maps half-innings to game innings: CurrentInning 3 gives (3+1)\2 = 2, and 4 gives 5\2 =
        ' 2.
        CurrentGameInning.Inning = (CurrentInning + 1) \ 2
        ' IIf returns a boxed Boolean; CInt turns True into -1 and False into 0, so top halves get
        ' the same -1 as in StartGame.
        CurrentGameInning.Top = CInt(IIf(CurrentInning Mod 2 = 1, True, False))
        NextGameInningAtBat()
    End Sub

    ''' <summary>
    ''' Records plays between pitches, such as steals and pickoffs. It leaves the at-bat open and
    ''' does not move to a new inning, even when Outs reaches three.
    ''' </summary>
    Public Sub RunnerAction(ByVal FirstAction As RunnerActionType, ByVal SecondAction As RunnerActionType, ByVal ThirdAction As RunnerActionType)
        Dim tempOnFirst As Player = CurrentOnFirst
        Dim tempOnSecond As Player = CurrentOnSecond
        Dim tempOnThird As Player = CurrentOnThird


        ' All bases are emptied first. Only actions that name a base, and a steal, refill one, so
        ' the caller must give the destination of every runner who stays on.
        CurrentOnFirst = Nothing
        CurrentOnSecond = Nothing
        CurrentOnThird = Nothing

        ' Third is processed before second and first, so lead runners are recorded first. If two
        ' runners are sent to the same base, the runner from the lower base is processed later and
        ' is the one left there.
        ProcessRunnerAction(ThirdAction, tempOnThird, CurrentGameInningAtBat, "S3")
        ProcessRunnerAction(SecondAction, tempOnSecond, CurrentGameInningAtBat, "S2")
        ProcessRunnerAction(FirstAction, tempOnFirst, CurrentGameInningAtBat, "S1")

    End Sub
    ''' <summary>
    ''' ProcessBatterAction first applies the batter's stats and any batter out, then the runners
    ''' and the batter are placed from the four RunnerActionType values. The batter is placed last
    ''' and without a start location. A HomeRun alone only counts H_HR and P_HR; the run and RBI
    ''' come only when batterBaseAction is AdvancedHome.
    ''' </summary>
    Public Sub BatterAction(ByVal batterActionString As String, ByVal hitX As Integer, ByVal hitY As Integer, ByVal batterAction As BatterActionType, ByVal batterBaseAction As RunnerActionType, ByVal FirstAction As RunnerActionType, ByVal SecondAction As RunnerActionType, ByVal ThirdAction As RunnerActionType)
        'Update the stats for the pitcher

        Dim bBase As Boolean = True
        ProcessBatterAction(batterAction, batterActionString, hitX, hitY)
        Dim tempOnFirst As Player = CurrentOnFirst
        Dim tempOnSecond As Player = CurrentOnSecond
        Dim tempOnThird As Player = CurrentOnThird


        CurrentOnFirst = Nothing
        CurrentOnSecond = Nothing
        CurrentOnThird = Nothing

        ' If the batter's out already made three, the runner actions are dropped, so no runs or
        ' runner records are kept for that play.
        If Outs < 3 Then
            ProcessRunnerAction(ThirdAction, tempOnThird, CurrentGameInningAtBat, "S3")
            ProcessRunnerAction(SecondAction, tempOnSecond, CurrentGameInningAtBat, "S2")
            ProcessRunnerAction(FirstAction, tempOnFirst, CurrentGameInningAtBat, "S1")
            ProcessRunnerAction(batterBaseAction, CurrentBatter, CurrentGameInningAtBat)
        End If
        ' Runner outs can carry Outs past three. For example, one out, a DoublePlay out and two
        ' runner outs give 4, so the test uses >=.
        If Outs >= 3 Then
            NextInning()
        Else
            NextBatter()
        End If
    End Sub
    ' Returns True if current batter on base
    Private Function ProcessBatterAction(ByVal ba As BatterActionType, ByVal baString As String, ByVal hitX As Integer, ByVal hitY As Integer) As Boolean
        Dim batterOnBase As Boolean = False
        CurrentBatter.GameStats.H_PA += 1
        If Not CurrentPitcher Is Nothing Then
            CurrentPitcher.GameStats.P_BF += 1
        End If
        ' GIDP, DoublePlay and TriplePlay record the batter's out here. Any other outs must come
        ' from the runner actions.
        Select Case ba
            Case BatterActionType.FlyOut
                ' this assumes we only have one run senario
                Me.Out()
                batterOnBase = False
                If Not CurrentPitcher Is Nothing Then
                    CurrentPitcher.GameStats.P_FB += 1
                End If
            Case BatterActionType.GroundOut
                Me.Out()
                batterOnBase = False
                If Not CurrentPitcher Is Nothing Then
                    CurrentPitcher.GameStats.P_GB += 1
                End If
            Case BatterActionType.GIDP
                Me.Out()
                batterOnBase = False
                CurrentBatter.GameStats.H_GIDP += 1
            ' Counts a strikeout for batter and pitcher without recording an out; whether the
            ' batter is then out or reaches base comes from batterBaseAction.
            Case BatterActionType.Dropped3rdStrike
                batterOnBase = False
                CurrentBatter.GameStats.H_K += 1
                If Not CurrentPitcher Is Nothing Then
                    CurrentPitcher.GameStats.P_K += 1
                End If
            ' For a DoublePlay with a runner on first, the second out needs FirstAction set to
            ' OutAtSecond.
            Case BatterActionType.DoublePlay, BatterActionType.TriplePlay
                Me.Out()
            Case BatterActionType.SacFly
                Me.Out()
                batterOnBase = False
                CurrentBatter.GameStats.H_SF += 1
            Case BatterActionType.SacBunt
                Me.Out()
                batterOnBase = False
                CurrentBatter.GameStats.H_SAC += 1
            Case BatterActionType.Single1B
                batterOnBase = True
                CurrentBatter.GameStats.H_1B += 1
                If Not CurrentPitcher Is Nothing Then
                    CurrentPitcher.GameStats.P_1B += 1
                End If
            Case BatterActionType.Double2B
                batterOnBase = True
                CurrentBatter.GameStats.H_2B += 1
                If Not CurrentPitcher Is Nothing Then
                    CurrentPitcher.GameStats.P_2B += 1
                End If
            Case BatterActionType.Triple3B
                batterOnBase = True
                CurrentBatter.GameStats.H_3B += 1
                If Not CurrentPitcher Is Nothing Then
                    CurrentPitcher.GameStats.P_3B += 1
                End If
            Case BatterActionType.HomeRun
                batterOnBase = True
                CurrentBatter.GameStats.H_HR += 1
                If Not CurrentPitcher Is Nothing Then
                    CurrentPitcher.GameStats.P_HR += 1
                End If
            Case BatterActionType.HBP
                batterOnBase = True
                CurrentBatter.GameStats.H_HBP += 1
                If Not CurrentPitcher Is Nothing Then
                    CurrentPitcher.GameStats.P_HBP += 1
                End If
            ' ROE and FC credit only the batter; no pitcher stat changes.
            Case BatterActionType.ROE
                batterOnBase = True
                CurrentBatter.GameStats.H_ROE += 1
            Case BatterActionType.FC
                batterOnBase = True
                CurrentBatter.GameStats.H_FC += 1
        End Select
        CurrentGameInningAtBat.Result = baString
        CurrentGameInningAtBat.HitX = hitX
        CurrentGameInningAtBat.HitY = hitY
        CurrentGameInningAtBat.PitchSequence += "A"
        Return batterOnBase
    End Function

    ''' <summary>
    ''' Applies one runner's outcome to bases the caller has already emptied, and appends a
    ''' RunnerAction record to the at-bat. startLocation is S1 to S3 for runners and empty for the
    ''' batter. Result codes use S for a base reached and O for an out, followed by 1, 2, 3 or H.
    ''' </summary>
    Private Sub ProcessRunnerAction(ByVal ra As RunnerActionType, ByVal p As Player, ByVal gameInningAtBat As GameInningAtBat, Optional ByVal startLocation As String = "")
        Dim bOnBase As Boolean = True
        Dim bOut As Boolean = False
        Dim runnerRecord As New RunnerAction
        ' An empty base or NoAction leaves no record and places no one.
        If p Is Nothing Or ra = RunnerActionType.NoAction Then
            Exit Sub
        End If
        runnerRecord.PlayerID = p.PlayerGUID
        runnerRecord.StartLocation = startLocation
        ' The record is added before its Result is set; the later assignments change the same
        ' object that is already in the list.
        gameInningAtBat.RunnerActions.Add(runnerRecord)
        Select Case ra
            Case RunnerActionType.AdvancedToFirst
                ' Advancing overwrites whatever an earlier call in the same play put on that base.
                CurrentOnFirst = p
                bOnBase = True
                bOut = True
                runnerRecord.Result = "S1"
            Case RunnerActionType.AdvancedToSecond
                CurrentOnSecond = p
                bOnBase = True
                bOut = True
                runnerRecord.Result = "S2"
            Case RunnerActionType.AdvancedToThird
                CurrentOnThird = p
                bOnBase = True
                bOut = True
                runnerRecord.Result = "S3"
            ' The run is credited to p and charged to CurrentPitcher as both a run and an earned
            ' run. The RBI goes to CurrentBatter, not to p.
            Case RunnerActionType.AdvancedHome
                bOnBase = True
                bOut = True
                runnerRecord.Result = "SH"
                p.GameStats.H_R += 1
                CurrentBatter.GameStats.H_RBI += 1
                If Not CurrentPitcher Is Nothing Then
                    CurrentPitcher.GameStats.P_ER += 1
                    CurrentPitcher.GameStats.P_R += 1
                End If
            Case RunnerActionType.OutAtFirst
                Out()
                bOnBase = False
                bOut = True
                runnerRecord.Result = "O1"
            Case RunnerActionType.OutAtSecond
                Out()
                bOnBase = False
                bOut = True
                runnerRecord.Result = "O2"
            Case RunnerActionType.OutAtThird
                Out()
                bOnBase = False
                bOut = True
                runnerRecord.Result = "O3"
            Case RunnerActionType.OutAtHome
                Out()
                bOnBase = False
                bOut = True
                runnerRecord.Result = "OH"
            ' A steal takes the runner one base on from startLocation; a steal of home scores him.
            Case RunnerActionType.SB
                ' A steal changes no pitcher stat except when it scores a run from third.
                p.GameStats.H_SB += 1
                bOnBase = True
                Select Case startLocation
                    Case "S1"
                        CurrentOnSecond = p
                        runnerRecord.Result = "S2"
                    Case "S2"
                        CurrentOnThird = p
                        runnerRecord.Result = "S3"
                    Case "S3"
                        runnerRecord.Result = "SH"
                        p.GameStats.H_R += 1
                        If Not CurrentPitcher Is Nothing Then
                            CurrentPitcher.GameStats.P_ER += 1
                            CurrentPitcher.GameStats.P_R += 1
                        End If
                End Select
            ' Caught at the base he ran for: S1 gives O2, S2 O3 and S3 OH.
            Case RunnerActionType.CS
                ' The start digit minus one indexes into "23H": S2 gives 2 - 1 = 1, the character
                ' 3, so O3. A startLocation without a digit 1 to 3 after its first character
                ' throws.
                Out()
                p.GameStats.H_CS += 1
                bOnBase = False
                runnerRecord.Result = "O" & "23H".Substring(CInt(startLocation.Substring(1)) - 1, 1)
            ' Picked off at the base he stood on: S1 gives O1.
            Case RunnerActionType.PickedOff
                Out()
                bOnBase = False
                runnerRecord.Result = "O" & startLocation.Substring(1)
        End Select
    End Sub
    ''' <summary>
    ''' Moves pl, matched by reference, to newPos on whichever team's roster holds pl. pl's old slot
    ''' in both position lists is cleared first, so moving to the same slot still works. A player
    ''' already at newPos is overwritten and gets CurrentPosition 0 but keeps his batting slot.
    ''' newPos must be 0 to 10 or the list index throws.
    ''' </summary>
    Public Sub ChangePosition(ByVal pl As Player, ByVal newPos As Integer)

        Dim i As Integer
        Dim candidate As Player

        For i = 1 To (CurrentHomePosition.Count - 1)
            candidate = CurrentHomePosition(i)
            If candidate Is pl Then
                CurrentHomePosition(i) = Nothing
                Exit For
            End If
        Next
        'Let see the guest
        For i = 1 To (CurrentVisitorPosition.Count - 1)
            candidate = CurrentVisitorPosition(i)
            If candidate Is pl Then
                CurrentVisitorPosition(i) = Nothing
                Exit For
            End If
        Next

        ' Rosters are scanned from index 0; only one of the two roster loops matches unless pl is
        ' on both rosters.
        For i = 0 To (Game.HomeTeam.Roster.Count - 1)
            candidate = Game.HomeTeam.Roster(i)
            If candidate Is pl Then
                Dim op As Player = CurrentHomePosition(newPos)
                If Not op Is Nothing Then
                    op.CurrentPosition = 0
                End If

                'found the right player now swap
                CurrentHomePosition(newPos) = candidate
                candidate.CurrentPosition = newPos
                Exit For
            End If
        Next

        'Let see the guest
        For i = 0 To (Game.VisitingTeam.Roster.Count - 1)
            candidate = Game.VisitingTeam.Roster(i)
            If candidate Is pl Then
                'found the right player now swap
                Dim vp As Player = CurrentVisitorPosition(newPos)
                If Not vp Is Nothing Then
                    vp.CurrentPosition = 0
                End If
                CurrentVisitorPosition(newPos) = candidate
                candidate.CurrentPosition = newPos

                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Replaces playerOut with playerIn, by reference, wherever the live state holds him: both
    ''' batting orders, both position lists, and the batter, pitcher and base fields. A playerOut
    ''' found nowhere still produces a substitution record.
    ''' </summary>
    Public Sub SubPlayer(ByVal playerIn As Player, ByVal playerOut As Player)
        Dim slot As Integer = 0
        Dim player As Player
        For Each bo As Integer In CurrentHomeBattingOrder.Keys
            player = CurrentHomeBattingOrder.Item(bo)
            If player Is playerOut Then
                slot = bo
                Exit For
            End If
        Next
        'Now we will just sub the player in at the same spot as the out player
        If slot > 0 Then
            CurrentHomeBattingOrder.Item(slot) = playerIn
        End If

        'Now lets sub in home defense position
        slot = 0
        ' The scan starts at index 1, so a player held at index 0 is not replaced.
        For i As Integer = 1 To CurrentHomePosition.Count - 1
            player = CurrentHomePosition(i)
            If player Is playerOut Then
                slot = i
                Exit For
            End If
        Next
        If slot > 0 Then
            CurrentHomePosition(slot) = playerIn
        End If

        'Now lets check guest.
        'First we will check batter order
        slot = 0
        For Each bo As Integer In CurrentVisitorBattingOrder.Keys
            player = CurrentVisitorBattingOrder.Item(bo)
            If player Is playerOut Then
                slot = bo
            End If
        Next
        'Now we will just sub the player in at the same spot as the out player
        If slot > 0 Then
            CurrentVisitorBattingOrder.Item(slot) = playerIn
        End If

        'Now lets sub in guest defense position
        slot = 0
        For i As Integer = 1 To CurrentVisitorPosition.Count - 1
            player = CurrentVisitorPosition(i)
            If player Is playerOut Then
                slot = i
            End If
        Next
        If slot > 0 Then
            CurrentVisitorPosition(slot) = playerIn
        End If
        'need to figure out if batter, pitcher, or on base we need to sub too.
        If Me.CurrentBatter Is playerOut Then
            Me.CurrentBatter = playerIn
        End If
        If Me.CurrentPitcher Is playerOut Then
            Me.CurrentPitcher = playerIn
        End If
        If Me.CurrentOnFirst Is playerOut Then
            Me.CurrentOnFirst = playerIn
        End If
        If Me.CurrentOnSecond Is playerOut Then
            Me.CurrentOnSecond = playerIn
        End If
        If Me.CurrentOnThird Is playerOut Then
            Me.CurrentOnThird = playerIn
        End If

        ' The open at-bat is removed and its pitches and runner actions carry over to the new
        ' at-bat. For example, at-bat 5 with "BS" is removed, the substitution takes 6, and the new
        ' at-bat 7 starts with "BS". CountBalls and CountStrikes are left unchanged.
        Dim pitchSequence As String = ""
        ' The same list object is handed to the new at-bat, so runner records made before the
        ' substitution stay with it.
        Dim runnerActions As List(Of RunnerAction) = CurrentGameInningAtBat.RunnerActions
        'The batter substituted before the pitch?
        If CurrentGameInningAtBat.PitchSequence.Length > 0 Then
            pitchSequence = CurrentGameInningAtBat.PitchSequence
        End If
        CurrentGameInning.InningDetails.Remove(CurrentGameInningAtBat)
        Dim substitution As New GameInningSubstitution
        ' Appended after the removal, so the substitution follows the inning's earlier records and
        ' comes before the new at-bat.
        CurrentGameInning.InningDetails.Add(substitution)
        ' playerIn and playerOut must not be Nothing, since their PlayerGUID values are read.
        substitution.InID = playerIn.PlayerGUID
        substitution.OutID = playerOut.PlayerGUID
        CurrentGameSequence += 1
        substitution.Sequence = CurrentGameSequence
        NextGameInningAtBat()
        CurrentGameInningAtBat.PitchSequence = pitchSequence
        CurrentGameInningAtBat.RunnerActions = runnerActions
    End Sub

    ''' <summary>
    ''' Uses the usual scoring numbers, 1 for pitcher through 9 for right field, plus 10 for Rover;
    ''' any other number gives an empty string.
    ''' </summary>
    Public Shared Function HelperPositionNumberToString(ByVal pos As Integer) As String
        Select Case pos
            Case 1
                Return "P"
            Case 2
                Return "C"
            Case 3
                Return "1B"
            Case 4
                Return "2B"
            Case 5
                Return "3B"
            Case 6
                Return "SS"
            Case 7
                Return "LF"
            Case 8
                Return "CF"
            Case 9
                Return "RF"
            Case 10
                Return "Rover"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Reverses HelperPositionNumberToString for 1 to 9 only; Rover and unknown strings both give
    ''' 0.
    ''' </summary>
    Public Shared Function HelperPositionStringToNumber(ByVal pos As String) As Integer
        Select Case pos
            Case "P"
                Return 1
            Case "C"
                Return 2
            Case "1B"
                Return 3
            Case "2B"
                Return 4
            Case "3B"
                Return 5
            Case "SS"
                Return 6
            Case "LF"
                Return 7
            Case "CF"
                Return 8
            Case "RF"
                Return 9
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' One placeholder per side, used by NextInning when the fielding team has no one at position
    ''' 1, so pitching stats still have a holder. They belong to no roster.
    ''' </summary>
    Private mVisitingTempPitcher As New Player
    Private mHomeTempPitcher As New Player

    ''' <summary>
    ''' Names both placeholders Pitcher for display.
    ''' </summary>
    Public Sub New()
        mVisitingTempPitcher.PlayerName = "Pitcher"
        mHomeTempPitcher.PlayerName = "Pitcher"
    End Sub

    ''' <summary>
    ''' For each roster player, builds a LineupPlayer with a position label and batting slot. It
    ''' goes to startingLineup when found in battingorder and to bench otherwise. Players are
    ''' matched by PlayerGUID, not by reference. position needs indexes 1 to 10 and battingorder
    ''' needs keys 1 to Count, as StartGame builds them, and p.Number must convert to Integer.
    ''' </summary>
    Public Sub GetLineupDataHelper(ByRef startingLineup As List(Of LineupPlayer),
                                   ByRef bench As List(Of LineupPlayer),
                                   ByRef team As Team,
                                   ByRef position As List(Of Player),
                                   ByRef battingorder As Dictionary(Of Integer, Player))
        Dim bAdd As Boolean
        For Each p As Player In team.Roster
            Dim entry As LineupPlayer
            entry = New LineupPlayer

            entry.Order = 0
            entry.JerseyNumber = CInt(p.Number)
            entry.PlayerGuid = p.PlayerGUID
            entry.PlayerName = p.PlayerName
            entry.Player = p
            entry.Position = ""

            'Set the position
            For iInt As Integer = 1 To 10
                Dim po As Player = position(iInt)
                If Not po Is Nothing AndAlso po.PlayerGUID = entry.PlayerGuid Then
                    entry.Position = Driver.HelperPositionNumberToString(iInt)
                    Exit For
                End If
            Next

            'Confirm the player belong in the lineup or is on the bench.
            bAdd = False
            ' Order becomes the batting slot key; empty slots are passed over by the Nothing
            ' check.
            For iInt As Integer = 1 To battingorder.Count
                Dim po As Player = battingorder(iInt)
                If Not po Is Nothing AndAlso po.PlayerGUID = entry.PlayerGuid Then
                    entry.Order = iInt
                    startingLineup.Add(entry)
                    bAdd = True
                    Exit For
                End If
            Next
            'Sort the startinglineup by batting order.
            startingLineup.Sort(New LineupPlayerComparerByBattingOrder)

            If bAdd = False Then
                bench.Add(entry)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Requires StartGame to have run, since it reads the current position lists and batting
    ''' orders. It returns new lists, home then visitor, that reflect later substitutions and
    ''' position changes.
    ''' </summary>
    Public Function GetLineupData() As LineupData
        Dim lineups As LineupData
        lineups = New LineupData

        lineups.HomeBench = New List(Of LineupPlayer)
        lineups.HomeStartingLineup = New List(Of LineupPlayer)
        lineups.VisitorBench = New List(Of LineupPlayer)
        lineups.VisitorStartingLineup = New List(Of LineupPlayer)

        GetLineupDataHelper(lineups.HomeStartingLineup, lineups.HomeBench, Game.HomeTeam, CurrentHomePosition, CurrentHomeBattingOrder)
        GetLineupDataHelper(lineups.VisitorStartingLineup, lineups.VisitorBench, Game.VisitingTeam, CurrentVisitorPosition, CurrentVisitorBattingOrder)

        Return lineups
    End Function

End Class
End Namespace
