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

    ''' <summary>
    ''' 使用部品の検索結果（SP_SchRequiredParts*）を ListViewItem（Tag に RequiredParts）にする
    ''' </summary>
    Public Shared Function ListViewItems(ByVal ds As DataSet) As ListViewItem()
        Dim items As New List(Of ListViewItem)
        If ds.Tables.Count = 0 Then Return items.ToArray
        For Each r As DataRow In ds.Tables(0).Rows
            Dim rp As New RequiredParts
            ' Init runs first because this loop never reads 保守履歴ID, 保守開始日 or 保守終了日 from the row,
            ' so those fields keep Init's values rather than data from the row.
            rp.Init()
            ' The text columns go through Common.DBNull2ZeroStr, but 部品コード, 数量, 単価 and 金額 are
            ' converted directly with CLng and CDbl, so a DBNull in any of them throws
            ' InvalidCastException.
            rp.部品コード = CLng(r.Item("部品コード"))
            rp.メーカ名 = Common.DBNull2ZeroStr(r.Item("メーカ名"))
            rp.仕入先名 = Common.DBNull2ZeroStr(r.Item("仕入先名"))
            rp.部品名 = Common.DBNull2ZeroStr(r.Item("部品名"))
            rp.部品規格 = Common.DBNull2ZeroStr(r.Item("部品規格"))
            rp.数量 = CLng(r.Item("数量"))
            rp.単価 = CDbl(r.Item("単価"))
            ' 金額 is taken from the result row as it stands and is not recomputed from 数量 and 単価
            ' here.
            rp.金額 = CDbl(r.Item("金額"))
            ' The first column shows the part name, with image index 0, and the sub-items follow
            ' as spec, maker, then price, so the ListView's columns must be in that order;
            ' quantity and amount are not displayed and are reachable only through Tag.
            Dim lvi As New ListViewItem(rp.部品名, 0)
            lvi.Tag = rp
            lvi.SubItems.Add(rp.部品規格)
            lvi.SubItems.Add(rp.メーカ名)
            ' The custom format groups thousands and drops decimals, so 1500 shows as "1,500" and
            ' 1234.6 as "1,235", while a price of 0 shows as an empty cell.
            lvi.SubItems.Add(Format(rp.単価, "#,###"))
            items.Add(lvi)
        Next
        Return items.ToArray
    End Function

    ''' <summary>
    ''' 一覧の部品コードを数量分だけカンマ区切りにする（ADO.AddMaintenanceParts / AddPeriodicCheckParts の形式）
    ''' </summary>
    Public Shared Function CodeList(ByVal lv As ListView) As String
        Dim codes As New List(Of String)
        For Each lvi As ListViewItem In lv.Items
            ' Each item must carry a RequiredParts in Tag, as ListViewItems sets it; any other Tag
            ' object makes CType throw, and a Nothing Tag fails at rp.数量.
            Dim rp As RequiredParts = CType(lvi.Tag, RequiredParts)
            ' Math.Max makes a quantity of 0 or less still add the code once: code 42 with
            ' quantity 3 adds "42" three times, and with quantity 0 adds it once.
            For i As Long = 1 To Math.Max(rp.数量, 1)
                codes.Add(rp.部品コード.ToString)
            Next
        Next
        ' For codes 42×2 and 7×1 the result is "42,42,7"; an empty ListView gives an empty string.
        Return String.Join(",", codes)
    End Function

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
