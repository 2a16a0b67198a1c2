Partial Public Class DS_QMEquips2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QM_Equips2Row
        Inherits Global.System.Data.DataRow
        
        Private tableQM_Equips2 As QM_Equips2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 耐用年数() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.耐用年数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '耐用年数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.耐用年数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 使用期限() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.使用期限Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '使用期限' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.使用期限Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ステータスコード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.ステータスコードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'ステータスコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.ステータスコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ステータス() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.ステータスColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'ステータス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.ステータスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ステータス開始日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.ステータス開始日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'ステータス開始日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.ステータス開始日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メーカ修理中フラグ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.メーカ修理中フラグColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'メーカ修理中フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.メーカ修理中フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 運転時間() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.運転時間Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '運転時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.運転時間Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n時間運転毎点検() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.n時間運転毎点検Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'n時間運転毎点検' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.n時間運転毎点検Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 前回点検時運転時間() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.前回点検時運転時間Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '前回点検時運転時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.前回点検時運転時間Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nヶ月毎点検() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.nヶ月毎点検Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'nヶ月毎点検' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.nヶ月毎点検Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 前回点検年月日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.前回点検年月日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '前回点検年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.前回点検年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 機器画像パス() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.機器画像パスColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '機器画像パス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.機器画像パスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログコード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.カタログコードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'カタログコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.カタログコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ機器名称() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.カタログ機器名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'カタログ機器名称' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.カタログ機器名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_型式コード() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.カタログ_型式コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'カタログ_型式コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.カタログ_型式コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_型式名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.カタログ_型式名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'カタログ_型式名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.カタログ_型式名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_仕入先コード() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.カタログ_仕入先コードColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'カタログ_仕入先コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.カタログ_仕入先コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_仕入先名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.カタログ_仕入先名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'カタログ_仕入先名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.カタログ_仕入先名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_仕入先カナ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.カタログ_仕入先カナ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'カタログ_仕入先カナ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.カタログ_仕入先カナ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_メーカコード() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.カタログ_メーカコードColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'カタログ_メーカコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.カタログ_メーカコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_メーカ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.カタログ_メーカ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'カタログ_メーカ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.カタログ_メーカ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_カナメーカ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.カタログ_カナメーカ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'カタログ_カナメーカ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.カタログ_カナメーカ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 資産区分コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.資産区分コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '資産区分コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.資産区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 資産区分名称() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.資産区分名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '資産区分名称' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.資産区分名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_機器画像パス() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.カタログ_機器画像パスColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 'カタログ_機器画像パス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.カタログ_機器画像パスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 登録年月日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.登録年月日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '登録年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.登録年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 更新年月日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.更新年月日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '更新年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.更新年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 登録ユーザコード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.登録ユーザコードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '登録ユーザコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.登録ユーザコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 登録ユーザ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.登録ユーザ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '登録ユーザ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.登録ユーザ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 登録ログイン名() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.登録ログイン名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '登録ログイン名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.登録ログイン名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考() As String
            Get
                Try 
                    Return CType(Me(Me.tableQM_Equips2.備考Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QM_Equips2' にある列 '備考' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQM_Equips2.備考Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is親管理コードNull() As Boolean
            Return Me.IsNull(Me.tableQM_Equips2.親管理コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set親管理コードNull()
            Me(Me.tableQM_Equips2.親管理コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSPD商品コードNull() As Boolean
            Return Me.IsNull(Me.tableQM_Equips2.SPD商品コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSPD商品コードNull()
            Me(Me.tableQM_Equips2.SPD商品コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJANコードNull() As Boolean
            Return Me.IsNull(Me.tableQM_Equips2.JANコードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJANコードNull()
            Me(Me.tableQM_Equips2.JANコードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is医療用承認番号Null() As Boolean
            Return Me.IsNull(Me.tableQM_Equips2.医療用承認番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set医療用承認番号Null()
            Me(Me.tableQM_Equips2.医療用承認番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is院内備品NoNull() As Boolean
            Return Me.IsNull(Me.tableQM_Equips2.院内備品NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set院内備品NoNull()
            Me(Me.tableQM_Equips2.院内備品NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is機器名称Null() As Boolean
            Return Me.IsNull(Me.tableQM_Equips2.機器名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set機器名称Null()
            Me(Me.tableQM_Equips2.機器名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsカテゴリコードNull() As Boolean
            Return Me.IsNull(Me.tableQM_Equips2.カテゴリコードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetカテゴリコードNull()
            Me(Me.tableQM_Equips2.カテゴリコードColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
