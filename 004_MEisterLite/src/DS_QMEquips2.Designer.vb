Option Strict Off
Option Explicit On

Partial Public Class DS_QMEquips2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QM_Equips2DataTable
        Inherits Global.System.Data.TypedTableBase(Of QM_Equips2Row)
        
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
        Public ReadOnly Property 使用期限Column() As Global.System.Data.DataColumn
            Get
                Return Me.column使用期限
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
        Public ReadOnly Property メーカ修理中フラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnメーカ修理中フラグ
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
        Public ReadOnly Property n時間運転毎点検Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn時間運転毎点検
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 前回点検時運転時間Column() As Global.System.Data.DataColumn
            Get
                Return Me.column前回点検時運転時間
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
        Public ReadOnly Property 前回点検年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column前回点検年月日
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
        Public ReadOnly Property カタログコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnカタログコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カタログ機器名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカタログ機器名称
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
        Public ReadOnly Property 更新年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column更新年月日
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As QM_Equips2Row
            Get
                Return CType(Me.Rows(index),QM_Equips2Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event QM_Equips2RowChanging As QM_Equips2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event QM_Equips2RowChanged As QM_Equips2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event QM_Equips2RowDeleting As QM_Equips2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event QM_Equips2RowDeleted As QM_Equips2RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddQM_Equips2Row(ByVal row As QM_Equips2Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddQM_Equips2Row(ByVal 管理コード As String, ByVal 親管理コード As String, ByVal SPD商品コード As String, ByVal JANコード As String, ByVal 医療用承認番号 As String, ByVal 院内備品No As String, ByVal 機器名称 As String, ByVal カテゴリコード As String, ByVal カテゴリ名 As String, ByVal サブカテゴリコード1 As String, ByVal サブカテゴリ名1 As String, ByVal サブカテゴリコード2 As String, ByVal サブカテゴリ名2 As String, ByVal 型式コード As String, ByVal 型式名 As String, ByVal 型式内連番 As Short, ByVal 製造番号 As String, ByVal 仕入先コード As Short, ByVal 仕入先名 As String, ByVal 仕入先カナ名 As String, ByVal メーカコード As Short, ByVal メーカ名 As String, ByVal カナメーカ名 As String, ByVal 購入価格 As Decimal, ByVal 定価 As Decimal, ByVal 購入年月日 As Date, ByVal 購入者 As String, ByVal 購入依頼書存在フラグ As Boolean, ByVal 購入依頼年月日 As String, ByVal 購入依頼No As String, ByVal 稟議書存在フラグ As Boolean, ByVal 稟議書年月日 As String, ByVal 稟議書No As String, ByVal 廃棄年月日 As Date, ByVal マニフェスト存在フラグ As Boolean, ByVal マニフェストNo As String, ByVal 年間保守契約有無 As Boolean, ByVal 年間保守費用 As Decimal, ByVal 管理部署コード As Short, ByVal 管理部署名 As String, ByVal 配備部署コード As Short, ByVal 配備部署名 As String, ByVal クラス分類コード As Short, ByVal クラス分類名 As String, ByVal 特定保守管理区分コード As Short, ByVal 特定保守管理区分名 As String, ByVal 電気容量 As String, ByVal 耐用年数 As Short, ByVal 使用期限 As Date, ByVal ステータスコード As Short, ByVal ステータス As String, ByVal ステータス開始日 As Date, ByVal メーカ修理中フラグ As Boolean, ByVal 運転時間 As Integer, ByVal n時間運転毎点検 As Integer, ByVal 前回点検時運転時間 As Integer, ByVal nヶ月毎点検 As Integer, ByVal 前回点検年月日 As Date, ByVal 機器画像パス As String, ByVal カタログコード As Short, ByVal カタログ機器名称 As String, ByVal カタログ_型式コード As String, ByVal カタログ_型式名 As String, ByVal カタログ_仕入先コード As Integer, ByVal カタログ_仕入先名 As String, ByVal カタログ_仕入先カナ名 As String, ByVal カタログ_メーカコード As Integer, ByVal カタログ_メーカ名 As String, ByVal カタログ_カナメーカ名 As String, ByVal 資産区分コード As Short, ByVal 資産区分名称 As String, ByVal カタログ_機器画像パス As String, ByVal 登録年月日 As Date, ByVal 更新年月日 As Date, ByVal 登録ユーザコード As Short, ByVal 登録ユーザ名 As String, ByVal 登録ログイン名 As String, ByVal 備考 As String) As QM_Equips2Row
            Dim rowQM_Equips2Row As QM_Equips2Row = CType(Me.NewRow,QM_Equips2Row)
            Dim columnValuesArray() As Object = New Object() {管理コード, 親管理コード, SPD商品コード, JANコード, 医療用承認番号, 院内備品No, 機器名称, カテゴリコード, カテゴリ名, サブカテゴリコード1, サブカテゴリ名1, サブカテゴリコード2, サブカテゴリ名2, 型式コード, 型式名, 型式内連番, 製造番号, 仕入先コード, 仕入先名, 仕入先カナ名, メーカコード, メーカ名, カナメーカ名, 購入価格, 定価, 購入年月日, 購入者, 購入依頼書存在フラグ, 購入依頼年月日, 購入依頼No, 稟議書存在フラグ, 稟議書年月日, 稟議書No, 廃棄年月日, マニフェスト存在フラグ, マニフェストNo, 年間保守契約有無, 年間保守費用, 管理部署コード, 管理部署名, 配備部署コード, 配備部署名, クラス分類コード, クラス分類名, 特定保守管理区分コード, 特定保守管理区分名, 電気容量, 耐用年数, 使用期限, ステータスコード, ステータス, ステータス開始日, メーカ修理中フラグ, 運転時間, n時間運転毎点検, 前回点検時運転時間, nヶ月毎点検, 前回点検年月日, 機器画像パス, カタログコード, カタログ機器名称, カタログ_型式コード, カタログ_型式名, カタログ_仕入先コード, カタログ_仕入先名, カタログ_仕入先カナ名, カタログ_メーカコード, カタログ_メーカ名, カタログ_カナメーカ名, 資産区分コード, 資産区分名称, カタログ_機器画像パス, 登録年月日, 更新年月日, 登録ユーザコード, 登録ユーザ名, 登録ログイン名, 備考}
            rowQM_Equips2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowQM_Equips2Row)
            Return rowQM_Equips2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QM_Equips2DataTable = CType(MyBase.Clone,QM_Equips2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QM_Equips2DataTable()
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
            Me.columnクラス分類コード = MyBase.Columns("クラス分類コード")
            Me.columnクラス分類名 = MyBase.Columns("クラス分類名")
            Me.column特定保守管理区分コード = MyBase.Columns("特定保守管理区分コード")
            Me.column特定保守管理区分名 = MyBase.Columns("特定保守管理区分名")
            Me.column電気容量 = MyBase.Columns("電気容量")
            Me.column耐用年数 = MyBase.Columns("耐用年数")
            Me.column使用期限 = MyBase.Columns("使用期限")
            Me.columnステータスコード = MyBase.Columns("ステータスコード")
            Me.columnステータス = MyBase.Columns("ステータス")
            Me.columnステータス開始日 = MyBase.Columns("ステータス開始日")
            Me.columnメーカ修理中フラグ = MyBase.Columns("メーカ修理中フラグ")
            Me.column運転時間 = MyBase.Columns("運転時間")
            Me.columnn時間運転毎点検 = MyBase.Columns("n時間運転毎点検")
            Me.column前回点検時運転時間 = MyBase.Columns("前回点検時運転時間")
            Me.columnnヶ月毎点検 = MyBase.Columns("nヶ月毎点検")
            Me.column前回点検年月日 = MyBase.Columns("前回点検年月日")
            Me.column機器画像パス = MyBase.Columns("機器画像パス")
            Me.columnカタログコード = MyBase.Columns("カタログコード")
            Me.columnカタログ機器名称 = MyBase.Columns("カタログ機器名称")
            Me.columnカタログ_型式コード = MyBase.Columns("カタログ_型式コード")
            Me.columnカタログ_型式名 = MyBase.Columns("カタログ_型式名")
            Me.columnカタログ_仕入先コード = MyBase.Columns("カタログ_仕入先コード")
            Me.columnカタログ_仕入先名 = MyBase.Columns("カタログ_仕入先名")
            Me.columnカタログ_仕入先カナ名 = MyBase.Columns("カタログ_仕入先カナ名")
            Me.columnカタログ_メーカコード = MyBase.Columns("カタログ_メーカコード")
            Me.columnカタログ_メーカ名 = MyBase.Columns("カタログ_メーカ名")
            Me.columnカタログ_カナメーカ名 = MyBase.Columns("カタログ_カナメーカ名")
            Me.column資産区分コード = MyBase.Columns("資産区分コード")
            Me.column資産区分名称 = MyBase.Columns("資産区分名称")
            Me.columnカタログ_機器画像パス = MyBase.Columns("カタログ_機器画像パス")
            Me.column登録年月日 = MyBase.Columns("登録年月日")
            Me.column更新年月日 = MyBase.Columns("更新年月日")
            Me.column登録ユーザコード = MyBase.Columns("登録ユーザコード")
            Me.column登録ユーザ名 = MyBase.Columns("登録ユーザ名")
            Me.column登録ログイン名 = MyBase.Columns("登録ログイン名")
            Me.column備考 = MyBase.Columns("備考")
        End Sub
        
    End Class
    
End Class
