' Deletes inspection and repair history records from SQL Server, first copying each affected row
' to a backup through DeleteHistory_Backup, which picks a stored procedure or an INSERT…SELECT
' according to the history kind. Each delete function opens the shared GdbCONN if needed. Inside
' one transaction it backs up and deletes the main record, then its parts for repairs and for
' DeleteHistory_PeriodicCheck2, then the linked T_StatusHistory row, and it rolls back with -1 as
' soon as any step returns nonzero. The two "2" variants first read the equipment's latest status
' row. They use it to refuse the delete, or to decide whether to reopen that status or realign the
' neighbouring status rows. While their transaction is open, they expose it through GdbTX.
Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions

Imports System.Data.SqlClient
Imports System.Text

Imports AldaDex.Common.Base
Imports MEisterLite.Classes

Partial Module ADO

#Region "データ削除"

#Region "履歴"
    ' 2015.01.13 履歴削除時
    ' ・T_StatusHistoryをバックアップ
    ' ・T_StatusHistoryを削除


    ''' <summary>
    ''' 点検履歴を削除します。
    ''' </summary>
    ''' <param name="DailyCheckID">点検ID</param>
    ''' <returns>0:成功, 0以外:失敗</returns>
    ''' <remarks></remarks>
    Public Function DeleteHistory_DailyCheck(ByVal DailyCheckID As Long) As Integer
        '
        ' DB開く
        If GdbCONN.State <> ConnectionState.Open Then
            ' The transaction below needs an open connection; an already-open GdbCONN is reused as
            ' is.
            GdbCONN.Open()
        End If

        Dim rtn As Integer
        ' Backup, deletes and the status-row lookup all run on this transaction, so a failure at
        ' any step rolls back everything done so far, the backup copies included.
        Dim tran As SqlClient.SqlTransaction = GdbCONN.BeginTransaction()

        ' バックアップ
        rtn = DeleteHistory_Backup(DailyCheckID, enm履歴一覧.点検２, tran)
        ' DeleteHistory_Backup returns 0 on success, even when nothing was copied; any other value
        ' aborts here, so the delete below only runs after its backup succeeded.
        If rtn <> 0 Then
            tran.Rollback()
            Return -1
        End If

        ' 削除
        rtn = DeleteHistory(DailyCheckID, enm履歴一覧.点検２, tran)
        If rtn <> 0 Then
            tran.Rollback()
            Return -1
        End If

        Dim HistoryID As Int64
        Dim SQLSelect As String
        ' 点検IDから、状態履歴IDを取得
        SQLSelect = "SELECT HistoryID FROM T_StatusHistory WHERE DailyCheckID = @DailyCheckID"
        ' SELECT文生成
        Dim cmdSelect As SqlCommand = New SqlCommand
        With cmdSelect
            .CommandType = CommandType.Text
            .CommandText = SQLSelect
            .Parameters.AddWithValue("@DailyCheckID", DailyCheckID)
            .Connection = GdbCONN
            ' The command must carry tran, because SqlClient rejects a command on a connection
            ' that has a pending local transaction unless the command is enlisted in it.
            .Transaction = tran
            ' This executes the SELECT once and discards its result; the rows are actually read by
            ' the adapter Fill below, which reuses the same command and transaction.
            .ExecuteNonQuery()
        End With
        ' SELECT実行
        Dim da As New SqlClient.SqlDataAdapter(cmdSelect)
        Dim dt As New DataTable
        ' Fill reads inside the transaction, so it sees the state after the deletes above; the
        ' status row lives in another table and is still present.
        da.Fill(dt)

        ' データ有
        If dt.Rows.Count > 0 Then
            ' データ取得
            If IsDBNull(dt.Rows(0).Item(0)) = False Then
                ' Only the first returned row is backed up and deleted; when there is no row or
                ' HistoryID is NULL, this step is skipped and the daily-check deletion still
                ' commits.
                HistoryID = dt.Rows(0).Item(0)
                ' バックアップ
                rtn = DeleteHistory_Backup(HistoryID, enm履歴一覧.状態履歴, tran)
                If rtn <> 0 Then
                    tran.Rollback()
                    Return -1
                End If
                ' 削除
                rtn = DeleteHistory(HistoryID, enm履歴一覧.状態履歴, tran)
                If rtn <> 0 Then
                    tran.Rollback()
                    Return -1
                End If
            End If
        End If

        ' Reached only when every step returned 0, so the daily check and its status row, if any,
        ' are removed together with their backups.
        tran.Commit()

        Return 0

    End Function

    ''' <summary>
    ''' 点検履歴を削除します。
    ''' </summary>
    ''' <param name="PeriodicCheckID">点検ID</param>
    ''' <returns>0:成功, 0以外:失敗</returns>
    ''' <remarks></remarks>
    Public Function DeleteHistory_PeriodicCheck(ByVal PeriodicCheckID As Long) As Integer
        '
        ' DB開く
        If GdbCONN.State <> ConnectionState.Open Then
            GdbCONN.Open()
        End If

        Dim rtn As Integer
        ' Same flow as the daily-check path, keyed by PeriodicCheckID; this path neither touches
        ' T_PeriodicCheck_Parts nor realigns neighbouring status rows, unlike
        ' DeleteHistory_PeriodicCheck2.
        Dim tran As SqlClient.SqlTransaction = GdbCONN.BeginTransaction()

        ' バックアップ
        rtn = DeleteHistory_Backup(PeriodicCheckID, enm履歴一覧.点検, tran)
        If rtn <> 0 Then
            tran.Rollback()
            Return -1
        End If

        ' 削除
        rtn = DeleteHistory(PeriodicCheckID, enm履歴一覧.点検, tran)
        If rtn <> 0 Then
            tran.Rollback()
            Return -1
        End If

        Dim HistoryID As Int64
        Dim SQLSelect As String
        ' 点検IDから、状態履歴IDを取得
        SQLSelect = "SELECT HistoryID FROM T_StatusHistory WHERE PeriodicCheckID = @PeriodicCheckID"
        ' SELECT文生成
        Dim cmdSelect As SqlCommand = New SqlCommand
        With cmdSelect
            .CommandType = CommandType.Text
            .CommandText = SQLSelect
            .Parameters.AddWithValue("@PeriodicCheckID", PeriodicCheckID)
            .Connection = GdbCONN
            .Transaction = tran
            ' As in the daily-check path, this execution's result is discarded and the adapter
            ' below does the read.
            .ExecuteNonQuery()
        End With
        ' SELECT実行
        Dim da As New SqlClient.SqlDataAdapter(cmdSelect)
        Dim dt As New DataTable
        da.Fill(dt)

        ' データ有
        If dt.Rows.Count > 0 Then
            ' データ取得
            If IsDBNull(dt.Rows(0).Item(0)) = False Then
                ' The status row is found by PeriodicCheckID; only the first row returned is
                ' handled.
                HistoryID = dt.Rows(0).Item(0)
                ' バックアップ
                rtn = DeleteHistory_Backup(HistoryID, enm履歴一覧.状態履歴, tran)
                If rtn <> 0 Then
                    tran.Rollback()
                    Return -1
                End If
                ' 削除
                rtn = DeleteHistory(HistoryID, enm履歴一覧.状態履歴, tran)
                If rtn <> 0 Then
                    tran.Rollback()
                    Return -1
                End If
            End If
        End If

        tran.Commit()

        Return 0

    End Function

    ''' <summary>
    ''' 点検履歴を削除します。引数のIDの設定の時期にもどる
    ''' </summary>
    ''' <returns>0:成功, 0以外:失敗</returns>
    ''' <remarks>2015/01/13 点検履歴ID⇒点検IDに変更 
    ''' 現時点のステータスがID指定のステータスならそのIDの点検を削除
    ''' </remarks>
    Public Function DeleteHistory_PeriodicCheck2(ByVal PeriodicCheckID As Long) As Integer
        '
        ' DB開く
        If GdbCONN.State <> ConnectionState.Open Then
            GdbCONN.Open()
        End If

        ' 点検履歴情報を取得
        Dim history As PeriodicHistory = New PeriodicHistory(PeriodicCheckID)

        ' Current, next and previous status rows are captured before the transaction starts and
        ' before anything is deleted, so they still describe the history as it was; Next and Prev
        ' are used later to close the gap left by the removed row.
        Dim CurrentStatusHistoryId As StatusHistory = StatusHistory.GetCurrentStatusHistoryIdByPeriodicCheckId(PeriodicCheckID, Nothing)
        Dim NextStatusHistoryId As StatusHistory = StatusHistory.GetNextStatusHistoryIdByPeriodicCheckId(PeriodicCheckID, Nothing)
        Dim PrevStatusHistoryId As StatusHistory = StatusHistory.GetPrevStatusHistoryIdByPeriodicCheckId(PeriodicCheckID, Nothing)

        ' 現在のステータス取得
        Dim sql As New StringBuilder
        sql.Length = 0
        ' Finds the newest status row of the equipment this check belongs to, ordered by start
        ' date, then open rows (NULL DateOfEnd mapped to 9999/12/31) ahead of closed ones, then
        ' highest HistoryID. Example: two rows starting the same day, one ended and one open,
        ' gives the open one.
        sql.AppendLine("SELECT top 1")
        sql.AppendLine("  sh.HistoryID")
        sql.AppendLine("FROM")
        sql.AppendLine("  T_StatusHistory sh WITH (NOLOCK)")
        sql.AppendLine("WHERE")
        sql.AppendLine("  sh.EquipCode in(")
        sql.AppendLine("    SELECT")
        sql.AppendLine("      sh.EquipCode")
        sql.AppendLine("    FROM")
        sql.AppendLine("      T_StatusHistory sh WITH (NOLOCK)")
        sql.AppendLine("    WHERE")
        sql.AppendFormat("    sh.PeriodicCheckID = {0}", PeriodicCheckID).AppendLine()
        sql.AppendLine("  )")
        sql.AppendLine("ORDER BY")
        sql.AppendLine("  sh.DateOfStart DESC")
        sql.AppendLine(", ISNULL(sh.DateOfEnd, '9999/12/31') DESC")
        sql.AppendLine(", sh.HistoryID DESC")
        ' Runs before BeginTransaction, so no transaction is passed.
        Dim obj As Long = ExecuteScalar(sql.ToString(), Nothing)

        ' The full row is loaded so that its StatusCode, PeriodicCheckID and EquipCode can be used
        ' below.
        Dim CurrentStatusHistory = New StatusHistory(obj, Nothing)

        ' True means the check being deleted is the equipment's latest, still in-progress status;
        ' the equipment status is then reopened after deletion instead of realigning neighbouring
        ' rows.
        Dim CheckCheckedFinished As Boolean
        ' ステータス 2:点検中
        If CurrentStatusHistory.StatusCode = 2 AndAlso CurrentStatusHistory.PeriodicCheckID = PeriodicCheckID Then
            ' 最新ステータスが「点検中」かつ、最新の点検ID(PeriodicCheckID)が一致する場合
            ' 「点検中」の時は、点検済の点検したほうがよい。
            If history.点検終了日 = DateTime.MinValue Then
                ' Example: the latest row has status 2 for this very check and 点検終了日 is unset, so
                ' the in-progress check can be dropped and the status recomputed.
                CheckCheckedFinished = True
            Else
                ' OKの場合の SetUnfinishedStatus と二重扱いとする
                MessageBox.Show("削除できません。", "データ削除", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Refused before any transaction exists, so returning here leaves the database
                ' untouched.
                Return -1
            End If
        Else
            ' 最新ステータスが「点検中」でない場合：
            ' 点検終了日が未入力なら削除不可
            If history.点検終了日 = DateTime.MinValue Then
                ' Also refused before the transaction starts, so nothing needs rolling back.
                MessageBox.Show("削除できません。", "データ削除", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return -1
            End If
            ' A finished check that is not the latest in-progress status lands here and takes the
            ' realignment branch after the deletes.
            CheckCheckedFinished = False
        End If

        Dim rtn As Integer
        Dim tran As SqlClient.SqlTransaction = GdbCONN.BeginTransaction()
        ' GdbTX exposes the open transaction module-wide until it is reset after commit;
        ' UpdateEquip, called below without a transaction argument, runs while it is set.
        GdbTX = tran

        If True Then
            ' 「点検」→削除ボタンを押下すると、ステータス状態から削除条件より一つ前の状態に戻る。
            ' そのため、，削除するIDの次の「点検」「修理」「貸出」「作業記録履歴」があればそれらの削除からまず行う。
            ' 上記をまたぐ期間のステータス状態の削除はできないことから、逐次削除する必要あり。

            ' バックアップ (T_PeriodicCheck)
            rtn = DeleteHistory_Backup(PeriodicCheckID, enm履歴一覧.点検, tran)
            ' Each backup precedes its delete and each result is checked, so no row is removed
            ' unless its backup step returned 0.
            If rtn <> 0 Then
                tran.Rollback()
                Return -1
            End If

            ' 削除 (T_PeriodicCheck)
            rtn = DeleteHistory(PeriodicCheckID, enm履歴一覧.点検, tran)
            If rtn <> 0 Then
                tran.Rollback()
                Return -1
            End If

            ' バックアップ (T_PeriodicCheck_Parts_Deleted)
            rtn = DeleteHistory_Backup(PeriodicCheckID, enm履歴一覧.点検部品, tran)
            ' Parts are copied to T_PeriodicCheck_Parts_Deleted before deletion; a check with no
            ' parts copies zero rows and still counts as success.
            If rtn <> 0 Then
                tran.Rollback()
                Return -1
            End If

            ' 削除 (点検部品)
            rtn = DeleteHistory(PeriodicCheckID, enm履歴一覧.点検部品, tran)
            If rtn <> 0 Then
                tran.Rollback()
                Return -1
            End If

            ' A check or repair that no status row names has no status row to delete.
            If CurrentStatusHistoryId IsNot Nothing Then
                ' 状態履歴をバックアップ
                rtn = DeleteHistory_Backup(CurrentStatusHistoryId.HistoryID, enm履歴一覧.状態履歴, tran)
                ' The status row is identified by the ID captured before the transaction, not by a
                ' fresh lookup.
                If rtn <> 0 Then
                    tran.Rollback()
                    Return -1
                End If

                ' 状態履歴を削除
                rtn = DeleteHistory(CurrentStatusHistoryId.HistoryID, enm履歴一覧.状態履歴, tran)
                If rtn <> 0 Then
                    tran.Rollback()
                    Return -1
                End If
            End If

            ' In the in-progress case, the deleted status row was the latest one. The equipment's
            ' new latest row is therefore read inside tran, where the delete is already visible.
            If CheckCheckedFinished Then
                ' 点検済→点検中になるようにデータの更新とステータス更新
                'CurrentStatusHistory.HistoryID と　PeriodicCheckID の関係がおかしい
                Dim csh As StatusHistory = StatusHistory.GetCurrentStatusHistory(CurrentStatusHistory.EquipCode, tran)
                ' Runs in the same transaction, so the status change commits together with the
                ' deletions.
                csh.SetUnfinishedStatus(tran)

                Dim machine As New MEMachine
                ' The machine record is loaded within tran, so the status written next matches the
                ' status row that was just reopened.
                rtn = GetData2Class(csh.EquipCode, machine, クラス名.装置明細データ, tran)
                ' The equipment's stored status mirrors the new latest status row.
                machine.ステータス = csh.StatusCode
                ' No transaction is passed here; GdbTX is still set to tran at this point.
                UpdateEquip(machine, enm貸出記録の状態遷移.なし, False)
            ElseIf CurrentStatusHistoryId IsNot Nothing Then
                ' 状態履歴を前に戻す
                rtn = UpdateStatusHistory_AdjustToPrev(NextStatusHistoryId.HistoryID, PrevStatusHistoryId.DateOfEnd, tran)
                If rtn <> 0 Then
                    tran.Rollback()
                    Return -1
                End If
            End If

            ' Commit, then dispose, then clear GdbTX, so after success the module-wide variable no
            ' longer refers to the finished transaction.
            tran.Commit()
            tran.Dispose()

            GdbTX = Nothing
        End If

        Return 0

    End Function

    ''' <summary>
    ''' 修理履歴を削除します。
    ''' </summary>
    ''' <param name="RepairID">修理ID</param>
    ''' <returns>0:成功, 0以外:失敗</returns>
    ''' <remarks></remarks>
    Public Function DeleteHistory_Repair(ByVal RepairID As Long) As Integer
        '
        ' DB開く
        If GdbCONN.State <> ConnectionState.Open Then
            GdbCONN.Open()
        End If

        Dim rtn As Integer
        Dim tran As SqlClient.SqlTransaction = GdbCONN.BeginTransaction()

        ' バックアップ
        rtn = DeleteHistory_Backup(RepairID, enm履歴一覧.修理, tran)
        If rtn <> 0 Then
            tran.Rollback()
            Return -1
        End If

        ' 削除
        rtn = DeleteHistory(RepairID, enm履歴一覧.修理, tran)
        If rtn <> 0 Then
            tran.Rollback()
            Return -1
        End If

        ' バックアップ
        rtn = DeleteHistory_Backup(RepairID, enm履歴一覧.修理部品, tran)
        If rtn <> 0 Then
            tran.Rollback()
            Return -1
        End If

        ' 削除
        rtn = DeleteHistory(RepairID, enm履歴一覧.修理部品, tran)
        If rtn <> 0 Then
            tran.Rollback()
            Return -1
        End If

        Dim HistoryID As Int64
        Dim SQLSelect As String
        ' 修理IDから、状態履歴IDを取得
        SQLSelect = "SELECT HistoryID FROM T_StatusHistory WHERE MaintenanceID = @MaintenanceID"
        ' SELECT文生成
        Dim cmdSelect As SqlCommand = New SqlCommand
        With cmdSelect
            .CommandType = CommandType.Text
            .CommandText = SQLSelect
            .Parameters.AddWithValue("@MaintenanceID", RepairID)
            .Connection = GdbCONN
            .Transaction = tran
            ' As in the other lookups, this execution's result is discarded and the adapter Fill
            ' below does the read.
            .ExecuteNonQuery()
        End With
        ' SELECT実行
        Dim da As New SqlClient.SqlDataAdapter(cmdSelect)
        Dim dt As New DataTable
        da.Fill(dt)

        ' データ有
        If dt.Rows.Count > 0 Then
            ' データ取得
            If IsDBNull(dt.Rows(0).Item(0)) = False Then
                ' The status row is found by MaintenanceID; only the first row returned is
                ' handled, and no row or a NULL HistoryID still leads to commit.
                HistoryID = dt.Rows(0).Item(0)
                ' バックアップ
                rtn = DeleteHistory_Backup(HistoryID, enm履歴一覧.状態履歴, tran)
                If rtn <> 0 Then
                    tran.Rollback()
                    Return -1
                End If
                ' 削除
                rtn = DeleteHistory(HistoryID, enm履歴一覧.状態履歴, tran)
                If rtn <> 0 Then
                    tran.Rollback()
                    Return -1
                End If
            End If
        End If

        tran.Commit()

        Return 0

    End Function

    ''' <summary>
    ''' 修理履歴を削除します。
    ''' </summary>
    ''' <param name="RepairID">修理ID</param>
    ''' <returns>0:成功, 0以外:失敗</returns>
    ''' <remarks>
    ''' 2015/01/13 履歴ID⇒修理IDに変更に伴い改修 
    ''' </remarks>
    Public Function DeleteHistory_Repair2(ByVal RepairID As Long) As Integer
        '
        ' DB開く
        If GdbCONN.State <> ConnectionState.Open Then
            GdbCONN.Open()
        End If

        ' 修理履歴情報を取得
        Dim history As RepairHistory = New RepairHistory(RepairID)

        ' The same pre-transaction capture as in the periodic-check variant, keyed by
        ' MaintenanceID, so that Next and Prev still reflect the history before the repair row is
        ' removed.
        Dim CurrentStatusHistoryId As StatusHistory = StatusHistory.GetCurrentStatusHistoryIdByMaintenanceId(RepairID, Nothing)
        Dim NextStatusHistoryId As StatusHistory = StatusHistory.GetNextStatusHistoryIdByMaintenanceId(RepairID, Nothing)
        Dim PrevStatusHistoryId As StatusHistory = StatusHistory.GetPrevStatusHistoryIdByMaintenanceID(RepairID, Nothing)

        ' 現在のステータス取得
        Dim sql As New StringBuilder
        sql.Length = 0
        ' The same newest-status query as for periodic checks, scoped to the equipment named by
        ' this repair's status rows.
        sql.AppendLine("SELECT top 1")
        sql.AppendLine("  sh.HistoryID")
        sql.AppendLine("FROM")
        sql.AppendLine("  T_StatusHistory sh WITH (NOLOCK)")
        sql.AppendLine("WHERE")
        sql.AppendLine("  sh.EquipCode in(")
        sql.AppendLine("    SELECT")
        sql.AppendLine("      sh.EquipCode")
        sql.AppendLine("    FROM")
        sql.AppendLine("      T_StatusHistory sh WITH (NOLOCK)")
        sql.AppendLine("    WHERE")
        sql.AppendFormat("    sh.MaintenanceID = {0}", RepairID).AppendLine()
        sql.AppendLine("  )")
        sql.AppendLine("ORDER BY")
        sql.AppendLine("  sh.DateOfStart DESC")
        sql.AppendLine(", ISNULL(sh.DateOfEnd, '9999/12/31') DESC")
        sql.AppendLine(", sh.HistoryID DESC")
        Dim obj As Long = ExecuteScalar(sql.ToString(), Nothing)

        Dim CurrentStatusHistory = New StatusHistory(obj, Nothing)

        ' True when status 4 for this very repair is the latest and no repair end date is set; the
        ' equipment status is then reopened after deletion.
        Dim CheckApVerified As Boolean
        ' ステータス 4:修理中
        If CurrentStatusHistory.StatusCode = 4 AndAlso CurrentStatusHistory.MaintenanceID = RepairID Then
            ' 最新ステータスが「修理中」かつ、最新の修理ID(MaintenanceID)が一致する場合
            ' 「修理中」の時は、修理完了の点検したほうがよい。
            If history.DateOfMaintenanceEnd = DateTime.MinValue Then
                CheckApVerified = True
            Else
                ' OKの場合の SetUnfinishedStatus と二重扱いとする
                MessageBox.Show("削除できません。", "データ削除", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Refused before the transaction starts, so returning here changes nothing in the
                ' database.
                Return -1
            End If
        Else
            ' 最新ステータスが「修理中」でない場合：
            ' 修理終了日が未入力なら削除不可
            If history.DateOfMaintenanceEnd = DateTime.MinValue Then
                MessageBox.Show("削除できません。", "データ削除", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return -1
            End If

            ' A finished repair takes the realignment branch after the deletes.
            CheckApVerified = False
        End If

        Dim rtn As Integer
        Dim tran As SqlClient.SqlTransaction = GdbCONN.BeginTransaction()
        ' GdbTX holds the transaction until it is reset after commit, covering the UpdateEquip
        ' call below.
        GdbTX = tran

        If True Then
            ' 修理履歴のステータス変更状態は、戻すべき履歴IDは
            ' 「修理」を削除したら、その次の履歴が「修理」か「点検」か「貸出」か「作業記録」か「機器登録」の履歴である
            ' 例：1行目「機器登録」、2行目「修理」、3行目「貸出」、4行目「修理」ならば、
            ' 　　 4行目を削除すると、3行目の貸出中にもどす

            ' 修理データをバックアップ(T_Maintenance)
            rtn = DeleteHistory_Backup(RepairID, enm履歴一覧.修理, tran)
            If rtn <> 0 Then
                tran.Rollback()
                Return -1
            End If

            ' 修理データを削除(T_Maintenance)
            rtn = DeleteHistory(RepairID, enm履歴一覧.修理, tran)
            If rtn <> 0 Then
                tran.Rollback()
                Return -1
            End If

            ' 修理部品をバックアップ(T_Maintenance_Parts)
            rtn = DeleteHistory_Backup(RepairID, enm履歴一覧.修理部品, tran)
            If rtn <> 0 Then
                tran.Rollback()
                Return -1
            End If

            ' 修理部品を削除(T_Maintenance_Parts)
            rtn = DeleteHistory(RepairID, enm履歴一覧.修理部品, tran)
            If rtn <> 0 Then
                tran.Rollback()
                Return -1
            End If

            ' A check or repair that no status row names has no status row to delete.
            If CurrentStatusHistoryId IsNot Nothing Then
                ' 状態履歴をバックアップ（T_StatusHistory)
                rtn = DeleteHistory_Backup(CurrentStatusHistoryId.HistoryID, enm履歴一覧.状態履歴, tran)
                ' The status row is identified by the ID captured before the transaction, not by a
                ' fresh lookup.
                If rtn <> 0 Then
                    tran.Rollback()
                    Return -1
                End If

                ' 状態履歴を削除（T_StatusHistory)
                rtn = DeleteHistory(CurrentStatusHistoryId.HistoryID, enm履歴一覧.状態履歴, tran)
                If rtn <> 0 Then
                    tran.Rollback()
                    Return -1
                End If
            End If

            ' The deleted status row was the latest, so the new latest row for the equipment is
            ' read inside tran.
            If CheckApVerified Then
                ' 修理中→修理完了になるようにデータの更新とステータス更新
                Dim csh As StatusHistory = StatusHistory.GetCurrentStatusHistory(CurrentStatusHistory.EquipCode, tran)

                ' Runs in tran, so the reopened status commits together with the deletions.
                csh.SetUnfinishedStatus(tran)

                Dim machine As New MEMachine
                ' The machine record is loaded within tran so that its status can be set from csh.
                rtn = GetData2Class(csh.EquipCode, machine, クラス名.装置明細データ, tran)

                machine.ステータス = csh.StatusCode

                UpdateEquip(machine, enm貸出記録の状態遷移.なし, False)
            ElseIf CurrentStatusHistoryId IsNot Nothing Then
                ' 状態履歴を前に戻す
                rtn = UpdateStatusHistory_AdjustToPrev(NextStatusHistoryId.HistoryID, PrevStatusHistoryId.DateOfEnd, tran)
                If rtn <> 0 Then
                    tran.Rollback()
                    Return -1
                End If
            End If

            ' Commit, dispose, then clear GdbTX.
            tran.Commit()
            tran.Dispose()

            GdbTX = Nothing
        End If

        Return 0

    End Function

    ''' <summary>
    ''' ●履歴のデータを削除（バックアップ）します。
    ''' </summary>
    ''' <param name="key">HistoryID/PeriodicCheckID/MaintenanceID/RentID</param>
    ''' <param name="HistoryType">履歴一覧</param>
    ''' <returns>0:成功, 0以外:失敗</returns>
    Public Function DeleteHistory_Backup(ByVal key As Object, ByVal HistoryType As enm履歴一覧, ByVal tran As SqlTransaction) As Integer

        ' sp holds a stored-procedure name, except for periodic-check parts, where it holds a full
        ' SQL statement and CommandType is switched to Text.
        Dim sp As String
        Dim cmd As SqlCommand
        Dim iret As Integer

        ' Failures, including SQL errors raised inside the procedures, are logged and returned as
        ' -1 rather than thrown, so callers only ever see the return code.
        Try
            ' Opens GdbCONN here as well because the method is public; when a transaction is open,
            ' the command still has to carry it.
            If GdbCONN.State <> ConnectionState.Open Then
                GdbCONN.Open()
            End If

            ' コマンド生成
            cmd = New SqlCommand
            cmd.Connection = GdbCONN
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Transaction = tran

            ' プロシージャ名
            Select Case HistoryType
                Case enm履歴一覧.状態履歴
                    sp = "SP_RecordBackup_T_StatusHistory"
                    ' Each stored-procedure branch passes the key as a single Int input parameter.
                    ' Status history, daily-check, daily-report and monthly-report backups are
                    ' keyed by @HistoryID, the others by their own ID name.
                    Dim p1 As SqlParameter = New SqlParameter("@HistoryID", SqlDbType.Int, 8, ParameterDirection.Input)
                    p1.Value = key
                    cmd.Parameters.Add(p1)

                Case enm履歴一覧.修理
                    sp = "SP_RecordBackup_T_Maintenance"
                    Dim p1 As SqlParameter = New SqlParameter("@MaintenanceID", SqlDbType.Int, 8, ParameterDirection.Input)
                    p1.Value = key
                    cmd.Parameters.Add(p1)

                Case enm履歴一覧.修理部品
                    sp = "SP_RecordBackup_T_Maintenance_Parts"
                    Dim p1 As SqlParameter = New SqlParameter("@MaintenanceID", SqlDbType.Int, 8, ParameterDirection.Input)
                    p1.Value = key
                    cmd.Parameters.Add(p1)

                Case enm履歴一覧.点検
                    sp = "SP_RecordBackup_T_PeriodicCheck"
                    Dim p1 As SqlParameter = New SqlParameter("@PeriodicCheckID", SqlDbType.Int, 8, ParameterDirection.Input)
                    p1.Value = key
                    cmd.Parameters.Add(p1)

                Case enm履歴一覧.点検部品
                    ' The only inline SQL branch copies every parts row of the check into
                    ' T_PeriodicCheck_Parts_Deleted, with GETDATE() as DateOfDeleted. The SELECT *
                    ' depends on T_PeriodicCheck_Parts having exactly the columns PeriodicCheckID,
                    ' PartsCode, Quantity, Price and AmountPrice, in that order.
                    cmd.CommandType = CommandType.Text
                    sp = "INSERT INTO "
                    sp = sp & "T_PeriodicCheck_Parts_Deleted ("
                    sp = sp & "DateOfDeleted,PeriodicCheckID,PartsCode,Quantity,Price,AmountPrice"
                    sp = sp & ") "
                    sp = sp & "SELECT GETDATE(), * FROM T_PeriodicCheck_Parts WHERE PeriodicCheckID = @PeriodicCheckID"
                    cmd.Parameters.AddWithValue("@PeriodicCheckID", key)

                Case enm履歴一覧.貸出
                    sp = "SP_RecordBackup_T_RentHistory"
                    Dim p1 As SqlParameter = New SqlParameter("@RentID", SqlDbType.Int, 8, ParameterDirection.Input)
                    p1.Value = key
                    cmd.Parameters.Add(p1)

                Case enm履歴一覧.点検２
                    sp = "SP_RecordBackup_T_DailyCheck"
                    Dim p1 As SqlParameter = New SqlParameter("@HistoryID", SqlDbType.Int, 8, ParameterDirection.Input)
                    p1.Value = key
                    cmd.Parameters.Add(p1)

                Case enm履歴一覧.日常点検
                    sp = "SP_RecordBackup_T_DailyReport"
                    Dim p1 As SqlParameter = New SqlParameter("@HistoryID", SqlDbType.Int, 8, ParameterDirection.Input)
                    p1.Value = key
                    cmd.Parameters.Add(p1)

                Case enm履歴一覧.月間点検
                    sp = "SP_RecordBackup_T_MonthlyReport"
                    Dim p1 As SqlParameter = New SqlParameter("@HistoryID", SqlDbType.Int, 8, ParameterDirection.Input)
                    p1.Value = key
                    cmd.Parameters.Add(p1)

                Case enm履歴一覧.作業記録
                Case enm履歴一覧.管理
                Case enm履歴一覧.設置状況
                Case enm履歴一覧.作成
            End Select

            cmd.CommandText = sp

            ' ExecuteNonQuery returns the number of rows affected by the procedure or statement.
            iret = cmd.ExecuteNonQuery()

            ' A positive count becomes 0 (success) and 0 stays 0, so copying nothing also
            ' succeeds; a negative count stays negative and callers treat it as failure. Example:
            ' three parts rows copied gives 3, which is normalised to 0.
            If iret > 0 Then
                iret = 0
            End If

        Catch ex As SqlException
            ' SqlException is caught first so that its log entry is tagged "(SQLError)"; both
            ' handlers log the method name and the Err details, then set -1.
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            iret = -1
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            iret = -1
        Finally
            ' cmd is declared outside Try, so this check also covers a failure that happens before
            ' the command was created.
            If IsNothing(cmd) = False Then
                cmd.Dispose()
                cmd = Nothing
            End If
        End Try

        Return iret

    End Function

#End Region

#End Region

End Module
