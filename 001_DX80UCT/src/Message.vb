''' <summary>
''' Carries the state of one device exchange: the text sent, the reply received, an error text, a
''' validity flag and an optional device parameter value. Every field starts as False or an empty
''' string, so a new instance reads as not valid and empty until a caller sets it.
''' </summary>
Public Class Message

#Region "Property"

    Private _isValid As Boolean = False
    Public Property isValid() As Boolean
        Get
            Return _isValid
        End Get

        Set(ByVal Value As Boolean)
            _isValid = Value
        End Set
    End Property

    Private _txMessage As String = ""
    Public Property txMessage() As String
        Get
            Return _txMessage
        End Get

        Set(ByVal Value As String)
            _txMessage = Value
        End Set
    End Property

    Private _rxMessage As String = ""
    Public Property rxMessage() As String
        Get
            Return _rxMessage
        End Get

        Set(ByVal Value As String)
            _rxMessage = Value
        End Set
    End Property
    Private _errorMessage As String = ""
    Public Property ErrorMessage() As String
        Get
            Return _errorMessage
        End Get

        Set(ByVal Value As String)
            _errorMessage = Value
        End Set
    End Property


    ''' <summary>
    ''' The backing field is named _isParameter, but it is exposed as isDeviceParameterRead.
    ''' </summary>
    Private _isParameter As Boolean = False
    Public Property isDeviceParameterRead() As Boolean
        Get
            Return _isParameter
        End Get

        Set(ByVal Value As Boolean)
            _isParameter = Value
        End Set
    End Property
    Private _deviceParamValue As String = ""
    Public Property DeviceParamValue() As String
        Get
            Return _deviceParamValue
        End Get

        Set(ByVal Value As String)
            _deviceParamValue = Value
        End Set
    End Property
#End Region

End Class
