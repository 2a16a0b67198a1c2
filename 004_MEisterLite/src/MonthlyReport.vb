' Holds one monthly report of equipment activity: lending and return counts, daily and two kinds
' of periodic inspection tallies, repair counts and costs, memos, opinion texts, and a snapshot of
' how many units are in each status. Init zeroes the report figures and fills the status snapshot
' through ADO, so it needs the database. Make(d) fills the month's figures for d through
' ADO.GetEquipCountByStatus_PlanOrResult and GetDailyMemo_PlanOrResult, marks the record as new
' and derives the repair saving. Make leaves ReportID, RegisteredSum and the Status counts
' untouched, so a complete new report comes from Init followed by Make.
Imports GlobalDefinitions

Public Class MonthlyReport
#Region "フィールドデータ"
    ''' <summary>
    ''' False after Init and True after Make; within this class only the property reads it.
    ''' </summary>
    Private _IsAddNew As Boolean
    Private _ReportID As Long			'キー項目        
    Private _ReportDate As Date			'年月(xxxx/xx/01 で保持する)
    ''' <summary>
    ''' Set to -1 by Init; Make copies the logged-in user's code into it.
    ''' </summary>
    Private _ReporterCode As Integer
    Private _RentResult As Long		    '貸出実績
    Private _ReturnResult As Long 		'返却実績
    Private _RentMemo As String
    Private _DailyCheckResult As Long		'始業点検実績
    ''' <summary>
    ''' The OK, NG and None counts come from separate queries, and nothing here checks that they add
    ''' up to DailyCheckResult.
    ''' </summary>
    Private _DailyCheckResult_OK As Long	'始業点検実績
    Private _DailyCheckResult_NG As Long	'始業点検実績
    Private _DailyCheckResult_None As Long	'始業点検実績
    Private _DailyCheckMemo As String
    Private _PeriodicBResult As Long		'定期点検A 予定
    ''' <summary>
    ''' Same rule as the daily breakdown: OK, NG and None are independent queries and are not
    ''' derived from PeriodicBResult.
    ''' </summary>
    Private _PeriodicBResult_OK As Long	    'A点検OK
    Private _PeriodicBResult_NG As Long	    'A点検NG
    Private _PeriodicBResult_None As Long	'A点検未実施
    Private _PeriodicAResult As Long	    '定期点検B 予定
    Private _PeriodicAResult_OK As Long	    'B点検OK
    Private _PeriodicAResult_NG As Long	    'B点検NG
    Private _PeriodicAResult_None As Long	'B点検未実施
    Private _PeriodicMemo As String
    Private _RepairResult As Long				    '修理件数
    Private _RepairMakerResult As Long			    'メーカ修理件数
    ''' <summary>
    ''' The cost fields are Double and feed RepairDecreaseCost in Make.
    ''' </summary>
    Private _RepairSelfCost_Parts As Double		    '部品代
    Private _RepairSelfCost_Other As Double		    'その他
    Private _RepairMakerEstimate As Double 		    'メーカー見積金額
    Private _RepairMakerCost As Double			    '業者請求費用
    ''' <summary>
    ''' Derived, not queried: Make computes it from the estimate minus the three costs.
    ''' </summary>
    Private _RepairDecreaseCost As Double			'メーカー見積から減少した金額総額
    Private _RepairMemo As String
    Private _Opinion1 As String					    '改善事項①
    Private _Opinion2 As String					    '改善事項②
    Private _NewEquipsCount As Long
    ''' <summary>
    ''' Counts every status; the per-status counts below come from separate calls, and nothing
    ''' checks their sum against this total.
    ''' </summary>
    Private _RegisteredSum As Long					'登録台数
    Private _StatusWait As Long					    'ステータス情報
    Private _StatusStandby As Long				    'ステータス情報
    Private _StatusChecking As Long				    'ステータス情報
    Private _StatusUsing As Long					'ステータス情報
    Private _StatusRepairing As Long				'ステータス情報
    Private _StatusRepairing_Maker As Long		    'ステータス情報
    Private _StatusRenting As Long				    'ステータス情報
    Private _StatusAbandon As Long				    'ステータス情報
    ''' <summary>
    ''' Unlike the other status counts, these two hold the return value of a stored-procedure call
    ''' rather than a GetEquipCountByStatus result.
    ''' </summary>
    Private _StatusPeriodicOver As Long           'ステータス情報
    Private _StatusReturnOver As Long             'ステータス情報
    ''' <summary>
    ''' Both Init and Make leave this Nothing; only the property setter gives it a value.
    ''' </summary>
    Private _CreatedDate As Date

#End Region

#Region "プロパティ"
    Public Property IsAddNew() As Boolean
        Get
            Return _IsAddNew
        End Get
        Set(ByVal value As Boolean)
            _IsAddNew = value
        End Set
    End Property
    Public Property ReportID() As Long
        Get
            Return _ReportID
        End Get
        Set(ByVal value As Long)
            _ReportID = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as passed, so the first-of-month form noted on the field depends on the caller.
    ''' </summary>
    Public Property ReportDate() As Date
        Get
            Return _ReportDate
        End Get
        Set(ByVal value As Date)
            _ReportDate = value
        End Set
    End Property
    Public Property ReporterCode() As Integer
        Get
            Return _ReporterCode
        End Get
        Set(ByVal Value As Integer)
            _ReporterCode = Value
        End Set
    End Property
    Public Property RentResult() As Long
        Get
            Return _RentResult
        End Get
        Set(ByVal Value As Long)
            _RentResult = Value
        End Set
    End Property
    Public Property ReturnResult() As Long
        Get
            Return _ReturnResult
        End Get
        Set(ByVal Value As Long)
            _ReturnResult = Value
        End Set
    End Property
    Public Property RentMemo() As String
        Get
            Return _RentMemo
        End Get
        Set(ByVal Value As String)
            _RentMemo = Value
        End Set
    End Property
    Public Property DailyCheckResult() As Long
        Get
            Return _DailyCheckResult
        End Get
        Set(ByVal Value As Long)
            _DailyCheckResult = Value
        End Set
    End Property
    Public Property DailyCheckResult_OK() As Long
        Get
            Return _DailyCheckResult_OK
        End Get
        Set(ByVal Value As Long)
            _DailyCheckResult_OK = Value
        End Set
    End Property
    Public Property DailyCheckResult_NG() As Long
        Get
            Return _DailyCheckResult_NG
        End Get
        Set(ByVal Value As Long)
            _DailyCheckResult_NG = Value
        End Set
    End Property
    Public Property DailyCheckResult_None() As Long
        Get
            Return _DailyCheckResult_None
        End Get
        Set(ByVal Value As Long)
            _DailyCheckResult_None = Value
        End Set
    End Property
    Public Property DailyCheckMemo() As String
        Get
            Return _DailyCheckMemo
        End Get
        Set(ByVal Value As String)
            _DailyCheckMemo = Value
        End Set
    End Property
    Public Property PeriodicBResult() As Long
        Get
            Return _PeriodicBResult
        End Get
        Set(ByVal Value As Long)
            _PeriodicBResult = Value
        End Set
    End Property

    Public Property PeriodicBResult_OK() As Long
        Get
            Return _PeriodicBResult_OK
        End Get
        Set(ByVal Value As Long)
            _PeriodicBResult_OK = Value
        End Set
    End Property

    Public Property PeriodicBResult_NG() As Long
        Get
            Return _PeriodicBResult_NG
        End Get
        Set(ByVal Value As Long)
            _PeriodicBResult_NG = Value
        End Set
    End Property

    Public Property PeriodicBResult_None() As Long
        Get
            Return _PeriodicBResult_None
        End Get
        Set(ByVal Value As Long)
            _PeriodicBResult_None = Value
        End Set
    End Property


    Public Property PeriodicAResult() As Long
        Get
            Return _PeriodicAResult
        End Get
        Set(ByVal Value As Long)
            _PeriodicAResult = Value
        End Set
    End Property

    Public Property PeriodicAResult_OK() As Long
        Get
            Return _PeriodicAResult_OK
        End Get
        Set(ByVal Value As Long)
            _PeriodicAResult_OK = Value
        End Set
    End Property

    Public Property PeriodicAResult_NG() As Long
        Get
            Return _PeriodicAResult_NG
        End Get
        Set(ByVal Value As Long)
            _PeriodicAResult_NG = Value
        End Set
    End Property

    Public Property PeriodicAResult_None() As Long
        Get
            Return _PeriodicAResult_None
        End Get
        Set(ByVal Value As Long)
            _PeriodicAResult_None = Value
        End Set
    End Property

    Public Property PeriodicMemo() As String
        Get
            Return _PeriodicMemo
        End Get
        Set(ByVal Value As String)
            _PeriodicMemo = Value
        End Set
    End Property
    Public Property RepairResult() As Long
        Get
            Return _RepairResult
        End Get
        Set(ByVal Value As Long)
            _RepairResult = Value
        End Set
    End Property
    Public Property RepairMakerResult() As Long
        Get
            Return _RepairMakerResult
        End Get
        Set(ByVal Value As Long)
            _RepairMakerResult = Value
        End Set
    End Property
    Public Property RepairSelfCost_Parts() As Double
        Get
            Return _RepairSelfCost_Parts
        End Get
        Set(ByVal Value As Double)
            _RepairSelfCost_Parts = Value
        End Set
    End Property
    Public Property RepairSelfCost_Other() As Double
        Get
            Return _RepairSelfCost_Other
        End Get
        Set(ByVal Value As Double)
            _RepairSelfCost_Other = Value
        End Set
    End Property
    Public Property RepairMakerEstimate() As Double
        Get
            Return _RepairMakerEstimate
        End Get
        Set(ByVal Value As Double)
            _RepairMakerEstimate = Value
        End Set
    End Property
    Public Property RepairMakerCost() As Double
        Get
            Return _RepairMakerCost
        End Get
        Set(ByVal Value As Double)
            _RepairMakerCost = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting this directly overrides the derived value until Make recomputes it.
    ''' </summary>
    Public Property RepairDecreaseCost() As Double
        Get
            Return _RepairDecreaseCost
        End Get
        Set(ByVal Value As Double)
            _RepairDecreaseCost = Value
        End Set
    End Property
    Public Property RepairMemo() As String
        Get
            Return _RepairMemo
        End Get
        Set(ByVal Value As String)
            _RepairMemo = Value
        End Set
    End Property
    Public Property Opinion1() As String
        Get
            Return _Opinion1
        End Get
        Set(ByVal value As String)
            _Opinion1 = value
        End Set
    End Property
    Public Property Opinion2() As String
        Get
            Return _Opinion2
        End Get
        Set(ByVal value As String)
            _Opinion2 = value
        End Set
    End Property
    Public Property NewEquipsCount() As Long
        Get
            Return _NewEquipsCount
        End Get
        Set(ByVal value As Long)
            _NewEquipsCount = value
        End Set
    End Property
    Public Property RegisteredSum() As Long
        Get
            Return _RegisteredSum
        End Get
        Set(ByVal value As Long)
            _RegisteredSum = value
        End Set
    End Property
    Public Property StatusWait() As Long
        Get
            Return _StatusWait
        End Get
        Set(ByVal value As Long)
            _StatusWait = value
        End Set
    End Property
    Public Property StatusStandby() As Long
        Get
            Return _StatusStandby
        End Get
        Set(ByVal value As Long)
            _StatusStandby = value
        End Set
    End Property
    Public Property StatusChecking() As Long
        Get
            Return _StatusChecking
        End Get
        Set(ByVal value As Long)
            _StatusChecking = value
        End Set
    End Property
    Public Property StatusUsing() As Long
        Get
            Return _StatusUsing
        End Get
        Set(ByVal value As Long)
            _StatusUsing = value
        End Set
    End Property
    Public Property StatusRepairing() As Long
        Get
            Return _StatusRepairing
        End Get
        Set(ByVal value As Long)
            _StatusRepairing = value
        End Set
    End Property
    Public Property StatusRepairing_Maker() As Long
        Get
            Return _StatusRepairing_Maker
        End Get
        Set(ByVal value As Long)
            _StatusRepairing_Maker = value
        End Set
    End Property
    Public Property StatusRenting() As Long
        Get
            Return _StatusRenting
        End Get
        Set(ByVal value As Long)
            _StatusRenting = value
        End Set
    End Property
    Public Property StatusAbandon() As Long
        Get
            Return _StatusAbandon
        End Get
        Set(ByVal value As Long)
            _StatusAbandon = value
        End Set
    End Property

    Public Property StatusPeriodicOver() As Long
        Get
            Return _StatusPeriodicOver
        End Get
        Set(ByVal value As Long)
            _StatusPeriodicOver = value
        End Set
    End Property

    Public Property StatusReturnOver() As Long
        Get
            Return _StatusReturnOver
        End Get
        Set(ByVal value As Long)
            _StatusReturnOver = value
        End Set
    End Property

    Public Property CreatedDate() As Date
        Get
            Return _CreatedDate
        End Get
        Set(ByVal value As Date)
            _CreatedDate = value
        End Set
    End Property

#End Region

#Region "メソッド"
    ''' <summary>
    ''' Resets the report and takes a fresh status snapshot. All figures become 0, texts become
    ''' empty, codes become -1 and dates become Nothing. The Status fields and RegisteredSum are
    ''' filled by eleven ADO calls.
    ''' </summary>
    Public Sub Init()

        _IsAddNew = False

        ' -1 stands for no report ID; Make does not assign one, so a new report keeps -1 until
        ' something else sets ReportID.
        _ReportID = -1
        ' Nothing for a Date is the default Date value, not a null.
        _ReportDate = Nothing

        _ReporterCode = -1

        _RentResult = 0
        _ReturnResult = 0
        _RentMemo = ""

        _DailyCheckResult = 0
        _DailyCheckResult_OK = 0
        _DailyCheckResult_NG = 0
        _DailyCheckResult_None = 0
        _DailyCheckMemo = ""

        _PeriodicBResult = 0
        _PeriodicBResult_OK = 0
        _PeriodicBResult_NG = 0
        _PeriodicBResult_None = 0

        _PeriodicAResult = 0
        _PeriodicAResult_OK = 0
        _PeriodicAResult_NG = 0
        _PeriodicAResult_None = 0
        _PeriodicMemo = ""

        _RepairResult = 0
        _RepairMakerResult = 0
        _RepairSelfCost_Parts = 0
        _RepairSelfCost_Other = 0
        _RepairMakerEstimate = 0
        _RepairMakerCost = 0
        _RepairDecreaseCost = 0
        _RepairMemo = ""

        _Opinion1 = ""
        _Opinion2 = ""

        _NewEquipsCount = 0

        ' Each status count is a separate query, so on a changing database the counts are taken at
        ' different moments and need not sum to RegisteredSum.
        _RegisteredSum = ADO.GetEquipCountByStatus(Definitions.enmステータス.ALL)
        _StatusWait = ADO.GetEquipCountByStatus(Definitions.enmステータス.ｳｨｰﾄﾞ倉庫)
        _StatusStandby = ADO.GetEquipCountByStatus(Definitions.enmステータス.待機)
        _StatusChecking = ADO.GetEquipCountByStatus(Definitions.enmステータス.点検)
        _StatusUsing = ADO.GetEquipCountByStatus(Definitions.enmステータス.使用中)
        _StatusRepairing = ADO.GetEquipCountByStatus(Definitions.enmステータス.修理中)
        _StatusRepairing_Maker = ADO.GetEquipCountByStatus(Definitions.enmステータス.修理中メーカ)
        _StatusRenting = ADO.GetEquipCountByStatus(Definitions.enmステータス.貸出中)
        _StatusAbandon = ADO.GetEquipCountByStatus(Definitions.enmステータス.廃棄処分)

        Dim ds As DataSet = Nothing
        Dim schPrm As SchParams_PeriodicOverEquips
        schPrm = New SchParams_PeriodicOverEquips
        ' The parameter object is initialised with its own Init before it is handed to the stored
        ' procedure.
        schPrm.Init()
        ' Only the call's return value is kept as the count; the data set and the parameters are
        ' released right after.
        _StatusPeriodicOver = ADO.GetDatasetFromSPWithParams(ds, Definitions.enmStoredProcWithParams.periodicOverEquips, schPrm)
        ds = Nothing
        schPrm = Nothing

        ' The return-over procedure is called with Nothing as its parameter object, and the same
        ' ds variable is reused and then released.
        _StatusReturnOver = ADO.GetDatasetFromSPWithParams(ds, Definitions.enmStoredProcWithParams.returnOverEquips, Nothing)
        ds = Nothing


        ' No creation timestamp is taken here; CreatedDate stays Nothing.
        _CreatedDate = Nothing

    End Sub

    ''' <summary>
    ''' Fills the report for month date d and marks it as a new record. Most figures come from
    ''' ADO.GetEquipCountByStatus_PlanOrResult with a BatchProcess key, d and the
    ''' Definitions.enm定期報告書.月報 selector, one query per figure.
    ''' </summary>
    Public Sub Make(ByVal d As Date)

        ' IsAddNew becomes True here and goes back to False only through Init or the property
        ' setter.
        _IsAddNew = True

        _ReportDate = d

        ' The reporter is whoever is logged in when Make runs; it is not passed in.
        _ReporterCode = Definitions.LOGINInfo.UserCode

        _RentResult = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_Rent, d, Definitions.enm定期報告書.月報)
        _ReturnResult = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_Return, d, Definitions.enm定期報告書.月報)
        ' The rent memo is read with the Rent key, while the daily-check and repair memos are
        ' cleared instead of fetched.
        _RentMemo = ADO.GetDailyMemo_PlanOrResult(Definitions.enm日報予実.BatchProcess_Rent, d)

        _DailyCheckResult = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_CheckDaily, d, Definitions.enm定期報告書.月報)
        _DailyCheckResult_OK = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_CheckDailyOK, d, Definitions.enm定期報告書.月報)
        _DailyCheckResult_NG = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_CheckDailyNG, d, Definitions.enm定期報告書.月報)
        ' The None count is queried, not computed as the total minus OK and NG.
        _DailyCheckResult_None = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_CheckDailyNone, d, Definitions.enm定期報告書.月報)
        _DailyCheckMemo = ""

        ' The planned totals for the B and A periodic checks are fetched before their breakdowns.
        ' Each call is independent, so the order does not change the results.
        _PeriodicBResult = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_CheckPeriodicB, d, Definitions.enm定期報告書.月報)
        _PeriodicAResult = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_CheckPeriodicA, d, Definitions.enm定期報告書.月報)

        _PeriodicBResult_OK = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_CheckPeriodicBOK, d, Definitions.enm定期報告書.月報)
        _PeriodicBResult_NG = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_CheckPeriodicBNG, d, Definitions.enm定期報告書.月報)
        _PeriodicBResult_None = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_CheckPeriodicBNone, d, Definitions.enm定期報告書.月報)

        _PeriodicAResult_OK = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_CheckPeriodicAOK, d, Definitions.enm定期報告書.月報)
        _PeriodicAResult_NG = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_CheckPeriodicANG, d, Definitions.enm定期報告書.月報)
        _PeriodicAResult_None = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_CheckPeriodicANone, d, Definitions.enm定期報告書.月報)

        ' The periodic memo is read with the B check key only; there is no separate memo for the A
        ' check.
        _PeriodicMemo = ADO.GetDailyMemo_PlanOrResult(Definitions.enm日報予実.BatchProcess_CheckPeriodicB, d)

        _RepairResult = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_Repair, d, Definitions.enm定期報告書.月報)
        _RepairMakerResult = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_RepairMaker, d, Definitions.enm定期報告書.月報)
        ' The cost figures come from the same count helper as the counts, and its result is stored
        ' in Double fields.
        _RepairSelfCost_Other = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_RepairSelfCost_Other, d, Definitions.enm定期報告書.月報)
        _RepairSelfCost_Parts = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_RepairSelfCost_Parts, d, Definitions.enm定期報告書.月報)
        _RepairMakerEstimate = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_RepairMakerEstimate, d, Definitions.enm定期報告書.月報)
        _RepairMakerCost = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_RepairMakerCost, d, Definitions.enm定期報告書.月報)
        ' Must follow the four cost queries above. An estimate of 100000, a maker cost of 60000,
        ' parts of 5000 and other costs of 3000 give 32000; costs above the estimate give a
        ' negative value.
        _RepairDecreaseCost = _RepairMakerEstimate - _RepairMakerCost - _RepairSelfCost_Parts - _RepairSelfCost_Other
        _RepairMemo = ""

        ' The count of new equipment for the month uses the BatchProcess_Info key.
        _NewEquipsCount = ADO.GetEquipCountByStatus_PlanOrResult(Definitions.enm日報予実.BatchProcess_Info, d, Definitions.enm定期報告書.月報)

        ' The opinion texts are cleared, not fetched.
        _Opinion1 = ""
        _Opinion2 = ""

        _CreatedDate = Nothing


    End Sub
#End Region

End Class
