''' <summary>
''' Describes one report parameter: an internal name, a label for display, an integer type code and
''' a value of any type, each kept as a plain property.
''' </summary>
Public Class ReportParameter

    Private mParameterName As String
    Private mDisplayName As String
    Private mParameterType As Integer
    Private mValue As Object

    ''' <summary>
    ''' The members take the default values 0 to 3 in declaration order, while ParameterType keeps
    ''' such a code only as a plain Integer.
    ''' </summary>
    Enum ReportParameterType

        BooleanType
        HiddenType
        StatColumnType
        GameChooserType

    End Enum

    ''' <summary>
    ''' The value is typed Object, so any value fits and a reader must convert it to the type it
    ''' expects.
    ''' </summary>
    Public Property Value() As Object
        Get
            Return mValue
        End Get
        Set(ByVal value As Object)
            mValue = value
        End Set
    End Property

    Public Property ParameterName() As String
        Get
            Return mParameterName
        End Get
        Set(ByVal value As String)
            mParameterName = value
        End Set
    End Property

    Public Property DisplayName() As String
        Get
            Return mDisplayName
        End Get
        Set(ByVal value As String)
            mDisplayName = value
        End Set
    End Property

    Public Property ParameterType() As Integer
        Get
            Return mParameterType
        End Get
        Set(ByVal value As Integer)
            mParameterType = value
        End Set
    End Property
End Class
