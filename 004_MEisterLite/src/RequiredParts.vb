''' <summary>
''' Holds one part used in a maintenance record, together with that record's period and the part's
''' maker, supplier and price.
''' </summary>
Public Class RequiredParts

    Public Property 保守履歴ID As Long
        Get
            Return _MaintenanceID
        End Get
        Set(value As Long)
            _MaintenanceID = value
        End Set
    End Property

    Public Property 保守開始日 As Date
        Get
            Return _DateOfMaintenanceStart
        End Get
        Set(value As Date)
            _DateOfMaintenanceStart = value
        End Set
    End Property

    Public Property 保守終了日 As Date
        Get
            Return _DateOfMaintenanceEnd
        End Get
        Set(value As Date)
            _DateOfMaintenanceEnd = value
        End Set
    End Property

    Public Property 部品コード As Long
        Get
            Return _PartsCode
        End Get
        Set(value As Long)
            _PartsCode = value
        End Set
    End Property

    Public Property メーカ名 As String
        Get
            Return _MakerName
        End Get
        Set(value As String)
            _MakerName = value
        End Set
    End Property

    Public Property 仕入先名 As String
        Get
            Return _SupplierName
        End Get
        Set(value As String)
            _SupplierName = value
        End Set
    End Property

    Public Property 部品名 As String
        Get
            Return _PartsName
        End Get
        Set(value As String)
            _PartsName = value
        End Set
    End Property

    Public Property 部品規格 As String
        Get
            Return _Spec
        End Get
        Set(value As String)
            _Spec = value
        End Set
    End Property

    Public Property 数量 As Long
        Get
            Return _Quantity
        End Get
        Set(value As Long)
            _Quantity = value
        End Set
    End Property

    Public Property 単価 As Double
        Get
            Return _Price
        End Get
        Set(value As Double)
            _Price = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing here keeps 金額 equal to 数量 × 単価. For 3 × 1500 the value 4500 appears only if whoever
    ''' fills the record sets it. Changing 数量 or 単価 later leaves 金額 as it was.
    ''' </summary>
    Public Property 金額 As Double
        Get
            Return _AmountPrice
        End Get
        Set(value As Double)
            _AmountPrice = value
        End Set
    End Property
    ''' <summary>
    ''' The IDs and codes reset to -1, the quantities and prices to 0, and dates set to Nothing
    ''' become Date.MinValue.
    ''' </summary>
    Public Sub Init()
        _MaintenanceID = -1
        _DateOfMaintenanceStart = Nothing
        _DateOfMaintenanceEnd = Nothing
        _PartsCode = -1
        _MakerName = ""
        _SupplierName = ""
        _PartsName = ""
        _Spec = ""
        _Quantity = 0
        _Price = 0
        _AmountPrice = 0
    End Sub

#Region "Pravateメンバー"
    Private _MaintenanceID As Long
    Private _DateOfMaintenanceStart As Date
    Private _DateOfMaintenanceEnd As Date
    Private _PartsCode As Long
    Private _MakerName As String
    Private _SupplierName As String
    Private _PartsName As String
    Private _Spec As String
    Private _Quantity As Long
    Private _Price As Double
    Private _AmountPrice As Double
#End Region
End Class
