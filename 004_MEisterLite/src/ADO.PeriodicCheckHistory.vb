' Writes and reads periodic-check history and related status rows through the shared connection
' GdbCONN, opening it first where a method checks its state. The insert and update methods send a
' PeriodicHistory record to stored procedures and then pass its parts string to
' AddPeriodicCheckParts, mapping the outcome to 0, -2 or -1. For the insert, the procedure's
' return value is used as the history ID for that call. The query methods return True or False.
' The two private status-history updates each run inside a transaction that the caller passes in.
Option Explicit On
Imports System.Text
Imports System.Data.SqlClient
Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions

Partial Module ADO

    ''' <summary>
    ''' Inserts one history row as old data. Returns 0 on success, -2 when parts were given but
    ''' AddPeriodicCheckParts returned less than 1, and -1 after logging any exception.
    ''' </summary>
    Public Function InsertHistoryOnly_PeriodicCheckHistory(Params As PeriodicHistory) As Integer
        Dim iRet As Integer
        ' Return-value parameter of the stored procedure. After execution its Value is treated as
        ' the ID of the new history row and handed to the parts step.
        Dim Results As New SqlParameter("@RetVal", SqlDbType.Int)

        Try

            '接続チェック
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            '登録処理
            Using CMD As New SqlCommand
                With CMD
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "SP_AddNew_PeriodicCheckHistory_AsOldData"
                    .Connection = GdbCONN
                    .Parameters.Add("@EquipCode", SqlDbType.VarChar, 17).Value = Params.管理No
                    .Parameters.Add("@PeriodicCheckCode", SqlDbType.SmallInt).Value = Params.定期点検コード
                    .Parameters.Add("@PeriodicCheckName", SqlDbType.NVarChar, 32).Value = Params.定期点検名
                    .Parameters.Add("@DateOfCheckStart", SqlDbType.DateTime).Value = Params.点検開始日
                    .Parameters.Add("@DateOfCheckEnd", SqlDbType.DateTime).Value = Params.点検終了日
                    .Parameters.Add("@DateOfNextCheck", SqlDbType.DateTime).Value = Params.次回点検年月日
                    .Parameters.Add("@ManagementPostCode", SqlDbType.SmallInt).Value = Params.機器情報.管理部署コード
                    .Parameters.Add("@ManagementPostName", SqlDbType.NVarChar, 40).Value = Params.機器情報.管理部署名
                    .Parameters.Add("@DispositionPostCode", SqlDbType.SmallInt).Value = Params.機器情報.配備部署コード
                    .Parameters.Add("@DispositionPostName", SqlDbType.NVarChar, 40).Value = Params.機器情報.配備部署名
                    .Parameters.Add("@UserCode", SqlDbType.SmallInt).Value = Params.登録者ユーザコード
                    .Parameters.Add("@OperationTime", SqlDbType.Int).Value = Params.点検時運転時間
                    .Parameters.Add("@Memo", SqlDbType.NVarChar, 256).Value = Params.定期点検履歴備考
                    .Parameters.Add("@MemoID", SqlDbType.SmallInt).Value = Params.定期点検区分ID
                    .Parameters.Add("@Cost", SqlDbType.Money).Value = Params.保守費用
                    ' Evaluation is converted to Integer before it fills the SmallInt parameter.
                    .Parameters.Add("@Evaluation", SqlDbType.SmallInt).Value = CType(Params.評価, Integer)
                    Results.Direction = ParameterDirection.ReturnValue
                    .Parameters.Add(Results)
                    ' The affected-row count stored here is never used, because iRet is
                    ' overwritten below in both branches.
                    iRet = .ExecuteNonQuery
                End With
            End Using
            ' An empty parts string skips the parts step entirely, so a history with no parts
            ' returns 0 straight after the insert.
            If Params.使用部品 <> "" Then
                ' Example: if the procedure returns 1234, the parts are recorded under history ID
                ' 1234. If AddPeriodicCheckParts then returns 0 or below, the method returns -2.
                iRet = AddPeriodicCheckParts(CLng(Results.Value), Params.使用部品)
                If iRet < 1 Then iRet = -2 Else iRet = 0
            Else
                iRet = 0
            End If
            Return iRet

        Catch exSql As SqlException
            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, exSql.StackTrace, True)
            iRet = -1
        Catch ex As Exception
            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            ' When a debugger is attached, any non-SQL exception halts execution here before -1 is
            ' returned.
            If System.Diagnostics.Debugger.IsAttached Then Stop
            iRet = -1
        End Try
        Return iRet
    End Function
    ''' <summary>
    ''' Returns True only when the first T_StatusHistory row for this periodic check has StatusEnd
    ''' True. No row, a False value or any exception gives False. Only row 0 is examined, even if
    ''' several rows match.
    ''' </summary>
    Public Function IsFinishedStatus_PeriodicCheck(PeriodicCheckID As Long) As Boolean
        Try
            '接続チェック
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' The ID is a Long, so its ToString contributes only digits and an optional minus sign
            ' to the SQL text.
            Dim strSQL As String = "SELECT StatusEnd FROM T_StatusHistory WHERE PeriodicCheckID = " & PeriodicCheckID.ToString

            Using da As New SqlDataAdapter(strSQL, GdbCONN)
                Dim dt As New DataTable
                da.Fill(dt)
                If dt.Rows.Count = 0 Then
                    Return False
                ElseIf dt.Rows(0).Item(0) = True Then
                    Return True
                Else
                    Return False
                End If
            End Using

        Catch exSql As SqlClient.SqlException
            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, exSql.StackTrace, True)
            Return False
        Catch ex As Exception
            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Rewrites the history row, then AddPeriodicCheckParts deletes all of its parts and inserts the
    ''' given parts again in one transaction, so if the re-insert fails the old parts stay. Returns 0
    ''' on success, -2 when AddPeriodicCheckParts returns less than 1, and
    ''' -1 on an exception.
    ''' </summary>
    Public Function UpdateHistoryOnly_PeriodicCheckHistory(Params As PeriodicHistory) As Integer
        Dim iRet As Integer
        Try
            '接続チェック
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            Using CMD As New SqlCommand
                With CMD
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "SP_Update_PeriodicCheckHistoryOnly"
                    .Connection = GdbCONN
                    ' The row to rewrite is picked by its history ID. Unlike the insert, no
                    ' equipment or department values are sent here.
                    .Parameters.Add("@PeriodicCheckID", SqlDbType.Int).Value = Params.定期点検履歴ID
                    .Parameters.Add("@DateOfCheckStart", SqlDbType.DateTime).Value = Params.点検開始日
                    .Parameters.Add("@DateOfCheckEnd", SqlDbType.DateTime).Value = Params.点検終了日
                    .Parameters.Add("@DateOfNextCheck", SqlDbType.DateTime).Value = Params.次回点検年月日
                    .Parameters.Add("@UserCode", SqlDbType.SmallInt).Value = Params.登録者ユーザコード
                    .Parameters.Add("@OperationTime", SqlDbType.Int).Value = Params.点検時運転時間
                    .Parameters.Add("@Memo", SqlDbType.NVarChar, 256).Value = Params.定期点検履歴備考
                    .Parameters.Add("@MemoID", SqlDbType.SmallInt).Value = Params.定期点検区分ID
                    .Parameters.Add("@Cost", SqlDbType.Money).Value = Params.保守費用
                    .Parameters.Add("@Evaluation", SqlDbType.SmallInt).Value = Params.評価
                    .ExecuteNonQuery()
                End With
            End Using

            '部品データ更新
            iRet = AddPeriodicCheckParts(Params.定期点検履歴ID, Params.使用部品)
            ' Example: AddPeriodicCheckParts returning 3 gives 0, while returning 0 gives -2.
            If iRet < 1 Then
                Return -2
            Else
                Return 0
            End If

        Catch exSql As SqlException
            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, exSql.StackTrace, True)
            Return -1
        Catch ex As Exception
            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Returns True when an M_Equipment row has this code and its value is not null. The connection
    ''' is not opened here; SqlDataAdapter.Fill opens a closed connection itself and closes it again
    ''' afterwards.
    ''' </summary>
    Public Function IsExistCode_Equipment(EquipNo As String) As Boolean
        Dim strSQL As String = "SELECT EquipCode FROM M_Equipment WHERE EquipCode = @EquipNo"
        Using dt As New DataTable
            Using cmd As New SqlClient.SqlCommand With {
                    .CommandText = strSQL,
                    .CommandType = CommandType.Text,
                    .Connection = GdbCONN
                }
                ' The code is sent as a VarChar(17) parameter, the same type and size the insert
                ' uses for @EquipCode.
                cmd.Parameters.Add(New SqlClient.SqlParameter("@EquipNo", SqlDbType.VarChar, 17)).Value = EquipNo
                Using da As New SqlClient.SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0).Item(0)) Then
                Return True
            End If
        End Using
        Return False
    End Function

    ''' <summary>
    ''' 状態履歴の「状態開始日付」を更新する
    ''' </summary>
    ''' <param name="historyId">更新対象の状態履歴ID</param>
    ''' <param name="newDateOfStart">新しい「状態開始日付」</param>
    ''' <param name="tx">呼び出し元のトランザクション</param>
    ''' <returns>0:正常終了　負:異常終了</returns>
    Private Function UpdateStatusHistory_AdjustToPrev(historyId As Long, newDateOfStart As Date, tx As SqlClient.SqlTransaction) As Integer
        '更新SQL
        Dim sql As New Text.StringBuilder()
        sql.Length = 0
        ' Both private status-history updates share this shape and differ only in the column they
        ' set. DateOfModify is stamped with the server's GETDATE(), not the client clock.
        sql.AppendLine("UPDATE")
        sql.AppendLine("  T_StatusHistory")
        sql.AppendLine("SET")
        sql.AppendLine("  DateOfStart = @DateOfStart")
        sql.AppendLine(", DateOfModify = GETDATE()")
        sql.AppendLine("WHERE")
        sql.AppendLine("  HistoryID = @HistoryID")

        '更新コマンド用パラメータ
        Using cmd As New SqlClient.SqlCommand(sql.ToString())
            cmd.Parameters.AddWithValue("@HistoryID", historyId)
            cmd.Parameters.AddWithValue("@DateOfStart", newDateOfStart)

            '更新実行
            Dim ret As Integer = ExecuteNonQuery(cmd, tx)
            ' Exactly one affected row counts as success. Zero rows (no such HistoryID) or more
            ' than one give -1, and the caller decides what to do with its transaction.
            If ret = 1 Then
                Return 0
            Else
                Return -1
            End If
        End Using
    End Function

    ''' <summary>
    ''' 状態履歴の「状態終了日付」を更新する
    ''' </summary>
    ''' <param name="historyId">更新対象の状態履歴ID</param>
    ''' <param name="newDateOfEnd">新しい「状態終了日付」</param>
    ''' <param name="tx">呼び出し元のトランザクション</param>
    ''' <returns>0:正常終了　負:異常終了</returns>
    Private Function UpdateStatusHistory_AdjustToNext(historyId As Long, newDateOfEnd As Date, tx As SqlClient.SqlTransaction) As Integer
        '更新SQL
        Dim sql As New Text.StringBuilder()
        sql.Length = 0
        sql.AppendLine("UPDATE")
        sql.AppendLine("  T_StatusHistory")
        sql.AppendLine("SET")
        sql.AppendLine("  DateOfEnd = @DateOfEnd")
        sql.AppendLine(", DateOfModify = GETDATE()")
        sql.AppendLine("WHERE")
        sql.AppendLine("  HistoryID = @HistoryID")

        '更新コマンド用パラメータ
        Using cmd As New SqlClient.SqlCommand(sql.ToString())
            cmd.Parameters.AddWithValue("@HistoryID", historyId)
            cmd.Parameters.AddWithValue("@DateOfEnd", newDateOfEnd)

            '更新実行
            Dim ret As Integer = ExecuteNonQuery(cmd, tx)
            ' Same one-row rule as the start-date update: 1 affected row gives 0, any other count
            ' gives -1.
            If ret = 1 Then
                Return 0
            Else
                Return -1
            End If
        End Using
    End Function

End Module
