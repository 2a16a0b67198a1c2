' Holds the filter values for a machine list search in a mutable object whose properties read and
' write private fields with no checks. A new instance keeps language defaults until Init runs, so
' PostCode reads 0 and CategoryCode reads Nothing rather than their Init values. Callers that rely
' on the starting values must call Init first, and calling it again resets every field. Init also
' reads the facility code from GlobalDefinitions.Definitions.POSTInfo, so the stored value is
' whatever that shared setting holds when Init runs.
Imports GlobalDefinitions.Definitions

Public Class SchMEMachineListParams
    Private _PostCode As Integer
    Private _EquipRange As enm機器範囲
    Private _StatusCode As enmステータス
    Private _CategoryCode As String
    Private _AssetCode As Integer
    ''' <summary>
    ''' ToNarrow is a public field rather than a property, yet Init resets it to False along with
    ''' the private fields.
    ''' </summary>
    Public ToNarrow As Boolean
    Private _MakerCode As Long
    Private _ModelCode As Long
    Private _ArticleCode As Integer
    Private _MainCategoryCode As String
    Private _ClassDivCode As Integer
    Private _ExMainteDivCode As Integer
    ' 画面状態引き継ぎ用
    Private _SupplierCode As Integer    ' 仕入先
    Private _PostCode2 As Integer       ' 設置部署(管理部署は_PostCodeを使う)
    Private _FacilityCode As Integer    ' 施設

    Public Property PostCode() As Integer
        Get
            Return _PostCode
        End Get
        Set(ByVal Value As Integer)
            _PostCode = Value
        End Set
    End Property

    ''' <summary>
    ''' EquipRange and StatusCode are Friend, so only code in this assembly can read or set them;
    ''' the other properties are Public.
    ''' </summary>
    Friend Property EquipRange() As enm機器範囲
        Get
            Return _EquipRange
        End Get
        Set(ByVal Value As enm機器範囲)
            _EquipRange = Value
        End Set
    End Property

    Friend Property StatusCode() As enmステータス
        Get
            Return _StatusCode
        End Get
        Set(ByVal Value As enmステータス)
            _StatusCode = Value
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

    Public Property AssetCode() As Integer
        Get
            Return _AssetCode
        End Get
        Set(ByVal Value As Integer)
            _AssetCode = Value
        End Set
    End Property

    Public Property MakerCode() As Long
        Get
            Return _MakerCode
        End Get
        Set(ByVal Value As Long)
            _MakerCode = Value
        End Set
    End Property
    Public Property ModelCode() As Long
        Get
            Return _ModelCode
        End Get
        Set(ByVal Value As Long)
            _ModelCode = Value
        End Set
    End Property
    Public Property ArticleCode() As Integer
        Get
            Return _ArticleCode
        End Get
        Set(ByVal Value As Integer)
            _ArticleCode = Value
        End Set
    End Property
    Public Property MainCategoryCode() As String
        Get
            Return _MainCategoryCode
        End Get
        Set(ByVal Value As String)
            _MainCategoryCode = Value
        End Set
    End Property
    Public Property ClassDivCode() As Integer
        Get
            Return _ClassDivCode
        End Get
        Set(ByVal Value As Integer)
            _ClassDivCode = Value
        End Set
    End Property
    Public Property ExMainteDivCode() As Integer
        Get
            Return _ExMainteDivCode
        End Get
        Set(ByVal Value As Integer)
            _ExMainteDivCode = Value
        End Set
    End Property
    Public Property SupplierCode() As Integer
        Get
            Return _SupplierCode
        End Get
        Set(ByVal Value As Integer)
            _SupplierCode = Value
        End Set
    End Property
    Public Property PostCode2() As Integer
        Get
            Return _PostCode2
        End Get
        Set(ByVal Value As Integer)
            _PostCode2 = Value
        End Set
    End Property
    Public Property FacilityCode() As Integer
        Get
            Return _FacilityCode
        End Get
        Set(ByVal Value As Integer)
            _FacilityCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Sets every field to a fixed starting value. Most numeric codes get -100 and some string
    ''' codes get the text "-100", while both post codes start at -1, CategoryCode starts empty,
    ''' EquipRange starts at 管理機器 and StatusCode at 全て.
    ''' </summary>
    Public Sub Init()
        ' A caller comparing against -100 will not match either post code after Init, because both
        ' start at -1.
        _PostCode = -1
        _EquipRange = enm機器範囲.管理機器
        _StatusCode = enmステータス.全て
        _CategoryCode = ""
        _AssetCode = -100
        ToNarrow = False

        _MakerCode = -100
        _ModelCode = -100
        _ArticleCode = -100
        ' (-100).ToString yields "-100", which keeps this string-typed code in step with the
        ' numeric -100 codes; CategoryCode, by contrast, starts as an empty string.
        _MainCategoryCode = (-100).ToString
        _ClassDivCode = -100
        _ExMainteDivCode = -100

        _SupplierCode = -100
        _PostCode2 = -1
        ' The value is copied from the shared POSTInfo when Init runs, so a later change to
        ' POSTInfo.FacirityCode is not seen until Init is called again.
        _FacilityCode = GlobalDefinitions.Definitions.POSTInfo.FacirityCode
    End Sub
End Class
