Imports System.Xml.Serialization
Imports StatManager.Scorebook.SixFourThree

Namespace Scorebook.StatManagerScorebook
    Public Class Player
        '    *PlayerID |    
        '    PlayerGUID
        '    PlayerName
        '    Number
        '    Order
        '    position     'can be many?

        <XmlElement("PlayerID")>
        Public PlayerID As Integer
        <XmlElement("PlayerGUID")>
        Public PlayerGUID As Guid
        <XmlElement("PlayerName")>
        Public PlayerName As String
        <XmlElement("Number")>
        Public Number As String
        <XmlElement("StartingBattingOrder")>
        Public StartingBattingOrder As Integer
        <XmlElement("StartingPosition")>
        Public StartingPosition As Integer
        Public CurrentBattingOrder As Integer
        Public CurrentPosition As Integer
        Public GameStats As New PlayerStat

        ''' <summary>
        ''' Players are equal only by PlayerGUID, so name and number are ignored. If either side is
        ''' Nothing the result is False, even when both are.
        ''' </summary>
        Public Shared Operator =(ByVal x As Player, ByVal y As Player) As Boolean
            ' We'll return true if the members are equal, and false otherwise:
            If x Is Nothing OrElse y Is Nothing Then
                Return False
            End If
            If x.PlayerGUID.Equals(y.PlayerGUID) Then Return True

            Return False
        End Operator

        ''' <summary>
        ''' This stays the exact opposite of =, including True when either side is Nothing. List
        ''' methods such as Contains use Equals, not this operator.
        ''' </summary>
        Public Shared Operator <>(ByVal x As Player, ByVal y As Player) As Boolean
            ' We'll return false if the members are equal, and true otherwise:
            If x Is Nothing OrElse y Is Nothing Then
                Return True
            End If
            If x.PlayerGUID.Equals(y.PlayerGUID) Then Return False
            Return True
        End Operator

    End Class
End Namespace
