' Holds the search values for a periodic check history list: an ID, codes, names, four check dates
' and three enum filters typed from GlobalDefinitions.Definitions. Each property reads and writes
' one private field with no checks. Most properties have Japanese names while the fields have
' English ones, so the mapping has to be read property by property. The constructor only calls the
' base constructor; Init sets every field to its starting value and can be called again to reset
' the object.
Imports GlobalDefinitions.Definitions

Public Class SchParams_PeriodicHistory

    ' 点検履歴ID
    Private _PeriodicHistoryID As Long
    ' 有効履歴区分
    Private _PeriodicHistoryMode As 定期点検
    ' 管理No
    Private _EquipNo As String
    ' カテゴリーコード
    Private _CategoryCode As String
    ' サブカテゴリーコード
    Private _CategoryCodeSub As String
    ' 型式
    Private _ModelName As String
    ' 機器名称
    Private _EquipName As String
    ' 定期点検開始日
    Private _DateOfCheckStart As Date
    ' 定期点検終了日
    Private _DateOfCheckEnd As Date
    ' 点検完了フラグ
    Private _Finished As enm完了区分
    ' 管理部署コード
    Private _MangPostCode As Integer
    ' 登録者ユーザコード
    Private _UserName As String
    ' 備考
    Private _Memo As String
    ' 評価
    Private _Evaluation As enmEvaluation
    ' 点検開始日　至
    Private _DateOfCheckStartE As Date
    ' 点検終了日　至
    Private _DateOfCheckEndE As Date
    ' ロットNo.
    Private _LotNoValue As String
    ''' <summary>
    ''' These two fields have no label like the fields above; they back クラス分類コード and 特定保守管理コード.
    ''' </summary>
    Private _ClassDivCode As Integer
    Private _EXMainteDivCode As Integer

    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' This property is Friend, as are 点検完了フラグ and 点検結果評価, so the three enum-typed properties are
    ''' visible only within this assembly; the rest are Public.
    ''' </summary>
    Friend Property 定期点検区分() As 定期点検
        Get
            Return _PeriodicHistoryMode
        End Get
        Set(ByVal Value As 定期点検)
            _PeriodicHistoryMode = Value
        End Set
    End Property

    Public Property 定期点検履歴ID() As Long
        Get
            Return _PeriodicHistoryID
        End Get
        Set(ByVal Value As Long)
            _PeriodicHistoryID = Value
        End Set
    End Property
    Public Property 管理No() As String
        Get
            Return _EquipNo
        End Get
        Set(ByVal Value As String)
            _EquipNo = Value
        End Set
    End Property
    Public Property カテゴリコード() As String
        Get
            Return _CategoryCode
        End Get
        Set(ByVal Value As String)
            _CategoryCode = Value
        End Set
    End Property
    Public Property サブカテゴリコード() As String
        Get
            Return _CategoryCodeSub
        End Get
        Set(ByVal Value As String)
            _CategoryCodeSub = Value
        End Set
    End Property
    Public Property 型式() As String
        Get
            Return _ModelName
        End Get
        Set(ByVal Value As String)
            _ModelName = Value
        End Set
    End Property
    Public Property 機器名称() As String
        Get
            Return _EquipName
        End Get
        Set(ByVal Value As String)
            _EquipName = Value
        End Set
    End Property
    ''' <summary>
    ''' 製造番号 reads and writes _LotNoValue, so the property name and the field name differ.
    ''' </summary>
    Public Property 製造番号() As String
        Get
            Return _LotNoValue
        End Get
        Set(ByVal Value As String)
            _LotNoValue = Value
        End Set
    End Property
    Public Property 点検開始日() As Date
        Get
            Return _DateOfCheckStart
        End Get
        Set(ByVal Value As Date)
            _DateOfCheckStart = Value
        End Set
    End Property
    ''' <summary>
    ''' 点検開始日_至 backs _DateOfCheckStartE, and likewise 点検終了日_至 backs _DateOfCheckEndE, so each check
    ''' date has a second value of its own.
    ''' </summary>
    Public Property 点検開始日_至() As Date
        Get
            Return _DateOfCheckStartE
        End Get
        Set(ByVal Value As Date)
            _DateOfCheckStartE = Value
        End Set
    End Property
    Public Property 点検終了日() As Date
        Get
            Return _DateOfCheckEnd
        End Get
        Set(ByVal Value As Date)
            _DateOfCheckEnd = Value
        End Set
    End Property
    Public Property 点検終了日_至() As Date
        Get
            Return _DateOfCheckEndE
        End Get
        Set(ByVal Value As Date)
            _DateOfCheckEndE = Value
        End Set
    End Property
    Friend Property 点検完了フラグ() As enm完了区分
        Get
            Return _Finished
        End Get
        Set(ByVal Value As enm完了区分)
            _Finished = Value
        End Set
    End Property
    Public Property 管理部署コード() As Integer
        Get
            Return _MangPostCode
        End Get
        Set(ByVal Value As Integer)
            _MangPostCode = Value
        End Set
    End Property
    ''' <summary>
    ''' This property is backed by the String field _UserName, and Init starts it as an empty
    ''' string.
    ''' </summary>
    Public Property 登録者ユーザ名() As String
        Get
            Return _UserName
        End Get
        Set(ByVal Value As String)
            _UserName = Value
        End Set
    End Property
    Public Property 備考() As String
        Get
            Return _Memo
        End Get
        Set(ByVal Value As String)
            _Memo = Value
        End Set
    End Property
    Friend Property 点検結果評価() As enmEvaluation
        Get
            Return _Evaluation
        End Get
        Set(ByVal Value As enmEvaluation)
            _Evaluation = Value
        End Set
    End Property
    Public Property クラス分類コード() As Integer
        Get
            Return _ClassDivCode
        End Get
        Set(ByVal Value As Integer)
            _ClassDivCode = Value
        End Set
    End Property
    Public Property 特定保守管理コード() As Integer
        Get
            Return _EXMainteDivCode
        End Get
        Set(ByVal Value As Integer)
            _EXMainteDivCode = Value
        End Set
    End Property
    ''' <summary>
    ''' Gives the ID -1 while the other numeric codes get -100. It sets the mode to 一定期間毎点検 and the
    ''' completion flag to 全件, all four dates to DateTime.MinValue, the names and memo to empty
    ''' strings, and both category codes to the text "-100".
    ''' </summary>
    Public Sub Init()
        _PeriodicHistoryID = -1
        _PeriodicHistoryMode = 定期点検.一定期間毎点検
        ' DateTime.MinValue is the same value Date fields hold by default, so these four lines
        ' matter only when Init resets an instance that is already in use.
        _DateOfCheckStart = DateTime.MinValue
        _DateOfCheckStartE = DateTime.MinValue
        _DateOfCheckEnd = DateTime.MinValue
        _DateOfCheckEndE = DateTime.MinValue
        _EquipNo = ""
        _EquipName = ""
        _LotNoValue = ""
        _CategoryCode = (-100).ToString
        _CategoryCodeSub = (-100).ToString
        _ModelName = ""
        _Finished = enm完了区分.全件
        _MangPostCode = -100
        _UserName = ""
        _Memo = ""
        ' enmEvaluation names no member of -100, so it goes in as a raw number.
        _Evaluation = -100
        _ClassDivCode = -100
        _EXMainteDivCode = -100
    End Sub
End Class
