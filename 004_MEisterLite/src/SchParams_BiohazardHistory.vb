''' <summary>
''' Holds three search values behind Japanese-named properties over English-named fields: 感染症コード
''' over _DiseaseCode, 管理No over _EquipNo, and サブカテゴリコード over _SubCategoryCode.
''' </summary>
Public Class SchParams_BiohazardHistory
    Private _DiseaseCode As Integer
    Private _EquipNo As String
    Private _SubCategoryCode As String
    Public Sub New()
        MyBase.New()
    End Sub
    Public Property 感染症コード() As Integer
        Get
            Return _DiseaseCode
        End Get
        Set(ByVal Value As Integer)
            _DiseaseCode = Value
        End Set
    End Property
    Public Property 管理No() As String
        Get
            Return _EquipNo
        End Get
        Set(ByVal Value As String)
            _EquipNo = Value
        End Set
    End Property
    Public Property サブカテゴリコード() As String
        Get
            Return _SubCategoryCode
        End Get
        Set(ByVal Value As String)
            _SubCategoryCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Init sets the numeric code to -100, the subcategory to the same number as the text "-100",
    ''' and the equipment number to an empty string.
    ''' </summary>
    Public Sub Init()
        _DiseaseCode = -100
        _EquipNo = ""
        _SubCategoryCode = (-100).ToString
    End Sub
End Class
