Option Strict Off
Option Explicit On

'''<summary>
'''型付き DataSet DS_EquipKarte の、他の部分ファイルにない部分：DataSet とテーブルのコンストラクタ、列のフィールドとプロパティ、行イベント。
'''</summary>
Partial Public Class DS_EquipKarte
    Inherits Global.System.Data.DataSet
    
    Private tableDS_EquipKarte As DS_EquipKarteDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DS_EquipKarte"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DS_EquipKarte.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDS_EquipKarte = New DS_EquipKarteDataTable()
        MyBase.Tables.Add(Me.tableDS_EquipKarte)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub DS_EquipKarteRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_EquipKarteRowChangeEvent)
    
    Partial Public Class DS_EquipKarteDataTable
        Inherits Global.System.Data.TypedTableBase(Of DS_EquipKarteRow)
        
        Private column管理コード As Global.System.Data.DataColumn
        
        Private column親管理コード As Global.System.Data.DataColumn
        
        Private columnSPD商品コード As Global.System.Data.DataColumn
        
        Private columnJANコード As Global.System.Data.DataColumn
        
        Private column医療用承認番号 As Global.System.Data.DataColumn
        
        Private column院内備品No As Global.System.Data.DataColumn
        
        Private column機器名称 As Global.System.Data.DataColumn
        
        Private columnカテゴリコード As Global.System.Data.DataColumn
        
        Private columnカテゴリ名 As Global.System.Data.DataColumn
        
        Private columnサブカテゴリコード1 As Global.System.Data.DataColumn
        
        Private columnサブカテゴリ名1 As Global.System.Data.DataColumn
        
        Private columnサブカテゴリコード2 As Global.System.Data.DataColumn
        
        Private columnサブカテゴリ名2 As Global.System.Data.DataColumn
        
        Private column型式コード As Global.System.Data.DataColumn
        
        Private column型式名 As Global.System.Data.DataColumn
        
        Private column型式内連番 As Global.System.Data.DataColumn
        
        Private column製造番号 As Global.System.Data.DataColumn
        
        Private column仕入先コード As Global.System.Data.DataColumn
        
        Private column仕入先名 As Global.System.Data.DataColumn
        
        Private column仕入先カナ名 As Global.System.Data.DataColumn
        
        Private columnメーカコード As Global.System.Data.DataColumn
        
        Private columnメーカ名 As Global.System.Data.DataColumn
        
        Private columnカナメーカ名 As Global.System.Data.DataColumn
        
        Private column購入価格 As Global.System.Data.DataColumn
        
        Private column定価 As Global.System.Data.DataColumn
        
        Private column購入年月日 As Global.System.Data.DataColumn
        
        Private column購入者 As Global.System.Data.DataColumn
        
        Private column購入依頼書存在フラグ As Global.System.Data.DataColumn
        
        Private column購入依頼年月日 As Global.System.Data.DataColumn
        
        Private column購入依頼No As Global.System.Data.DataColumn
        
        Private column稟議書存在フラグ As Global.System.Data.DataColumn
        
        Private column稟議書年月日 As Global.System.Data.DataColumn
        
        Private column稟議書No As Global.System.Data.DataColumn
        
        Private column廃棄年月日 As Global.System.Data.DataColumn
        
        Private columnマニフェスト存在フラグ As Global.System.Data.DataColumn
        
        Private columnマニフェストNo As Global.System.Data.DataColumn
        
        Private column年間保守契約有無 As Global.System.Data.DataColumn
        
        Private column年間保守費用 As Global.System.Data.DataColumn
        
        Private column管理部署コード As Global.System.Data.DataColumn
        
        Private column管理部署名 As Global.System.Data.DataColumn
        
        Private column配備部署コード As Global.System.Data.DataColumn
        
        Private column配備部署名 As Global.System.Data.DataColumn
        
        Private column診療科コード As Global.System.Data.DataColumn
        
        Private column診療科名 As Global.System.Data.DataColumn
        
        Private columnクラス分類コード As Global.System.Data.DataColumn
        
        Private columnクラス分類名 As Global.System.Data.DataColumn
        
        Private column特定保守管理区分コード As Global.System.Data.DataColumn
        
        Private column特定保守管理区分名 As Global.System.Data.DataColumn
        
        Private column品目分類コード As Global.System.Data.DataColumn
        
        Private column品目分類名 As Global.System.Data.DataColumn
        
        Private column電気容量 As Global.System.Data.DataColumn
        
        Private column耐用年数 As Global.System.Data.DataColumn
        
        Private columnステータスコード As Global.System.Data.DataColumn
        
        Private columnステータス As Global.System.Data.DataColumn
        
        Private columnステータス開始日 As Global.System.Data.DataColumn
        
        Private column運転時間 As Global.System.Data.DataColumn
        
        Private column運転時間単位コード As Global.System.Data.DataColumn
        
        Private column運転時間単位 As Global.System.Data.DataColumn
        
        Private columnn時間運転毎点検 As Global.System.Data.DataColumn
        
        Private columnnヶ月毎点検 As Global.System.Data.DataColumn
        
        Private column機器画像パス As Global.System.Data.DataColumn
        
        Private column機器画像 As Global.System.Data.DataColumn
        
        Private columnカタログコード As Global.System.Data.DataColumn
        
        Private columnカタログ名称 As Global.System.Data.DataColumn
        
        Private columnカタログ_型式コード As Global.System.Data.DataColumn
        
        Private columnカタログ_型式名 As Global.System.Data.DataColumn
        
        Private columnカタログ_仕入先コード As Global.System.Data.DataColumn
        
        Private columnカタログ_仕入先名 As Global.System.Data.DataColumn
        
        Private columnカタログ_仕入先カナ名 As Global.System.Data.DataColumn
        
        Private columnカタログ_メーカコード As Global.System.Data.DataColumn
        
        Private columnカタログ_メーカ名 As Global.System.Data.DataColumn
        
        Private columnカタログ_カナメーカ名 As Global.System.Data.DataColumn
        
        Private columnカタログ_機器画像パス As Global.System.Data.DataColumn
        
        Private column登録年月日 As Global.System.Data.DataColumn
        
        Private column登録ユーザコード As Global.System.Data.DataColumn
        
        Private column登録ユーザ名 As Global.System.Data.DataColumn
        
        Private column登録ログイン名 As Global.System.Data.DataColumn
        
        Private column備考 As Global.System.Data.DataColumn
        
        Private column資産区分コード As Global.System.Data.DataColumn
        
        Private column資産区分名称 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DS_EquipKarte"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 管理コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column管理コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 親管理コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column親管理コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SPD商品コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPD商品コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JANコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJANコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 医療用承認番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column医療用承認番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 院内備品NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column院内備品No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 機器名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column機器名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カテゴリコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnカテゴリコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カテゴリ名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカテゴリ名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サブカテゴリコード1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサブカテゴリコード1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サブカテゴリ名1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサブカテゴリ名1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サブカテゴリコード2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサブカテゴリコード2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サブカテゴリ名2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサブカテゴリ名2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 型式コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column型式コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 型式名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column型式名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 型式内連番Column() As Global.System.Data.DataColumn
            Get
                Return Me.column型式内連番
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 製造番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column製造番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 仕入先コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column仕入先コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 仕入先名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column仕入先名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 仕入先カナ名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column仕入先カナ名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メーカコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnメーカコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メーカ名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメーカ名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property カナメーカ名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカナメーカ名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 購入価格Column() As Global.System.Data.DataColumn
            Get
                Return Me.column購入価格
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 定価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column定価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 購入年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column購入年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 購入者Column() As Global.System.Data.DataColumn
            Get
                Return Me.column購入者
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 購入依頼書存在フラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column購入依頼書存在フラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 購入依頼年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column購入依頼年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 購入依頼NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column購入依頼No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 稟議書存在フラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column稟議書存在フラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 稟議書年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column稟議書年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 稟議書NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column稟議書No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 廃棄年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column廃棄年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property マニフェスト存在フラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnマニフェスト存在フラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property マニフェストNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnマニフェストNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 年間保守契約有無Column() As Global.System.Data.DataColumn
            Get
                Return Me.column年間保守契約有無
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 年間保守費用Column() As Global.System.Data.DataColumn
            Get
                Return Me.column年間保守費用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 管理部署コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column管理部署コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 管理部署名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column管理部署名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 配備部署コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column配備部署コード
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class DS_EquipKarteRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DS_EquipKarteRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As DS_EquipKarteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As DS_EquipKarteRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
