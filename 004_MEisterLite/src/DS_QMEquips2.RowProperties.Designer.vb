Option Strict Off
Option Explicit On

Partial Public Class DS_QMEquips2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QM_Equips2Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サブカテゴリ名1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.サブカテゴリ名1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'サブカテゴリ名1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.サブカテゴリ名1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サブカテゴリコード2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.サブカテゴリコード2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'サブカテゴリコード2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.サブカテゴリコード2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サブカテゴリ名2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.サブカテゴリ名2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'サブカテゴリ名2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.サブカテゴリ名2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 型式コード() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.型式コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '型式コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.型式コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 型式名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.型式名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '型式名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.型式名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 型式内連番() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.型式内連番Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '型式内連番' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.型式内連番Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 製造番号() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.製造番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '製造番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.製造番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 仕入先コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.仕入先コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '仕入先コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.仕入先コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 仕入先名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.仕入先名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '仕入先名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.仕入先名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 仕入先カナ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.仕入先カナ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '仕入先カナ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.仕入先カナ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メーカコード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.メーカコードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'メーカコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.メーカコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メーカ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.メーカ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'メーカ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.メーカ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カナメーカ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.カナメーカ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'カナメーカ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.カナメーカ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 購入価格() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.購入価格Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '購入価格' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.購入価格Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 定価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.定価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '定価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.定価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 購入年月日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.購入年月日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '購入年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.購入年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 購入者() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.購入者Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '購入者' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.購入者Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 購入依頼書存在フラグ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.購入依頼書存在フラグColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '購入依頼書存在フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.購入依頼書存在フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 購入依頼年月日() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.購入依頼年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '購入依頼年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.購入依頼年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 購入依頼No() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.購入依頼NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '購入依頼No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.購入依頼NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 稟議書存在フラグ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.稟議書存在フラグColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '稟議書存在フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.稟議書存在フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 稟議書年月日() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.稟議書年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '稟議書年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.稟議書年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 稟議書No() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.稟議書NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '稟議書No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.稟議書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 廃棄年月日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.廃棄年月日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '廃棄年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.廃棄年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property マニフェスト存在フラグ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.マニフェスト存在フラグColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'マニフェスト存在フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.マニフェスト存在フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property マニフェストNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.マニフェストNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'マニフェストNo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.マニフェストNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 年間保守契約有無() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.年間保守契約有無Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '年間保守契約有無' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.年間保守契約有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 年間保守費用() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.年間保守費用Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '年間保守費用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.年間保守費用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 管理部署コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.管理部署コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '管理部署コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.管理部署コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 管理部署名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.管理部署名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '管理部署名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.管理部署名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 配備部署コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.配備部署コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '配備部署コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.配備部署コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 配備部署名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.配備部署名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '配備部署名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.配備部署名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property クラス分類コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.クラス分類コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'クラス分類コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.クラス分類コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property クラス分類名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.クラス分類名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'クラス分類名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.クラス分類名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定保守管理区分コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.特定保守管理区分コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '特定保守管理区分コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.特定保守管理区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定保守管理区分名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.特定保守管理区分名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '特定保守管理区分名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.特定保守管理区分名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 電気容量() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.電気容量Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '電気容量' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.電気容量Column) = value
            End Set
        End Property
        
    End Class
    
End Class
