Option Strict Off
Option Explicit On

Partial Public Class DS_EquipKarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DS_EquipKarteDataTable
        Inherits Global.System.Data.TypedTableBase(Of DS_EquipKarteRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 配備部署名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column配備部署名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 診療科コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column診療科コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 診療科名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column診療科名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property クラス分類コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnクラス分類コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property クラス分類名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnクラス分類名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定保守管理区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column特定保守管理区分コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定保守管理区分名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定保守管理区分名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 品目分類コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column品目分類コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 品目分類名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column品目分類名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 電気容量Column() As Global.System.Data.DataColumn
            Get
                Return Me.column電気容量
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 耐用年数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column耐用年数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ステータスコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnステータスコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ステータスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnステータス
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ステータス開始日Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnステータス開始日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 運転時間Column() As Global.System.Data.DataColumn
            Get
                Return Me.column運転時間
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 運転時間単位コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column運転時間単位コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 運転時間単位Column() As Global.System.Data.DataColumn
            Get
                Return Me.column運転時間単位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property n時間運転毎点検Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn時間運転毎点検
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nヶ月毎点検Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnヶ月毎点検
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 機器画像パスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column機器画像パス
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 機器画像Column() As Global.System.Data.DataColumn
            Get
                Return Me.column機器画像
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カタログコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnカタログコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カタログ名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカタログ名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カタログ_型式コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnカタログ_型式コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カタログ_型式名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカタログ_型式名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カタログ_仕入先コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnカタログ_仕入先コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カタログ_仕入先名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカタログ_仕入先名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カタログ_仕入先カナ名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカタログ_仕入先カナ名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カタログ_メーカコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnカタログ_メーカコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カタログ_メーカ名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカタログ_メーカ名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カタログ_カナメーカ名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカタログ_カナメーカ名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カタログ_機器画像パスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnカタログ_機器画像パス
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 登録年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column登録年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 登録ユーザコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column登録ユーザコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 登録ユーザ名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column登録ユーザ名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 登録ログイン名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column登録ログイン名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 資産区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column資産区分コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 資産区分名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column資産区分名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As DS_EquipKarteRow
            Get
                Return CType(Me.Rows(index),DS_EquipKarteRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DS_EquipKarteRowChanging As DS_EquipKarteRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DS_EquipKarteRowChanged As DS_EquipKarteRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DS_EquipKarteRowDeleting As DS_EquipKarteRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DS_EquipKarteRowDeleted As DS_EquipKarteRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDS_EquipKarteRow(ByVal row As DS_EquipKarteRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDS_EquipKarteRow( _
                    ByVal 管理コード As String,  _
                    ByVal 親管理コード As String,  _
                    ByVal SPD商品コード As String,  _
                    ByVal JANコード As String,  _
                    ByVal 医療用承認番号 As String,  _
                    ByVal 院内備品No As String,  _
                    ByVal 機器名称 As String,  _
                    ByVal カテゴリコード As String,  _
                    ByVal カテゴリ名 As String,  _
                    ByVal サブカテゴリコード1 As String,  _
                    ByVal サブカテゴリ名1 As String,  _
                    ByVal サブカテゴリコード2 As String,  _
                    ByVal サブカテゴリ名2 As String,  _
                    ByVal 型式コード As String,  _
                    ByVal 型式名 As String,  _
                    ByVal 型式内連番 As Short,  _
                    ByVal 製造番号 As String,  _
                    ByVal 仕入先コード As Short,  _
                    ByVal 仕入先名 As String,  _
                    ByVal 仕入先カナ名 As String,  _
                    ByVal メーカコード As Short,  _
                    ByVal メーカ名 As String,  _
                    ByVal カナメーカ名 As String,  _
                    ByVal 購入価格 As Decimal,  _
                    ByVal 定価 As Decimal,  _
                    ByVal 購入年月日 As Date,  _
                    ByVal 購入者 As String,  _
                    ByVal 購入依頼書存在フラグ As Boolean,  _
                    ByVal 購入依頼年月日 As String,  _
                    ByVal 購入依頼No As String,  _
                    ByVal 稟議書存在フラグ As Boolean,  _
                    ByVal 稟議書年月日 As String,  _
                    ByVal 稟議書No As String,  _
                    ByVal 廃棄年月日 As Date,  _
                    ByVal マニフェスト存在フラグ As Boolean,  _
                    ByVal マニフェストNo As String,  _
                    ByVal 年間保守契約有無 As Boolean,  _
                    ByVal 年間保守費用 As Decimal,  _
                    ByVal 管理部署コード As Short,  _
                    ByVal 管理部署名 As String,  _
                    ByVal 配備部署コード As Short,  _
                    ByVal 配備部署名 As String,  _
                    ByVal 診療科コード As Short,  _
                    ByVal 診療科名 As String,  _
                    ByVal クラス分類コード As Short,  _
                    ByVal クラス分類名 As String,  _
                    ByVal 特定保守管理区分コード As Short,  _
                    ByVal 特定保守管理区分名 As String,  _
                    ByVal 品目分類コード As Short,  _
                    ByVal 品目分類名 As String,  _
                    ByVal 電気容量 As String,  _
                    ByVal 耐用年数 As Short,  _
                    ByVal ステータスコード As Short,  _
                    ByVal ステータス As String,  _
                    ByVal ステータス開始日 As Date,  _
                    ByVal 運転時間 As Integer,  _
                    ByVal 運転時間単位コード As Short,  _
                    ByVal 運転時間単位 As String,  _
                    ByVal n時間運転毎点検 As Integer,  _
                    ByVal nヶ月毎点検 As Integer,  _
                    ByVal 機器画像パス As String,  _
                    ByVal 機器画像 As Byte(),  _
                    ByVal カタログコード As Short,  _
                    ByVal カタログ名称 As String,  _
                    ByVal カタログ_型式コード As String,  _
                    ByVal カタログ_型式名 As String,  _
                    ByVal カタログ_仕入先コード As Integer,  _
                    ByVal カタログ_仕入先名 As String,  _
                    ByVal カタログ_仕入先カナ名 As String,  _
                    ByVal カタログ_メーカコード As Integer,  _
                    ByVal カタログ_メーカ名 As String,  _
                    ByVal カタログ_カナメーカ名 As String,  _
                    ByVal カタログ_機器画像パス As String,  _
                    ByVal 登録年月日 As Date,  _
                    ByVal 登録ユーザコード As Short,  _
                    ByVal 登録ユーザ名 As String,  _
                    ByVal 登録ログイン名 As String,  _
                    ByVal 備考 As String,  _
                    ByVal 資産区分コード As Short,  _
                    ByVal 資産区分名称 As String) As DS_EquipKarteRow
            Dim rowDS_EquipKarteRow As DS_EquipKarteRow = CType(Me.NewRow,DS_EquipKarteRow)
            Dim columnValuesArray() As Object = New Object() {管理コード, 親管理コード, SPD商品コード, JANコード, 医療用承認番号, 院内備品No, 機器名称, カテゴリコード, カテゴリ名, サブカテゴリコード1, サブカテゴリ名1, サブカテゴリコード2, サブカテゴリ名2, 型式コード, 型式名, 型式内連番, 製造番号, 仕入先コード, 仕入先名, 仕入先カナ名, メーカコード, メーカ名, カナメーカ名, 購入価格, 定価, 購入年月日, 購入者, 購入依頼書存在フラグ, 購入依頼年月日, 購入依頼No, 稟議書存在フラグ, 稟議書年月日, 稟議書No, 廃棄年月日, マニフェスト存在フラグ, マニフェストNo, 年間保守契約有無, 年間保守費用, 管理部署コード, 管理部署名, 配備部署コード, 配備部署名, 診療科コード, 診療科名, クラス分類コード, クラス分類名, 特定保守管理区分コード, 特定保守管理区分名, 品目分類コード, 品目分類名, 電気容量, 耐用年数, ステータスコード, ステータス, ステータス開始日, 運転時間, 運転時間単位コード, 運転時間単位, n時間運転毎点検, nヶ月毎点検, 機器画像パス, 機器画像, カタログコード, カタログ名称, カタログ_型式コード, カタログ_型式名, カタログ_仕入先コード, カタログ_仕入先名, カタログ_仕入先カナ名, カタログ_メーカコード, カタログ_メーカ名, カタログ_カナメーカ名, カタログ_機器画像パス, 登録年月日, 登録ユーザコード, 登録ユーザ名, 登録ログイン名, 備考, 資産区分コード, 資産区分名称}
            rowDS_EquipKarteRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDS_EquipKarteRow)
            Return rowDS_EquipKarteRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DS_EquipKarteDataTable = CType(MyBase.Clone,DS_EquipKarteDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DS_EquipKarteDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column管理コード = MyBase.Columns("管理コード")
            Me.column親管理コード = MyBase.Columns("親管理コード")
            Me.columnSPD商品コード = MyBase.Columns("SPD商品コード")
            Me.columnJANコード = MyBase.Columns("JANコード")
            Me.column医療用承認番号 = MyBase.Columns("医療用承認番号")
            Me.column院内備品No = MyBase.Columns("院内備品No")
            Me.column機器名称 = MyBase.Columns("機器名称")
            Me.columnカテゴリコード = MyBase.Columns("カテゴリコード")
            Me.columnカテゴリ名 = MyBase.Columns("カテゴリ名")
            Me.columnサブカテゴリコード1 = MyBase.Columns("サブカテゴリコード1")
            Me.columnサブカテゴリ名1 = MyBase.Columns("サブカテゴリ名1")
            Me.columnサブカテゴリコード2 = MyBase.Columns("サブカテゴリコード2")
            Me.columnサブカテゴリ名2 = MyBase.Columns("サブカテゴリ名2")
            Me.column型式コード = MyBase.Columns("型式コード")
            Me.column型式名 = MyBase.Columns("型式名")
            Me.column型式内連番 = MyBase.Columns("型式内連番")
            Me.column製造番号 = MyBase.Columns("製造番号")
            Me.column仕入先コード = MyBase.Columns("仕入先コード")
            Me.column仕入先名 = MyBase.Columns("仕入先名")
            Me.column仕入先カナ名 = MyBase.Columns("仕入先カナ名")
            Me.columnメーカコード = MyBase.Columns("メーカコード")
            Me.columnメーカ名 = MyBase.Columns("メーカ名")
            Me.columnカナメーカ名 = MyBase.Columns("カナメーカ名")
            Me.column購入価格 = MyBase.Columns("購入価格")
            Me.column定価 = MyBase.Columns("定価")
            Me.column購入年月日 = MyBase.Columns("購入年月日")
            Me.column購入者 = MyBase.Columns("購入者")
            Me.column購入依頼書存在フラグ = MyBase.Columns("購入依頼書存在フラグ")
            Me.column購入依頼年月日 = MyBase.Columns("購入依頼年月日")
            Me.column購入依頼No = MyBase.Columns("購入依頼No")
            Me.column稟議書存在フラグ = MyBase.Columns("稟議書存在フラグ")
            Me.column稟議書年月日 = MyBase.Columns("稟議書年月日")
            Me.column稟議書No = MyBase.Columns("稟議書No")
            Me.column廃棄年月日 = MyBase.Columns("廃棄年月日")
            Me.columnマニフェスト存在フラグ = MyBase.Columns("マニフェスト存在フラグ")
            Me.columnマニフェストNo = MyBase.Columns("マニフェストNo")
            Me.column年間保守契約有無 = MyBase.Columns("年間保守契約有無")
            Me.column年間保守費用 = MyBase.Columns("年間保守費用")
            Me.column管理部署コード = MyBase.Columns("管理部署コード")
            Me.column管理部署名 = MyBase.Columns("管理部署名")
            Me.column配備部署コード = MyBase.Columns("配備部署コード")
            Me.column配備部署名 = MyBase.Columns("配備部署名")
            Me.column診療科コード = MyBase.Columns("診療科コード")
            Me.column診療科名 = MyBase.Columns("診療科名")
            Me.columnクラス分類コード = MyBase.Columns("クラス分類コード")
            Me.columnクラス分類名 = MyBase.Columns("クラス分類名")
            Me.column特定保守管理区分コード = MyBase.Columns("特定保守管理区分コード")
            Me.column特定保守管理区分名 = MyBase.Columns("特定保守管理区分名")
            Me.column品目分類コード = MyBase.Columns("品目分類コード")
            Me.column品目分類名 = MyBase.Columns("品目分類名")
            Me.column電気容量 = MyBase.Columns("電気容量")
            Me.column耐用年数 = MyBase.Columns("耐用年数")
            Me.columnステータスコード = MyBase.Columns("ステータスコード")
            Me.columnステータス = MyBase.Columns("ステータス")
            Me.columnステータス開始日 = MyBase.Columns("ステータス開始日")
            Me.column運転時間 = MyBase.Columns("運転時間")
            Me.column運転時間単位コード = MyBase.Columns("運転時間単位コード")
            Me.column運転時間単位 = MyBase.Columns("運転時間単位")
            Me.columnn時間運転毎点検 = MyBase.Columns("n時間運転毎点検")
            Me.columnnヶ月毎点検 = MyBase.Columns("nヶ月毎点検")
            Me.column機器画像パス = MyBase.Columns("機器画像パス")
            Me.column機器画像 = MyBase.Columns("機器画像")
            Me.columnカタログコード = MyBase.Columns("カタログコード")
            Me.columnカタログ名称 = MyBase.Columns("カタログ名称")
            Me.columnカタログ_型式コード = MyBase.Columns("カタログ_型式コード")
            Me.columnカタログ_型式名 = MyBase.Columns("カタログ_型式名")
            Me.columnカタログ_仕入先コード = MyBase.Columns("カタログ_仕入先コード")
            Me.columnカタログ_仕入先名 = MyBase.Columns("カタログ_仕入先名")
            Me.columnカタログ_仕入先カナ名 = MyBase.Columns("カタログ_仕入先カナ名")
            Me.columnカタログ_メーカコード = MyBase.Columns("カタログ_メーカコード")
            Me.columnカタログ_メーカ名 = MyBase.Columns("カタログ_メーカ名")
            Me.columnカタログ_カナメーカ名 = MyBase.Columns("カタログ_カナメーカ名")
            Me.columnカタログ_機器画像パス = MyBase.Columns("カタログ_機器画像パス")
            Me.column登録年月日 = MyBase.Columns("登録年月日")
            Me.column登録ユーザコード = MyBase.Columns("登録ユーザコード")
            Me.column登録ユーザ名 = MyBase.Columns("登録ユーザ名")
            Me.column登録ログイン名 = MyBase.Columns("登録ログイン名")
            Me.column備考 = MyBase.Columns("備考")
            Me.column資産区分コード = MyBase.Columns("資産区分コード")
            Me.column資産区分名称 = MyBase.Columns("資産区分名称")
        End Sub
        
    End Class
    
End Class
