''' <summary>
''' Innings pitched or played, held as a number of outs. Outs of 3 or more roll into innings:
''' New(2, 4) is 3 innings and 1 out. DisplayInning is the whole innings and DisplayOuts the outs
''' 0 to 2, as the screen shows them in a box and a 0/1/2 list. A negative total counts as 0.
''' </summary>
Public Class Inning
    Private mTotalOuts As Integer

    Public Sub New(ByVal innings As Integer, ByVal outs As Integer)
        mTotalOuts = Math.Max(0, innings * 3 + outs)
    End Sub

    Public Sub New(ByVal totalOuts As Integer)
        mTotalOuts = Math.Max(0, totalOuts)
    End Sub

    Public ReadOnly Property TotalOuts() As Integer
        Get
            Return mTotalOuts
        End Get
    End Property

    Public ReadOnly Property Innings() As Integer
        Get
            Return mTotalOuts \ 3
        End Get
    End Property

    Public ReadOnly Property Outs() As Integer
        Get
            Return mTotalOuts Mod 3
        End Get
    End Property

    Public ReadOnly Property DisplayInning() As String
        Get
            Return Innings.ToString()
        End Get
    End Property

    Public ReadOnly Property DisplayOuts() As String
        Get
            Return Outs.ToString()
        End Get
    End Property

    ''' <summary>Innings and outs as "5.2".</summary>
    Public Overrides Function ToString() As String
        Return Innings & "." & Outs
    End Function
End Class
