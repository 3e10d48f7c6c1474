' Holds the starting lineup and bench for the home and visitor teams as lists of entries with
' batting order, name, jersey, position and player identity.
Imports System.Collections.Generic

Namespace Scorebook.StatManagerScorebook

    Public Structure LineupPlayer
        Public Order As Integer
        Public PlayerName As String
        Public JerseyNumber As Integer
        Public Position As String
        Public PlayerGuid As Guid
        Public Player As Player
    End Structure

    Public Structure LineupData
        ''' <summary>
        ''' These lists start as Nothing, and copies of the structure share the same lists.
        ''' </summary>
        Public HomeStartingLineup As List(Of LineupPlayer)
        Public HomeBench As List(Of LineupPlayer)
        Public VisitorStartingLineup As List(Of LineupPlayer)
        Public VisitorBench As List(Of LineupPlayer)
    End Structure
End Namespace
