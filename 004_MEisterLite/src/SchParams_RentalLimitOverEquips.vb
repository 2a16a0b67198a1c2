''' <summary>
''' Holds an equipment number, a category code and two post codes as plain search values, with the
''' same members and Init values as SchParams_OverLife.
''' </summary>
Public Class SchParams_RentalLimitOverEquips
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
    ''' The category code gets the text "-100" and both post codes the number -100, so each code
    ''' starts from the same number whether it is stored as a String or an Integer. Before Init runs
    ''' they are Nothing and 0.
    ''' </summary>
    Public Sub Init()
        _EquipNo = ""
        _CategoryCode = (-100).ToString
        _MangPostCode = -100
        _DispPostCode = -100
    End Sub
End Class
