''' <summary>
''' One day's report (T_DailyReport): read by ADO.GetData2Class and saved by ADO.UpdateHistory.
''' </summary>
Public Class DailyReport
    ''' <summary>
    ''' The class has no constructor and no logic. Every value is only what ADO.GetData2Class or the
    ''' calling code assigns.
    ''' </summary>
    Public Property IsAddNew As Boolean
    Public Property ReportID As Long
    Public Property ReportDate As Date
    Public Property ReporterCode As Integer
    Public Property RentResult As Long
    Public Property ReturnPlan As Long
    Public Property ReturnResult As Long
    ''' <summary>
    ''' Text properties start as empty strings rather than Nothing, so a report that was never read
    ''' has empty memos and opinions.
    ''' </summary>
    Public Property RentMemo As String = ""
    ''' <summary>
    ''' Each result total has _OK, _NG and _None counterparts. This class neither computes nor
    ''' checks the total from them.
    ''' </summary>
    Public Property DailyCheckResult As Long
    Public Property DailyCheckResult_OK As Long
    Public Property DailyCheckResult_NG As Long
    Public Property DailyCheckResult_None As Long
    Public Property DailyCheckMemo As String = ""
    Public Property PeriodicBPlan As Long
    Public Property PeriodicBResult As Long
    Public Property PeriodicBResult_OK As Long
    Public Property PeriodicBResult_NG As Long
    Public Property PeriodicBResult_None As Long
    Public Property PeriodicAResult As Long
    Public Property PeriodicAResult_OK As Long
    Public Property PeriodicAResult_NG As Long
    Public Property PeriodicAResult_None As Long
    Public Property PeriodicMemo As String = ""
    Public Property RepairResult As Long
    Public Property RepairMakerResult As Long
    ''' <summary>
    ''' Cost properties are Double, while every count property is Long.
    ''' </summary>
    Public Property RepairSelfCost_Parts As Double
    Public Property RepairSelfCost_Other As Double
    Public Property RepairMakerEstimate As Double
    Public Property RepairMakerCost As Double
    Public Property RepairDecreaseCost As Double
    Public Property RepairMemo As String = ""
    Public Property Opinion1 As String = ""
    Public Property Opinion2 As String = ""
    Public Property RegisteredSum As Long
    ''' <summary>
    ''' The Status counts are plain values, and nothing here checks them against RegisteredSum.
    ''' </summary>
    Public Property StatusWait As Long
    Public Property StatusStandby As Long
    Public Property StatusChecking As Long
    Public Property StatusUsing As Long
    Public Property StatusRepairing As Long
    Public Property StatusRepairing_Maker As Long
    Public Property StatusRenting As Long
    Public Property StatusAbandon As Long
    Public Property StatusPeriodicOver As Long
    Public Property StatusReturnOver As Long
    ''' <summary>
    ''' CreatedDate keeps the default Date value until it is assigned.
    ''' </summary>
    Public Property CreatedDate As Date
End Class
