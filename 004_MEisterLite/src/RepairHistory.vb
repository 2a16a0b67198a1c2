' Holds a repair (maintenance) period and its linked status-history ID, loaded by ID from
' T_Maintenance. The parameterless constructor sets sentinels through InitializePropertis. The
' loading constructors chain to it, query the record with a LEFT OUTER JOIN to T_StatusHistory,
' and copy the first row. A Date.MinValue end date marks an unfinished repair, and ToString shows
' it as still in repair.
Option Explicit On

Imports System.Text
Imports System.Data.SqlClient

Public Class RepairHistory
    Public Property AddNew As Boolean
    Public Property MaintenanceID As Long
    Public Property DateOfMaintenanceStart As Date
    Public Property DateOfMaintenanceEnd As Date
    Public Property DateOfRegister As Date
    Public Property DateOfUpdate As Date
    Public Property StatusHistoryId As Long

    Public Sub New()
        InitializePropertis()
    End Sub

    Public Sub New(ByVal repairHistoryId As Long)
        Me.New(repairHistoryId, Nothing)
    End Sub

    Public Sub New(ByVal repairHistoryId As Long, ByVal tx As SqlTransaction)
        ' Sets the sentinels first, so an unknown ID leaves MaintenanceID at -1 and all dates at
        ' Date.MinValue.
        Me.New()
        Dim dt As DataTable = GetData(repairHistoryId, tx)
        If IsNothing(dt) OrElse dt.Rows.Count = 0 Then
            Return
        End If

        ' The LEFT JOIN keeps the repair row even when there is no status history; HistoryID then
        ' comes back as DBNull and goes through DBNull2ZeroInt. If several status rows match, the
        ' repair row repeats and only the first is used.
        Dim dr As DataRow = dt.Rows(0)
        AddNew = False
        Me.MaintenanceID = repairHistoryId
        Me.DateOfMaintenanceStart = DBNull2ZeroDt(dr("DateOfMaintenanceStart"))
        Me.DateOfMaintenanceEnd = DBNull2ZeroDt(dr("DateOfMaintenanceEnd"))
        Me.DateOfRegister = DBNull2ZeroDt(dr("DateOfRegister"))
        Me.DateOfUpdate = DBNull2ZeroDt(dr("DateOfUpdate"))
        Me.StatusHistoryId = DBNull2ZeroInt(dr("HistoryID"))
    End Sub

    ''' <summary>
    ''' Example: ID 12 with no end date gives (12), the start date and ～修理中. With an end date, the
    ''' output is (12) start～end. The dates are formatted by the current culture.
    ''' </summary>
    Public Overrides Function ToString() As String
        If Me.DateOfMaintenanceEnd = Date.MinValue Then
            Return String.Format("({0}) {1}～修理中", Me.MaintenanceID, Me.DateOfMaintenanceStart)
        End If
        Return String.Format("({0}) {1}～{2}", Me.MaintenanceID, Me.DateOfMaintenanceStart, Me.DateOfMaintenanceEnd)
    End Function

    ''' <summary>
    ''' Also called by the parameterless constructor; -1 marks IDs not yet loaded.
    ''' </summary>
    Public Sub InitializePropertis()
        Me.AddNew = False
        Me.MaintenanceID = -1
        Me.DateOfMaintenanceStart = Date.MinValue
        Me.DateOfMaintenanceEnd = Date.MinValue
        Me.DateOfRegister = Date.MinValue
        Me.DateOfUpdate = Date.MinValue
        Me.StatusHistoryId = -1
    End Sub

    Private Function GetData(ByVal repairHistoryId As Long, ByVal tx As SqlTransaction) As DataTable
        Using command As New SqlCommand(GetSelectCommandText())
            command.Parameters.AddWithValue("@MaintenanceID", repairHistoryId)

            Dim dt As DataTable = ADO.GetDataTable(command, tx)
            Return dt
        End Using
    End Function

    Private Function GetSelectCommandText() As String
        Dim selectCommandText As New StringBuilder()
        selectCommandText.AppendLine("SELECT")
        selectCommandText.AppendLine("  rh.MaintenanceID")
        selectCommandText.AppendLine(", rh.DateOfMaintenanceStart")
        selectCommandText.AppendLine(", rh.DateOfMaintenanceEnd")
        selectCommandText.AppendLine(", rh.DateOfRegister")
        selectCommandText.AppendLine(", rh.DateOfUpdate")
        selectCommandText.AppendLine(", sh.HistoryID")
        selectCommandText.AppendLine("FROM")
        selectCommandText.AppendLine("  T_Maintenance rh WITH (NOLOCK)")
        selectCommandText.AppendLine("  LEFT OUTER JOIN T_StatusHistory sh WITH (NOLOCK) ON sh.MaintenanceID = rh.MaintenanceID")
        selectCommandText.AppendLine("WHERE")
        selectCommandText.AppendLine("  rh.MaintenanceID = @MaintenanceID")
        Return selectCommandText.ToString()
    End Function
End Class
