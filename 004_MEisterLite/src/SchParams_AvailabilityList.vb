''' <summary>
''' Holds the search values for an availability list, each behind a plain property: a start date, an
''' end date, a subcategory code and two name strings. The constructor does not call Init, so before
''' Init the dates are already Date.MinValue but the strings are Nothing rather than their Init
''' values.
''' </summary>
Public Class SchParams_AvailabilityList
    Private _DateOfStart As Date
    Private _DateOfEnd As Date
    Private _SubCategoryCode As String
    Private _EquipName As String
    Private _ModelName As String
    Public Sub New()
        MyBase.New()
    End Sub

    Public Property DateOfStart() As Date
        Get
            Return _DateOfStart
        End Get
        Set(ByVal Value As Date)
            _DateOfStart = Value
        End Set
    End Property
    Public Property DateOfEnd() As Date
        Get
            Return _DateOfEnd
        End Get
        Set(ByVal Value As Date)
            _DateOfEnd = Value
        End Set
    End Property
    Public Property SubCategoryCode() As String
        Get
            Return _SubCategoryCode
        End Get
        Set(ByVal Value As String)
            _SubCategoryCode = Value
        End Set
    End Property
    Public Property EquipName() As String
        Get
            Return _EquipName
        End Get
        Set(ByVal Value As String)
            _EquipName = Value
        End Set
    End Property
    Public Property ModelName() As String
        Get
            Return _ModelName
        End Get
        Set(ByVal Value As String)
            _ModelName = Value
        End Set
    End Property
    Public Sub Init()
        _DateOfStart = Date.MinValue
        _DateOfEnd = Date.MinValue
        ' The subcategory code starts as "-99", not the "-100" used by most of the other search
        ' parameter classes, so code testing for the starting value must use this one.
        _SubCategoryCode = (-99).ToString
        _EquipName = ""
        _ModelName = ""
    End Sub

End Class
