''' <summary>
''' Holds the search values for a login history list, each through a plain property with no checks:
''' a user code, a system name and four DateTime values. There is no explicit constructor, and
''' nothing calls Init automatically. Before Init the user code is 0 and the system name is Nothing;
''' after it they are -100 and an empty string.
''' </summary>
Public Class SchParams_LoginHistory
    Private _UserCode As Integer
    Private _SystemName As String
    Private _LoginStartS As DateTime
    Private _LoginStartE As DateTime
    Private _LoginEndS As DateTime
    Private _LoginEndE As DateTime

    Public Property UserCode() As Integer
        Get
            Return _UserCode
        End Get
        Set(ByVal Value As Integer)
            _UserCode = Value
        End Set
    End Property
    Public Property SystemName() As String
        Get
            Return _SystemName
        End Get
        Set(ByVal Value As String)
            _SystemName = Value
        End Set
    End Property
    Public Property LoginStartS() As DateTime
        Get
            Return _LoginStartS
        End Get
        Set(ByVal Value As DateTime)
            _LoginStartS = Value
        End Set
    End Property
    Public Property LoginStartE() As DateTime
        Get
            Return _LoginStartE
        End Get
        Set(ByVal Value As DateTime)
            _LoginStartE = Value
        End Set
    End Property
    Public Property LoginEndS() As DateTime
        Get
            Return _LoginEndS
        End Get
        Set(ByVal Value As DateTime)
            _LoginEndS = Value
        End Set
    End Property
    Public Property LoginEndE() As DateTime
        Get
            Return _LoginEndE
        End Get
        Set(ByVal Value As DateTime)
            _LoginEndE = Value
        End Set
    End Property

    ''' <summary>
    ''' The four DateTime values all start at DateTime.MinValue, which is also their default, so on
    ''' a fresh instance only the user code and system name actually change.
    ''' </summary>
    Public Sub Init()
        _UserCode = -100
        _SystemName = ""
        _LoginStartS = DateTime.MinValue
        _LoginStartE = DateTime.MinValue
        _LoginEndS = DateTime.MinValue
        _LoginEndE = DateTime.MinValue
    End Sub
End Class
