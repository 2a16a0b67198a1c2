Imports System.Data.SqlClient
Imports GlobalDefinitions

Partial Module ADO
#Region "RentHistory"
    ''' <summary>
    ''' Unlike GetLastHistoryID with the rent type, which takes the highest RentID overall, this
    ''' method first keeps only the rows with the latest DateOfRent and then takes their highest
    ''' RentID. Example: RentID 7 with an earlier date and RentID 5 with the latest date give 5 here
    ''' and 7 there.
    ''' </summary>
    Public Function GetLastRentHistoryID(pEquipCode As String) As Long
        ' The shared connection is opened only when needed and is left open for later calls.
        If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
        Dim SqlString As String
        ' The subquery finds the latest DateOfRent for the equipment, and Max(RentID) then picks a
        ' single ID among rows with that date. The aggregate always yields one row, holding NULL
        ' when nothing matches, so the method returns -1 for no history and -2 on error.
        SqlString = "SELECT Max(RentID) AS RentID"
        SqlString &= vbCrLf + "	FROM T_RentHistory"
        SqlString &= vbCrLf + "	WHERE T_RentHistory.EquipCode = @EquipCode AND T_RentHistory.DateOfRent ="
        SqlString &= vbCrLf + "		("
        SqlString &= vbCrLf + "		SELECT Max(T_RentHistory.DateOfRent)"
        SqlString &= vbCrLf + "		FROM T_RentHistory"
        SqlString &= vbCrLf + "		WHERE EquipCode = @EquipCode"
        SqlString &= vbCrLf + "		)"

        Dim ADp As New SqlDataAdapter(SqlString, GdbCONN)
        ' A null code is sent as an empty string, because AddWithValue with Nothing leaves the
        ' parameter unsupplied and the command fails. An empty code matches no row and gives -1.
        ADp.SelectCommand.Parameters.AddWithValue("@EquipCode", If(pEquipCode, ""))
        ' The connection is opened before the Try, so a failure to open is not logged here. It
        ' reaches the caller as an exception rather than as -2.
        Try
            Dim DBSet As New DataSet
            ADp.Fill(DBSet)

            ' And evaluates both operands, so Rows(0) is read even when Rows.Count is 0. This
            ' check holds only because the aggregate query returns exactly one row. A query that
            ' could return no rows would throw into the general catch and give -2.
            If DBSet.Tables(0).Rows.Count > 0 And IsDBNull(DBSet.Tables(0).Rows(0)(0)) = False Then
                ' The cell comes back as Object and is converted to the Long return type
                ' implicitly. A NULL never reaches this line because of the check above.
                Return DBSet.Tables(0).Rows(0)(0)
            Else
                Return -1
            End If
        Catch SQLex As SqlException
            ' In a VB Catch block the Err object is set from the caught exception, so Err.Number
            ' and Err.Description describe SQLex. Every handler in this module uses the same
            ' pattern.
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, SQLex.StackTrace, True)
            Return -2
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -2
        Finally
            ' Only the adapter is released here. The DataSet is left to the garbage collector, and
            ' the shared connection stays open for the next call.
            ADp.Dispose()
        End Try
    End Function
#End Region

#Region "PeriodicCheckIntarval"
    ''' <summary>
    ''' Columns are read by position: 1 EquipNo, 2 CatalogCode, 3 interval, 4 MemoID, 5 last checked
    ''' date, 6 next check date. Returns 0 on success, -1 on SqlException and -2 on any other
    ''' exception.
    ''' </summary>
    Public Function UpdatePeriodicCheckInterval(ByVal IntervalInfos As DataTable, ByVal Addnew As Boolean, Optional ByVal ByCatalogUpdate As Boolean = False) As Integer
        Dim SqlString As String
        Dim DbCMD As SqlCommand
        Dim Cnt As Integer
        Dim IntervalParameter As SqlParameter
        Dim EquipNoParameter As SqlParameter
        Dim CatalogParameter As SqlParameter
        Dim PeriodicCheckParameter As SqlParameter
        Dim MemoParameter As SqlParameter
        Dim LastDateParameter As SqlParameter
        Dim NextCheckDateParameter As SqlParameter
        Dim TempSCE As DataTable

        Dim RetValue As Integer

        IntervalParameter = New SqlParameter("@IntervalID", SqlDbType.Int, 8, 1)
        EquipNoParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, 1)
        CatalogParameter = New SqlParameter("@CatalogCode", SqlDbType.SmallInt, 16, 1)
        PeriodicCheckParameter = New SqlParameter("@PeriodicCheckInterval", SqlDbType.SmallInt, 16, 1)
        MemoParameter = New SqlParameter("@MemoID", SqlDbType.SmallInt, 16, 1)
        LastDateParameter = New SqlParameter("@DateOfLastChecked", SqlDbType.DateTime, 4, 1)
        NextCheckDateParameter = New SqlParameter("@DateOfNextCheck", SqlDbType.DateTime, 4, 1)

        Try
            Dim NewKey As Long
            Dim NewEquipNo As String
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' Every path reads Rows(0): here when updating, and again in the condition after the
            ' loop, where And evaluates both sides. An empty IntervalInfos therefore lands in the
            ' general catch and returns -2, even on the Addnew path where nothing was written.
            If Addnew = False Then
                ' TempSCE is read before the delete below, so the write-back after the loop uses
                ' the values as they stood before this call. It stays Nothing unless
                ' ByCatalogUpdate is set and row 0 has an EquipNo, and then the write-back is
                ' skipped.
                If ByCatalogUpdate = True And IsDBNull(IntervalInfos.Rows(0).Item(1)) = False Then
                    NewEquipNo = IntervalInfos.Rows(0).Item(1)
                    TempSCE = ADO.GetPeriodicCheckIntervalInfos(NewEquipNo)
                End If

                ' Only row 0 decides what is deleted: its EquipNo when present, otherwise its
                ' CatalogCode. The loop below then re-inserts every row, so an update replaces the
                ' whole set for that key.
                If IsDBNull(IntervalInfos.Rows(0).Item(1)) = False Then
                    ' The cell is passed as Object to a String parameter and converted implicitly.
                    ' The delete runs on the shared connection opened above.
                    RetValue = DeletePeriodicCheckInterval_ByEquipNo(IntervalInfos.Rows(0).Item(1))
                Else
                    ' This branch relies on the connection opened at the top of this method,
                    ' because the ByCatalogCode delete does not open it itself. A DBNull
                    ' CatalogCode here would fail the conversion to Integer and return -2.
                    RetValue = DeletePeriodicCheckInterval_ByCatalogCode(IntervalInfos.Rows(0).Item(2))
                End If
                ' A failed delete stops here with its own code, -1 or -2, before any insert. No
                ' transaction wraps the delete and the inserts below. An error later in the loop
                ' therefore returns with the old set already deleted and only the earlier rows
                ' inserted.
                If RetValue <> 0 Then Return RetValue
            End If

            SqlString = "SP_AddNew_PeriodicCheckInterval"

            For Cnt = 0 To IntervalInfos.Rows.Count - 1
                ' Rows with MemoID 1 are not inserted as intervals. Their column 6 is written to
                ' M_Equipment.DateOfNextCheckB instead, and nothing at all is done for them during
                ' a catalog update.
                If IntervalInfos.Rows(Cnt).Item(4) = 1 Then
                    If ByCatalogUpdate = False Then
                        Dim sqlstr As String
                        If IsDBNull(IntervalInfos.Rows(Cnt).Item(6)) = True Then
                            ' An empty column 6 clears the stored date.
                            sqlstr = "UPDATE M_Equipment SET DateOfNextCheckB = NULL "
                            sqlstr = sqlstr + "WHERE EquipCode = @EquipCode"
                        Else
                            ' The date goes into the statement as a literal with the time dropped,
                            ' so only the day is stored. The slashes in a custom .NET format
                            ' pattern are the current culture's date separator, so the literal's
                            ' form follows the thread culture.
                            sqlstr = "UPDATE M_Equipment SET DateOfNextCheckB = '" + Format(IntervalInfos.Rows(Cnt).Item(6), "yyyy/MM/dd") + "' "
                            sqlstr = sqlstr + "WHERE EquipCode = @EquipCode"
                        End If

                        DbCMD = New SqlCommand
                        With DbCMD
                            .CommandType = CommandType.Text
                            .CommandText = sqlstr
                            .Connection = GdbCONN
                            ' Column 1 is used as the EquipCode. A DBNull there is sent as NULL,
                            ' which matches no row, so nothing is updated and no error is raised.
                            .Parameters.AddWithValue("@EquipCode", IntervalInfos.Rows(Cnt).Item(1))
                        End With
                        ' The affected-row count is kept in RetValue but never checked. An update
                        ' that matched no equipment still lets the method return 0.
                        RetValue = DbCMD.ExecuteNonQuery
                    End If
                Else
                    ' One new key is taken per inserted row.
                    NewKey = GetNewKey(enmマスタ.Sceキー, "")     '点検間隔キーを取得
                    ' -1 here is the same code the SqlException handler gives, so callers cannot
                    ' tell a key failure from an SQL error. Rows inserted in earlier iterations,
                    ' and any delete done above, stay in place.
                    If NewKey = -1 Then Return -1
                    With IntervalInfos.Rows(Cnt)
                        'パラメータの設定
                        IntervalParameter = New SqlParameter("@IntervalID", SqlDbType.Int, 8, 1)
                        EquipNoParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, 1)
                        CatalogParameter = New SqlParameter("@CatalogCode", SqlDbType.SmallInt, 16, 1)
                        PeriodicCheckParameter = New SqlParameter("@PeriodicCheckInterval", SqlDbType.SmallInt, 16, 1)
                        MemoParameter = New SqlParameter("@MemoID", SqlDbType.SmallInt, 16, 1)
                        LastDateParameter = New SqlParameter("@DateOfLastChecked", SqlDbType.DateTime, 4, 1)
                        NextCheckDateParameter = New SqlParameter("@DateOfNextCheck", SqlDbType.DateTime, 4, 1)

                        IntervalParameter.Value = NewKey
                        If IsDBNull(.Item(1)) = True Then
                            EquipNoParameter.Value = DBNull.Value

                        Else
                            EquipNoParameter.Value = .Item(1)
                        End If
                        If IsDBNull(.Item(2)) = True Then
                            CatalogParameter.Value = DBNull.Value
                        Else
                            CatalogParameter.Value = .Item(2)
                        End If
                        ' Columns 3, 4 and 6 are passed without a DBNull check. A DBNull Value is
                        ' sent to the procedure as NULL.
                        PeriodicCheckParameter.Value = .Item(3)
                        MemoParameter.Value = .Item(4)
                        ' A value that compares equal to Nothing is sent as NULL, the same as
                        ' DBNull.
                        If IsDBNull(.Item(5)) = True OrElse .Item(5) = Nothing Then
                            LastDateParameter.Value = DBNull.Value
                        Else
                            LastDateParameter.Value = .Item(5)
                        End If
                        NextCheckDateParameter.Value = .Item(6)
                    End With
                    'SP_AddNew_PeriodicCheckの実行
                    DbCMD = New SqlCommand
                    With DbCMD
                        .CommandType = CommandType.StoredProcedure
                        .CommandText = SqlString
                        .Connection = GdbCONN
                        .Parameters.Clear()

                        .Parameters.Add(IntervalParameter)
                        .Parameters.Add(EquipNoParameter)
                        .Parameters.Add(CatalogParameter)
                        .Parameters.Add(PeriodicCheckParameter)
                        .Parameters.Add(MemoParameter)
                        .Parameters.Add(LastDateParameter)
                        .Parameters.Add(NextCheckDateParameter)
                    End With

                    RetValue = DbCMD.ExecuteNonQuery
                End If
            Next

            'ByCatalog定期点検項目マスタ一括登録の場合はSCE点検間隔マスタの内容をアップデートする
            If ByCatalogUpdate = True And IsDBNull(IntervalInfos.Rows(0).Item(1)) = False AndAlso IsNothing(TempSCE) = False Then   '定期点検マスタにアイテムの登録がない場合は登録しない
                UpdatePeriodicCheckIntervalInfos(TempSCE)        'SCE点検間隔マスタのアップデート
            End If

            Return 0

        Catch SQLex As SqlException
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, SQLex.StackTrace, True)
            ' Delete and key failures above return their own codes directly. A -1 or -2 can
            ' therefore come either from these handlers or from those earlier returns.
            Return -1
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -2
        Finally
            ' DbCMD is still Nothing when the method leaves before any command is built, for
            ' example after a failed delete or the first key request.
            If IsNothing(DbCMD) = False Then
                DbCMD.Dispose()
                DbCMD = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns 0 on success, -1 on SqlException and -2 on any other exception.
    ''' </summary>
    Public Function DeletePeriodicCheckInterval_ByEquipNo(ByVal EquipNo As String) As Integer
        Dim SqlString As String
        Dim DbCMD As SqlCommand
        Dim EquipNoParameter As SqlParameter

        EquipNoParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, 1)

        Try
            ' Unlike the ByCatalogCode variant, this method opens the shared connection itself, so
            ' it can be called on its own.
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            SqlString = "SP_Delete_PeriodicCheckInterval_ByEquipNo"

            DbCMD = New SqlCommand
            With DbCMD
                .CommandType = CommandType.StoredProcedure
                .CommandText = SqlString
                .Connection = GdbCONN
            End With

            EquipNoParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, 1)
            ' The parameter's Size of 17 cuts longer strings to 17 characters. A Nothing EquipNo
            ' leaves Value unset, and a parameter with no value is not sent to the procedure at
            ' all.
            EquipNoParameter.Value = EquipNo

            With DbCMD
                .Parameters.Add(EquipNoParameter)

                ' The number of rows deleted is not read, so deleting nothing still returns 0.
                .ExecuteNonQuery()
            End With
            Return 0

        Catch SQLex As SqlException
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, SQLex.StackTrace, True)
            Return -1
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -2
        Finally
            If IsNothing(DbCMD) = False Then
                DbCMD.Dispose()
                DbCMD = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' This function does not open GdbCONN, so callers must open it first. On success it falls
    ''' through and returns the Integer default of 0.
    ''' </summary>
    Public Function DeletePeriodicCheckInterval_ByCatalogCode(ByVal CatalogCode As Integer) As Integer
        Dim SqlString As String
        Dim DbCMD As SqlCommand
        Dim CatalogParameter As SqlParameter

        CatalogParameter = New SqlParameter("@CatalogCode", SqlDbType.SmallInt, 16, 1)

        Try
            SqlString = "SP_Delete_PeriodicCheckInterval_ByCatalogCode"

            DbCMD = New SqlCommand
            With DbCMD
                .CommandType = CommandType.StoredProcedure
                .CommandText = SqlString
                .Connection = GdbCONN
            End With

            ' This replaces the SmallInt parameter built above, so the code reaches the procedure
            ' as VarChar text: 12 is sent as '12'.
            CatalogParameter = New SqlParameter("@CatalogCode", SqlDbType.VarChar, 17, 1)
            CatalogParameter.Value = CatalogCode

            With DbCMD
                .Parameters.Add(CatalogParameter)

                ' If GdbCONN is closed, ExecuteNonQuery throws InvalidOperationException, which
                ' the general catch turns into -2.
                .ExecuteNonQuery()
            End With

        Catch SQLex As SqlException
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, SQLex.StackTrace, True)
            Return -1
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -2
        Finally
            If IsNothing(DbCMD) = False Then
                DbCMD.Dispose()
                DbCMD = Nothing
            End If
        End Try
    End Function
#End Region

#Region "DailyCheckHistory"
    ''' <summary>
    ''' Returns the new HistoryID, or -1 on any failure.
    ''' </summary>
    Public Function AddNewDailyCheckHistory(ByVal EquipNo As String, ByVal StandbyCode As Integer, ByVal DateOfCheck As Date, _
                                            ByVal Memo As String, ByVal UserCode As Integer, ByVal Evaluation As enmEvaluation) As Long
        Dim SqlStr As String
        Dim RetValue As Integer
        Dim DbCMD As SqlCommand

        ' GetData2Class fills ウィル below, and it supplies the status and the two post codes written
        ' into the new row.
        Dim ウィル As New MEMachine

        Try
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            'メイン台帳情報の読み込み
            RetValue = GetData2Class(EquipNo, ウィル, クラス名.None, Nothing)

            '新規履歴ID(シーケンシャル番号)の設定
            Dim LastHistID As Long = GetLastDailyCheckID()
            ' GetLastDailyCheckID gives 0 for an empty table and -1 on error. The first record
            ' therefore gets ID 1, and an error stops here with -1. With a current maximum of 41,
            ' the new record gets 42.
            If LastHistID < 0 Then Return -1
            Dim NewHistID As Long = LastHistID + 1

            'T_DailyCheckレコードの追加（新規履歴ID,管理対象機器コード,ステータスコード,点検日,点検者,備考,前回作業日時,異常判断を設定)
            SqlStr = "INSERT INTO T_DailyCheck("
            SqlStr = SqlStr + "HistoryID, "
            SqlStr = SqlStr + "EquipCode, "
            SqlStr = SqlStr + "StatusCode, "
            SqlStr = SqlStr + "StandbyCode, "
            SqlStr = SqlStr + "DateOfCheck, "
            SqlStr = SqlStr + "ManagementPostCode, "
            SqlStr = SqlStr + "DispositionPostCode, "
            SqlStr = SqlStr + "DateOfRegistration, "
            SqlStr = SqlStr + "DateOfModify, "
            SqlStr = SqlStr + "UserCode, "
            SqlStr = SqlStr + "Memo, "
            SqlStr = SqlStr + "Evaluation)"
            SqlStr = SqlStr + " VALUES("
            SqlStr = SqlStr + NewHistID.ToString + ", "             'ハードコピーした情報の通し番号
            SqlStr = SqlStr + "@EquipNo, "
            ' The return value of GetData2Class is stored in RetValue but not checked. These
            ' fields are written as they stand after that call.
            SqlStr = SqlStr + CStr(ウィル.ステータス) + ", "
            SqlStr = SqlStr + StandbyCode.ToString + ", "                       ' 待機状態
            ' The same culture date-separator rule as in UpdatePeriodicCheckInterval applies to
            ' this literal, which keeps the time to the second.
            SqlStr = SqlStr + "'" + Format(DateOfCheck, "yyyy/MM/dd HH:mm:ss") + "', "
            SqlStr = SqlStr + ウィル.管理部署コード.ToString + ", "
            SqlStr = SqlStr + ウィル.配備部署コード.ToString + ", "
            ' DateOfRegistration takes the client's clock through Now, not the server's time.
            SqlStr = SqlStr + "'" + Format(Now, "yyyy/MM/dd HH:mm:ss") + "', "
            ' DateOfModify starts as NULL for a new record.
            SqlStr = SqlStr + "null, "
            SqlStr = SqlStr + UserCode.ToString + ", "
            SqlStr = SqlStr + "@Memo, "
            ' The enum is written as its underlying integer value.
            SqlStr = SqlStr + CInt(Evaluation).ToString + ""          'データ異常1:あり（異常） 2:なし(非異常)
            SqlStr = SqlStr + ")"
            DbCMD = New SqlCommand
            With DbCMD
                .Connection = GdbCONN
                .CommandType = CommandType.Text
                .CommandText = SqlStr
                ' A null EquipNo or Memo is stored as an empty string rather than NULL. The
                ' numeric values above go into the text directly, not as parameters.
                .Parameters.AddWithValue("@EquipNo", If(EquipNo, ""))
                .Parameters.AddWithValue("@Memo", If(Memo, ""))

                .ExecuteNonQuery()    'SQLを実行
            End With

            ' The ID is returned only after the insert succeeds, and it is always 1 or more. Any
            ' failure of ExecuteNonQuery throws into a catch and gives -1.
            Return NewHistID
        Catch SQLex As SqlException
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, SQLex.StackTrace, True)
            Return -1
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Finally
            ' DbCMD is Nothing when the method returned before building it, as when the ID lookup
            ' gave -1.
            If IsNothing(DbCMD) = False Then
                DbCMD.Dispose()
                DbCMD = Nothing
            End If
            ウィル = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Takes the maximum across all equipment, not per device. Returns 0 when the table is empty or
    ''' the maximum is NULL, and -1 on error.
    ''' </summary>
    Public Function GetLastDailyCheckID() As Long
        Dim ADp As SqlDataAdapter
        Dim DBSet As New DataSet
        Dim SqlString As String
        Dim sqlcmd As SqlCommand

        Try
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
            SqlString = "SELECT MAX(HistoryID) FROM T_DailyCheck"
            sqlcmd = New SqlCommand
            With sqlcmd
                .Connection = GdbCONN
                .CommandType = CommandType.Text
                .CommandText = SqlString
                .ExecuteNonQuery()
            End With
            ' The adapter runs the same command as its select command. The value read below comes
            ' from this Fill, not from the ExecuteNonQuery call above.
            ADp = New SqlDataAdapter(sqlcmd)
            ADp.Fill(DBSet)
            If DBSet.Tables(0).Rows.Count = 0 Then
                Return 0
            Else
                If IsDBNull(DBSet.Tables(0).Rows(0)(0)) = True Then
                    Return 0
                Else
                    ' Example: if the highest HistoryID is 41, 41 is returned and
                    ' AddNewDailyCheckHistory then writes 42.
                    Return DBSet.Tables(0).Rows(0)(0)
                End If
            End If

        Catch SQLex As SqlException
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, SQLex.StackTrace, True)
            Return -1
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Finally
            ' Finally runs after the return value has been read from the row, so disposing DBSet
            ' here does not change what the caller gets.
            If IsNothing(DBSet) = False Then
                DBSet.Dispose()
                DBSet = Nothing
            End If
            If IsNothing(ADp) = False Then
                ADp.Dispose()
                ADp = Nothing
            End If
            If IsNothing(sqlcmd) = False Then
                sqlcmd.Dispose()
                sqlcmd = Nothing
            End If
        End Try
    End Function
#End Region

#Region "Standby History"
    ''' <summary>
    ''' Gives the latest StatusHistory row with StatusCode 1 for this equipment, -1 when there is
    ''' none and -2 on error.
    ''' </summary>
    Public Function GetLastStandbyHistoryID(ByVal EquipNo As String) As Long
        Dim DBSet As DataSet
        Dim ADp As SqlDataAdapter
        Dim SqlStr As String

        ' Only rows with StatusCode 1 count. The highest HistoryID among them is taken as the
        ' latest, so the result follows ID order rather than any date column.
        SqlStr = "SELECT Max(HistoryID)"
        SqlStr = SqlStr + " FROM T_StatusHistory"
        SqlStr = SqlStr + " WHERE EquipCode = @EquipNo"
        SqlStr = SqlStr + " AND StatusCode = 1"

        ' The connection is opened before the Try, so a failure here reaches the caller as an
        ' exception instead of -2.
        If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
        ADp = New SqlDataAdapter(SqlStr, GdbCONN)
        ADp.SelectCommand.Parameters.AddWithValue("@EquipNo", If(EquipNo, ""))
        DBSet = New DataSet
        Try
            ADp.Fill(DBSet)
            ' The aggregate always returns one row, so Rows(0) exists even though And evaluates
            ' both sides. NULL, meaning no matching rows, gives -1.
            If DBSet.Tables(0).Rows.Count > 0 And IsDBNull(DBSet.Tables(0).Rows(0)(0)) = False Then
                Return DBSet.Tables(0).Rows(0)(0)
            Else
                Return -1
            End If
        Catch SQLex As SqlException
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, SQLex.StackTrace, True)
            Return -2
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -2
        Finally
            If IsNothing(ADp) = False Then
                ADp.Dispose()
                ADp = Nothing
            End If
            If IsNothing(DBSet) = False Then
                DBSet.Dispose()
                DBSet = Nothing
            End If
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Returns the highest ID of the chosen history type for the equipment, -1 when none exists and
    ''' -9 on error.
    ''' </summary>
    Public Function GetLastHistoryID(ByVal EquipCode As String, ByVal HistoryType As enm履歴一覧) As Long
        Dim DBSet As New DataSet
        Dim ADm As SqlDataAdapter
        Dim SqlStr As String

        Try
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
            ' Each case reads a different table and ID column, but all of them use @EquipCode, so
            ' the one parameter set below serves every case.
            Select Case HistoryType
                Case enm履歴一覧.定期点検履歴
                    SqlStr = "SELECT MAX(PeriodicCheckID) FROM T_PeriodicCheck WHERE EquipCode = @EquipCode"
                Case enm履歴一覧.貸出履歴
                    SqlStr = "SELECT MAX(RentID) FROM T_RentHistory WHERE EquipCode = @EquipCode"
                Case enm履歴一覧.修理履歴
                    SqlStr = "SELECT MAX(MaintenanceID) FROM T_Maintenance WHERE EquipCode = @EquipCode"
                Case enm履歴一覧.状態変更履歴              '総合的なステータス一覧
                    SqlStr = "SELECT MAX(HistoryID) FROM T_StatusHistory WHERE EquipCode = @EquipCode"
                Case enm履歴一覧.故障記録     ' ステータス一覧
                    ' Only records still open, with DateOfEnd NULL, are counted.
                    SqlStr = "SELECT MAX(HistoryID) FROM T_StatusHistory WHERE EquipCode = @EquipCode AND StatusCode = 3 AND DateOfEnd IS NULL"
            End Select

            ' Any HistoryType not listed leaves SqlStr unset. The fill then throws and the
            ' function returns -9.
            ADm = New SqlDataAdapter(SqlStr, GdbCONN)
            ADm.SelectCommand.Parameters.AddWithValue("@EquipCode", If(EquipCode, ""))
            ADm.Fill(DBSet)

            ' Example: rows with IDs 3 and 8 for the equipment give 8. No matching rows make MAX
            ' return NULL, and the method returns -1.
            If DBSet.Tables(0).Rows.Count > 0 And IsDBNull(DBSet.Tables(0).Rows(0)(0)) = False Then
                Return DBSet.Tables(0).Rows(0)(0)
            Else
                Return -1
            End If
        Catch SQLex As SqlException
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, SQLex.StackTrace, True)
            ' -9 keeps errors apart from the -1 no-history result. Both catch branches give the
            ' same code.
            Return -9
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            '   履歴がない場合でも履歴ファイル削除済み扱いとする
            Return -9
        Finally
            ' Only the adapter is disposed. DBSet is left for collection, and the connection stays
            ' open for later calls.
            If IsNothing(ADm) = False Then
                ADm.Dispose()
            End If
        End Try
    End Function

End Module
