Imports System.Xml.Serialization

Namespace Scorebook.StatManagerScorebook
    ''' <summary>
    ''' This class contains the properties and functions necessary to store and 
    ''' manipulate data for a team in the scorebook.  
    ''' </summary>
    ''' <remarks>Roster should be a collection so that the index number may be static.
    ''' Need to ensure that the batting order is accounted for. 
    ''' </remarks>
    Public Class Team
        <XmlElement("TeamID")>
        Public TeamID As Integer
        <XmlElement("TeamName")>
        Public TeamName As String
        <XmlElement("TeamGUID")>
        Public TeamGUID As Guid
        <XmlElement("Manager")>
        Public Manager As String
        ''' <summary>
        ''' Starts as an empty list, so code can add players without a Nothing check.
        ''' </summary>
        <XmlArray("Roster")>
        <XmlArrayItem("Player")>
        Public Roster As New List(Of Player)


        ''' <summary>
        ''' Returns the first player whose starting order matches. If none matches, order is used as
        ''' a roster index, which throws when it is negative or not below Roster.Count.
        ''' </summary>
        Public Function FindPlayerByStartingBattingOrder(ByVal order As Integer) As Player
            For Each plyr As Player In Roster
                If plyr.StartingBattingOrder = order Then Return plyr
            Next
            Return Roster(order)
        End Function

    End Class
End Namespace
