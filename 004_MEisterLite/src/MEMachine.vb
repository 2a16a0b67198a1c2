' Holds one piece of managed equipment in memory as a long run of private fields, exposed through
' properties whose System.ComponentModel Category and Description attributes let a property grid
' group and caption them. Most setters only store a value, but a few call ADO or Common: IsAddNew
' fetches a new management number, the model code looks up whether a check is needed after return,
' department codes are turned into names, and the status is turned into its name. Init puts most
' fields back to a blank state with default posts and today's dates. PeriodicCheckBIntervals_Get
' builds parallel arrays of month-based checks. PeriodicCheckAlerts_Get must run after it, because
' it walks those arrays to set each check's alert, an overall alert and a message.
Imports System.ComponentModel
Imports GlobalDefinitions.Definitions
Public Class MEMachine
#Region "変数"
    ''' <summary>
    ''' Management number that identifies the machine. The IsAddNew setter fills it when set to
    ''' True, Init blanks it, and PeriodicCheckBIntervals_Get sends it as the Code parameter when it
    ''' reads the check-interval rows.
    ''' </summary>
    Private _KanriNoValue As String = ""
    Private _EquipPictPathValue As String = ""
    Private _EquipName As String = ""                   '機器名称
    Private _MakerCodeValue As Int64 = 0L               'メーカーコード
    Private _MakerNameValue As String = ""              'メーカー名
    Private _SupplyerCodeValue As Integer = 0           '仕入先コード
    Private _SupplyerNameValue As String = ""           '仕入先名
    Private _CategoryCodeValue As String = ""           'カテゴリコード
    Private _CategoryNameValue As String = ""           'カテゴリ名
    Private _CategoryCodeSub1Value As String = ""      'サブカテゴリコード
    Private _CategoryNameSub1Value As String = ""      'サブカテゴリ名
    Private _CategoryCodeSub2Value As String = ""      'サブカテゴリコード
    Private _CategoryNameSub2Value As String = ""      'サブカテゴリ名
    Private _ModelCodeValue As Int64 = 0L               '型式コード
    Private _ModelNameValue As String = ""              '型式名称
    ''' <summary>
    ''' Has no setter of its own. Only the 型式コード setter derives it from ADO, Init resets it, and
    ''' 返却後点検 exposes it read-only.
    ''' </summary>
    Private _CheckAfterReturnValue As Boolean = False
    Private _SeqValue As Integer = 0                    '型式内連番
    Private _LotNoValue As String = ""                  '製造No
    Private _ParentCodeValue As String = ""             '親管理No
    Private _HPBihinNo As String = ""                   '院内備品番号
    Private _SPDHinCode As String = ""                  'SPD商品コード
    Private _JANCodeValue As String = ""                'JANコード
    Private _ApprovalNoValue As String = ""             '認証番号
    ''' <summary>
    ''' Holds the catalog code. Init does not reset it, so it keeps its value across clears.
    ''' </summary>
    Private _CatalogCodeValue As Integer = 0            '品目分類コード
    Private _ArticleCodeValue As Integer = 0
    ''' <summary>
    ''' Has no initializer, so it stays Nothing until Init or the 品目分類名 setter runs. It holds an
    ''' integer written out as text.
    ''' </summary>
    Private _ArticleClassValue As String                '品目分類名称
    ''' <summary>
    ''' Starts at -1 on a new object, but Init sets it to -99, so a fresh instance and a cleared one
    ''' hold different facility codes.
    ''' </summary>
    Private _FacilityCode As Integer = -1               '施設コード
    Private _FacilityName As String = ""               '施設名
    Private _ManagementPostCodeValue As Int32 = 0       '管理部署コード
    Private _ManagementPostNameValue As String = ""     '管理部署名称
    Private _DispositionPostCodeValue As Int32 = 0      '配備部署コード
    Private _DispositionPostNameValue As String = ""    '配備部署名称
    Private _ClassDivCodeValue As Integer = 0           'クラス分類コード
    Private _ClassDivNameValue As String = ""           'クラス分類名称
    Private _EXMainteDivCodeValue As Integer = 0       '特定保守管理区分コード
    Private _EXMainteDivNameValue As String = ""        '特定保守管理区分名称
    Private _CapacitanceValue As String = ""            '電気容量 
    ''' <summary>
    ''' Parallel to _DepartmentNameValue. The 診療科コード setter rebuilds the name array to the same
    ''' length each time codes are assigned.
    ''' </summary>
    Private _DepartmentCodeValue() As Integer '診療科コード
    Private _DepartmentNameValue() As String '診療科名
    ''' <summary>
    ''' Purchase and request dates are kept as text. PeriodicCheckBIntervals_Get converts the
    ''' purchase date with CType/CDate, so it must parse as a date whenever a check date has to be
    ''' computed from it.
    ''' </summary>
    Private _DateOfPurchaseValue As String = ""         '購入年月日
    Private _PurchasePriceValue As Double = 0           '購入価格
    Private _FixedPriceValue As Double = 0              '定価
    Private _PassedYearsValue As Integer = 0           '経過年数
    Private _BuyerValue As String = ""                 '購入者
    Private _RequestDocExistFValue As Boolean = False
    Private _DateOfRequestValue As String = ""          '購入依頼年月日
    Private _RequestNoValue As String = ""              '購入依頼No
    Private _ExRequestDocExistFValue As Boolean = False '稟議書存在フラグ
    Private _DateOfExRrequestValue As String = ""       '稟議書日付
    Private _ExRequestNoValue As String = ""           '稟議書No.
    Private _DateOfAbandonValue As String = ""          '廃棄年月日
    Private _AbondonmentFValue As Boolean              '廃棄済フラグ
    Private _ManifestoExistFValue As Boolean = False    'マニフェスト存在フラグ
    Private _ManifestoNoValue As String = ""            'マニフェストNo
    Private _YearlyMainteValue As Boolean = False     '年間保守契約有無
    Private _MaintenanceCostValue As Double = 0        '年間保守費用
    Private _AmountOfMaintenanceCostValue As Double = 0 '保守費用累計
    ''' <summary>
    ''' Month interval of the in-house check. PeriodicCheckBIntervals_Get copies it into slot 0 of
    ''' the interval array and uses it to compute that slot's next date.
    ''' </summary>
    Private _CheckCycleValueB As Int64 = 0              'n月毎点検
    ''' <summary>
    ''' Next periodic check date for checks other than the in-house one. PeriodicCheckBIntervals_Get
    ''' never reads it, because slot 0 takes its override from _DateOfNextCheckB_SelfCheck instead.
    ''' </summary>
    Private _DateOfNextPeriodicCheckValue As Date = DateTime.MinValue '次回定期点検実施日
    ''' <summary>
    ''' Last in-house check date. It becomes slot 0 of _DateOfLastCheckedB and is the base for that
    ''' slot's next date when no override is set.
    ''' </summary>
    Private _LastCheckValueB As Date = DateTime.MinValue ' 前回点検実施日(日付)
    Private _NextCheckAlertValue As Boolean = False    '次回点検アラート
    ''' <summary>
    ''' Together with _CheckCycleValueA and _LastCheckValueA, this drives the hour-based alert: the
    ''' check is overdue once the last-check hours plus the cycle fall below the current operating
    ''' hours.
    ''' </summary>
    Private _OperatingTimeValue As Int64 = 0            '現運転時間
    Private _CheckCycleValueA As Int64 = 0              'n時間運転毎点検
    Private _LastCheckValueA As Int64                   '前回点検時運転時間
    '定期点検
    Private _MemoID() As Integer    '月間保守内容番号
    Private _MemoDivision() As String '点検間隔：月間保守内容
    Private _CheckIntervalB() As Integer    'n月毎点検間隔
    Private _DateOfLastCheckedB() As Date   '前回定期点検実施日
    Private _DateOfNextCheckB() As Date '次回定期点検実施日
    Private _AlertB() As enm点検アラート 'n月毎点検アラート
    Private _AlertA As enm点検アラート '一定時間運転毎の定期点検アラート
    ''' <summary>
    ''' The overall alert and the message below are both recomputed by PeriodicCheckAlerts_Get. The
    ''' message is exposed read-only.
    ''' </summary>
    Private _PeriodicCheckAlert As enm点検アラート  '定期点検アラート
    Private _PeriodicCheckAlertMessage As String '定期点検アラートメッセージ
    ''' <summary>
    ''' Explicit next date for the in-house check. When it is not the Date default, it replaces the
    ''' computed slot-0 next date.
    ''' </summary>
    Private _DateOfNextCheckB_SelfCheck As Date '次回定期点検院内点検
    Private _PropertyDivisionCodeValue As Int32 = 0   '資産区分コード
    Private _PropertyDivisionValue As String = ""    '資産区分名称
    Private _LifeValue As Int32           '耐用年数
    Private _RentalLimitDate As Date = Date.MinValue
    ''' <summary>
    ''' Status is stored as an Int32 and exposed as enmステータス. The name beside it changes only
    ''' through the ステータス setter.
    ''' </summary>
    Private _StatusValue As Int32 = 0           'ステータス
    Private _StatusNameValue As String = ""          'ステータス名
    Private _DateOfStatusStartValue As Date = DateTime.MinValue 'ステータス開始日
    Private _DateOfRegistrationValue As Date = DateTime.MinValue '機器登録年月日
    Private _MakerMaintenanceF As Boolean = False 'メーカー点検中フラグ
    Private _MemoValue As String = ""              '備考
    Private _UserCodeValue As Int32 = 0           '登録ユーザコード
    Private _UserNameValue As String = ""           '登録者
    Private _LoginNameValue As String = ""          '登録者
    Private _MainteUserCodeValue As Integer = 0    'メンテナンス担当者コード
    Private _MainteUserNameValue As String = ""    'メンテナンス担当者
    Private _BiohazardFlag As Boolean = False 'フラグ
    ''' <summary>
    ''' Init blanks its ten AdditionalInfoValue members in place on this field.
    ''' </summary>
    Private _AdditionalInfo As typAddtionalInfo
    ''' <summary>
    ''' Public field behind IsAddNew. Writing it directly stores the flag without running the
    ''' setter's management-number assignment.
    ''' </summary>
    Public _IsAddNew As Boolean
#End Region
#Region "プロパティ"
    ''' <summary>
    ''' Setting True assigns a new management number in one of two ways chosen by
    ''' GLOBALSETTINGSInfo.EquipNo_Auto. Setting False only stores the flag and leaves the current
    ''' number untouched.
    ''' </summary>
    Public Property IsAddNew() As Boolean
        Get
            Return _IsAddNew
        End Get
        Set(ByVal value As Boolean)
            _IsAddNew = value
            If value Then
                If GLOBALSETTINGSInfo.EquipNo_Auto Then
                    Dim newKeyValue As Long = CLng(ADO.GetNewKey(enmマスタ.階層63, ""))
                    ' The format pads to at least six digits, for example 42 becomes "000042" and
                    ' 999999 stays "999999".
                    _KanriNoValue = Format(newKeyValue, "00000#")
                    ' A key of exactly 1000000, the first one that needs seven digits, or the -1 of a
                    ' failed GetNewKey leaves the number blank instead.
                    If _KanriNoValue = "1000000" OrElse newKeyValue = -1 Then
                        _KanriNoValue = ""
                    End If
                Else
                    ' In this mode the number comes from the last equipment number. If DoesExist
                    ' reports 1, the user only sees an error box and the number is still assigned
                    ' below.
                    Dim lastEquipNo As String = ADO.GetNewKeyFromLastEquipNo()
                    If Not IsNothing(lastEquipNo) Then
                        If ADO.DoesExist(マスタテーブル.MEストレージデータ1, lastEquipNo, Nothing) = 1 Then
                            MessageBox.Show("この管理Noは既に使用されています。", "管理Noの自動取得", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        _KanriNoValue = lastEquipNo
                    Else
                        ' A Nothing result from ADO leaves the management number blank.
                        _KanriNoValue = ""
                    End If
                End If
            End If
        End Set
    End Property
    <Category("機器情報"), Description("このシステムで当該機器を一意に識別するための管理No")>
    Public Property 管理No() As String
        Get
            Return _KanriNoValue
        End Get
        Set(ByVal value As String)
            _KanriNoValue = value
        End Set
    End Property
    <Category("機器情報"), Description("当該機器の画像を格納しているディレクトリのパス")>
    Public Property 機器画像パス() As String
        Get
            Return _EquipPictPathValue
        End Get
        Set(ByVal value As String)
            _EquipPictPathValue = value
        End Set
    End Property
    <Category("機器情報"), Description("機器名称")>
    Public Property 機器名称() As String
        Get
            Return _EquipName
        End Get
        Set(ByVal value As String)
            _EquipName = value
        End Set
    End Property
    <Category("機器情報"), Description("メーカーコード")>
    Public Property メーカーコード() As Int64
        Get
            Return _MakerCodeValue
        End Get
        Set(ByVal value As Int64)
            _MakerCodeValue = value
        End Set
    End Property
    <Category("機器情報"), Description("メーカー名")>
    Public Property メーカー名() As String
        Get
            Return _MakerNameValue
        End Get
        Set(ByVal value As String)
            _MakerNameValue = value
        End Set
    End Property
    ''' <summary>
    ''' The code is stored as an Integer but exposed as Short. Reading narrows it with CShort, so
    ''' Init's -99 reads back as -99.
    ''' </summary>
    <Category("機器情報"), Description("仕入先コード")>
    Public Property 仕入先コード() As Short
        Get
            Return CShort(_SupplyerCodeValue)
        End Get
        Set(ByVal value As Short)
            _SupplyerCodeValue = value
        End Set
    End Property
    <Category("機器情報"), Description("仕入先名")>
    Public Property 仕入先名() As String
        Get
            Return _SupplyerNameValue
        End Get
        Set(ByVal value As String)
            _SupplyerNameValue = value
        End Set
    End Property
    <Category("機器情報"), Description("カテゴリコード")>
    Public Property カテゴリコード() As String
        Get
            Return _CategoryCodeValue
        End Get
        Set(ByVal value As String)
            _CategoryCodeValue = value
        End Set
    End Property
    <Category("機器情報"), Description("カテゴリ名")>
    Public Property カテゴリ名() As String
        Get
            Return _CategoryNameValue
        End Get
        Set(ByVal value As String)
            _CategoryNameValue = value
        End Set
    End Property
    <Category("機器情報"), Description("サブカテゴリコード")>
    Public Property サブカテゴリコード1() As String
        Get
            Return _CategoryCodeSub1Value
        End Get
        Set(ByVal value As String)
            _CategoryCodeSub1Value = value
        End Set
    End Property
    <Category("機器情報"), Description("サブカテゴリ名")>
    Public Property サブカテゴリ名1() As String
        Get
            Return _CategoryNameSub1Value
        End Get
        Set(ByVal value As String)
            _CategoryNameSub1Value = value
        End Set
    End Property
    <Category("機器情報"), Description("サブカテゴリコード")>
    Public Property サブカテゴリコード2() As String
        Get
            Return _CategoryCodeSub2Value
        End Get
        Set(ByVal value As String)
            _CategoryCodeSub2Value = value
        End Set
    End Property
    <Category("機器情報"), Description("サブカテゴリ名")>
    Public Property サブカテゴリ名2() As String
        Get
            Return _CategoryNameSub2Value
        End Get
        Set(ByVal value As String)
            _CategoryNameSub2Value = value
        End Set
    End Property
    ''' <summary>
    ''' Assigning a model code also refreshes the check-after-return flag from ADO.
    ''' </summary>
    <Category("機器情報"), Description("型式コード")>
    Public Property 型式コード() As Int64
        Get
            Return _ModelCodeValue
        End Get
        Set(ByVal value As Int64)
            _ModelCodeValue = value
            ' This runs a lookup on every assignment, even when the value is unchanged. Init
            ' writes the field directly, so clearing makes no query.
            _CheckAfterReturnValue = ADO.IsNeededCheckAfterReturn(_ModelCodeValue)
        End Set
    End Property
    <Category("機器情報"), Description("型式名称")>
    Public Property 型式() As String
        Get
            Return _ModelNameValue
        End Get
        Set(ByVal value As String)
            _ModelNameValue = value
        End Set
    End Property
    <Category("機器情報"), Description("型式連番")>
    Public Property 型式内連番() As Int32
        Get
            Return _SeqValue
        End Get
        Set(ByVal value As Int32)
            _SeqValue = value
        End Set
    End Property
    <Category("機器情報"), Description("機器が貸し出しから返却された時に点検をする必要があるかどうかのフラグです。")>
    Public ReadOnly Property 返却後点検() As Boolean
        Get
            Return _CheckAfterReturnValue
        End Get
    End Property
    <Category("機器情報"), Description("製造NoもしくはLotNo")>
    Public Property 製造No() As String
        Get
            Return _LotNoValue
        End Get
        Set(ByVal value As String)
            _LotNoValue = value
        End Set
    End Property
    <Category("基本情報"), Description("複数機器で構成されている管理機器の親管理No")>
    Public Property 親管理No() As String
        Get
            Return _ParentCodeValue
        End Get
        Set(ByVal value As String)
            _ParentCodeValue = value
        End Set
    End Property
    <Category("基本情報"), Description("院内で使用されている備品番号")>
    Public Property 院内備品番号() As String
        Get
            Return _HPBihinNo
        End Get
        Set(ByVal value As String)
            _HPBihinNo = value
        End Set
    End Property
    <Category("基本情報"), Description("SPDシステムで使用されている商品コード")>
    Public Property SPD商品コード() As String
        Get
            Return _SPDHinCode
        End Get
        Set(ByVal value As String)
            _SPDHinCode = value
        End Set
    End Property
    <Category("基本情報"), Description("JANコード")>
    Public Property JANコード() As String
        Get
            Return _JANCodeValue
        End Get
        Set(ByVal value As String)
            _JANCodeValue = value
        End Set
    End Property
    <Category("基本情報"), Description("医療用承認番号")>
    Public Property 医療用承認番号() As String
        Get
            Return _ApprovalNoValue
        End Get
        Set(ByVal value As String)
            _ApprovalNoValue = value
        End Set
    End Property
    <Category("基本情報"), Description("当該機器のカタログ機器コード")>
    Public Property カタログコード As Integer
        Get
            Return _CatalogCodeValue
        End Get
        Set(value As Integer)
            _CatalogCodeValue = value
        End Set
    End Property
    <Category("基本情報"), Description("当該機器の品目分類コード")>
    Public Property 品目分類コード As Integer
        Get
            Return _ArticleCodeValue
        End Get
        Set(value As Integer)
            _ArticleCodeValue = value
        End Set
    End Property
    ''' <summary>
    ''' Exposed as an Integer but stored as text: setting 12 stores "12", and reading converts it
    ''' back with CInt to 12.
    ''' </summary>
    <Category("基本情報"), Description("当該機器の品目分類名称")>
    Public Property 品目分類名 As Integer
        Get
            Return CInt(_ArticleClassValue)
        End Get
        Set(value As Integer)
            _ArticleClassValue = CStr(value)
        End Set
    End Property
    <Category("管理情報"), Description("この機器を管理している施設のコード")>
    Public Property 施設コード() As Integer
        Get
            Return _FacilityCode
        End Get
        Set(ByVal value As Integer)
            _FacilityCode = value
        End Set
    End Property
    <Category("管理情報"), Description("この機器を管理している施設の名称")>
    Public Property 施設名() As String
        Get
            Return _FacilityName
        End Get
        Set(ByVal value As String)
            _FacilityName = value
        End Set
    End Property
    <Category("管理情報"), Description("この機器を管理している部署のコード")>
    Public Property 管理部署コード() As Int32
        Get
            Return _ManagementPostCodeValue
        End Get
        Set(ByVal value As Int32)
            _ManagementPostCodeValue = value
        End Set
    End Property
    <Category("管理情報"), Description("この機器を管理している部署の名称")>
    Public Property 管理部署名() As String
        Get
            Return _ManagementPostNameValue
        End Get
        Set(ByVal value As String)
            _ManagementPostNameValue = value
        End Set
    End Property
    <Category("管理情報"), Description("この機器の配備されている部署のコード")>
    Public Property 配備部署コード() As Int32
        Get
            Return _DispositionPostCodeValue
        End Get
        Set(ByVal value As Int32)
            _DispositionPostCodeValue = value
        End Set
    End Property
    <Category("管理情報"), Description("この機器の配備されている部署の名称")>
    Public Property 配備部署名() As String
        Get
            Return _DispositionPostNameValue
        End Get
        Set(ByVal value As String)
            _DispositionPostNameValue = value
        End Set
    End Property
    <Category("管理情報"), Description("クラス分類コード")>
    Public Property クラス分類コード() As Integer
        Get
            Return _ClassDivCodeValue
        End Get
        Set(ByVal value As Integer)
            _ClassDivCodeValue = value
        End Set
    End Property
    <Category("管理情報"), Description("クラス分類名称")>
    Public Property クラス分類名() As String
        Get
            Return _ClassDivNameValue
        End Get
        Set(ByVal value As String)
            _ClassDivNameValue = value
        End Set
    End Property
    <Category("管理情報"), Description("特定保守管理区分コード")>
    Public Property 特定保守管理区分コード() As Integer
        Get
            Return _EXMainteDivCodeValue
        End Get
        Set(ByVal value As Integer)
            _EXMainteDivCodeValue = value
        End Set
    End Property
    <Category("管理情報"), Description("特定保守管理区分名称")>
    Public Property 特定保守管理区分名() As String
        Get
            Return _EXMainteDivNameValue
        End Get
        Set(ByVal value As String)
            _EXMainteDivNameValue = value
        End Set
    End Property
    <Category("管理情報"), Description("当該機器が使用する電気容量")>
    Public Property 電気容量() As String
        Get
            Return _CapacitanceValue
        End Get
        Set(ByVal value As String)
            _CapacitanceValue = value
        End Set
    End Property
    ''' <summary>
    ''' Assigning codes stores the caller's array and rebuilds 診療科名 from the 階層61 master, one name
    ''' per code in the same order.
    ''' </summary>
    <Category("診療科コード"), Description("当該機器を使用する診療科のコード")>
    Public Property 診療科コード() As Integer()
        Get
            Return _DepartmentCodeValue
        End Get
        Set(ByVal value As Integer())
            _DepartmentCodeValue = value
            If Not IsNothing(_DepartmentCodeValue) Then
                ' For an empty code array this ReDim yields a zero-length name array and the loop
                ' below does not run. A Nothing code array clears the names instead.
                ReDim _DepartmentNameValue(_DepartmentCodeValue.Length - 1)
                For ii As Integer = 0 To _DepartmentCodeValue.Length - 1
                    Dim departmentName As String = ADO.GetNameByKey(_DepartmentCodeValue(ii), enmマスタ.階層61)
                    _DepartmentNameValue(ii) = departmentName
                Next
            Else
                _DepartmentNameValue = Nothing
            End If
        End Set
    End Property
    ''' <summary>
    ''' Read-only. It is filled only as a side effect of setting 診療科コード, so both arrays always have
    ''' the same length.
    ''' </summary>
    <Category("診療科コード名"), Description("当該機器を使用する診療科の名称")>
    Public ReadOnly Property 診療科名() As String()
        Get
            Return _DepartmentNameValue
        End Get
    End Property
    <Category("購入・償却情報"), Description("購入年月日")>
    Public Property 購入年月日() As String
        Get
            Return _DateOfPurchaseValue
        End Get
        Set(ByVal value As String)
            _DateOfPurchaseValue = value
        End Set
    End Property
    <Category("購入・償却情報"), Description("購入価格")>
    Public Property 購入価格() As Double
        Get
            Return _PurchasePriceValue
        End Get
        Set(ByVal value As Double)
            _PurchasePriceValue = value
        End Set
    End Property
    <Category("購入・償却情報"), Description("定価")>
    Public Property 定価() As Double
        Get
            Return _FixedPriceValue
        End Get
        Set(ByVal value As Double)
            _FixedPriceValue = value
        End Set
    End Property
    <Category("購入・償却情報"), Description("経過年数")>
    Public Property 経過年数() As Integer
        Get
            Return _PassedYearsValue
        End Get
        Set(ByVal value As Integer)
            _PassedYearsValue = value
        End Set
    End Property
    <Category("購入・償却情報"), Description("購入者")>
    Public Property 購入者() As String
        Get
            Return _BuyerValue
        End Get
        Set(ByVal value As String)
            _BuyerValue = value
        End Set
    End Property
    <Category("購入・償却情報"), Description("購入依頼書存在フラグ")>
    Public Property 購入依頼書存在フラグ() As Boolean
        Get
            Return _RequestDocExistFValue
        End Get
        Set(ByVal value As Boolean)
            _RequestDocExistFValue = value
        End Set
    End Property
    <Category("購入・償却情報"), Description("購入依頼年月日")>
    Public Property 購入依頼年月日() As String
        Get
            Return _DateOfRequestValue
        End Get
        Set(ByVal value As String)
            _DateOfRequestValue = value
        End Set
    End Property
    <Category("購入・償却情報"), Description("購入依頼No")>
    Public Property 購入依頼No() As String
        Get
            Return _RequestNoValue
        End Get
        Set(ByVal value As String)
            _RequestNoValue = value
        End Set
    End Property
    <Category("購入・償却情報"), Description("稟議書存在フラグ")>
    Public Property 稟議書存在フラグ() As Boolean
        Get
            Return _ExRequestDocExistFValue
        End Get
        Set(ByVal value As Boolean)
            _ExRequestDocExistFValue = value
        End Set
    End Property
    <Category("購入・償却情報"), Description("稟議書年月日")>
    Public Property 稟議書年月日() As String
        Get
            Return _DateOfExRrequestValue
        End Get
        Set(ByVal value As String)
            _DateOfExRrequestValue = value
        End Set
    End Property
    <Category("購入・償却情報"), Description("稟議書No")>
    Public Property 稟議書No() As String
        Get
            Return _ExRequestNoValue
        End Get
        Set(ByVal value As String)
            _ExRequestNoValue = value
        End Set
    End Property
    <Category("廃棄情報"), Description("廃棄年月日")>
    Public Property 廃棄年月日() As String
        Get
            Return _DateOfAbandonValue
        End Get
        Set(ByVal value As String)
            _DateOfAbandonValue = value
        End Set
    End Property
    <Category("廃棄情報"), Description("廃棄済フラグ")>
    Public Property 廃棄済フラグ() As Boolean
        Get
            Return _AbondonmentFValue
        End Get
        Set(ByVal value As Boolean)
            _AbondonmentFValue = value
        End Set
    End Property
    <Category("廃棄情報"), Description("マニフェスト存在フラグ")>
    Public Property マニフェスト存在フラグ() As Boolean
        Get
            Return _ManifestoExistFValue
        End Get
        Set(ByVal value As Boolean)
            _ManifestoExistFValue = value
        End Set
    End Property
    <Category("廃棄情報"), Description("マニフェストNo")>
    Public Property マニフェストNo() As String
        Get
            Return _ManifestoNoValue
        End Get
        Set(ByVal value As String)
            _ManifestoNoValue = value
        End Set
    End Property
    <Category("保守情報1"), Description("メンテナンス担当者コード")>
    Public Property メンテナンス担当者コード() As Int32
        Get
            Return _MainteUserCodeValue
        End Get
        Set(ByVal value As Int32)
            _MainteUserCodeValue = value
        End Set
    End Property
    <Category("保守情報1"), Description("メンテナンス担当者名")>
    Public Property メンテナンス担当者名() As String
        Get
            Return _MainteUserNameValue
        End Get
        Set(ByVal value As String)
            _MainteUserNameValue = value
        End Set
    End Property
    <Category("保守情報1"), Description("年間保守契約有無")>
    Public Property 年間保守契約有無() As Boolean
        Get
            Return _YearlyMainteValue
        End Get
        Set(ByVal value As Boolean)
            _YearlyMainteValue = value
        End Set
    End Property
    <Category("保守情報1"), Description("年間保守費用")>
    Public Property 年間保守費用() As Double
        Get
            Return _MaintenanceCostValue
        End Get
        Set(ByVal value As Double)
            _MaintenanceCostValue = value
        End Set
    End Property
    <Category("保守情報1"), Description("保守費用累計")>
    Public Property 保守費用累計() As Double
        Get
            Return _AmountOfMaintenanceCostValue
        End Get
        Set(ByVal value As Double)
            _AmountOfMaintenanceCostValue = value
        End Set
    End Property
    ''' <summary>
    ''' In-house check interval in months. A value of 0 keeps slot 0 from raising any month-based
    ''' alert in PeriodicCheckAlerts_Get.
    ''' </summary>
    <Category("定期点検"), Description("nヶ月毎点検")>
    Public Property nヶ月毎点検() As Int64
        Get
            Return _CheckCycleValueB
        End Get
        Set(ByVal value As Int64)
            _CheckCycleValueB = value
        End Set
    End Property
    ''' <summary>
    ''' Base date for computing the next in-house check when no explicit next date is set.
    ''' </summary>
    <Category("定期点検"), Description("前回定期点検実施日")>
    Public Property 前回定期点検実施日() As Date
        Get
            Return _LastCheckValueB
        End Get
        Set(ByVal value As Date)
            _LastCheckValueB = value
        End Set
    End Property
    ''' <summary>
    ''' Override for the next in-house check. Leaving it at the Date default lets
    ''' PeriodicCheckBIntervals_Get compute the date from the interval instead.
    ''' </summary>
    <Category("定期点検"), Description("次回定期点検実施日(院内点検)")>
    Public Property 次回定期点検予定日_院内() As Date
        Get
            Return _DateOfNextCheckB_SelfCheck
        End Get
        Set(ByVal value As Date)
            _DateOfNextCheckB_SelfCheck = value
        End Set
    End Property
    <Category("定期点検"), Description("次回定期点検実施日(院内点検以外)")>
    Public Property 次回定期点検実施日() As Date
        Get
            Return _DateOfNextPeriodicCheckValue
        End Get
        Set(ByVal value As Date)
            _DateOfNextPeriodicCheckValue = value
        End Set
    End Property
    <Category("定期点検"), Description("次回点検アラート")>
    Public Property 次回点検アラート() As Boolean
        Get
            Return _NextCheckAlertValue
        End Get
        Set(ByVal value As Boolean)
            _NextCheckAlertValue = value
        End Set
    End Property
    <Category("定期点検"), Description("現運転時間")>
    Public Property 現運転時間() As Int64
        Get
            Return _OperatingTimeValue
        End Get
        Set(ByVal value As Int64)
            _OperatingTimeValue = value
        End Set
    End Property
    ''' <summary>
    ''' Cycle in operating hours. A value of 0 disables the hour-based alert.
    ''' </summary>
    <Category("定期点検"), Description("一定時間運転毎の定期点検")>
    Public Property n時間運転毎点検() As Int64
        Get
            Return _CheckCycleValueA
        End Get
        Set(ByVal value As Int64)
            _CheckCycleValueA = value
        End Set
    End Property
    <Category("定期点検"), Description("前回点検時運転時間")>
    Public Property 前回点検時運転時間() As Int64
        Get
            Return _LastCheckValueA
        End Get
        Set(value As Long)
            _LastCheckValueA = value
        End Set
    End Property
    <Category("資産情報"), Description("資産区分コード")>
    Public Property 資産区分コード() As Int32
        Get
            Return _PropertyDivisionCodeValue
        End Get
        Set(ByVal value As Int32)
            _PropertyDivisionCodeValue = value
        End Set
    End Property
    <Category("資産情報"), Description("資産区分名称")>
    Public Property 資産区分名称() As String
        Get
            Return _PropertyDivisionValue
        End Get
        Set(ByVal value As String)
            _PropertyDivisionValue = value
        End Set
    End Property
    <Category("資産情報"), Description("耐用年数")>
    Public Property 耐用年数() As Int32
        Get
            Return _LifeValue
        End Get
        Set(ByVal value As Int32)
            _LifeValue = value
        End Set
    End Property
    <Category("資産情報"), Description("レンタル期限")>
    Public Property レンタル期限() As Date
        Get
            Return _RentalLimitDate
        End Get
        Set(ByVal value As Date)
            _RentalLimitDate = value
        End Set
    End Property
    ''' <summary>
    ''' The enum is stored as its integer value, and every assignment also fetches the matching
    ''' display name from Common.GetStatusName.
    ''' </summary>
    <Category("ステータス情報"), Description("ステータス")>
    Friend Property ステータス() As enmステータス
        Get
            Return CType(_StatusValue, enmステータス)
        End Get
        Set(ByVal value As enmステータス)
            _StatusValue = value
            _StatusNameValue = Common.GetStatusName(value)
        End Set
    End Property
    <Category("ステータス情報"), Description("ステータス名")>
    Friend ReadOnly Property ステータス名() As String
        Get
            Return _StatusNameValue
        End Get
    End Property
    <Category("ステータス情報"), Description("ステータス開始日")>
    Public Property ステータス開始日() As Date
        Get
            Return _DateOfStatusStartValue
        End Get
        Set(ByVal value As Date)
            _DateOfStatusStartValue = value
        End Set
    End Property
    <Category("ステータス情報"), Description("メーカ修理中フラグ")>
    Public Property メーカ修理中フラグ() As Boolean
        Get
            Return _MakerMaintenanceF
        End Get
        Set(ByVal value As Boolean)
            _MakerMaintenanceF = value
        End Set
    End Property
    <Category("登録情報"), Description("登録年月日")>
    Public Property 登録年月日() As Date
        Get
            Return _DateOfRegistrationValue
        End Get
        Set(ByVal value As Date)
            _DateOfRegistrationValue = value
        End Set
    End Property
    <Category("登録情報"), Description("備考")>
    Public Property 備考() As String
        Get
            Return _MemoValue
        End Get
        Set(ByVal value As String)
            _MemoValue = value
        End Set
    End Property
    <Category("登録情報"), Description("登録者ユーザコード")>
    Public Property 登録者ユーザコード() As Int32
        Get
            Return _UserCodeValue
        End Get
        Set(ByVal value As Int32)
            _UserCodeValue = value
        End Set
    End Property
    <Category("登録情報"), Description("登録ユーザ名")>
    Public Property 登録ユーザ名() As String
        Get
            Return _UserNameValue
        End Get
        Set(ByVal value As String)
            _UserNameValue = value
        End Set
    End Property
    <Category("登録情報"), Description("登録ログイン名")>
    Public Property 登録ログイン名() As String
        Get
            Return _LoginNameValue
        End Get
        Set(ByVal value As String)
            _LoginNameValue = value
        End Set
    End Property
    ''' <summary>
    ''' Filled by PeriodicCheckBIntervals_Get, where slot 0 is always ID 1, the in-house check.
    ''' </summary>
    <Category("定期点検"), Description("nヶ月毎点検")>
    Public Property 定期点検区分ID() As Integer()
        Get
            Return _MemoID
        End Get
        Set(ByVal value As Integer())
            _MemoID = value
        End Set
    End Property
    <Category("定期点検"), Description("nヶ月毎点検")>
    Public Property 定期点検区分名称() As String()
        Get
            Return _MemoDivision
        End Get
        Set(ByVal value As String())
            _MemoDivision = value
        End Set
    End Property
    <Category("定期点検"), Description("nヶ月毎点検")>
    Public Property nヶ月毎点検間隔() As Integer()
        Get
            Return _CheckIntervalB
        End Get
        Set(ByVal value As Integer())
            _CheckIntervalB = value
        End Set
    End Property
    <Category("定期点検"), Description("nヶ月毎点検")>
    Public Property nヶ月毎点検前回実施日() As Date()
        Get
            Return _DateOfLastCheckedB
        End Get
        Set(ByVal value As Date())
            _DateOfLastCheckedB = value
        End Set
    End Property
    <Category("定期点検"), Description("nヶ月毎点検")>
    Public Property nヶ月毎点検次回予定日() As Date()
        Get
            Return _DateOfNextCheckB
        End Get
        Set(ByVal value As Date())
            _DateOfNextCheckB = value
        End Set
    End Property
    ''' <summary>
    ''' Filled per slot by PeriodicCheckAlerts_Get from the month-based check dates.
    ''' </summary>
    <Category("定期点検"), Description("nヶ月毎点検")>
    Friend Property nヶ月毎点検アラート() As enm点検アラート()
        Get
            Return _AlertB
        End Get
        Set(ByVal value As enm点検アラート())
            _AlertB = value
        End Set
    End Property
    <Category("定期点検"), Description("一定時間運転毎の定期点検")>
    Friend Property n時間運転毎点検アラート() As enm点検アラート
        Get
            Return _AlertA
        End Get
        Set(ByVal value As enm点検アラート)
            _AlertA = value
        End Set
    End Property
    ''' <summary>
    ''' Overall alert: overdue if any check is overdue, otherwise the most urgent month-based alert.
    ''' </summary>
    <Category("定期点検"), Description("警告状態")>
    Friend Property 定期点検アラート() As enm点検アラート
        Get
            Return _PeriodicCheckAlert
        End Get
        Set(ByVal value As enm点検アラート)
            _PeriodicCheckAlert = value
        End Set
    End Property
    ''' <summary>
    ''' Built from empty on each PeriodicCheckAlerts_Get call. It holds one line, ending in vbCrLf,
    ''' per check that is due, overdue or near.
    ''' </summary>
    <Category("定期点検"), Description("警告状態")>
    Public ReadOnly Property 定期点検警告メッセージ() As String
        Get
            Return _PeriodicCheckAlertMessage
        End Get
    End Property
    <Category("その他"), Description("感染症フラグ")>
    Public Property 感染症フラグ() As Boolean
        Get
            Return _BiohazardFlag
        End Get
        Set(ByVal value As Boolean)
            _BiohazardFlag = value
        End Set
    End Property
    <Category("その他"), Description("ユーザ任意追加項目")>
    Friend Property 汎用項目() As typAddtionalInfo
        Get
            Return _AdditionalInfo
        End Get
        Set(ByVal value As typAddtionalInfo)
            _AdditionalInfo = value
        End Set
    End Property
#End Region
    '新規登録およびクリア時
    Public Sub Init()
        ' Goes through the property, so the setter runs with False and only stores the flag, with
        ' no number lookup.
        IsAddNew = False
        _KanriNoValue = ""
        _EquipPictPathValue = ""
        _EquipName = ""                   '機器名称
        ' The maker, supplier, facility, class, special-maintenance and maintenance-user codes are
        ' set to -99 here, not to the initial values in their declarations.
        _MakerCodeValue = -99L               'メーカーコード
        _MakerNameValue = ""              'メーカー名
        _SupplyerCodeValue = -99           '仕入先コード
        _SupplyerNameValue = ""           '仕入先名
        _CategoryCodeValue = ""           'カテゴリコード
        _CategoryNameValue = ""           'カテゴリ名
        _CategoryCodeSub1Value = ""      'サブカテゴリコード
        _CategoryNameSub1Value = ""      'サブカテゴリ名
        _CategoryCodeSub2Value = ""      'サブカテゴリコード
        _CategoryNameSub2Value = ""      'サブカテゴリ名
        _ModelCodeValue = 0L               '型式コード
        _ModelNameValue = ""              '型式名称
        _CheckAfterReturnValue = False
        _SeqValue = 0                    '型式内連番
        _LotNoValue = ""                  '製造No
        _ParentCodeValue = ""             '親管理No
        _HPBihinNo = ""                   '院内備品番号
        _SPDHinCode = ""                  'SPD商品コード
        _JANCodeValue = ""                'JANコード
        _ApprovalNoValue = ""             '認証番号
        _FacilityCode = -99                '施設コード
        _FacilityName = ""               '施設名
        ' The management and deployment posts both default to the same POSTInfo code. Their names
        ' are each looked up from the 階層103 master.
        _ManagementPostCodeValue = POSTInfo.DefaultManagementPostCode    '管理部署コード
        _ManagementPostNameValue = ADO.GetNameByKey(POSTInfo.DefaultManagementPostCode, enmマスタ.階層103)   '管理部署名称
        _DispositionPostCodeValue = POSTInfo.DefaultManagementPostCode   '配備部署コード
        _DispositionPostNameValue = ADO.GetNameByKey(POSTInfo.DefaultManagementPostCode, enmマスタ.階層103)    '配備部署名称
        _ClassDivCodeValue = -99           'クラス分類コード
        _ClassDivNameValue = ""           'クラス分類名称
        _EXMainteDivCodeValue = -99      '特定保守管理区分コード
        _EXMainteDivNameValue = ""        '特定保守管理区分名称
        _CapacitanceValue = ""            '電気容量 
        _ArticleCodeValue = 0
        _ArticleClassValue = ""
        ' The purchase, request and approval dates default to today's date, written as
        ' "yyyy/MM/dd" text.
        _DateOfPurchaseValue = Format(Today, "yyyy/MM/dd")         '購入年月日
        _PurchasePriceValue = 0           '購入価格
        _FixedPriceValue = 0              '定価
        _PassedYearsValue = 0           '経過年数
        _BuyerValue = ""                 '購入者
        _RequestDocExistFValue = False
        _DateOfRequestValue = Format(Today, "yyyy/MM/dd") '購入依頼年月日
        _RequestNoValue = ""              '購入依頼No
        _ExRequestDocExistFValue = False '稟議書存在フラグ
        _DateOfExRrequestValue = Format(Today, "yyyy/MM/dd")       '稟議書日付
        _ExRequestNoValue = ""         '稟議書No.
        _DateOfAbandonValue = ""          '廃棄年月日
        _AbondonmentFValue = False               '廃棄済フラグ
        _ManifestoExistFValue = False            'マニフェスト存在フラグ
        _ManifestoNoValue = ""            'マニフェストNo
        _MainteUserCodeValue = -99
        _MainteUserNameValue = ""
        _YearlyMainteValue = False     '年間保守契約有無
        _MaintenanceCostValue = 0        '年間保守費用
        _AmountOfMaintenanceCostValue = 0 '保守費用累計
        _CheckCycleValueB = 0              'n月毎点検
        _DateOfNextPeriodicCheckValue = DateTime.MinValue '次回定期点検実施日
        _NextCheckAlertValue = False    '次回点検アラート
        _OperatingTimeValue = 0            '現運転時間
        _CheckCycleValueA = 0              'n時間運転毎点検
        _LastCheckValueA = 0
        ' The check arrays are cleared to Nothing, so PeriodicCheckBIntervals_Get has to run again
        ' before PeriodicCheckAlerts_Get can walk them.
        _MemoID = Nothing    '月間保守内容番号
        _MemoDivision = Nothing '点検間隔：月間保守内容
        _DateOfLastCheckedB = Nothing  '前回定期点検実施日
        _DateOfNextCheckB = Nothing '次回定期点検実施日
        _AlertB = Nothing '点検アラート
        _AlertA = enm点検アラート.なし
        _PeriodicCheckAlert = enm点検アラート.なし
        _PropertyDivisionCodeValue = 0   '資産区分コード
        _PropertyDivisionValue = ""    '資産区分名称
        _LifeValue = 0           '耐用年数
        _RentalLimitDate = DateTime.MinValue
        ' The status code is written directly, so the stored status name is not refreshed here.
        _StatusValue = 0           'ステータス
        _DateOfStatusStartValue = DateTime.MinValue 'ステータス開始年月日
        ' The registration date is kept as a real Date set to today, unlike the purchase dates,
        ' which are text.
        _DateOfRegistrationValue = Today '機器登録年月日
        _MakerMaintenanceF = False  'メーカー点検中フラグ
        _MemoValue = ""              '備考
        _UserCodeValue = 0           '登録ユーザコード
        _UserNameValue = ""           '登録者
        _LoginNameValue = ""           '登録者
        _BiohazardFlag = False
        ' Clears the ten user-defined extra items.
        _AdditionalInfo.AdditionalInfoValue1 = ""
        _AdditionalInfo.AdditionalInfoValue2 = ""
        _AdditionalInfo.AdditionalInfoValue3 = ""
        _AdditionalInfo.AdditionalInfoValue4 = ""
        _AdditionalInfo.AdditionalInfoValue5 = ""
        _AdditionalInfo.AdditionalInfoValue6 = ""
        _AdditionalInfo.AdditionalInfoValue7 = ""
        _AdditionalInfo.AdditionalInfoValue8 = ""
        _AdditionalInfo.AdditionalInfoValue9 = ""
        _AdditionalInfo.AdditionalInfoValue10 = ""
    End Sub
    ''' <summary>
    ''' Rebuilds the month-based check arrays. Slot 0 is the in-house check built from this object's
    ''' own fields, and slots 1 onward come from the interval master rows for this management
    ''' number. _AlertB is sized to match but left for PeriodicCheckAlerts_Get to fill.
    ''' </summary>
    Public Sub PeriodicCheckBIntervals_Get()
        ' ReDim without Preserve throws away earlier contents, so every call starts over with
        ' exactly one slot per array.
        ReDim _MemoID(0)
        ReDim _MemoDivision(0)
        ReDim _CheckIntervalB(0)
        ReDim _DateOfLastCheckedB(0)
        ReDim _DateOfNextCheckB(0)
        ReDim _AlertB(0)
        '定期点検：院内点検
        _MemoID(0) = 1
        ' The in-house check's display name is looked up under ID 1 in the 階層26 master.
        _MemoDivision(0) = ADO.GetNameByKey(_MemoID(0), enmマスタ.階層26)
        ' Narrows the Int64 month cycle to an Integer for the interval array.
        _CheckIntervalB(0) = CInt(_CheckCycleValueB)
        _DateOfLastCheckedB(0) = _LastCheckValueB

        ' Comparing a Date with Nothing tests for the Date default. Precedence runs explicit
        ' override first, then last check plus cycle months, then purchase date plus cycle months.
        ' For example, a 6-month cycle with a last check on some day gives the same day six months
        ' later.
        If _DateOfNextCheckB_SelfCheck = Nothing Then
            If _DateOfLastCheckedB(0) = Nothing Then
                ' Needs the purchase date text to parse as a date, because it is converted here.
                _DateOfNextCheckB(0) = DateAdd(DateInterval.Month, _CheckCycleValueB, CType(_DateOfPurchaseValue, Date))
            Else
                _DateOfNextCheckB(0) = DateAdd(DateInterval.Month, _CheckCycleValueB, _DateOfLastCheckedB(0))
            End If
        Else
            _DateOfNextCheckB(0) = _DateOfNextCheckB_SelfCheck
        End If
        'リスト取得
        Dim ds As New DataSet
        Dim ret As Integer
        ' Asks for this machine's month-based intervals by passing the management number and the
        ' n月毎点検 mode.
        Dim intervalParams As New PeriodicCheckIntervalMasterInfo
        intervalParams.Code = _KanriNoValue
        intervalParams.Mode = enmPeriodicCheckIntervalMaster.n月毎点検
        ret = ADO.GetDatasetFromSPWithParams(ds, enmStoredProcWithParams.定期点検間隔マスタ取得1, intervalParams)
        ' Only the first returned table is read. With no rows the arrays keep just the in-house
        ' slot.
        If ds.Tables(0).Rows.Count > 0 Then
            For ii As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' Each row grows every array by one while keeping earlier slots, and row ii lands
                ' in slot ii+1 because slot 0 is taken. For example, two rows give arrays of
                ' length 3.
                ReDim Preserve _MemoID(ii + 1)
                ReDim Preserve _MemoDivision(ii + 1)
                ReDim Preserve _CheckIntervalB(ii + 1)
                ReDim Preserve _DateOfLastCheckedB(ii + 1)
                ReDim Preserve _DateOfNextCheckB(ii + 1)
                ReDim Preserve _AlertB(ii + 1)
                _MemoID(ii + 1) = CInt(ds.Tables(0).Rows(ii).Item("MemoID"))
                _MemoDivision(ii + 1) = ADO.GetNameByKey(ds.Tables(0).Rows(ii).Item("MemoID"), enmマスタ.階層26)
                _CheckIntervalB(ii + 1) = CInt(ds.Tables(0).Rows(ii).Item("PeriodicCheckInterval"))
                ' A NULL last-check date becomes Date.MinValue, the same value as the Date
                ' default.
                If Not IsDBNull(ds.Tables(0).Rows(ii).Item("DateOfLastChecked")) Then
                    _DateOfLastCheckedB(ii + 1) = CDate(ds.Tables(0).Rows(ii).Item("DateOfLastChecked"))
                Else
                    _DateOfLastCheckedB(ii + 1) = Date.MinValue
                End If
                If Not IsDBNull(ds.Tables(0).Rows(ii).Item("DateOfNextCheck")) Then
                    _DateOfNextCheckB(ii + 1) = CDate(ds.Tables(0).Rows(ii).Item("DateOfNextCheck"))
                Else
                    ' A NULL next date is computed from the purchase date plus that row's interval
                    ' in months, not from the row's last-check date.
                    _DateOfNextCheckB(ii + 1) = DateAdd(DateInterval.Month, CDbl(ds.Tables(0).Rows(ii).Item("PeriodicCheckInterval")), CDate(_DateOfPurchaseValue))
                End If
            Next
        End If
        ' The DataSet is released once its values have been copied into the arrays.
        If Not IsNothing(ds) Then
            ds.Dispose()
            ds = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Must run after PeriodicCheckBIntervals_Get, because it indexes _CheckIntervalB,
    ''' _DateOfNextCheckB, _MemoDivision and _AlertB by the positions of _MemoID. It sets the hour
    ''' alert, each month-based alert, the overall alert and a message rebuilt from empty.
    ''' </summary>
    Public Sub PeriodicCheckAlerts_Get()
        Dim TargetAlert As enm点検アラート

        _PeriodicCheckAlertMessage = ""
        ' Uses And, not AndAlso, so every operand is evaluated. For example, last check at 1000
        ' hours with a 500-hour cycle is overdue at 1600 but not at exactly 1500. Status 廃棄 or
        ' 棚卸不明 suppresses the alert.
        If (_CheckCycleValueA > 0) And ((_LastCheckValueA + _CheckCycleValueA) < _OperatingTimeValue) And Not (_StatusValue = enmステータス.廃棄) And Not (_StatusValue = enmステータス.棚卸不明) Then
            _AlertA = enm点検アラート.期限超過
            _PeriodicCheckAlertMessage &= "「一定運転時間毎点検」の時期を超過しています。"
            _PeriodicCheckAlertMessage &= vbCrLf
        Else
            _AlertA = enm点検アラート.なし
        End If
        ' Each slot gets exactly one alert, and only due, overdue or near slots add a line to the
        ' message.
        For ii As Integer = 0 To _MemoID.Length - 1
            If (_CheckIntervalB(ii) > 0) And Not (_StatusValue = enmステータス.廃棄) And Not (_StatusValue = enmステータス.棚卸不明) Then
                ' Only the date parts are compared, so the time of day on the next check date is
                ' ignored.
                If (_DateOfNextCheckB(ii).Date = Today.Date) Then
                    _AlertB(ii) = enm点検アラート.本日
                    _PeriodicCheckAlertMessage &= "「" & _MemoDivision(ii) & "」の時期が到来しました。"
                    _PeriodicCheckAlertMessage &= vbCrLf
                ElseIf _DateOfNextCheckB(ii).Date < Today.Date Then
                    _AlertB(ii) = enm点検アラート.期限超過
                    _PeriodicCheckAlertMessage &= "「" & _MemoDivision(ii) & "」の時期を超過しています。"
                    _PeriodicCheckAlertMessage &= vbCrLf
                ElseIf DateAdd(DateInterval.Month, CDbl(ALERTInfo.BeforeLimit) * -1, _DateOfNextCheckB(ii)).Date > Today.Date Then
                    _AlertB(ii) = enm点検アラート.なし
                Else
                    _AlertB(ii) = enm点検アラート.期限間近
                    _PeriodicCheckAlertMessage &= "「" & _MemoDivision(ii) & "」の時期が近づいています。"
                    _PeriodicCheckAlertMessage &= vbCrLf
                End If
            Else
                ' A zero interval, or status 廃棄 or 棚卸不明, gives no alert for this slot.
                _AlertB(ii) = enm点検アラート.なし
            End If
        Next
        ' Picks the most urgent month-based alert, ranked 期限超過 above 本日 above 期限間近 above なし. The
        ' first overdue ends the scan, so {期限間近, 本日, なし} gives 本日.
        TargetAlert = enm点検アラート.なし
        For ii As Integer = 0 To _AlertB.Length - 1
            If _AlertB(ii) = enm点検アラート.期限超過 Then
                TargetAlert = _AlertB(ii)
                Exit For
            ElseIf _AlertB(ii) = enm点検アラート.本日 Then
                TargetAlert = enm点検アラート.本日
            ElseIf (_AlertB(ii) = enm点検アラート.期限間近) And (TargetAlert <> enm点検アラート.本日) Then
                TargetAlert = enm点検アラート.期限間近
            End If
        Next
        ' The hour-based alert can only be 期限超過 or なし, so it matters here only when it is overdue,
        ' which then wins over any month-based result.
        If (_AlertA = enm点検アラート.期限超過) Or (TargetAlert = enm点検アラート.期限超過) Then
            _PeriodicCheckAlert = enm点検アラート.期限超過
        Else
            _PeriodicCheckAlert = TargetAlert
        End If
    End Sub
End Class
