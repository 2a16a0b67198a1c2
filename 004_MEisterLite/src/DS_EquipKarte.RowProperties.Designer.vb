Option Strict Off
Option Explicit On

Partial Public Class DS_EquipKarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DS_EquipKarteRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サブカテゴリ名1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.サブカテゴリ名1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'サブカテゴリ名1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.サブカテゴリ名1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サブカテゴリコード2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.サブカテゴリコード2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'サブカテゴリコード2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.サブカテゴリコード2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サブカテゴリ名2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.サブカテゴリ名2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'サブカテゴリ名2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.サブカテゴリ名2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 型式コード() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.型式コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '型式コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.型式コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 型式名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.型式名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '型式名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.型式名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 型式内連番() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.型式内連番Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '型式内連番' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.型式内連番Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 製造番号() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.製造番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '製造番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.製造番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 仕入先コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.仕入先コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '仕入先コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.仕入先コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 仕入先名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.仕入先名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '仕入先名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.仕入先名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 仕入先カナ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.仕入先カナ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '仕入先カナ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.仕入先カナ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メーカコード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.メーカコードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'メーカコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.メーカコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メーカ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.メーカ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'メーカ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.メーカ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カナメーカ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カナメーカ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カナメーカ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カナメーカ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 購入価格() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.購入価格Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '購入価格' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.購入価格Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 定価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.定価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '定価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.定価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 購入年月日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.購入年月日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '購入年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.購入年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 購入者() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.購入者Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '購入者' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.購入者Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 購入依頼書存在フラグ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.購入依頼書存在フラグColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '購入依頼書存在フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.購入依頼書存在フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 購入依頼年月日() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.購入依頼年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '購入依頼年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.購入依頼年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 購入依頼No() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.購入依頼NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '購入依頼No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.購入依頼NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 稟議書存在フラグ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.稟議書存在フラグColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '稟議書存在フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.稟議書存在フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 稟議書年月日() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.稟議書年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '稟議書年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.稟議書年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 稟議書No() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.稟議書NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '稟議書No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.稟議書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 廃棄年月日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.廃棄年月日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '廃棄年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.廃棄年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property マニフェスト存在フラグ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.マニフェスト存在フラグColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'マニフェスト存在フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.マニフェスト存在フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property マニフェストNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.マニフェストNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'マニフェストNo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.マニフェストNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 年間保守契約有無() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.年間保守契約有無Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '年間保守契約有無' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.年間保守契約有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 年間保守費用() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.年間保守費用Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '年間保守費用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.年間保守費用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 管理部署コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.管理部署コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '管理部署コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.管理部署コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 管理部署名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.管理部署名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '管理部署名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.管理部署名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 配備部署コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.配備部署コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '配備部署コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.配備部署コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 配備部署名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.配備部署名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '配備部署名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.配備部署名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 診療科コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.診療科コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '診療科コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.診療科コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 診療科名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.診療科名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '診療科名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.診療科名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property クラス分類コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.クラス分類コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'クラス分類コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.クラス分類コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property クラス分類名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.クラス分類名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'クラス分類名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.クラス分類名Column) = value
            End Set
        End Property
        
    End Class
    
End Class
