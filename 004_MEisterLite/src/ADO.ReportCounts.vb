Imports System.Data.SqlClient
Imports GlobalDefinitions.Definitions

Partial Module ADO

    ''' <summary>
    ''' 指定ステータスの機器台数（ALL は全台数）。失敗時は -1。
    ''' </summary>
    Public Function GetEquipCountByStatus(ByVal Status As enmステータス) As Long
        ' The status filter is appended only when Status is not ALL, so ALL counts every row in
        ' M_Equipment.
        Using cmd As New SqlCommand("SELECT COUNT(*) FROM M_Equipment")
            If Status <> enmステータス.ALL Then
                cmd.CommandText &= " WHERE StatusCode = @Status"
                cmd.Parameters.AddWithValue("@Status", CInt(Status))
            End If
            ' GetScalarNumber gives -1 on any error, which is then widened to Long as the failure
            ' value.
            Return GetScalarNumber(cmd)
        End Using
    End Function

    ''' <summary>
    ''' 日報・月報の予定／実績（件数または金額）。日報は d の当日、月報は d の月を集計する。
    ''' </summary>
    Public Function GetEquipCountByStatus_PlanOrResult(ByVal Kind As enm日報予実, ByVal d As Date, ByVal Period As enm定期報告書) As Double
        Dim SQL As String
        Dim Eval As String = ""
        ' Eval only narrows the three check tables by evaluation; the plain 実績 kinds leave it
        ' empty and so count every evaluation.
        Select Case Kind
            Case enm日報予実.定期点検実績_OK, enm日報予実.定時点検実績_OK, enm日報予実.日常点検実績_OK
                Eval = " AND Evaluation = @OK"
            Case enm日報予実.定期点検実績_NG, enm日報予実.定時点検実績_NG, enm日報予実.日常点検実績_NG
                Eval = " AND Evaluation = @NG"
            Case enm日報予実.定期点検実績_未評価, enm日報予実.定時点検実績_未評価, enm日報予実.日常点検実績_未評価
                ' COALESCE turns a NULL Evaluation into -1, because NULL NOT IN (...) is never
                ' true and those rows would drop out; this holds as long as -1 is neither the OK
                ' nor the NG code.
                Eval = " AND COALESCE(Evaluation, -1) NOT IN (@OK, @NG)"
        End Select
        ' Eval is appended only in the three check-table cases, so it has no effect on the other
        ' kinds.
        Select Case Kind
            Case enm日報予実.貸出実績
                SQL = "SELECT COUNT(*) FROM T_RentHistory WHERE DateOfRent >= @S AND DateOfRent < @E"
            Case enm日報予実.返却予定
                SQL = "SELECT COUNT(*) FROM T_RentHistory WHERE DateOfReturnExp >= @S AND DateOfReturnExp < @E"
            Case enm日報予実.返却実績
                SQL = "SELECT COUNT(*) FROM T_RentHistory WHERE DateOfReturn >= @S AND DateOfReturn < @E"
            Case enm日報予実.定期点検予定
                SQL = "SELECT COUNT(*) FROM M_Equipment WHERE DateOfNextCheckB >= @S AND DateOfNextCheckB < @E"
            Case enm日報予実.定期点検実績, enm日報予実.定期点検実績_OK, enm日報予実.定期点検実績_NG, enm日報予実.定期点検実績_未評価
                SQL = "SELECT COUNT(*) FROM T_PeriodicCheck WHERE PeriodicCheckCode = @PeriodicB AND DateOfCheckEnd >= @S AND DateOfCheckEnd < @E" & Eval
            Case enm日報予実.定時点検実績, enm日報予実.定時点検実績_OK, enm日報予実.定時点検実績_NG, enm日報予実.定時点検実績_未評価
                SQL = "SELECT COUNT(*) FROM T_PeriodicCheck WHERE PeriodicCheckCode = @PeriodicA AND DateOfCheckEnd >= @S AND DateOfCheckEnd < @E" & Eval
            Case enm日報予実.日常点検実績, enm日報予実.日常点検実績_OK, enm日報予実.日常点検実績_NG, enm日報予実.日常点検実績_未評価
                SQL = "SELECT COUNT(*) FROM T_DailyCheck WHERE DateOfCheck >= @S AND DateOfCheck < @E" & Eval
            Case enm日報予実.修理実績
                SQL = "SELECT COUNT(*) FROM T_Maintenance WHERE DateOfMaintenanceStart >= @S AND DateOfMaintenanceStart < @E"
            Case enm日報予実.メーカ修理実績
                SQL = "SELECT COUNT(*) FROM T_Maintenance WHERE MakerRepairFlag = 1 AND DateOfMaintenanceStart >= @S AND DateOfMaintenanceStart < @E"
            Case enm日報予実.自家修理費用_部品
                ' SUM over no rows yields NULL, which GetScalarNumber turns into 0 rather than an
                ' error.
                SQL = "SELECT SUM(p.AmountPrice) FROM T_Maintenance_Parts p INNER JOIN T_Maintenance m ON m.MaintenanceID = p.MaintenanceID WHERE m.DateOfMaintenanceStart >= @S AND m.DateOfMaintenanceStart < @E"
            Case enm日報予実.自家修理費用_その他
                SQL = "SELECT SUM(NeededCost) FROM T_Maintenance WHERE DateOfMaintenanceStart >= @S AND DateOfMaintenanceStart < @E"
            Case enm日報予実.メーカ見積費用
                SQL = "SELECT SUM(MakerEstimateCost) FROM T_Maintenance WHERE DateOfMaintenanceStart >= @S AND DateOfMaintenanceStart < @E"
            Case enm日報予実.メーカ修理費用
                SQL = "SELECT SUM(MakerNeededCost) FROM T_Maintenance WHERE DateOfMaintenanceStart >= @S AND DateOfMaintenanceStart < @E"
            Case enm日報予実.新規登録機器台数
                SQL = "SELECT COUNT(*) FROM M_Equipment WHERE DateOfRegistration >= @S AND DateOfRegistration < @E"
            ' A kind with no query returns 0 without touching the database, which looks the same
            ' as a real count of zero.
            Case Else
                Return 0
        End Select

        ' The range is half-open, [S, E), so rows with any time of day are caught. For example, d
        ' at 14:30 on the 15th gives S at midnight on the 15th and E at midnight on the 16th. For
        ' 月報, S is the 1st and E is the 1st of the next month, with AddMonths rolling December
        ' into the next year.
        Dim S As Date = d.Date
        Dim E As Date = S.AddDays(1)
        If Period = enm定期報告書.月報 Then
            S = New Date(d.Year, d.Month, 1)
            E = S.AddMonths(1)
        End If
        Using cmd As New SqlCommand(SQL)
            cmd.Parameters.AddWithValue("@S", S)
            cmd.Parameters.AddWithValue("@E", E)
            ' Every parameter is added whatever the kind, and the chosen SQL simply leaves unused
            ' the ones it does not reference.
            cmd.Parameters.AddWithValue("@OK", CInt(enmEvaluation.OK))
            cmd.Parameters.AddWithValue("@NG", CInt(enmEvaluation.NG))
            cmd.Parameters.AddWithValue("@PeriodicA", CInt(定期点検.一定運転時間毎点検))
            cmd.Parameters.AddWithValue("@PeriodicB", CInt(定期点検.一定期間毎点検))
            Return GetScalarNumber(cmd)
        End Using
    End Function

    ''' <summary>
    ''' その日の日報に書かれた貸出メモ（BatchProcess_Rent）または定期点検メモ。無ければ ""。
    ''' </summary>
    Public Function GetDailyMemo_PlanOrResult(ByVal Kind As enm日報予実, ByVal d As Date) As String
        ' Any kind other than 貸出実績 reads PeriodicMemo.
        Dim Col As String = If(Kind = enm日報予実.貸出実績, "RentMemo", "PeriodicMemo")
        ' ExecuteScalar takes the first row, so with several reports on that day the one with the
        ' highest ReportID wins.
        Using cmd As New SqlCommand("SELECT " & Col & " FROM T_DailyReport WHERE ReportDate >= @S AND ReportDate < @E ORDER BY ReportID DESC")
            cmd.Parameters.AddWithValue("@S", d.Date)
            cmd.Parameters.AddWithValue("@E", d.Date.AddDays(1))
            Try
                If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
                Return DBNull2ZeroStr(ExecuteScalar(cmd, Nothing))
            Catch ex As Exception
                [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
                Return ""
            End Try
        End Using
    End Function

    ''' <summary>
    ''' The connection is opened if needed and left open for later calls. A NULL or missing scalar
    ''' becomes 0, and any exception is logged and becomes -1.
    ''' </summary>
    Private Function GetScalarNumber(cmd As SqlCommand) As Double
        Try
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
            Dim o As Object = ExecuteScalar(cmd, Nothing)
            ' CDbl covers both integer COUNT results and money SUM results, which is why callers
            ' receive a Double.
            Return If(IsDBNull(o) OrElse IsNothing(o), 0, CDbl(o))
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        End Try
    End Function

End Module
