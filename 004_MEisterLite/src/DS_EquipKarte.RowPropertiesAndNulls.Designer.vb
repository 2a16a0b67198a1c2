Partial Public Class DS_EquipKarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DS_EquipKarteRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定保守管理区分コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.特定保守管理区分コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '特定保守管理区分コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.特定保守管理区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定保守管理区分名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.特定保守管理区分名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '特定保守管理区分名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.特定保守管理区分名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 品目分類コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.品目分類コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '品目分類コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.品目分類コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 品目分類名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.品目分類名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '品目分類名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.品目分類名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 電気容量() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.電気容量Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '電気容量' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.電気容量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 耐用年数() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.耐用年数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '耐用年数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.耐用年数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ステータスコード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.ステータスコードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'ステータスコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.ステータスコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ステータス() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.ステータスColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'ステータス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.ステータスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ステータス開始日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.ステータス開始日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'ステータス開始日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.ステータス開始日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 運転時間() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.運転時間Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '運転時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.運転時間Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 運転時間単位コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.運転時間単位コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '運転時間単位コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.運転時間単位コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 運転時間単位() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.運転時間単位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '運転時間単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.運転時間単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n時間運転毎点検() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.n時間運転毎点検Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'n時間運転毎点検' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.n時間運転毎点検Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nヶ月毎点検() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.nヶ月毎点検Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'nヶ月毎点検' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.nヶ月毎点検Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 機器画像パス() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.機器画像パスColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '機器画像パス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.機器画像パスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 機器画像() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.機器画像Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '機器画像' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.機器画像Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログコード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カタログコードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カタログコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カタログコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ名称() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カタログ名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カタログ名称' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カタログ名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_型式コード() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カタログ_型式コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カタログ_型式コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カタログ_型式コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_型式名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カタログ_型式名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カタログ_型式名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カタログ_型式名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_仕入先コード() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カタログ_仕入先コードColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カタログ_仕入先コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カタログ_仕入先コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_仕入先名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カタログ_仕入先名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カタログ_仕入先名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カタログ_仕入先名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_仕入先カナ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カタログ_仕入先カナ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カタログ_仕入先カナ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カタログ_仕入先カナ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_メーカコード() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カタログ_メーカコードColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カタログ_メーカコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カタログ_メーカコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_メーカ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カタログ_メーカ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カタログ_メーカ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カタログ_メーカ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_カナメーカ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カタログ_カナメーカ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カタログ_カナメーカ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カタログ_カナメーカ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カタログ_機器画像パス() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カタログ_機器画像パスColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カタログ_機器画像パス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カタログ_機器画像パスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 登録年月日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.登録年月日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '登録年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.登録年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 登録ユーザコード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.登録ユーザコードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '登録ユーザコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.登録ユーザコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 登録ユーザ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.登録ユーザ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '登録ユーザ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.登録ユーザ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 登録ログイン名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.登録ログイン名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '登録ログイン名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.登録ログイン名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.備考Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '備考' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.備考Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 資産区分コード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.資産区分コードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '資産区分コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.資産区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 資産区分名称() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.資産区分名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '資産区分名称' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.資産区分名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is親管理コードNull() As Boolean
            Return Me.IsNull(Me.tableDS_EquipKarte.親管理コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set親管理コードNull()
            Me(Me.tableDS_EquipKarte.親管理コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSPD商品コードNull() As Boolean
            Return Me.IsNull(Me.tableDS_EquipKarte.SPD商品コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSPD商品コードNull()
            Me(Me.tableDS_EquipKarte.SPD商品コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJANコードNull() As Boolean
            Return Me.IsNull(Me.tableDS_EquipKarte.JANコードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJANコードNull()
            Me(Me.tableDS_EquipKarte.JANコードColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
