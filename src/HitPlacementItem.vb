''' <summary>
''' Holds one hit's player name, two integer values X and Y, and a hit type. It is a plain settable
''' record with no behaviour of its own.
''' </summary>
Public Class HitPlacementItem
    Dim mX As Integer
    Dim mY As Integer
    Dim mType As HitPlacementType
    Dim mPlayerName As String

    ''' <summary>
    ''' Values start at 1, so a new item whose Type was never set holds 0, which matches no member.
    ''' </summary>
    Public Enum HitPlacementType
        GroundBall = 1
        FlyBall = 2
        LineDrive = 3
    End Enum

    Public Property PlayerName() As String
        Get
            Return mPlayerName
        End Get
        Set(ByVal value As String)
            mPlayerName = value
        End Set
    End Property

    Public Property X() As Integer
        Get
            Return mX
        End Get
        Set(ByVal value As Integer)
            mX = value
        End Set
    End Property

    Public Property Y() As Integer
        Get
            Return mY
        End Get
        Set(ByVal value As Integer)
            mY = value
        End Set
    End Property

    Public Property Type() As HitPlacementType
        Get
            Return mType
        End Get
        Set(ByVal value As HitPlacementType)
            mType = value
        End Set
    End Property

    Public Sub New()

    End Sub
End Class
