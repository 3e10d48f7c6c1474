''' <summary>
''' Stores the settings that describe one report: its names, type codes, query text, file name, data
''' type, total-row switch, stat column choice, grouping and parameter collection. Most members are
''' plain get/set pairs over private fields. The one with logic is FilterOptionsToShow: assigning a
''' bitmask to it decodes each of eight bits into a Boolean flag, which callers read through the
''' read-only FilterOptions properties. Those flags change only inside that setter, so they all stay
''' False until FilterOptionsToShow is assigned at least once.
''' </summary>
Public Class Report


    Private mReportName As String
    Private mReportType As Integer
    Private mShortName As String
    Private mQuery As String

    ''' <summary>
    ''' Starts as Nothing, so ReportParameters returns Nothing until a collection is assigned.
    ''' </summary>
    Private mReportParameters As ReportParameters

    Private mReportFileName As String

    Private mDataType As Integer
    ''' <summary>
    ''' Set to False explicitly, so a new report shows no total row unless ShowTotalRow is set.
    ''' </summary>
    Private mShowTotalRow As Boolean = False

    'Stat Column Chooser
    Private mStatColumnChooser As Integer

    'filter options
    Public Const FILTER_OPTIONS_GROUP_BY = 1
    ''' <summary>
    ''' The filter constants are distinct powers of two with one bit each, so several can be added
    ''' into one mask; for example 1 + 8 + 32 = 41 selects group by, game and season.
    ''' </summary>
    Public Const FILTER_OPTIONS_SORT_BY = 2
    Public Const FILTER_OPTIONS_PLAYER = 4
    Public Const FILTER_OPTIONS_GAME = 8
    Public Const FILTER_OPTIONS_OPPONENT = 16
    Public Const FILTER_OPTIONS_SEASON = 32
    Public Const FILTER_OPTIONS_LOCATION = 64
    Public Const FILTER_OPTIONS_DATE = 128

    ''' <summary>
    ''' These eight flags mirror the bits of mFilterOptionsToShow and are written only by the
    ''' FilterOptionsToShow setter.
    ''' </summary>
    Private mFilterOptionsGroupBy As Boolean
    Private mFilterOptionsSortBy As Boolean
    Private mFilterOptionsPlayer As Boolean
    Private mFilterOptionsGame As Boolean
    Private mFilterOptionsOpponent As Boolean
    Private mFilterOptionsSeason As Boolean
    Private mFilterOptionsLocation As Boolean
    Private mFilterOptionsDate As Boolean

    ''' <summary>
    ''' Keeps the raw mask as last assigned; bits above 128 are stored here but map to no flag.
    ''' </summary>
    Private mFilterOptionsToShow As UInteger
    Private mGroupBy As StatViewFilter.StatViewFilterGroupBy

    ''' <summary>
    ''' Exposed as Integer while the field is a StatViewFilter.StatViewFilterGroupBy, so the value
    ''' is converted on each get and set, and an integer matching no enum member is stored as is.
    ''' </summary>
    Public Property GroupBy() As Integer
        Get
            Return mGroupBy
        End Get
        Set(ByVal value As Integer)
            mGroupBy = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only, so the only way to change it is to assign FilterOptionsToShow with bit 1 set or
    ''' cleared.
    ''' </summary>
    Public ReadOnly Property FilterOptionsGroupBy() As Boolean
        Get
            Return mFilterOptionsGroupBy
        End Get
    End Property

    Public ReadOnly Property FilterOptionsSortBy() As Boolean
        Get
            Return mFilterOptionsSortBy
        End Get
    End Property

    Public ReadOnly Property FilterOptionsPlayer() As Boolean
        Get
            Return mFilterOptionsPlayer
        End Get
    End Property

    Public ReadOnly Property FilterOptionsGame() As Boolean
        Get
            Return mFilterOptionsGame
        End Get
    End Property

    Public ReadOnly Property FilterOptionsOpponent() As Boolean
        Get
            Return mFilterOptionsOpponent
        End Get
    End Property

    Public ReadOnly Property FilterOptionsSeason() As Boolean
        Get
            Return mFilterOptionsSeason
        End Get
    End Property

    Public ReadOnly Property FilterOptionsLocation() As Boolean
        Get
            Return mFilterOptionsLocation
        End Get
    End Property

    Public ReadOnly Property FilterOptionsDate() As Boolean
        Get
            Return mFilterOptionsDate
        End Get
    End Property

    Public Property FilterOptionsToShow() As UInteger
        Get
            Return mFilterOptionsToShow
        End Get
        Set(ByVal value As UInteger)
            ' Every flag is recomputed on each assignment, so a bit cleared in the new mask turns
            ' its flag off; a nonzero And result counts as True, so 6 (2 + 4) makes SortBy and
            ' Player True and the other six False.
            mFilterOptionsToShow = value

            'check to see if any of the bits are set
            'Group By Option
            If (mFilterOptionsToShow And FILTER_OPTIONS_GROUP_BY) Then
                mFilterOptionsGroupBy = True
            Else
                mFilterOptionsGroupBy = False
            End If

            'Sort By Option
            If (mFilterOptionsToShow And FILTER_OPTIONS_SORT_BY) Then
                mFilterOptionsSortBy = True
            Else
                mFilterOptionsSortBy = False
            End If

            'Player Option
            If (mFilterOptionsToShow And FILTER_OPTIONS_PLAYER) Then
                mFilterOptionsPlayer = True
            Else
                mFilterOptionsPlayer = False
            End If

            'Game Option
            If (mFilterOptionsToShow And FILTER_OPTIONS_GAME) Then
                mFilterOptionsGame = True
            Else
                mFilterOptionsGame = False
            End If

            'Opponent Option
            If (mFilterOptionsToShow And FILTER_OPTIONS_OPPONENT) Then
                mFilterOptionsOpponent = True
            Else
                mFilterOptionsOpponent = False
            End If

            'Season Option
            If (mFilterOptionsToShow And FILTER_OPTIONS_SEASON) Then
                mFilterOptionsSeason = True
            Else
                mFilterOptionsSeason = False
            End If

            'Location Option
            If (mFilterOptionsToShow And FILTER_OPTIONS_LOCATION) Then
                mFilterOptionsLocation = True
            Else
                mFilterOptionsLocation = False
            End If

            'Date Option
            If (mFilterOptionsToShow And FILTER_OPTIONS_DATE) Then
                ' Bit 128 is the highest bit decoded, and any higher bits are ignored.
                mFilterOptionsDate = True
            Else
                mFilterOptionsDate = False
            End If
        End Set
    End Property


    ''' <summary>
    ''' Stored as given, and this class attaches no meaning to the number.
    ''' </summary>
    Public Property StatColumnChooser() As Integer
        Get
            Return mStatColumnChooser
        End Get
        Set(ByVal value As Integer)
            mStatColumnChooser = value
        End Set
    End Property

    Public Property ShowTotalRow() As Boolean
        Get
            Return (mShowTotalRow)
        End Get
        Set(ByVal value As Boolean)
            mShowTotalRow = value
        End Set
    End Property

    Public Property DataType() As Integer
        Get
            Return mDataType
        End Get
        Set(ByVal value As Integer)
            mDataType = value
        End Set
    End Property

    Public Property ReportFileName() As String
        Get
            Return mReportFileName
        End Get
        Set(ByVal Value As String)
            mReportFileName = Value
        End Set
    End Property

    Public Property ReportName() As String
        Get
            Return mReportName
        End Get
        Set(ByVal value As String)
            mReportName = value
        End Set
    End Property

    ''' <summary>
    ''' A plain integer code that this class neither checks nor maps.
    ''' </summary>
    Public Property ReportType() As Integer
        Get
            Return mReportType
        End Get
        Set(ByVal value As Integer)
            mReportType = value
        End Set
    End Property

    Public Property ShortName() As String
        Get
            Return mShortName
        End Get
        Set(ByVal value As String)
            mShortName = value
        End Set
    End Property

    ''' <summary>
    ''' The query text is stored as given, and nothing in this class builds or runs it.
    ''' </summary>
    Public Property Query() As String
        Get
            Return mQuery
        End Get
        Set(ByVal value As String)
            mQuery = value
        End Set
    End Property

    ''' <summary>
    ''' ReportParameters is a class, so this returns the assigned object itself, and changes made
    ''' through it are seen by every holder of this report.
    ''' </summary>
    Public Property ReportParameters() As ReportParameters
        Get
            Return mReportParameters
        End Get
        Set(ByVal value As ReportParameters)
            mReportParameters = value
        End Set
    End Property
End Class
