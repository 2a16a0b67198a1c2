''' <summary>
''' Holds an equipment number, a category code and two post codes as plain search values. It is
''' shaped like SchParams_OverLife but uses -1 rather than -100 as the starting value.
''' </summary>
Public Class SchParams_PeriodicOverEquips

    ' 定期点検対象装置
    Private _EquipNo As String
    Private _CategoryCode As String
    Private _MangPostCode As Integer
    Private _DispPostCode As Integer

    Public Sub New()
        MyBase.New()
    End Sub
    Public Property EquipNo() As String
        Get
            Return _EquipNo
        End Get
        Set(ByVal Value As String)
            _EquipNo = Value
        End Set
    End Property
    Public Property CategoryCode() As String
        Get
            Return _CategoryCode
        End Get
        Set(ByVal Value As String)
            _CategoryCode = Value
        End Set
    End Property
    ''' <summary>
    ''' The property is spelled MangePostCode, while the field is _MangPostCode and the matching
    ''' property in SchParams_OverLife is MangPostCode, so callers must use this spelling here.
    ''' </summary>
    Public Property MangePostCode() As Integer
        Get
            Return _MangPostCode
        End Get
        Set(ByVal Value As Integer)
            _MangPostCode = Value
        End Set
    End Property
    Public Property DispPostCode() As Integer
        Get
            Return _DispPostCode
        End Get
        Set(ByVal Value As Integer)
            _DispPostCode = Value
        End Set
    End Property
    Public Sub Init()
        _EquipNo = ""
        ' (-1).ToString gives "-1", which matches the -1 that Init gives the two numeric post
        ' codes.
        _CategoryCode = (-1).ToString
        _MangPostCode = -1
        _DispPostCode = -1
    End Sub

End Class
