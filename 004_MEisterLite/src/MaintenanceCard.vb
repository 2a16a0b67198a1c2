''' <summary>
''' Holds one maintenance record for a piece of equipment as a set of settable properties, each
''' backed by its own private field, plus three public flags that describe how the record is being
''' handled. The management-number setter reloads the linked machine details through
''' ADO.GetData2Class into a fresh MEMachine, which is exposed read-only as 機器情報. No other property
''' derives, validates or cross-checks another, so codes and names, totals and differences must be
''' filled in consistently by the caller. Until assigned, numbers read as zero, Booleans as False,
''' Date properties as Date.MinValue and strings as Nothing.
''' </summary>
Public Class MaintenanceCard
#Region "初期処理"
  ''' <summary>
  ''' Defaults to False, so a card counts as an edit of an existing record unless the caller sets
  ''' this flag.
  ''' </summary>
  Public AddNew As Boolean = False     '追加か、修正かのフラグ
  ''' <summary>
  ''' Defaults to False; nothing in this class sets it, so it reflects only what the caller assigns.
  ''' </summary>
  Public IsRepair As Boolean = False     '修理状態かどうか（前回保守中だったか）
  ''' <summary>
  ''' A public field rather than a property, defaulting to False. It is independent of the
  ''' inspection-date properties below and does not change when they do.
  ''' </summary>
  Public 購入後点検未実施フラグ As Boolean = False        '購入後点検を行なったか否か
#End Region

#Region "プロパティ定義"
  Private [_MaintenanceIDValue] As Long
  ''' <summary>
  ''' Long record key; unlike 管理No, setting it loads nothing.
  ''' </summary>
  Public Property 保守履歴ID() As Long
    Get
      Return Me.[_MaintenanceIDValue]
    End Get
    Set(ByVal value As Long)
      Me.[_MaintenanceIDValue] = value
    End Set
  End Property

  Private [_EquipCodeValue] As String             '管理No
  ''' <summary>
  ''' Each assignment replaces 機器情報 with a new MEMachine and calls ADO.GetData2Class again with the
  ''' given value. Assigning the same number twice still repeats the fill and discards the earlier
  ''' machine object.
  ''' </summary>
  Public Property 管理No() As String
    Get
      Return Me.[_EquipCodeValue]
    End Get
    Set(ByVal value As String)
      Me.[_EquipCodeValue] = value
      ' A new instance is created before the fill, so a caller still holding the earlier 機器情報
      ' object keeps the old details rather than seeing them change.
      _EquipInfo = New MEMachine
      ' The raw assigned value is passed as the key, including Nothing or an empty string if that
      ' is what was set. The third argument names MEMachine as the kind of object being filled.
      ADO.GetData2Class(value, _EquipInfo, クラス名.MEMachine)
    End Set
  End Property

  Private [_EquipCodeParentValue] As String       '管理No 親
  ''' <summary>
  ''' The parent management number is only stored; unlike 管理No, it does not refresh 機器情報.
  ''' </summary>
  Public Property 管理No親() As String
    Get
      Return Me.[_EquipCodeParentValue]
    End Get
    Set(ByVal value As String)
      Me.[_EquipCodeParentValue] = value
    End Set
  End Property

  Private [_SPDCodeValue] As String               'SPD商品コード
  ''' <summary>
  ''' The SPD code and the in-house equipment number that follows are plain strings with no format
  ''' check.
  ''' </summary>
  Public Property SPD商品コード() As String
    Get
      Return Me.[_SPDCodeValue]
    End Get
    Set(ByVal value As String)
      Me.[_SPDCodeValue] = value
    End Set
  End Property

  Private [_BihinCodeValue] As String             '院内備品番号
  Public Property 院内備品No() As String
    Get
      Return Me.[_BihinCodeValue]
    End Get
    Set(ByVal value As String)
      Me.[_BihinCodeValue] = value
    End Set
  End Property

  Private [_MakerCodeValue] As Integer         'メーカーコード
  ''' <summary>
  ''' The maker code, name and kana name are independent values. Setting the code does not fill the
  ''' names, so all three must be assigned together to stay consistent.
  ''' </summary>
  Public Property メーカコード() As Integer
    Get
      Return Me.[_MakerCodeValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_MakerCodeValue] = value
    End Set
  End Property

  Private [_MakerNameValue] As String             'メーカー名
  Public Property メーカ名() As String
    Get
      Return Me.[_MakerNameValue]
    End Get
    Set(ByVal value As String)
      Me.[_MakerNameValue] = value
    End Set
  End Property
  Private [_MakerKanaValue] As String             'メーカーカナ名
  Public Property カナメーカ名() As String
    Get
      Return Me.[_MakerKanaValue]
    End Get
    Set(ByVal value As String)
      Me.[_MakerKanaValue] = value
    End Set
  End Property

  Private [_PurchaceCodeValue] As Integer         '仕入先コード
  ''' <summary>
  ''' The supplier code, name and kana name follow the same pattern as the maker fields: separate
  ''' values that the caller keeps in step.
  ''' </summary>
  Public Property 仕入先コード() As Integer
    Get
      Return [_PurchaceCodeValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_PurchaceCodeValue] = value
    End Set
  End Property

  Private [_PurchaceNameValue] As String          '仕入先名
  Public Property 仕入先名() As String
    Get
      Return Me.[_PurchaceNameValue]
    End Get
    Set(ByVal value As String)
      Me.[_PurchaceNameValue] = value
    End Set
  End Property
  Private [_PurchaceKanaValue] As String          '仕入先カナ名
  Public Property 仕入先カナ名() As String
    Get
      Return Me.[_PurchaceKanaValue]
    End Get
    Set(ByVal value As String)
      Me.[_PurchaceKanaValue] = value
    End Set
  End Property

  Private [_EquipNameValue] As String             '機器名
  ''' <summary>
  ''' The machine name is stored separately from 機器情報 and is not copied from it when 管理No is set.
  ''' </summary>
  Public Property 機器名称() As String
    Get
      Return Me.[_EquipNameValue]
    End Get
    Set(ByVal value As String)
      Me.[_EquipNameValue] = value
    End Set
  End Property

  Private [_CategoryCodeValue] As String          'カテゴリコード
  ''' <summary>
  ''' The category code is a String, unlike the Integer codes for maker, supplier and departments,
  ''' and カテゴリ名 is not looked up from it.
  ''' </summary>
  Public Property カテゴリコード() As String
    Get
      Return Me.[_CategoryCodeValue]
    End Get
    Set(ByVal value As String)
      Me.[_CategoryCodeValue] = value
    End Set
  End Property
  Private [_CategoryValue] As String              'カテゴリ名
  Public Property カテゴリ名() As String
    Get
      Return Me.[_CategoryValue]
    End Get
    Set(ByVal value As String)
      Me.[_CategoryValue] = value
    End Set
  End Property

  Private [_ModelCodeValue] As String             'モデルコード
  ''' <summary>
  ''' The model code and the model text are kept as two independent strings.
  ''' </summary>
  Public Property 型式コード() As String
    Get
      Return Me.[_ModelCodeValue]
    End Get
    Set(ByVal value As String)
      Me.[_ModelCodeValue] = value
    End Set
  End Property
  Private [_ModelValue] As String
  Public Property 型式() As String
    Get
      Return Me.[_ModelValue]
    End Get
    Set(ByVal value As String)
      Me.[_ModelValue] = value
    End Set
  End Property

  Private [_CategorySeqNoValue] As Integer        'モデル内連番
  ''' <summary>
  ''' Integer sequence number within the model; it stays 0 until assigned and is not generated here.
  ''' </summary>
  Public Property 型式内連番() As Integer
    Get
      Return Me.[_CategorySeqNoValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_CategorySeqNoValue] = value
    End Set
  End Property

  Private [_LotNoValue] As String                'ロットNo
  Public Property 製造No() As String
    Get
      Return Me.[_LotNoValue]
    End Get
    Set(ByVal value As String)
      Me.[_LotNoValue] = value
    End Set
  End Property
  Private [_PurchacedPriceValue] As Double          '購入価格（税抜き）
  ''' <summary>
  ''' The purchase price and list price are Doubles, while the maintenance amounts further down are
  ''' Longs, so fractional amounts survive here but cannot be stored there.
  ''' </summary>
  Public Property 購入価格() As Double
    Get
      Return Me.[_PurchacedPriceValue]
    End Get
    Set(ByVal value As Double)
      Me.[_PurchacedPriceValue] = value
    End Set
  End Property
  Private [_FixedPriceValue] As Double           '定価
  Public Property 定価() As Double
    Get
      Return Me.[_FixedPriceValue]
    End Get
    Set(ByVal value As Double)
      Me.[_FixedPriceValue] = value
    End Set
  End Property
  Private [_PurchacedDateValue] As Date            '購入年月日
  Public Property 購入年月日() As Date
    Get
      Return Me.[_PurchacedDateValue]
    End Get
    Set(ByVal value As Date)
      Me.[_PurchacedDateValue] = value
    End Set
  End Property
  Private [_AbondonDateValue] As Date             '廃棄年月日
  ''' <summary>
  ''' An unset disposal date reads as Date.MinValue, which callers can compare against to tell
  ''' whether a disposal date has been recorded.
  ''' </summary>
  Public Property 廃棄年月日() As Date
    Get
      Return Me.[_AbondonDateValue]
    End Get
    Set(ByVal value As Date)
      Me.[_AbondonDateValue] = value
    End Set
  End Property

  Private [_ManagementPostCodeValue] As Integer      '管理部署コード
  ''' <summary>
  ''' The managing, deployed and current departments each carry a code and name pair, and changing a
  ''' code leaves its name untouched.
  ''' </summary>
  Public Property 管理部署コード() As Integer
    Get
      Return Me.[_ManagementPostCodeValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_ManagementPostCodeValue] = value
    End Set
  End Property
  Private [_ManagementPostNameValue] As String      '管理部署名
  Public Property 管理部署名() As String
    Get
      Return Me.[_ManagementPostNameValue]
    End Get
    Set(ByVal value As String)
      Me.[_ManagementPostNameValue] = value
    End Set
  End Property

  Private [_DispositionPostCodeValue] As Integer      '配備部署コード
  Public Property 配備部署コード() As Integer
    Get
      Return Me.[_DispositionPostCodeValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_DispositionPostCodeValue] = value
    End Set
  End Property
  Private [_DispositionPostNameValue] As String      '配備部署名
  Public Property 配備部署名() As String
    Get
      Return Me.[_DispositionPostNameValue]
    End Get
    Set(ByVal value As String)
      Me.[_DispositionPostNameValue] = value
    End Set
  End Property

  Private [_CurrentPostCodeValue] As Integer     '現在部署コード
  Public Property 現在部署コード() As Integer
    Get
      Return Me.[_CurrentPostCodeValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_CurrentPostCodeValue] = value
    End Set
  End Property
  Private [_CurrentPostNameValue] As String     '現在部署名
  Public Property 現在部署名() As String
    Get
      Return Me.[_CurrentPostNameValue]
    End Get
    Set(ByVal value As String)
      Me.[_CurrentPostNameValue] = value
    End Set
  End Property

  Private [_EquipPictValue] As String            '機器画像パス
  ''' <summary>
  ''' Only the path text is kept; nothing here checks that a file exists at it.
  ''' </summary>
  Public Property 機器画像パス() As String
    Get
      Return Me.[_EquipPictValue]
    End Get
    Set(ByVal value As String)
      Me.[_EquipPictValue] = value
    End Set
  End Property
  Private [_YearyMainteContractValue] As Boolean       '年間保守契約有無
  ''' <summary>
  ''' The contract flag and the yearly cost are independent, so a cost can be held while the flag is
  ''' False.
  ''' </summary>
  Public Property 年間保守契約有無() As Boolean
    Get
      Return Me.[_YearyMainteContractValue]
    End Get
    Set(ByVal value As Boolean)
      Me.[_YearyMainteContractValue] = value
    End Set
  End Property
  Private [_YearyMaingeCostValue] As Long     '年間保守費用
  Public Property 年間保守費用() As Long
    Get
      Return Me.[_YearyMaingeCostValue]
    End Get
    Set(ByVal value As Long)
      Me.[_YearyMaingeCostValue] = value
    End Set
  End Property

  Private [_MainteClassifyCodeValue] As Integer     '対応区分コード
  ''' <summary>
  ''' The response classification code and its name are set separately, with no lookup between them.
  ''' </summary>
  Public Property 対応区分コード() As Integer
    Get
      Return Me.[_MainteClassifyCodeValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_MainteClassifyCodeValue] = value
    End Set
  End Property

  Private [_MainteClassifyValue] As String
  Public Property 対応区分() As String
    Get
      Return Me.[_MainteClassifyValue]
    End Get
    Set(ByVal value As String)
      Me.[_MainteClassifyValue] = value
    End Set
  End Property
  Private _MainteModeValue As GlobalDefinitions.Definitions.enm保守モード
  ''' <summary>
  ''' Friend, so only this assembly can read or set the maintenance mode, which uses the enm保守モード
  ''' enum.
  ''' </summary>
  Friend Property 保守モード() As GlobalDefinitions.Definitions.enm保守モード
    Get
      Return Me.[_MainteModeValue]
    End Get
    Set(ByVal value As GlobalDefinitions.Definitions.enm保守モード)
      Me.[_MainteModeValue] = value
    End Set
  End Property
  Private [_MakerRepairValue] As Boolean      'メーカー修理フラグ
  ''' <summary>
  ''' A plain flag with no link to the maker estimate or billed amount below.
  ''' </summary>
  Public Property メーカー修理フラグ() As Boolean
    Get
      Return Me.[_MakerRepairValue]
    End Get
    Set(ByVal value As Boolean)
      Me.[_MakerRepairValue] = value
    End Set
  End Property

  Private [_CausesSourceCodeValue] As Integer       '発生原因コード
  ''' <summary>
  ''' The cause code and cause name are set separately, like the other code and name pairs.
  ''' </summary>
  Public Property 発生原因コード() As Integer
    Get
      Return Me.[_CausesSourceCodeValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_CausesSourceCodeValue] = value
    End Set
  End Property

  Private [_CausesSourceValue] As String
  Public Property 発生原因() As String
    Get
      Return Me.[_CausesSourceValue]
    End Get
    Set(ByVal value As String)
      Me.[_CausesSourceValue] = value
    End Set
  End Property

  Private [_ResultCodeValue] As Integer        '対応結果コード
  ''' <summary>
  ''' The result code and result text are set separately; neither one updates 修理完了フラグ.
  ''' </summary>
  Public Property 対応結果コード() As Integer
    Get
      Return Me.[_ResultCodeValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_ResultCodeValue] = value
    End Set
  End Property
  Private [_ResultValue] As String
  Public Property 対応結果() As String
    Get
      Return Me.[_ResultValue]
    End Get
    Set(ByVal value As String)
      Me.[_ResultValue] = value
    End Set
  End Property

  Private [_FinishRepairValue] As Boolean
  ''' <summary>
  ''' Nothing here ties this flag to 保守終了日 or 対応結果, so the caller must set it.
  ''' </summary>
  Public Property 修理完了フラグ() As Boolean
    Get
      Return Me.[_FinishRepairValue]
    End Get
    Set(ByVal value As Boolean)
      Me.[_FinishRepairValue] = value
    End Set
  End Property

  Private [_DateOfRepairStartValue] As String        '保守開始日
  ''' <summary>
  ''' The start and end dates are strings rather than Dates. They may be empty or in any format, are
  ''' not compared with each other, and 保守日数 is not derived from them.
  ''' </summary>
  Public Property 保守開始日() As String
    Get
      Return Me.[_DateOfRepairStartValue]
    End Get
    Set(ByVal value As String)
      Me.[_DateOfRepairStartValue] = value
    End Set
  End Property
  Private [_DateOfRepairEndValue] As String        '保守終了日
  Public Property 保守終了日() As String
    Get
      Return Me.[_DateOfRepairEndValue]
    End Get
    Set(ByVal value As String)
      Me.[_DateOfRepairEndValue] = value
    End Set
  End Property
  Private [_NeededDaysValue] As Integer          '保守に要した日数
  ''' <summary>
  ''' Days are an Integer and hours a Double, so part hours can be recorded for a single job.
  ''' </summary>
  Public Property 保守日数() As Integer
    Get
      Return Me.[_NeededDaysValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_NeededDaysValue] = value
    End Set
  End Property
  Private [_NeededHoursValue] As Double            '保守に要した時間
  Public Property 保守時間() As Double
    Get
      Return Me.[_NeededHoursValue]
    End Get
    Set(ByVal value As Double)
      Me.[_NeededHoursValue] = value
    End Set
  End Property
  Private [_AmountDaysValue] As Integer            '一年間の累計保守日数
  ''' <summary>
  ''' The yearly running totals are stored, not summed here. 累計保守時間 is an Integer while 保守時間 is a
  ''' Double, so a total built from the Double hours must become a whole number to fit.
  ''' </summary>
  Public Property 累計保守日数() As Integer
    Get
      Return Me.[_AmountDaysValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_AmountDaysValue] = value
    End Set
  End Property
  Private [_AmountHoursValue] As Integer          '一年間の累計保守時間
  Public Property 累計保守時間() As Integer
    Get
      Return Me.[_AmountHoursValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_AmountHoursValue] = value
    End Set
  End Property
  Private [_MakerEstimatedValue] As Long          '事前見積価格
  ''' <summary>
  ''' The estimate and the billed amount are whole-number Longs.
  ''' </summary>
  Public Property メーカー見積金額() As Long
    Get
      Return Me.[_MakerEstimatedValue]
    End Get
    Set(ByVal value As Long)
      Me.[_MakerEstimatedValue] = value
    End Set
  End Property
  Private [_MakerNeededValue] As Long            '請求額
  Public Property メーカー修理金額() As Long
    Get
      Return Me.[_MakerNeededValue]
    End Get
    Set(ByVal value As Long)
      Me.[_MakerNeededValue] = value
    End Set
  End Property

  Private [_NeededCostValue] As Long           '（発生）保守費用合計
  ''' <summary>
  ''' This cost and the difference property below are both plain stored Longs. Nothing here computes
  ''' the difference from the estimate, so it stays 0 until assigned.
  ''' </summary>
  Public Property 保守費用() As Long
    Get
      Return Me.[_NeededCostValue]
    End Get
    Set(ByVal value As Long)
      Me.[_NeededCostValue] = value
    End Set
  End Property
  Private [_BalanceValue] As Long           '保守費用とメーカー見積との差額
  Public Property メーカー見積と保守費用の差額() As Long
    Get
      Return Me.[_BalanceValue]
    End Get
    Set(ByVal value As Long)
      Me.[_BalanceValue] = value
    End Set
  End Property
  Private [_AmountCostsValue] As Long             '一年間の累計保守費用
  ''' <summary>
  ''' The yearly total cost is held as given and is not accumulated from 保守費用.
  ''' </summary>
  Public Property 累計保守費用() As Long
    Get
      Return Me.[_AmountCostsValue]
    End Get
    Set(ByVal value As Long)
      Me.[_AmountCostsValue] = value
    End Set
  End Property

  Private [_LifeValue] As Integer            '耐用年数
  ''' <summary>
  ''' Service life in whole years, 0 until set.
  ''' </summary>
  Public Property 耐用年数() As Integer
    Get
      Return Me.[_LifeValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_LifeValue] = value
    End Set
  End Property

  Private [_StatusCodeValue] As Integer
  ''' <summary>
  ''' A Friend property that exposes the enmステータス enum over an Integer field, converting between the
  ''' two on each get and set. It reads back 0 until set.
  ''' </summary>
  Friend Property ステータスコード() As GlobalDefinitions.Definitions.enmステータス
    Get
      Return Me.[_StatusCodeValue]
    End Get
    Set(ByVal value As GlobalDefinitions.Definitions.enmステータス)
      Me.[_StatusCodeValue] = value
    End Set
  End Property
  Private [_StatusNameValue] As String
  ''' <summary>
  ''' The status name and its start date are independent of the status code and are not updated when
  ''' the code changes.
  ''' </summary>
  Public Property ステータス() As String
    Get
      Return Me.[_StatusNameValue]
    End Get
    Set(ByVal value As String)
      Me.[_StatusNameValue] = value
    End Set
  End Property
  Private [_StatusStartDate] As Date
  Public Property ステータス開始日() As Date
    Get
      Return Me.[_StatusStartDate]
    End Get
    Set(ByVal value As Date)
      Me.[_StatusStartDate] = value
    End Set
  End Property

  Private [_RunningHoursValue] As Long          '運転時間
  ''' <summary>
  ''' Running time is a Long whose meaning depends on the unit code and name pair that follows;
  ''' neither value converts the other.
  ''' </summary>
  Public Property 運転時間() As Long
    Get
      Return Me.[_RunningHoursValue]
    End Get
    Set(ByVal value As Long)
      Me.[_RunningHoursValue] = value
    End Set
  End Property
  Private [_RunningHoursUnitCodeValue] As Integer
  Public Property 運転時間単位コード() As Integer
    Get
      Return Me.[_RunningHoursUnitCodeValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_RunningHoursUnitCodeValue] = value
    End Set
  End Property
  Private [_RunningHoursUnitNameValue] As String
  Public Property 運転時間単位() As String
    Get
      Return Me.[_RunningHoursUnitNameValue]
    End Get
    Set(ByVal value As String)
      Me.[_RunningHoursUnitNameValue] = value
    End Set
  End Property

  Private [_AbondonmentReasonCodeValue] As Integer      '廃棄理由コード
  ''' <summary>
  ''' The disposal reason code and text are set separately from 廃棄年月日.
  ''' </summary>
  Public Property 廃棄理由コード() As Integer
    Get
      Return Me.[_AbondonmentReasonCodeValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_AbondonmentReasonCodeValue] = value
    End Set
  End Property
  Private [_AbondonmentReasonValue] As String      '廃棄理由
  Public Property 廃棄理由() As String
    Get
      Return Me.[_AbondonmentReasonValue]
    End Get
    Set(ByVal value As String)
      Me.[_AbondonmentReasonValue] = value
    End Set
  End Property

  Private [_PartsValue] As String                '使用部品
  ''' <summary>
  ''' The parts used are held as one free-text string rather than a list.
  ''' </summary>
  Public Property 使用部品() As String
    Get
      Return Me.[_PartsValue]
    End Get
    Set(ByVal value As String)
      Me.[_PartsValue] = value
    End Set
  End Property
  Private [_MemoValue] As String                  '備考
  Public Property 備考() As String
    Get
      Return Me.[_MemoValue]
    End Get
    Set(ByVal value As String)
      Me.[_MemoValue] = value
    End Set
  End Property
  Private [_PeriodicCheckAValue] As Integer          'n時間毎点検
  ''' <summary>
  ''' The public type is Long but the backing field is an Integer, so a value assigned here is
  ''' narrowed to the Integer range when stored, and values beyond that range cannot be kept.
  ''' </summary>
  Public Property ｎ時間毎点検() As Long
    Get
      Return Me.[_PeriodicCheckAValue]
    End Get
    Set(ByVal value As Long)
      Me.[_PeriodicCheckAValue] = value
    End Set
  End Property
  Private [_LastCheckedAValue] As Integer
  ''' <summary>
  ''' Same Long over Integer narrowing as the interval property above.
  ''' </summary>
  Public Property ｎ時間毎点検_前回時間() As Long
    Get
      Return Me.[_LastCheckedAValue]
    End Get
    Set(ByVal value As Long)
      Me.[_LastCheckedAValue] = value
    End Set
  End Property
  Private [_PeriodicCheckBValue] As Integer          'nヶ月毎点検
  ''' <summary>
  ''' Interval in months, paired with 前回点検実施年月日 for the last completed check.
  ''' </summary>
  Public Property ｎヶ月毎点検() As Integer
    Get
      Return Me.[_PeriodicCheckBValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_PeriodicCheckBValue] = value
    End Set
  End Property
  Private [_LastCheckedDateValue] As Date       '前回点検実施年月日
  Public Property 前回点検実施年月日() As Date
    Get
      Return Me.[_LastCheckedDateValue]
    End Get
    Set(ByVal value As Date)
      Me.[_LastCheckedDateValue] = value
    End Set
  End Property
  Private [_ScheduledCheckDateValue] As Date       '点検予定年月日
  ''' <summary>
  ''' The scheduled date and the scheduled running hours are stored as given; they are not computed
  ''' from the intervals or the last check.
  ''' </summary>
  Public Property 予定されていた点検年月日() As Date
    Get
      Return Me.[_ScheduledCheckDateValue]
    End Get
    Set(ByVal value As Date)
      Me.[_ScheduledCheckDateValue] = value
    End Set
  End Property
  Private [_ScheduledCheckTimeValue] As Long       '点検予定運転時間
  Public Property 予定されていた点検運転時間() As Long
    Get
      Return Me.[_ScheduledCheckTimeValue]
    End Get
    Set(ByVal value As Long)
      Me.[_ScheduledCheckTimeValue] = value
    End Set
  End Property
  Private [_RegisteredDateValue] As Date       '登録年月日
  ''' <summary>
  ''' The registration and update dates and the user code, name and login name are not filled in
  ''' automatically; the caller supplies them all.
  ''' </summary>
  Public Property 登録年月日() As Date
    Get
      Return Me.[_RegisteredDateValue]
    End Get
    Set(ByVal value As Date)
      Me.[_RegisteredDateValue] = value
    End Set
  End Property
  Private [_DateOfUpdate] As Date
  Public Property 更新年月日() As Date
    Get
      Return Me.[_DateOfUpdate]
    End Get
    Set(ByVal value As Date)
      Me.[_DateOfUpdate] = value
    End Set
  End Property
  Private [_RegisteredUserCodeValue] As Integer      '登録ユーザコード
  Public Property 登録ユーザコード() As Integer
    Get
      Return Me.[_RegisteredUserCodeValue]
    End Get
    Set(ByVal value As Integer)
      Me.[_RegisteredUserCodeValue] = value
    End Set
  End Property
  Private [_RegisteredUserNameValue] As String
  Public Property 登録ユーザ名() As String
    Get
      Return Me.[_RegisteredUserNameValue]
    End Get
    Set(ByVal value As String)
      Me.[_RegisteredUserNameValue] = value
    End Set
  End Property
  Private [_RegisteredLoginNameValue] As String
  Public Property 登録ログイン名() As String
    Get
      Return Me.[_RegisteredLoginNameValue]
    End Get
    Set(ByVal value As String)
      Me.[_RegisteredLoginNameValue] = value
    End Set
  End Property
  Private _EquipInfo As MEMachine
  ''' <summary>
  ''' Read-only from outside. It is Nothing until 管理No is first assigned and is replaced, not
  ''' updated, on each later assignment.
  ''' </summary>
  Public ReadOnly Property 機器情報 As MEMachine
    Get
      Return Me._EquipInfo
    End Get
  End Property
#End Region

End Class
