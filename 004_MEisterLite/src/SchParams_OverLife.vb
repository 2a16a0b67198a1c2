''' <summary>
''' Holds an equipment number, a category code and two post codes, MangPostCode and DispPostCode, as
''' plain search values behind properties with no checks.
''' </summary>
Public Class SchParams_OverLife
    Private _EquipNo As String
    Private _CategoryCode As String
    Private _MangPostCode As Integer
    Private _DispPostCode As Integer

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
    Public Property MangPostCode() As Integer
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

    ''' <summary>
    ''' Gives the string category code the text "-100" and both post codes the number -100, so
    ''' string and numeric codes share one starting number; EquipNo starts empty. Call Init after
    ''' New, because otherwise the fields stay 0 and Nothing.
    ''' </summary>
    Public Sub Init()
        _EquipNo = ""
        _CategoryCode = (-100).ToString
        _MangPostCode = -100
        _DispPostCode = -100
    End Sub
End Class
