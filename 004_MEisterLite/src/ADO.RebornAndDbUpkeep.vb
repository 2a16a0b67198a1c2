' Database routines for equipment records, all run over the shared connection GdbCONN. They change
' a periodic check's planned date through a stored procedure, restore disposed equipment in one
' transaction (GdbTX), fill DataTables for combo boxes and repair history, run maintenance stored
' procedures, read and write periodic check interval rows, and test whether a check end date is
' older than one already stored. Only some methods open GdbCONN themselves. Equip_Reborn and the
' stored-procedure maintenance subs need it already open. Most methods catch errors, write them
' through [Error].AppendLogFile and turn them into a sentinel result (a negative Integer, Nothing
' or False) instead of rethrowing. GetRepairHistory shows a message box instead of logging.
Option Strict Off
Option Explicit On

Imports AldaDex.Common.Base
Imports System.Reflection.MethodBase
Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions

Partial Module ADO

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 定期点検の定期点検日を変更します。
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <param name="MemoID"></param>
    ''' <param name="NewPlannedDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    Public Function PeriodicCheck_PlannedDate_Change(ByVal EquipNo As String, ByVal MemoID As Integer, ByVal NewPlannedDate As DateTime) As Integer
        Dim SQL As String
        ' The VarChar size of 17 caps the length of the equipment number sent to the procedure.
        Dim p_機器番号 As New SqlClient.SqlParameter("@EquipNo", SqlDbType.VarChar, 17, 1)
        ' MemoID arrives as an Integer but is sent as SmallInt, so its value must fit the range
        ' -32768 to 32767.
        Dim p_MemoID As New SqlClient.SqlParameter("@MemoID", SqlDbType.SmallInt, 16, 1)
        Dim p_新しい定期点検日 As New SqlClient.SqlParameter("@PlannedDate", SqlDbType.DateTime, 4, 1)
        Dim cmd As SqlClient.SqlCommand = Nothing

        Try

            ' Opens the shared connection only when it is not open, and leaves it open afterwards
            ' for later calls.
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            SQL = "SP_Update_PeriodicCheckPlannedDate"

            p_機器番号.Value = EquipNo
            p_MemoID.Value = MemoID
            p_新しい定期点検日.Value = NewPlannedDate

            cmd = New SqlClient.SqlCommand
            With cmd
                .Connection = GdbCONN
                .CommandType = CommandType.StoredProcedure
                .CommandText = SQL
                .Parameters.Add(p_機器番号)
                .Parameters.Add(p_MemoID)
                .Parameters.Add(p_新しい定期点検日)

                ' Returns the row count that ExecuteNonQuery reports for the stored procedure's
                ' statements. The Finally block still runs after this Return, so the command is
                ' always disposed.
                Return .ExecuteNonQuery()

            End With

        Catch ex As SqlClient.SqlException
            [Error].AppendLogFile(GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            ' SQL Server errors map to -1 and all other exceptions map to -2, so callers can tell
            ' the two apart. Both are also logged.
            Return -1

        Catch ex As Exception
            [Error].AppendLogFile(GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -2

        Finally
            If IsNothing(cmd) = False Then
                cmd.Dispose()
                cmd = Nothing
            End If
        End Try

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 機器を復活させます。
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    Public Function Equip_Reborn(ByVal EquipNo As String) As Integer
        Dim SQL As String
        Dim HistoryID As Long
        Dim ManagementPostName As String

        ' Finds the newest history row with status 5 (disposal, per the comment below) for this
        ' equipment. MAX over no matching rows still yields one row holding NULL, which the DBNull
        ' check turns into -1.
        SQL = "SELECT MAX(HistoryID) AS HistoryID "
        SQL = SQL & "FROM T_StatusHistory "

        SQL = SQL & "WHERE EquipCode = @EquipCode AND StatusCode = 5 "

        Using dt = New DataTable
            Using da = New SqlClient.SqlDataAdapter(SQL, GdbCONN)
                da.SelectCommand.Parameters.AddWithValue("@EquipCode", If(EquipNo, ""))
                da.Fill(dt)
            End Using
            ' HistoryID of -1 means there is no disposal row to close, so the end-date update
            ' below is skipped.
            If IsNothing(dt) = False AndAlso dt.Rows.Count <> 0 Then
                If IsDBNull(dt.Rows(0)(0)) = False Then
                    HistoryID = CLng(dt.Rows(0)(0))
                Else
                    HistoryID = -1
                End If
            Else
                HistoryID = -1
            End If
        End Using

        '　2. 管理部署情報は新規データ作成時の部署をセットする
        ManagementPostName = GetNameByKey(POSTInfo.DefaultManagementPostCode, Definitions.enmマスタ.enmマスタ_部署)

        '　3. 機器DBの更新←始業点検履歴データを更新した後に機器DBの更新
        GdbTX = GdbCONN.BeginTransaction
        'start
        '　1. 機器状態変更履歴データ（staus=5 廃棄）の終了日に現在日時をセットする


        If HistoryID <> -1 Then

            ' Closes the disposal row by stamping its end date and modified date with the server
            ' time and recording the logged-in user's code.
            SQL = "UPDATE T_StatusHistory "
            SQL = SQL & "SET DateOfEnd = getdate(), "
            SQL = SQL & "    DateOfModify = getdate(), "
            SQL = SQL & "    UserCode = " & Definitions.LOGINInfo.UserCode.ToString & " "

            SQL = SQL & "WHERE HistoryID = " & HistoryID.ToString & " "

            Try
                Using cmd = New SqlClient.SqlCommand
                    With cmd
                        .CommandType = CommandType.Text
                        .CommandText = SQL
                        .Connection = GdbCONN
                        .Transaction = GdbTX

                        .ExecuteNonQuery()
                    End With
                End Using
            Catch ex As Exception

                [Error].AppendLogFile(GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
                ' Rolling back ends the transaction, so GdbTX is not left open after a failure.
                GdbTX.Rollback()
                Return -1

            End Try
        End If

        '　2. 機器状態変更履歴データをINSERTする
        '     ・リースを復活してから、即廃棄を行った場合、２つのデータ（廃棄データ、日付データ）が
        '       データベースに更新されるが、
        '       「機器情報-表示-状態変更チェックボックス」クリック時に取得してくる最大履歴データが、
        '       日付データのため、廃棄データを参照できない状態となってしまう。
        '       そのため、日付データに廃棄時の部署を更新する。
        '　・配備部署には、最初に新規登録した時の部署情報を適用。
        '  項番2は「復活」アイコンをクリックした時の処理なので、起こり得ない処理です

        SQL = vbTab & "INSERT INTO T_StatusHistory ( "
        ' Opens a new history row: it starts now, has a NULL end date, status code 0 and end
        ' status 0, and carries the memo text marking a restore of disposed equipment.
        SQL = SQL & "            DateOfStart, "
        SQL = SQL & "            DateOfEnd, "
        SQL = SQL & "            EquipCode, "
        SQL = SQL & "            StatusCode, "
        SQL = SQL & "            StatusEnd, "
        SQL = SQL & "            ManagementPostCode, "
        SQL = SQL & "            ManagementPostName, "
        SQL = SQL & "            DispositionPostCode, "
        SQL = SQL & "            DispositionPostName, "
        SQL = SQL & "            DateOfRegistration, "
        SQL = SQL & "            DateOfModify, "
        SQL = SQL & "            UserCode, "
        SQL = SQL & "            Memo "
        SQL = SQL & "        ) "
        SQL = SQL & "        VALUES ( "
        SQL = SQL & "            getdate(), "
        SQL = SQL & "            NULL, "
        SQL = SQL & "            @EquipCode, "
        SQL = SQL & "            0, "
        SQL = SQL & "            0, "
        ' The post code and the user code are numbers written straight into the SQL text. The
        ' equipment code and the post name go in as parameters.
        SQL = SQL & "            " & POSTInfo.DefaultManagementPostCode.ToString & ", "
        SQL = SQL & "            @ManagementPostName, "
        SQL = SQL & "            " & POSTInfo.DefaultManagementPostCode.ToString & ", "
        SQL = SQL & "            @ManagementPostName, "
        SQL = SQL & "            getdate(), "
        SQL = SQL & "            NULL, "
        SQL = SQL & "            " & Definitions.LOGINInfo.UserCode.ToString & ", "
        SQL = SQL & "            '(廃棄機器の復活)' "
        SQL = SQL & "        ) "

        Try
            Using cmd = New SqlClient.SqlCommand
                With cmd
                    .CommandType = CommandType.Text
                    .CommandText = SQL
                    .Connection = GdbCONN
                    .Transaction = GdbTX
                    ' A Nothing equipment number or post name is sent as an empty string.
                    .Parameters.AddWithValue("@EquipCode", If(EquipNo, ""))
                    .Parameters.AddWithValue("@ManagementPostName", If(ManagementPostName, ""))

                    .ExecuteNonQuery()
                End With
            End Using
        Catch ex As Exception
            [Error].AppendLogFile(GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            ' This rollback also undoes the disposal row's end date if that update ran earlier in
            ' the same transaction.
            GdbTX.Rollback()
            Return -1
        End Try

        'end
        SQL = "UPDATE M_Equipment "
        ' Resets the equipment master row to status 0, clears its abandonment date and restarts
        ' its status date. If no row matches, the update affects 0 rows without raising an error,
        ' and the commit still happens.
        SQL = SQL & "SET StatusCode = 0, "
        SQL = SQL & "    DateOfAbondonment = NULL, "
        SQL = SQL & "    DateOfStatusStart = getdate() "
        SQL = SQL & "WHERE EquipCode = @EquipCode "

        Try
            Using cmd = New SqlClient.SqlCommand
                With cmd
                    .CommandType = CommandType.Text
                    .CommandText = SQL
                    .Connection = GdbCONN
                    .Transaction = GdbTX
                    .Parameters.AddWithValue("@EquipCode", If(EquipNo, ""))

                    .ExecuteNonQuery()
                End With
            End Using
        Catch ex As Exception
            [Error].AppendLogFile(GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            GdbTX.Rollback()
            Return -1
        End Try

        ' Reached only when every write succeeded, so the history rows and the equipment row
        ' change together or not at all.
        GdbTX.Commit()

        ' 0 is success. -1 is an error in the end-date update, the insert or the equipment update.
        Return 0
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' コンボボックスのデータソース用のデータテーブルを返します。
    ''' </summary>
    ''' <param name="SQL"></param>
    ''' <param name="cmdType"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    ''' 
    Public Function GetMaster_ComboBox_Datasource(SQL As String, cmdType As CommandType) As DataTable
        Dim dt As DataTable
        ' The adapter wraps SQL in a text command on GdbCONN. Fill opens a closed connection
        ' itself and closes it again afterwards.
        Dim da As New SqlClient.SqlDataAdapter(SQL, GdbCONN)
        Try
            dt = New DataTable
            da.Fill(dt)
            Return dt

        Catch ex As SqlClient.SqlException
            [Error].AppendLogFile(GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            ' Callers get Nothing instead of an empty table on any failure, so they must check for
            ' it before binding.
            Return Nothing

        Catch ex As Exception
            [Error].AppendLogFile(GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return Nothing

        Finally
            ' Runs on success and on both error paths, so the adapter is always released.
            If da IsNot Nothing Then DirectCast(da, IDisposable).Dispose()
        End Try

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' データベースを初期化します。
    ''' </summary>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub DB_Init()
        Try
            ' ExecuteNonQuery needs GdbCONN to be open. If it is closed, the call throws, and the
            ' general Catch logs the error without showing a message.
            Using cmd As New SqlClient.SqlCommand
                With cmd
                    .CommandType = CommandType.StoredProcedure
                    ' The stored procedure runs under SqlCommand's default timeout, because none
                    ' is set here.
                    .CommandText = "XSP_Database_Clear"
                    .Connection = GdbCONN

                    ' クリア実行
                    .ExecuteNonQuery()

                End With
            End Using

            ' Shown only when the procedure succeeded. On failure the user sees nothing and the
            ' error goes only to the log file, which the Sub cannot report to its caller.
            MessageBox.Show("データベースを初期化しました。" & vbCrLf & vbCrLf & "MEisterLE を再度起動する必要があります。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As SqlClient.SqlException
            [Error].AppendLogFile(GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)

        Catch ex As Exception
            [Error].AppendLogFile(GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)

        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 履歴情報を初期化します。
    ''' </summary>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub History_Init()
        Try
            Using cmd As New SqlClient.SqlCommand
                With cmd
                    .CommandType = CommandType.StoredProcedure
                    ' Same pattern as DB_Init, but with a different stored procedure and a
                    ' different success message.
                    .CommandText = "XSP_Database_Init"
                    .Connection = GdbCONN

                    ' クリア実行
                    .ExecuteNonQuery()

                End With
            End Using

            ' Failures in the Catch blocks below are only logged, so the user gets no message box
            ' when the procedure fails.
            MessageBox.Show("履歴情報を初期化しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As SqlClient.SqlException
            [Error].AppendLogFile(GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)

        Catch ex As Exception
            [Error].AppendLogFile(GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)

        End Try
    End Sub
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' データベースの統計情報を最新にする。
    ''' </summary>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub DB_Optimize()
        Try
            Using cmd As New SqlClient.SqlCommand
                With cmd
                    .CommandType = CommandType.StoredProcedure
                    ' The same rules apply here: the connection must already be open, the default
                    ' timeout applies and failures are only logged.
                    .CommandText = "XSP_Optimize_LOG"
                    .Connection = GdbCONN

                    ' 最適化実行
                    .ExecuteNonQuery()

                End With
            End Using

            MessageBox.Show("データベースを最適化しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As SqlClient.SqlException
            [Error].AppendLogFile(GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)

        Catch ex As Exception
            [Error].AppendLogFile(GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)

        End Try
    End Sub
    ''' <summary>
    ''' Returns maintenance rows whose start date falls within the given days, including both the
    ''' first and the last day. Columns are renamed to Japanese display headers and rows are sorted
    ''' by cause, division and result.
    ''' </summary>
    Public Function GetRepairHistory(ByVal DateOfStart As DateTime, ByVal DateOfEnd As DateTime) As DataTable
        Try

            '** パラメータチェック
            'なし。


            '** 修理・点検履歴取得

            Dim sSQL As String
            Dim dt As DataTable

            sSQL = "SELECT CauseOfGeneration AS 発生原因, MaintenanceDivision AS 対応区分, CheckResult AS 対応結果, "
            sSQL = sSQL & " MaintenanceID AS 修理履歴ID, DateOfMaintenanceStart AS 修理開始日, DateOfMaintenanceEnd AS 修理終了日, "
            ' The INNER JOINs drop any maintenance row whose equipment or sub-category 1 has no
            ' matching master row.
            sSQL = sSQL & " T_Maintenance.EquipCode AS 管理No, M_Equipment.EquipName AS 機器名称, M_Category.CategoryName AS サブカテゴリ1, "
            sSQL = sSQL & " ManagementPostName AS 管理部署名, DispositionPostName AS 配備部署名 "
            sSQL = sSQL & " FROM T_Maintenance "
            sSQL = sSQL & " INNER JOIN M_Equipment ON T_Maintenance.EquipCode = M_Equipment.EquipCode "
            sSQL = sSQL & " INNER JOIN M_Category ON M_Equipment.CategoryCodeSub1 = M_Category.CategoryCode "
            ' Only the date part of each bound is used. Start day D1 and end day D2 become D1 at
            ' midnight up to, but not including, midnight of D2 plus one day, so all maintenance
            ' that starts on D2 is included.
            sSQL = sSQL & " WHERE DateOfMaintenanceStart >= '" & DateOfStart.ToString("yyyy/MM/dd") & "'"
            sSQL = sSQL & " AND DateOfMaintenanceStart < '" & DateAdd(DateInterval.Day, 1, DateOfEnd).ToString("yyyy/MM/dd") & "'"
            sSQL = sSQL & " ORDER BY CauseOfGeneration, MaintenanceDivision, CheckResult "

            Using clsCmd = New SqlClient.SqlCommand

                With clsCmd
                    .CommandType = CommandType.Text
                    .CommandText = sSQL
                    .Connection = GdbCONN

                End With

                dt = New DataTable
                ' The adapter reuses the prepared command. Fill opens the connection itself if it
                ' is closed.
                Using da As New SqlClient.SqlDataAdapter(clsCmd)

                    da.Fill(dt)
                End Using

            End Using

            Return dt

        Catch ex As Exception
            ' Here the error is shown to the user instead of logged, and the caller receives
            ' Nothing.
            MessageBox.Show(ex.Message, GetCurrentMethod().Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' 指定した機器NOの、定期点検間隔情報を取得する
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' 
    Private Function GetPeriodicCheckIntervalInfos(EquipNo As String) As DataTable
        ' Copies the interval rows for one equipment number, ordered by MemoID, into a new table
        ' with fixed column types. The update routine below reads the EquipNo, MemoID,
        ' DateOfLastChecked and DateOfNextCheck columns of such a table.
        Dim SQL As String
        Dim dt As DataTable
        Dim ls_dt As DataTable

        '***オープン

        If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

        '***出力用データテーブル作成

        ls_dt = New DataTable
        ' The output table's column set and types are fixed here, whatever the query returns.
        ls_dt.Columns.Add("IntervalID", GetType(Int64))
        ls_dt.Columns.Add("EquipNo", GetType(String))
        ls_dt.Columns.Add("CatalogCode", GetType(Integer))
        ls_dt.Columns.Add("PeriodicCheckInterval", GetType(Integer))
        ls_dt.Columns.Add("MemoID", GetType(Integer))
        ls_dt.Columns.Add("DateOfLastChecked", GetType(DateTime))
        ls_dt.Columns.Add("DateOfNextCheck", GetType(DateTime))

        '点検間隔情報を取得するSQL

        SQL = "SELECT IntervalID, EquipNo, CatalogCode, PeriodicCheckInterval, MemoID, DateOfLastChecked, DateOfNextCheck "
        SQL = SQL & " FROM M_PeriodicCheckInterval "
        SQL = SQL & " WHERE EquipNo = @EquipNo"
        SQL = SQL & " ORDER BY MemoID"

        ' The connection opening above sits outside the Try block, so a failure to open reaches
        ' the caller instead of returning Nothing.
        dt = New DataTable
        Try
            '点検間隔情報を取得

            Using da As New SqlClient.SqlDataAdapter(SQL, GdbCONN)
                da.SelectCommand.Parameters.AddWithValue("@EquipNo", If(EquipNo, ""))
                da.Fill(dt)
            End Using

            If IsNothing(dt) Then
                Return Nothing
            End If

            '必要なデータ順に格納

            If dt.Rows.Count = 0 Then Return Nothing
            ' Both "no rows" and errors give Nothing, so callers cannot tell an empty result from
            ' a failure.
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim lo_dr As DataRow
                lo_dr = ls_dt.NewRow
                lo_dr.Item("IntervalID") = dt.Rows(i).Item("IntervalID")
                lo_dr.Item("EquipNo") = dt.Rows(i).Item("EquipNo")
                lo_dr.Item("CatalogCode") = dt.Rows(i).Item("CatalogCode")
                lo_dr.Item("PeriodicCheckInterval") = dt.Rows(i).Item("PeriodicCheckInterval")
                lo_dr.Item("MemoID") = dt.Rows(i).Item("MemoID")
                lo_dr.Item("DateOfLastChecked") = dt.Rows(i).Item("DateOfLastChecked")
                lo_dr.Item("DateOfNextCheck") = dt.Rows(i).Item("DateOfNextCheck")
                ls_dt.Rows.Add(lo_dr)
            Next

            '戻り値をセット
            Return ls_dt

        Catch ex As SqlClient.SqlException
            [Error].AppendLogFile(GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            Return Nothing

        Catch ex As Exception
            [Error].AppendLogFile(GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Writes back the last-checked and next-check dates for each row, matching on EquipNo and
    ''' MemoID. The interval itself is never updated. Each row runs as its own command with no
    ''' transaction, so an error stops the loop and leaves the rows already written in place.
    ''' </summary>
    Private Sub UpdatePeriodicCheckIntervalInfos(IntervalInfos As DataTable)
        Dim SQL As String

        If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

        Try
            For i As Integer = 0 To IntervalInfos.Rows.Count - 1
                SQL = "UPDATE M_PeriodicCheckInterval "
                SQL = SQL & " SET "
                '点検間隔は基本DB時に登録しているためUPDATEなし
                If IsDBNull(IntervalInfos.Rows(i).Item("DateOfLastChecked")) = False Then
                    ' The last-checked value keeps its time down to the second. A DBNull value
                    ' writes NULL instead.
                    SQL = SQL & " DateOfLastChecked = '" & Format(IntervalInfos.Rows(i).Item("DateOfLastChecked"), "yyyy/MM/dd HH:mm:ss") & "', "
                Else
                    SQL = SQL & " DateOfLastChecked = NULL, "
                End If
                If IsDBNull(IntervalInfos.Rows(i).Item("DateOfNextCheck")) = False Then
                    ' The next-check value is formatted as a date only, so any time part is
                    ' dropped before it is written.
                    SQL = SQL & " DateOfNextCheck = '" & Format(IntervalInfos.Rows(i).Item("DateOfNextCheck"), "yyyy/MM/dd") & "' "
                Else
                    SQL = SQL & " DateOfNextCheck = NULL "
                End If

                SQL = SQL & " WHERE EquipNo = @EquipNo "
                SQL = SQL & " AND MemoID = @MemoID "

                Using cmd As New SqlClient.SqlCommand(SQL, GdbCONN)
                    ' EquipNo and MemoID go in as parameters taken straight from each row. A row
                    ' that matches nothing changes nothing and raises no error.
                    cmd.Parameters.AddWithValue("@EquipNo", IntervalInfos.Rows(i).Item("EquipNo"))
                    cmd.Parameters.AddWithValue("@MemoID", IntervalInfos.Rows(i).Item("MemoID"))
                    cmd.ExecuteNonQuery()
                End Using
            Next

        Catch ex As SqlClient.SqlException
            ' Errors are logged only. The Sub has no return value, so callers cannot see that a
            ' row failed.
            [Error].AppendLogFile(GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)

        Catch ex As Exception
            [Error].AppendLogFile(GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)

        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the given end date is earlier than some end date already stored for the
    ''' same equipment and MemoID. Example: stored end dates on days 10 and 20 and a new end date on
    ''' day 15 give True, because 15 &lt; 20.
    ''' </summary>
    Public Function IsOldDataInsert_PeriodicCheckHistory(Params As PeriodicHistory) As Boolean
        Dim SQL As String
        Dim dt As DataTable

        ' 終了日がないデータの場合、過去日データを登録することは起り得ないのでFALSE
        If DateTime.Compare(Params.点検終了日, DateTime.MinValue) = 0 Then
            Return False
        End If

        Try
            '** オープン

            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            SQL = "SELECT DateOfCheckStart, DateOfCheckEnd "
            SQL = SQL & " FROM T_PeriodicCheck "
            SQL = SQL & " WHERE EquipCode = @EquipCode "
            ' Params.定期点検区分ID is written into the SQL as a number. Params.管理No goes in as a
            ' parameter, with Nothing sent as an empty string.
            SQL = SQL & " AND MemoID = " & Params.定期点検区分ID.ToString

            dt = New DataTable

            '** データ取得

            Using da = New SqlClient.SqlDataAdapter(SQL, GdbCONN)
                da.SelectCommand.Parameters.AddWithValue("@EquipCode", If(Params.管理No, ""))
                da.Fill(dt)
            End Using

            '** データ作成

            If dt.Rows.Count = 0 Then
                Return False
            End If

            For i As Integer = 0 To dt.Rows.Count - 1
                ' Stored rows with a NULL end date are skipped. With Option Strict Off, the
                ' comparison on the next line works on the boxed DateTime at run time.
                If dt.Rows(i).Item("DateOfCheckEnd") IsNot DBNull.Value Then
                    If Params.点検終了日 < dt.Rows(i).Item("DateOfCheckEnd") Then
                        Return True
                    End If
                End If
            Next

            Return False

        Catch ex As SqlClient.SqlException
            [Error].AppendLogFile(GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            ' Errors also return False, so callers cannot tell a failure apart from "not older".
            Return False

        Catch ex As Exception
            [Error].AppendLogFile(GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return False

        End Try

    End Function

End Module
