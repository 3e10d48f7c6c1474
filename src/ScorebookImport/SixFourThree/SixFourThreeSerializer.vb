' Reads a game file from disk into an object graph with XmlSerializer, and declares the classes
' that give that graph its shape. The root Game holds teams and innings. Each team holds lineup
' slots, whose players carry the positions they played, and a list of pitchers. Each inning holds
' its plate appearances. Transformation.Team.ToScorebookGame then turns a Game produced here into
' a scorebook game.
Imports System.IO
Imports System.Xml.Serialization

Namespace ScorebookImport.SixFourThree
    Public Class SixFourThreeSerializer
        ''' <summary>
        ''' Opens the file and deserializes it. If the file can't be opened, the StreamReader
        ''' constructor throws before the Try, so there is no reader to close. Errors from
        ''' deserialization still reach the caller.
        ''' </summary>
        Public Function Deserialize(ByVal path As String) As Game
            Dim game As Game = Nothing
            Dim textReader As StreamReader

            Dim serializer As New XmlSerializer(GetType(Game))
            textReader = New StreamReader(path)
            Try
                ' Deserialize returns Object, which is narrowed to Game by implicit conversion
                ' here.
                game = serializer.Deserialize(textReader)
            Finally
                ' Closing in Finally releases the file handle even when malformed XML makes
                ' Deserialize throw.
                textReader.Close()
            End Try

            Return game
        End Function
    End Class

    ''' <summary>
    ''' A document whose root element isn't "game" fails to deserialize.
    ''' </summary>
    <XmlRoot("game")>
    <Serializable()>
    Public Class Game
        <XmlElement("game_id")>
        Public GameID As Integer

        ''' <summary>
        ''' Kept as raw text and parsed on demand by GameDate, which expects the first eight
        ''' characters to be year, month and day digits.
        ''' </summary>
        <XmlElement("dayOfGame")>
        Public DayOfGame As String

        <XmlElement("location")>
        Public Location As String

        <XmlElement("weather")>
        Public Weather As String

        <XmlElement("dh")>
        Public DH As Boolean

        <XmlElement("tenthfielder")>
        Public TenthFielder As Boolean

        Public ReadOnly Property GameDate() As DateTime
            Get
                ' Return Nothing from a DateTime property yields DateTime.MinValue, so a null or
                ' empty DayOfGame gives MinValue rather than null.
                If String.IsNullOrEmpty(DayOfGame) Then Return Nothing

                ' The substrings are converted implicitly to Integer, so "20120415" gives
                ' 2012-04-15, and characters past the eighth are ignored. A shorter string,
                ' non-digit text or an out-of-range month or day throws.
                Return New DateTime(DayOfGame.Substring(0, 4), DayOfGame.Substring(4, 2), DayOfGame.Substring(6, 2))
            End Get
        End Property

        ''' <summary>
        ''' ToScorebookGame reads index 0 as the visiting team and index 1 as home, so the file must
        ''' list at least two teams in that order.
        ''' </summary>
        <XmlArray("teams")>
        <XmlArrayItem("team")>
        Public Teams As List(Of Team)

        <XmlArray("innings")>
        <XmlArrayItem("inning")>
        Public Innings As List(Of Inning)
    End Class

    Public Class Team
        <XmlElement("team_id")>
        Public TeamID As Integer

        <XmlElement("name")>
        Public Name As String

        <XmlElement("mlb")>
        Public MLB As Boolean

        <XmlElement("hittingpositions")>
        Public HittingPositions As Integer

        <XmlElement("batter")>
        Public Batter As Integer

        <XmlElement("runs")>
        Public Runs As Integer

        ''' <summary>
        ''' Several lineupslot entries may share one Slot value. ToScorebookTeam treats the first
        ''' one listed as the starter.
        ''' </summary>
        <XmlArray("lineup")>
        <XmlArrayItem("lineupslot")>
        Public Lineup As List(Of LineupSlot)

        <XmlArray("pitchers")>
        <XmlArrayItem("player")>
        Public Pitchers As List(Of PitcherPlayer)
    End Class

    Public Class Inning
        ''' <summary>
        ''' Unlike the wrapped lists, plateappearance elements sit directly inside inning, with no
        ''' wrapper element.
        ''' </summary>
        <XmlElement("plateappearance")>
        Public PlateAppearances As List(Of PlateAppearance)

        <XmlElement("runs")>
        Public Runs As Integer

        <XmlElement("hits")>
        Public Hits As Integer

        <XmlElement("errors")>
        Public Errors As Integer

        <XmlElement("lob")>
        Public LOB As Integer
    End Class

    Public Class PlateAppearance
        <XmlElement("lineupposition")>
        Public LineupPosition As Integer

        <XmlElement("lineupindex")>
        Public LineupIndex As Integer

        ''' <summary>
        ''' An element marked xsi:nil, or one that is missing, leaves the value Nothing. This keeps
        ''' "not recorded" distinct from 0.
        ''' </summary>
        <XmlElement("responsiblepitcher", IsNullable:=True)>
        Public ResponsiblePitcher As Integer?

        <XmlElement("runnerposition")>
        Public RunnerPosition As String

        <XmlElement("earnedrun", IsNullable:=True)>
        Public EarnedRun As Boolean?

        <XmlElement("first", IsNullable:=True)>
        Public First As String

        <XmlElement("home", IsNullable:=True)>
        Public Home As String

        <XmlElement("outatbat", IsNullable:=True)>
        Public OutAtBat As Integer?

        <XmlElement("secondatbat", IsNullable:=True)>
        Public SecondAtBat As Integer?

        <XmlElement("thirdatbat", IsNullable:=True)>
        Public ThirdAtBat As Integer?

        <XmlElement("scoredatbat", IsNullable:=True)>
        Public ScoredAtBat As Integer?

        <XmlElement("firstatbat", IsNullable:=True)>
        Public FirstAtBat As Boolean?

        <XmlElement("firsttoface", IsNullable:=True)>
        Public FirstToFace As Boolean?

        ''' <summary>
        ''' These fields are not nullable, so a missing element leaves 0.
        ''' </summary>
        <XmlElement("balls")>
        Public Balls As Integer

        <XmlElement("strikes")>
        Public Strikes As Integer

        <XmlElement("pitchsequence")>
        Public PitchSequence As String

        <XmlElement("hitX", IsNullable:=True)>
        Public HitX As Integer?

        <XmlElement("hitY", IsNullable:=True)>
        Public HitY As Integer?

        <XmlElement("hittype", IsNullable:=True)>
        Public HitType As String

        <XmlElement("rbi")>
        Public RBI As Integer

    End Class

    ''' <summary>
    ''' Read from "player" items under "pitchers", so only these pitching counters are taken;
    ''' XmlSerializer ignores any other child elements.
    ''' </summary>
    Public Class PitcherPlayer
        <XmlElement("battersfaced")>
        Public BattersFaced As Integer

        <XmlElement("ballsthrown")>
        Public BallsThrown As Integer

        <XmlElement("strikesthrown")>
        Public StrikesThrown As Integer

        <XmlElement("outsgotten")>
        Public OutsGotten As Integer

        <XmlElement("strikeouts")>
        Public StrikeOuts As Integer

        <XmlElement("walks")>
        Public Walks As Integer

        <XmlElement("hitsallowed")>
        Public HitsAllowed As Integer

        <XmlElement("runsallowed")>
        Public RunsAllowed As Integer

        <XmlElement("earnedruns")>
        Public EarnedRuns As Integer
    End Class

    Public Class LineupSlot
        <XmlElement("slot")>
        Public Slot As Integer

        <XmlElement("player")>
        Public Player As Player
    End Class

    Public Class Player
        <XmlElement("id")>
        Public ID As Integer

        ''' <summary>
        ''' A missing uuid stays Guid.Empty, which ToScorebookTeam replaces with a new GUID. A uuid
        ''' that isn't a valid GUID throws.
        ''' </summary>
        <XmlElement("uuid")>
        Public UUID As Guid

        <XmlElement("number")>
        Public Number As String

        <XmlElement("playername")>
        Public PlayerName As String

        ''' <summary>
        ''' Whichever of the two is absent stays 0.
        ''' </summary>
        <XmlElement("enteredgameinning")>
        Public EnteredGameInning As Integer   'options, you either receive this option or the one below

        <XmlElement("enteredgameatbat")>
        Public EnteredGameAtBat As Integer

        <XmlElement("atbats")>
        Public AtBats As Integer

        <XmlElement("hits")>
        Public Hits As Integer

        <XmlElement("runs")>
        Public Runs As Integer

        <XmlElement("rbis")>
        Public RBIs As Integer

        <XmlArray("positions")>
        <XmlArrayItem("positionplayed")>
        Public Positions As List(Of PositionPlayed)

        <XmlElement("battersfaced")>
        Public BattersFaced As Integer

        <XmlElement("ballsthrown")>
        Public BallsThrown As Integer

        <XmlElement("strikesthrown")>
        Public StrikesThrown As Integer

        <XmlElement("outsgotten")>
        Public OutsGotten As Integer

        <XmlElement("strikeouts")>
        Public StrikeOuts As Integer

        <XmlElement("walks")>
        Public Walks As Integer

        <XmlElement("hitsallowed")>
        Public HitsAllowed As Integer

        <XmlElement("runsallowed")>
        Public RunsAllowed As Integer

        <XmlElement("earnedruns")>
        Public EarnedRuns As Integer

    End Class

    ''' <summary>
    ''' The first entry's Position becomes the scorebook starting position. Each entry bounds its
    ''' stint by an inning start and end and a plate appearance start and end.
    ''' </summary>
    Public Class PositionPlayed
        <XmlElement("position")>
        Public Position As Integer

        <XmlElement("inningstart")>
        Public InningStart As Integer

        <XmlElement("pastart")>
        Public PAStart As Integer

        <XmlElement("inningend")>
        Public InningEnd As Integer

        <XmlElement("paend")>
        Public PAEnd As Integer
    End Class
End Namespace
