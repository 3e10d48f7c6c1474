' Holds the XML-serializable record of a game that Driver fills: team and game settings, then an
' ordered list of half-innings, each holding numbered details. Details are at-bats or
' substitutions that share the GameInningDetail base. Each at-bat keeps its pitch string, result,
' hit location and runner records. ToActionString renders any detail as one line of text, and an
' at-bat's line includes its runners.
Imports System.Xml.Serialization

Namespace Scorebook.StatManagerScorebook
<Serializable()>
<XmlRoot("Game")>
Public Class Game
    <XmlElement("HomeTeam")> Public HomeTeam As Team
    <XmlElement("VisitingTeam")> Public VisitingTeam As Team
    <XmlElement("GameID")> Public GameID As Integer
    <XmlElement("GameGUID")> Public GameGUID As Guid
    <XmlElement("GameStartDateTime")> Public GameStartDateTime As DateTime
    <XmlElement("Location")> Public Location As String
    <XmlElement("GameType")> Public GameType As String ' Exibition, Playoff, schedule, ...
    <XmlElement("Weather")> Public Weather As String ' Sun, rain, Snow, cloudy, ...
    <XmlElement("NumberOfInnings")> Public NumberOfInnings As Integer

    <XmlElement("BattingOrderType")> Public BattingOrderType As Integer
    <XmlElement("FieldingType")> Public FieldingType As Integer

    ' Game Playing Field
    <XmlArrayItem("GameInning")>
    <XmlArray("GameInnings")>
    Public GameInnings As List(Of GameInning)

    Public Sub New()
        GameInnings = New List(Of GameInning)
    End Sub
End Class


Public Class GameInning
    <XmlElement("ID")> Public ID As Integer
    <XmlElement("Inning")> Public Inning As Integer
    ''' <summary>
    ''' Driver stores -1 for a top half and 0 for a bottom half.
    ''' </summary>
    <XmlElement("Top")> Public Top As Integer

    <XmlArray("InningDetails")>
    <XmlArrayItem("GameInningDetail")>
    Public InningDetails As List(Of GameInningDetail)

    Public Sub New()
        InningDetails = New List(Of GameInningDetail)
    End Sub

End Class

Public Class GameInningDetail
    Public Sequence As Integer

    Public Overridable Function ToActionString() As String
        Return "" & Sequence
    End Function
End Class

Public Class GameInningSubstitution
    Inherits GameInningDetail
    Public HomeTeam As Boolean
    Public OutID As Guid
    Public InID As Guid
    Public Position As Integer

    Public Overrides Function ToActionString() As String
        Return "" & Sequence & " substitution"
    End Function
End Class

Public Class GameInningAtBat
    Inherits GameInningDetail
    Public PlayerID As Guid
    Public PitchSequence As String = ""
    Public Result As String
    Public HitX As Integer
    Public HitY As Integer

    Public RunnerActions As List(Of RunnerAction)
    ' If a new game had created to continue a game.
    Public Resumed As Boolean
    Public Sub New()
        RunnerActions = New List(Of RunnerAction)
    End Sub

    Public Overrides Function ToActionString() As String
        Dim res As String = ""
        ' After a walk with Sequence 4 this gives "4 BBBB BB ", with a trailing space; each runner
        ' then adds text such as "S1->S2 ".
        res = "" & Sequence & " " & PitchSequence & " " & Result & " "
        For Each ra As RunnerAction In RunnerActions
            res = res & ra.ToActionString() & " "
        Next
        Return res
    End Function
End Class

Public Class RunnerAction
    Inherits GameInningDetail
    Public PlayerID As Guid
    Public StartLocation As String
    Public Result As String

    Public Overrides Function ToActionString() As String
        Return StartLocation & "->" & Result
    End Function
End Class
End Namespace
