' Drives equipment through status changes on the shared connection GdbCONN and keeps the related
' history tables and M_Equipment columns in step. UpdateStatus is the hub: it looks at the
' before/after status pair, does that pair's own work first, then records the new status through
' SP_SetStatus. That work is adding operation time through GetOperationTime, closing the current
' periodic-check or repair history found by GetCurrentHistoryID, or writing a daily-check record.
' Each method opens GdbCONN when it is not open and leaves it open afterwards. Most failures are
' logged through [Error].AppendLogFile and reported as -1; IncrimentCategoryCurrentSeqNo also uses
' -2 for exceptions, and IsOldDataInsert_RepairHistory reports False.
Option Strict Off
Option Explicit On
Imports GlobalDefinitions.Definitions
Imports System.Data.SqlClient

Partial Module ADO

    ''' <summary>
    ''' Runs SP_Update_Category_CurrentSeqNo for one category code and judges success from both the
    ''' procedure's return value and the affected row count. Return 0 with one row gives 0. Return 0
    ''' with zero rows, or any non-zero return, shows the error box and gives -1. An exception is
    ''' logged and gives -2, so callers can tell a refused update from a crash.
    ''' </summary>
    Public Function IncrimentCategoryCurrentSeqNo(CategoryCode As String) As Integer
        Dim Command As SqlCommand
        '--- 結果受け取り用のパラメータ
        'テーブル.レコード数
        Dim result_TableRecordCount As Integer
        '戻り値
        Dim result_RetVal As Integer
        '--- ストアドプロシージャのパラメータ設定
        '戻り値
        Dim Param0 As New SqlParameter("@RetVal", SqlDbType.SmallInt)
        ' ReturnValue direction makes this parameter receive the procedure's RETURN value; it is
        ' added first so that Parameters(0) reads it after execution.
        Param0.Direction = ParameterDirection.ReturnValue
        'カテゴリコード
        Dim Param1 As New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, CInt(ParameterDirection.Input))

        Try
            If GdbCONN.State <> ConnectionState.Open Then
                GdbCONN.Open()
            End If
            Dim StoredProcedure As String = "SP_Update_Category_CurrentSeqNo"

            Param1.Value = CategoryCode

            Command = New SqlCommand(StoredProcedure, GdbCONN)
            Command.CommandType = CommandType.StoredProcedure
            Command.Parameters.Add(Param0)
            Command.Parameters.Add(Param1)

            ' ExecuteNonQuery gives the affected row count; a count below 1 counts as failure even
            ' when the procedure returned 0.
            result_TableRecordCount = Command.ExecuteNonQuery()
            ' The return value exists only after execution, so it must be read after
            ' ExecuteNonQuery and not before.
            result_RetVal = CInt(Command.Parameters(0).Value)
            If (result_RetVal <> 0) Or (result_TableRecordCount < 1) Then
                MessageBox.Show("データベースの更新処理が失敗しました。", "処理の終了", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return -1
            Else
                Return 0
            End If

        Catch sex As SqlException
            [Error].AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, sex.StackTrace, True)
            Return -2
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -2
        Finally
            ' Command is still Nothing when Open throws before the command is built, so the check
            ' keeps the Finally block from failing in that case.
            If Not IsNothing(Command) Then
                Command.Dispose()
                Command = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' Sends maker code, model code and sequence number to SP_Update_Model_CurrentSeqNo and applies
    ''' the same rule as the category version: 0 only when the return value is 0 and at least one
    ''' row changed, otherwise -1 after a message box. There is no Try block, so exceptions from
    ''' Open or ExecuteNonQuery reach the caller unlogged.
    ''' </summary>
    Public Function IncrimentModelCurrentSeqNo(ByVal pMakerCode As Integer, ByVal pModelCode As Long, ByVal pSeqNo As Integer) As Integer
        Dim cm As New SqlCommand
        '--- 結果受け取り用のパラメータ
        'テーブル.レコード数
        Dim result_TableRecordCount As Integer
        '戻り値
        Dim result_RetVal As Integer
        '--- ストアドプロシージャのパラメータ設定
        '戻り値
        Dim Param0 As New SqlParameter("@RetVal", SqlDbType.SmallInt)
        Param0.Direction = ParameterDirection.ReturnValue
        'メーカーコード
        Dim Param1 As New SqlParameter("@MakerCode", SqlDbType.SmallInt, 16, CInt(ParameterDirection.Input))
        '機種コード
        Dim Param2 As New SqlParameter("@ModelCode", SqlDbType.Int, 8, CInt(ParameterDirection.Input))
        '現連番
        Dim Param3 As New SqlParameter("@CurrentSeqNo", SqlDbType.SmallInt, 16, CInt(ParameterDirection.Input))

        ' Opening here means the later state check on .Connection only matters if the connection
        ' closes in between.
        If GdbCONN.State <> ConnectionState.Open Then
            GdbCONN.Open()
        End If

        Param1.Value = pMakerCode
        Param2.Value = pModelCode
        Param3.Value = pSeqNo

        With cm
            .CommandText = "SP_Update_Model_CurrentSeqNo"
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add(Param0)
            .Parameters.Add(Param1)
            .Parameters.Add(Param2)
            .Parameters.Add(Param3)
        End With

        With cm
            .Connection = GdbCONN
            If .Connection.State = ConnectionState.Closed Then
                .Connection.Open()
            End If
            result_TableRecordCount = .ExecuteNonQuery
            ' Parameters(0) is @RetVal because it was added first.
            result_RetVal = CInt(.Parameters(0).Value)
        End With

        cm = Nothing

        On Error GoTo 0

        ' A failed procedure and an update that touched no row are reported the same way, with the
        ' same message and -1.
        If (result_RetVal <> 0) Or (result_TableRecordCount < 1) Then
            MessageBox.Show("データベースの更新処理が失敗しました。", "処理の終了", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Returns the row count reported by SP_SetStatus after the status-specific work, or -1 when a
    ''' step fails or an exception is logged. When the before and after statuses are equal and
    ''' OptionalHistory is 日常点検, it instead returns the new daily-check history ID and skips
    ''' SP_SetStatus. Pairs that match no branch go straight to SP_SetStatus. Evaluation is used
    ''' only by the two daily-check branches.
    ''' </summary>
    Public Function UpdateStatus(ByVal EquipCode As String, ByVal BeforeStatus As enmステータス, ByVal AfterStatus As enmステータス, DateOfStatusStart As DateTime, ByVal MaintenanceDivisionCode As Integer, ByVal AbandonmentReasonCode As Integer, ByVal ManagementPostCode As Integer, ByVal ManagementPostName As String, ByVal DispositionPostCode As Integer, ByVal DispositionPostName As String, ByVal DepartmentCode As Integer, ByVal DepartmentName As String, ByVal UserCode As Integer, ByVal Memo As String, Optional ByVal OptionalHistory As enm履歴一覧 = enm履歴一覧.履歴なし, Optional ByVal Evaluation As enmEvaluation = enmEvaluation.None) As Integer
        Dim Command As SqlCommand
        Dim strMsg As String
        Dim OutputValue As Long
        Dim NewHistoryID As Long
        Dim StandbyHistoryID As Long

        'ストアドプロシージャ
        Dim StoredProcedure As String
        'リターンコード
        Dim returnCode As Integer

        '---<Input Parameters>
        '管理番号
        Dim Param1 As New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, CInt(ParameterDirection.Input))
        'ステータス（After）
        Dim Param2 As New SqlParameter("@Status", SqlDbType.SmallInt, 16, CInt(ParameterDirection.Input))
        'ステータス開始日
        Dim Param3 As New SqlParameter("@DateOfStatusStart", SqlDbType.DateTime, 4, CInt(ParameterDirection.Input))
        '保守区分
        Dim Param4 As New SqlParameter("@MaintenanceDivisionCode", SqlDbType.SmallInt, 16, CInt(ParameterDirection.Input))
        '保守不能理由コード
        Dim Param5 As New SqlParameter("@AbandonmentReasonCode", SqlDbType.SmallInt, 16, CInt(ParameterDirection.Input))
        '管理部局コード
        Dim Param6 As New SqlParameter("@ManagementPostCode", SqlDbType.SmallInt, 16, CInt(ParameterDirection.Input))
        '管理部局名
        Dim Param7 As New SqlParameter("@ManagementPostName", SqlDbType.NVarChar, 40, CInt(ParameterDirection.Input))
        '処置部局コード
        Dim Param8 As New SqlParameter("@DispositionPostCode", SqlDbType.SmallInt, 16, CInt(ParameterDirection.Input))
        '処置部局名
        Dim Param9 As New SqlParameter("@DispositionPostName", SqlDbType.NVarChar, 40, CInt(ParameterDirection.Input))
        '処置部科コード
        Dim Param10 As New SqlParameter("@DepartmentCode", SqlDbType.SmallInt, 16, CInt(ParameterDirection.Input))
        '処置部科名
        Dim Param11 As New SqlParameter("@DepartmentName", SqlDbType.NVarChar, 50, CInt(ParameterDirection.Input))
        'ユーザコード
        Dim Param12 As New SqlParameter("@UserCode", SqlDbType.SmallInt, 16, CInt(ParameterDirection.Input))
        'メモ
        Dim Param13 As New SqlParameter("@Memo", SqlDbType.NVarChar, 256, CInt(ParameterDirection.Input))
        '点検ID
        Dim Param14 As New SqlParameter("@DailyCheckID", SqlDbType.Int, 8, CInt(ParameterDirection.Input))


        Try


            If GdbCONN.State <> ConnectionState.Open Then
                GdbCONN.Open()
            End If


            '現在のステータスによって、更新するテーブルが異なる

            If (BeforeStatus = enmステータス.ステータス_休止中) And (AfterStatus = enmステータス.ステータス_稼働中) Then
                'Before が 休止中 から　After が　稼働中　へのステータス変更
                OutputValue = GetOperationTime(EquipCode, DateOfStatusStart)
                ' GetOperationTime uses -1 as its failure value, so nothing is written when the
                ' time cannot be read.
                If OutputValue = -1 Then
                    Return -1
                End If
                Command = New SqlCommand()
                ' The operation time is built into the statement text while EquipCode goes as a
                ' parameter; an OutputValue of 120 gives "Exec SP_Update_OparationTime @EquipCode,
                ' 120".
                strMsg = "Exec SP_Update_OparationTime @EquipCode, " & OutputValue.ToString
                Command.CommandType = CommandType.Text
                Command.CommandText = strMsg
                Command.Parameters.Add("@EquipCode", SqlDbType.VarChar, 17).Value = EquipCode
                Command.Connection = GdbCONN
                ' returnCode is reassigned by SP_SetStatus later, so the final result reflects
                ' only that call.
                returnCode = Command.ExecuteNonQuery()
                If (returnCode > 0) Then
                Else
                End If
                Command.Dispose()

            ElseIf (BeforeStatus = enmステータス.ステータス_点検中) And (AfterStatus = enmステータス.ステータス_稼働中) Or
                    (BeforeStatus = enmステータス.ステータス_点検中) And (AfterStatus = enmステータス.ステータス_待機中) Or
                    (BeforeStatus = enmステータス.ステータス_点検中) And (AfterStatus = enmステータス.ステータス_休止中) Then
                'Before が 点検中 から　After が　稼働中　や　待機中　への点検終了処理
                'T_PeriodicCheck　の　点検終了日を更新する
                NewHistoryID = GetCurrentHistoryID(EquipCode, enm履歴一覧.PeriodicCheck)
                ' -1 means no current periodic-check history was found or the lookup failed, and
                ' the branch stops before touching the history.
                If NewHistoryID = -1 Then
                    Return -1
                End If
                Dim cPeriodicHistory As New PeriodicHistory
                ' Loads the history row named by NewHistoryID into cPeriodicHistory so that only
                ' the end date and completion flag change before it is saved back.
                returnCode = GetData2Class(NewHistoryID, cPeriodicHistory, クラス名.定期点検履歴, Nothing)
                If returnCode = -1 Then
                    Return -1
                End If
                ' The status start date passed in becomes the check end date, so the history and
                ' the new status share one timestamp.
                cPeriodicHistory.点検終了日 = DateOfStatusStart
                cPeriodicHistory.点検完了フラグ = True

                ' Any -1 from here on returns before M_Equipment and SP_SetStatus run, leaving the
                ' status unchanged.
                returnCode = UpdateHistory(EquipCode, cPeriodicHistory, enm履歴一覧.PeriodicCheck)
                If returnCode = -1 Then
                    Return -1
                End If

                'M_Equipment の更新

                Dim strLastCheckUpdateSQL As String = "UPDATE M_Equipment SET LastCheckB = '" & Format(DateOfStatusStart, "yyyy/MM/dd HH:mm:ss") & "' WHERE EquipCode = @EquipCode"

                ' Sets M_Equipment.LastCheckB to the same timestamp, written into the SQL as text
                ' in yyyy/MM/dd HH:mm:ss form, with EquipCode bound as a parameter.
                Command = New SqlCommand()
                Command.CommandType = CommandType.Text
                Command.CommandText = strLastCheckUpdateSQL
                Command.Parameters.Add("@EquipCode", SqlDbType.VarChar, 17).Value = EquipCode
                Command.Connection = GdbCONN
                returnCode = Command.ExecuteNonQuery()

            ElseIf (BeforeStatus = enmステータス.ステータス_保守中) And (AfterStatus = enmステータス.ステータス_稼働中) Or
                    (BeforeStatus = enmステータス.ステータス_保守中) And (AfterStatus = enmステータス.ステータス_待機中) Or
                    (BeforeStatus = enmステータス.ステータス_保守中) And (AfterStatus = enmステータス.ステータス_休止中) Or
                    (BeforeStatus = enmステータス.ステータス_保守中) And (AfterStatus = enmステータス.ステータス_点検中) Then
                'Before が 保守中 から　After が　稼働中　や　休止中　への復旧処理
                'T_Maintenance　の　DateOfMaintenanceEndを更新する
                NewHistoryID = GetCurrentHistoryID(EquipCode, enm履歴一覧.Repair)
                ' This branch covers leaving 保守中 for any of four statuses, including 点検中, and
                ' closes the current repair history first.
                If NewHistoryID = -1 Then
                    Return -1
                End If
                Dim cRepairHIstrory As New MaintenanceCard
                ' The repair card is read in full so that UpdateHistory writes the stored fields
                ' back along with the new end date, flag and result code.
                returnCode = GetData2Class(NewHistoryID, cRepairHIstrory, クラス名.保守履歴, Nothing)
                If returnCode = -1 Then
                    Return -1
                End If
                cRepairHIstrory.保守終了日 = DateOfStatusStart '修理装置（稼働）ボタンを押下した時刻を契機とする
                cRepairHIstrory.修理完了フラグ = True

                ' SelRepairResult supplies the result code; on -1 the method returns before
                ' anything in this branch is written.
                Dim Rtn As Integer = Common.SelRepairResult()
                If Rtn = -1 Then
                    Return -1
                End If
                cRepairHIstrory.対応結果コード = Rtn

                ' Here UpdateHistory receives the history ID, not EquipCode as in the
                ' periodic-check branch.
                returnCode = UpdateHistory(NewHistoryID, cRepairHIstrory, enm履歴一覧.Repair)
                If returnCode = -1 Then
                    Return -1
                End If

                'M_Equipment の更新

                Dim strEquipmentUpdateSQL As String = "UPDATE M_Equipment SET MakerMaintenancing = " & CStr(enmMakerMaintenancing.枢機能停止)
                ' MakerMaintenancing is set from the enum value written into the SQL as text, and
                ' the row is chosen by the bound EquipCode.
                strEquipmentUpdateSQL = strEquipmentUpdateSQL & " WHERE EquipCode = @EquipCode"


                Command = New SqlCommand()
                Command.CommandType = CommandType.Text
                Command.CommandText = strEquipmentUpdateSQL
                Command.Parameters.Add("@EquipCode", SqlDbType.VarChar, 17).Value = EquipCode
                Command.Connection = GdbCONN
                returnCode = Command.ExecuteNonQuery()
            ElseIf (BeforeStatus = enmステータス.ステータス_待機中) And (AfterStatus = enmステータス.ステータス_稼働中) Then
                '待機状態には周期点検のみで点検の日条件が無い為、任意　を言う状態自体存在しない為、記録せずに稼働へ移行させる

                NewHistoryID = AddNewDailyCheckHistory(EquipCode, MaintenanceDivisionCode, DateOfStatusStart, Memo, UserCode, Evaluation)
                ' A new daily-check record is written first because its ID is what gets linked to
                ' the standby history below.
                If NewHistoryID = -1 Then
                    Return -1
                End If
                StandbyHistoryID = GetLastStandbyHistoryID(EquipCode)
                ' The last standby history row is tied to the new daily-check ID; returnCode is
                ' not checked here and is later replaced by the SP_SetStatus count.
                returnCode = UpdateStandbyHistory(StandbyHistoryID, MaintenanceDivisionCode, UserCode, Memo, NewHistoryID)
                ' Memo is replaced after the daily-check record is written, so SP_SetStatus stores
                ' this fixed text instead of the caller's memo.
                Memo = "日常点検実施"

            ElseIf ((BeforeStatus = AfterStatus) And (OptionalHistory = enm履歴一覧.日常点検)) Then
                'ここに入ってくる時がある
                'ステータスが 稼働中（２）の時　ステータスを変えずに 履歴のみ更新する
                'この場合稼働を稼働履歴に残さないので T_DailyCheck のみ更新する

                NewHistoryID = AddNewDailyCheckHistory(EquipCode, MaintenanceDivisionCode, DateOfStatusStart, Memo, UserCode, Evaluation)

                'この場合処理の最初で履歴を更新しているので、ここは処理しない
                UpdateStatus = NewHistoryID
                ' Leaves before SP_SetStatus, so the status row is not touched; Command was never
                ' created on this path and Finally skips disposing it.
                Exit Function

            End If

            'ストアドプロシージャ設定(呼び出すストアド名を指定)
            Command = New SqlCommand()
            ' Every path that reaches here records the new status through SP_SetStatus, whether or
            ' not a branch above ran.
            StoredProcedure = "SP_SetStatus"

            'ストアド設定(呼び出し対象、コマンドタイプを指定)
            With Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = StoredProcedure
                .Connection = GdbCONN
            End With

            '---パラメータ設定(ストアドへの受け渡し値を入れる) -- 取得する時は ふつう何も設定しない
            ' 事後処理でクラスクリア

            '管理番号
            Param1.Value = EquipCode
            'ステータス（After）
            Param2.Value = AfterStatus
            'ステータス開始日
            Param3.Value = DateOfStatusStart
            '保守区分
            If MaintenanceDivisionCode = -1 Then
                ' -1 is the caller's way of saying "no maintenance division" and is stored as
                ' NULL.
                Param4.Value = System.DBNull.Value
            Else
                Param4.Value = MaintenanceDivisionCode
            End If

            '保守不能理由コード
            Param5.Value = AbandonmentReasonCode

            '管理部局コード
            Param6.Value = ManagementPostCode
            '管理部局名
            Param7.Value = ManagementPostName
            '処置部局コード
            Param8.Value = DispositionPostCode
            '処置部局名
            Param9.Value = DispositionPostName
            '処置部科コード
            If DepartmentCode = -1 Then
                ' With DepartmentCode -1 both the code and the name go as NULL and DepartmentName
                ' is ignored.
                Param10.Value = DBNull.Value

                '処置部科名
                Param11.Value = DBNull.Value
            Else
                Param10.Value = DepartmentCode
                '処置部科名
                Param11.Value = DepartmentName
            End If

            'ユーザコード
            Param12.Value = UserCode
            'メモ
            Param13.Value = Memo
            '点検ID
            If NewHistoryID > 0 Then
                Param14.Value = DBNull.Value
            Else
                Param14.Value = DBNull.Value
            End If


            '---パラメータ追加
            With Command
                ' Parameters are matched to the stored procedure by name, so the order of these
                ' Add calls does not matter.
                .Parameters.Add(Param1)
                .Parameters.Add(Param2)
                .Parameters.Add(Param3)
                .Parameters.Add(Param4)
                .Parameters.Add(Param5)
                .Parameters.Add(Param6)
                .Parameters.Add(Param7)
                .Parameters.Add(Param8)
                .Parameters.Add(Param9)
                .Parameters.Add(Param10)
                .Parameters.Add(Param11)
                .Parameters.Add(Param12)
                .Parameters.Add(Param13)
                .Parameters.Add(Param14)
            End With

            'ストアド実行結果取得
            returnCode = Command.ExecuteNonQuery
            'ExecuteNonQueryの結果返却
            If returnCode > 0 Then

            Else

            End If
            ' The row count goes back as is; a count of 0 returns without any message.
            Return returnCode
        Catch sqex As SqlException
            ' Both handlers return -1 after logging, so an exception is not mistaken for zero
            ' rows updated.
            [Error].AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, sqex.StackTrace, True)
            Return -1
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            ' Breaks only under a debugger; in normal runs the error is just logged and -1
            ' returned.
            If Debugger.IsAttached Then Debugger.Break()
            Return -1
        Finally

            ' Command is Nothing when the method left before creating it, such as on the early -1
            ' returns or the daily-check exit.
            If Not (IsNothing(Command)) Then
                Command.Dispose()
                Command = Nothing
            End If
        End Try

    End Function

    ''' <summary>
    ''' Reads the operation time of a device up to BaseDatetime from
    ''' SP_GetOperationTimeFromStatusHistory. Returns -1 after logging any exception.
    ''' </summary>
    Public Function GetOperationTime(ByVal EquipCode As String, ByVal BaseDatetime As DateTime) As Long
        Dim Command As SqlCommand
        Dim strMsg As String
        Dim result_RetVal As Integer

        '管理番号
        Dim Param1 As New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, CInt(ParameterDirection.Input))
        '基準日時
        Dim Param2 As New SqlParameter("@BaseDatetime", SqlDbType.DateTime, 4, CInt(ParameterDirection.Input))

        '基準日時以前に発生したステータス変更情報から、
        '一番最後に稼働中となった時間を取得し、労働時間に加算する

        Dim Param3 As New SqlParameter("@OperationTime", SqlDbType.Int) 'OUTPUT パラメータ

        Try
            If GdbCONN.State <> ConnectionState.Open Then
                GdbCONN.Open()
            End If

            ' Runs the procedure that reads the equipment's status history up to BaseDatetime and
            ' returns the time through the @OperationTime output parameter.
            strMsg = "SP_GetOperationTimeFromStatusHistory"      'SPのフルパス
            Command = New SqlCommand()
            With Command
                .CommandText = strMsg                      'SPのフルパス
                .CommandType = CommandType.StoredProcedure 'コマンドタイプ
                .Connection = GdbCONN                   'コネクション
            End With
            '---パラメーター設定
            Param1.Value = EquipCode
            Param2.Value = BaseDatetime

            'OUTPUT Parameter定義
            Param3.Direction = ParameterDirection.Output

            With Command
                .Parameters.Add(Param1)
                .Parameters.Add(Param2)
                .Parameters.Add(Param3)

                ' An output parameter has its value only after execution, so Param3 is read after
                ' this call.
                result_RetVal = .ExecuteNonQuery()                                    'SP実行
            End With
            ' A NULL output cannot convert to Long. The resulting exception goes to the general
            ' handler, which logs it and returns -1.
            Dim result As Long = Param3.Value


            ' A real operation time of -1 could not be told apart from failure, because
            ' UpdateStatus treats -1 as an error.
            Return result
        Catch sqex As SqlException
            [Error].AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, sqex.StackTrace, True)
            Return -1
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            If Debugger.IsAttached Then Debugger.Break()
            Return -1
        Finally
            If Command IsNot Nothing Then
                Command.Dispose()
            End If
        End Try
    End Function

    Public Function GetCurrentHistoryID(ByVal EquipNo As String, ByVal HistoryType As enm履歴一覧) As Long
        Dim strMsg As String
        Dim Command As SqlCommand
        Dim result_RetVal As Integer
        '---<Input Parameters>
        '管理番号
        Dim Param1 As New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, CInt(ParameterDirection.Input))
        'カレントの履歴ID
        Dim Param2 As SqlParameter

        Try
            If GdbCONN.State <> ConnectionState.Open Then
                GdbCONN.Open()
            End If

            Param2 = New SqlParameter()
            With Param2
                .ParameterName = "@Result"
                .SqlDbType = SqlDbType.Int
                .Size = 8
                ' @Result is an output parameter, so no value is assigned before execution.
                .Direction = ParameterDirection.Output
            End With

            Select Case HistoryType
                Case enm履歴一覧.PeriodicCheck
                    strMsg = "SP_GetCurrentHistoryID_PeriodicCheck"


                Case enm履歴一覧.Repair
                    strMsg = "SP_GetCurrentHistoryID_Repair"

                Case enm履歴一覧.Abandoned
                    strMsg = "SP_GetCurrentHistoryID_Abandoned"

            End Select

            Param1.Value = EquipNo

            Command = New SqlCommand()
            With Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = strMsg
                .Connection = GdbCONN
                .Parameters.Add(Param1)
                .Parameters.Add(Param2)
                result_RetVal = .ExecuteNonQuery
                ' NULL means the equipment has no current history of that type, which callers see
                ' as the same -1 as a failure.
                If IsDBNull(Param2.Value) = False Then
                    Return CLng(Param2.Value)
                Else
                    Return -1
                End If
            End With

        Catch sqex As SqlException
            [Error].AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, sqex.StackTrace, True)
            Return -1
        Catch ex As Exception

            Return -1
        Finally
            If Command IsNot Nothing Then
                Command.Dispose()
            End If

        End Try
    End Function

    ''' <summary>
    ''' Reports whether a repair card is older than data already stored for the same equipment. It
    ''' returns True only when the card's end date is earlier than at least one non-NULL
    ''' DateOfMaintenanceEnd in T_Maintenance. A card ending one day before a stored end gives True,
    ''' and one ending after every stored end gives False.
    ''' </summary>
    Public Function IsOldDataInsert_RepairHistory(ByVal Params As MaintenanceCard) As Boolean
        'false:必要ない
        If Params.保守開始日 = Nothing Then
            ' Without a start date there is nothing to compare, so the answer is False before any
            ' query runs.
            Return False
        End If

        Try
            If GdbCONN.State <> ConnectionState.Open Then
                GdbCONN.Open()
            End If

            Dim strMsg As String
            strMsg = "SELECT DateOfMaintenanceStart, DateOfMaintenanceEnd "
            strMsg += " FROM T_Maintenance "
            strMsg = strMsg & " WHERE EquipCode = @EquipCode "

            Dim dt As New DataTable
            ' Every T_Maintenance row for the equipment is read, not only the latest one, so the
            ' loop below can compare against each end date.
            Using Adapter As New SqlDataAdapter(strMsg, GdbCONN)
                With Adapter
                    .SelectCommand.Parameters.Add("@EquipCode", SqlDbType.VarChar, 17).Value = Params.管理No
                    .Fill(dt)
                End With
            End Using

            'データ1件も無い場合
            If dt.Rows.Count = 0 Then
                ' No stored rows means nothing can be newer than the card.
                Return False
            End If

            '保守終了日が未入力の場合は登録するべきローが存在しない
            If Params.保守終了日 = "" Then
                ' A card without an end date cannot be older than a stored end, so it is treated
                ' as not needing insertion.
                Return False
            End If

            ' Rows with a NULL end date are still open and are skipped; the first stored end later
            ' than the card's end ends the loop with True.
            For intCmp As Integer = 0 To dt.Rows.Count - 1
                If dt.Rows(intCmp).Item("DateOfMaintenanceEnd") IsNot System.DBNull.Value Then
                    ' CDate throws on text it cannot parse as a date, and the general handler then
                    ' logs the error and returns False.
                    If CDate(Params.保守終了日) < dt.Rows(intCmp).Item("DateOfMaintenanceEnd") Then
                        Return True
                    End If
                End If
            Next

            Return False

        Catch sqex As SqlException
            [Error].AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, sqex.StackTrace, True)
            Return False
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Closes the most recent periodic check of the equipment by setting DateOfCheckEnd to
    ''' DateOfStop at millisecond precision and DateOfUpdate to server time. It does not open
    ''' GdbCONN, so the connection must already be open. It returns 0 on success and -1 on any
    ''' exception, without logging.
    ''' </summary>
    Public Function StopStatus_PeriodicChecking(ByVal EquipInfo As MEMachine, ByVal DateOfStop As DateTime, ByVal UserCode As Integer) As Integer

        Dim [myClass] As New PeriodicHistory
        ' The new instance is replaced by the object GetPrevPeriodicCheckInfo returns, whose ID
        ' picks the row to update.
        [myClass] = GetPrevPeriodicCheckInfo(EquipInfo.管理No)

        Dim strSQL As String = "UPDATE T_PeriodicCheck "
        strSQL += " SET "
        strSQL += " DateOfCheckEnd = '" & DateOfStop.ToString("yyyy/MM/dd HH:mm:ss.fff") & "', "
        strSQL += " DateOfUpdate = GETDATE() "
        ' The row is chosen by the periodic-check ID written into the SQL as text.
        strSQL += " WHERE PeriodicCheckID = " & [myClass].定期点検履歴ID.ToString

        Using Command As New SqlCommand
            With Command
                .Connection = GdbCONN
                .CommandType = CommandType.Text
                .CommandText = strSQL
                Try
                    .ExecuteNonQuery()
                    Return 0
                Catch ex As Exception
                    Return -1
                End Try
            End With
        End Using

    End Function

    ''' <summary>
    ''' Looks up the last periodic-check history ID with GetLastHistoryID and loads that row into a
    ''' new PeriodicHistory. The object is returned whatever GetData2Class reported in retVal.
    ''' </summary>
    Public Function GetPrevPeriodicCheckInfo(ByVal EquipNo As String) As PeriodicHistory
        Dim NewHistoryID As Long = GetLastHistoryID(EquipNo, enm履歴一覧.PeriodicCheck)
        Dim myHistoryClass As New PeriodicHistory
        Dim retVal As Integer = GetData2Class(NewHistoryID, myHistoryClass, クラス名.定期点検履歴, Nothing)
        Return myHistoryClass
    End Function

End Module
