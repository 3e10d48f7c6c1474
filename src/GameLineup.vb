''' <summary>
''' Holds one lineup entry for a game: which player, in which inning, at which fielding position and
''' batting slot, with the player's name and number. Every value is a read/write property over a
''' private field, and CopyFrom duplicates one entry into another. The comparer class that follows
''' sorts entries by inning alone.
''' </summary>
Public Class GameLineup
    Inherits Object
    Private mGameID As Integer
    Private mPlayerID As Integer
    Private mInning As Integer
    Private mPosition As String
    Private mBatOrder As Integer
    Private mPlayerName As String
    Private mDataRow As DataRow
    Private mExists As Boolean
    Private mPlayerNumber As String


    Public Property Exists() As Boolean
        Get
            Return mExists
        End Get
        Set(ByVal value As Boolean)
            mExists = value
        End Set
    End Property

    Public Property PlayerName() As String
        Get
            Return mPlayerName
        End Get
        Set(ByVal value As String)
            mPlayerName = value
        End Set
    End Property

    Public Property PlayerNumber() As String
        Get
            Return mPlayerNumber
        End Get
        Set(ByVal value As String)
            mPlayerNumber = value
        End Set
    End Property

    Public Property GameID() As Integer
        Get
            Return mGameID
        End Get
        Set(ByVal Value As Integer)
            mGameID = Value
        End Set
    End Property

    Public Property PlayerID() As Integer
        Get
            Return mPlayerID
        End Get
        Set(ByVal Value As Integer)
            mPlayerID = Value
        End Set
    End Property

    Public Property Inning() As Integer
        Get
            Return mInning
        End Get
        Set(ByVal Value As Integer)
            mInning = Value
        End Set
    End Property

    Public Property Position() As String
        Get
            Return mPosition
        End Get
        Set(ByVal Value As String)
            mPosition = Value
        End Set
    End Property

    Public Property BatOrder() As Integer
        Get
            Return mBatOrder
        End Get
        Set(ByVal Value As Integer)
            mBatOrder = Value
        End Set
    End Property


    ''' <summary>
    ''' Copies every property of gl into this entry except Exists. gl must not be Nothing, because
    ''' the With block reads its members directly.
    ''' </summary>
    Public Sub CopyFrom(ByVal gl As GameLineup)
        With gl
            Me.BatOrder = .BatOrder
            ' Exists is set to False rather than copied, so a duplicate is always flagged as not
            ' existing, even when gl.Exists is True.
            Me.Exists = False
            Me.GameID = .GameID
            Me.Inning = .Inning
            Me.PlayerID = .PlayerID
            Me.PlayerName = .PlayerName
            Me.Position = .Position
            Me.PlayerNumber = .PlayerNumber
        End With
    End Sub
End Class

Public Class GameLineupComparerBySubOrder
    Implements IComparer(Of GameLineup)
    Public Function Compare(ByVal x As GameLineup, ByVal y As GameLineup) As Integer Implements System.Collections.Generic.IComparer(Of GameLineup).Compare
        ' Only Inning is compared, in ascending order. For example, innings 3 and 1 give a
        ' positive result, so x sorts after y. Entries with equal innings return 0, and List.Sort
        ' leaves their relative order unspecified.
        Return x.Inning.CompareTo(y.Inning)
    End Function
End Class
