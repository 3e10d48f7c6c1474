Namespace Scorebook.StatManagerScorebook
    ''' <summary>
    ''' Per-player counters. H_ fields are batting, P_ pitching and F_ fielding. The derived figures
    ''' below are recomputed on every read.
    ''' </summary>
    Public Class PlayerStat

        Public H_PA As Integer         'plate appearances
        Public H_BB As Integer        'batter walked on ball four
        Public H_K As Integer       'batter struck out regularly
        Public H_1B As Integer        'single reached on base hit
        Public H_2B As Integer       'double reached on base hit
        Public H_3B As Integer        'triple reached on base hit
        Public H_HR As Integer       'home run reached on base hit
        Public H_R As Integer        'batter scored during plate appearance
        Public H_RBI As Integer       'batter drove in a run during plate appearance including reaching base safely
        Public H_HBP As Integer       'batter was hit by a pitch
        Public H_ROE As Integer      'batter reached on an error
        Public H_FC As Integer     'batter reached on a fielder's choice
        Public H_SB As Integer        'stolen bases
        Public H_CS As Integer       'caught stealing
        Public H_LOB As Integer       'runner on base who did not score during an at bat
        Public H_SAC As Integer       'sacrifice bunt
        Public H_SF As Integer       'sacr
        Public H_GIDP As Integer     'ground into a double play

        Public P_App As Integer           'pitching appearance
        Public P_IP As Integer   'innings pitched
        Public P_BF As Integer       'batters faced
        Public P_R As Integer      'runs allowed
        Public P_ER As Integer       'earned runs
        Public P_K As Integer      'strike out
        Public P_BB As Integer        'pitcher walked on ball 4
        Public P_1B As Integer       'single by pitcher
        Public P_2B As Integer       'double by pitcher
        Public P_3B As Integer      'triple
        Public P_HR As Integer           'home running 
        Public P_FB As Integer       'fly ball 
        Public P_GB As Integer         'ground ball
        Public P_HBP As Integer    'hit by pitch
        Public P_Balls As Integer      'balls thrown in game
        Public P_Strikes As Integer      'strikes thrown in game
        Public P_WP As Integer        'wild pitches
        Public P_Wins As Integer      'wins
        Public P_Losses As Integer     'losses
        Public P_Saves As Integer       'saves
        Public P_CG As Integer         'complete game pitched
        Public P_BS As Integer     'blown save
        Public P_Hold As Integer      'hold
        Public P_Balk As Integer      'balks


        Public F_Inn As Integer       'Innings in position
        Public F_TC As Integer         'total chances
        Public F_PO As Integer          'put out
        Public F_A As Integer         'assist
        Public F_DP As Integer         'double plays
        Public F_E As Integer          'errors
        Public F_SB As Integer         'stolen bases
        Public F_CS As Integer       'caught stealing
        Public F_PB As Integer         'passed balls

        '    H_AB |   at bats
        '    H_H  | hits
        '    H_AVG |  batting average 
        '    H_OBP  |       on-base percentage 
        '    H_SLG |  slugging percentage
        '    H_SBP |  stolen base percentage

        Public ReadOnly Property H_AB() As Integer
            Get
                ' For example, 10 PA with 1 SAC, 2 BB, 1 HBP and 0 SF gives 6 AB.
                Return CheckNegativeValue(H_PA - H_SAC - H_BB - H_HBP - H_SF)
            End Get
        End Property

        Public ReadOnly Property H_H() As Integer
            Get
                ' There is no separate hit counter, so each hit must be counted under exactly one
                ' of 1B, 2B, 3B or HR.
                Return H_1B + H_2B + H_3B + H_HR
            End Get
        End Property

        Public ReadOnly Property H_OB() As Integer
            Get
                ' Reaching on an error or a fielder's choice is not counted here.
                Return H_H + H_BB + H_HBP
            End Get
        End Property

        Public ReadOnly Property H_AVG() As Single
            Get
                Return BatAVG(H_AB, H_H)
            End Get
        End Property


        Public ReadOnly Property H_OBP() As Single
            Get
                ' With 6 AB, 2 H, 2 BB, 1 HBP and 0 SF, the two sums passed are 9 and 5.
                Return BatAVG(H_AB + H_BB + H_HBP + H_SF, H_H + H_BB + H_HBP)
            End Get
        End Property


        Public ReadOnly Property H_SLG() As Single
            Get
                Return BatAVG(H_AB, H_TB)
            End Get
        End Property


        Public ReadOnly Property H_SBP() As Single
            Get
                ' Attempts are caught stealing plus stolen bases.
                Return BatAVG(H_CS + H_SB, H_SB)
            End Get
        End Property


        Public ReadOnly Property H_TB() As Integer
            Get
                ' For example, 1 HR, 1 2B and 2 1B give 4 + 2 + 2 = 8 total bases.
                Return (H_HR * 4) + (H_3B * 3) + (H_2B * 2) + H_1B
            End Get
        End Property

        Public ReadOnly Property H_XB() As Integer
            Get
                Return (H_2B + H_3B + H_HR)
            End Get
        End Property

        Public ReadOnly Property H_OPS() As Single
            Get
                ' This is a plain sum of the two rates, so it can exceed 1.
                Return H_SLG + H_OBP
            End Get
        End Property

        '    P_ERA |   earned run average 
        '    P_GFRatio  |  ground/fly ratio 
        '    P_WHIP |  walks & hits per inning
        Public ReadOnly Property P_ERA() As Single
            Get
                Return PitchERA(P_ER, P_IP)
            End Get
        End Property


        Public ReadOnly Property P_GFRatio() As Single
            Get
                Return BatAVG(P_FB, P_GB)
            End Get
        End Property

        Public ReadOnly Property P_WHIP() As Single
            Get
                ' In VB the / operator divides as floating point, so a P_IP of 7 passes 2.333, not
                ' 2.
                Return BatAVG(P_IP / 3, P_1B + P_2B + P_3B + P_HR + P_BB)
            End Get

        End Property
    End Class   'end Player class
End Namespace
