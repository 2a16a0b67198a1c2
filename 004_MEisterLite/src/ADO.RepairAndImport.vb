' Database routines for the ADO module, covering four jobs: maintenance records, completion dates
' on repair or periodic-check histories, one-row catalog imports and periodic-check colors. Every
' method uses the shared GdbCONN connection, opens it only when it is not already open, and never
' closes it, so later calls reuse the same open connection. Every catch block logs through
' AppendLogFile and turns the failure into a sentinel: -1 for the numeric functions, Black for the
' color lookup. SetMaintenanceData2TMaintenance hands the stored procedure's return value on to
' AddMaintenanceParts. CatalogList_Import takes its key from GetNewKey and cleans each field
' through ImportFieldValue.
#Region "Option&Import"
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions

#End Region

Partial Module ADO

    ''' <summary>
    ''' 修理・メンテナンスレコードの作成
    ''' </summary>
    ''' <param name="clsMC">修理データ</param>
    ''' <returns>0:正常、-1:異常</returns>
    ''' <remarks></remarks>
    Public Function SetMaintenanceData2TMaintenance(clsMC As MaintenanceCard) As Integer

        Dim SQL As String
        Dim sqlCom As New SqlCommand
        Dim result As Integer
        Dim PartsAddResult As Integer
        ' Declared as ReturnValue, this parameter receives the procedure's RETURN value after the
        ' call. That value is then passed to AddMaintenanceParts.
        Dim rtParam As New SqlParameter("@RetVal", SqlDbType.Int)    '戻り値
        rtParam.Direction = ParameterDirection.ReturnValue
        ' One parameter object is built per procedure argument. Each is filled from clsMC in the
        ' Try block and added to the command in a fixed order below.
        Dim prmDateOfMaintenanceStart As New SqlParameter("@DateOfMaintenanceStart", SqlDbType.DateTime, 4, 1)
        Dim prmDateOfMaintenanceEnd As New SqlParameter("@DateOfMaintenanceEnd", SqlDbType.DateTime, 4, 1)
        Dim prmDateOfLastMaintenanced As New SqlParameter("@DateOfLastMaintenanced", SqlDbType.DateTime, 4, 1)
        Dim prmDateOfScheduledMaintenance As New SqlParameter("@DateOfScheduledMaintenance", SqlDbType.DateTime, 4, 1)
        Dim prmTimeOfScheduledMaintenance As New SqlParameter("@TimeOfScheduledMaintenance", SqlDbType.Int, 8, 1)
        Dim prmEquipCode As New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, 1)
        Dim prmYearyMainteContract As New SqlParameter("@YearyMainteContract", SqlDbType.Bit, 2, 1)
        Dim prmYearyMainteCost As New SqlParameter("@YearyMainteCost", SqlDbType.Money, 9, 1)
        Dim prmManagementPostCode As New SqlParameter("@ManagementPostCode", SqlDbType.SmallInt, 16, 1)
        Dim prmManagementPostName As New SqlParameter("@ManagementPostName", SqlDbType.NVarChar, 50, 1)
        Dim prmDispositionPostCode As New SqlParameter("@DispositionPostCode", SqlDbType.SmallInt, 16, 1)
        Dim prmDispositionPostName As New SqlParameter("@DispositionPostName", SqlDbType.NVarChar, 50, 1)
        Dim prmNeededDays As New SqlParameter("@NeededDays", SqlDbType.SmallInt, 16, 1)
        Dim prmNeededHours As New SqlParameter("@NeededHours", SqlDbType.Money, 9, 1)
        Dim prmNeededCost As New SqlParameter("@NeededCost", SqlDbType.Money, 9, 1)
        Dim prmTotalMaintenanceDays As New SqlParameter("@TotalMaintenanceDays", SqlDbType.SmallInt, 16, 1)
        Dim prmTotalMaintenanceHours As New SqlParameter("@TotalMaintenanceHours", SqlDbType.SmallInt, 16, 1)
        Dim prmTotalMaintenanceCost As New SqlParameter("@TotalMaintenanceCost", SqlDbType.Money, 9, 1)
        Dim prmMakerEstimateCost As New SqlParameter("@MakerEstimateCost", SqlDbType.Money, 9, 1)
        Dim prmMakerNeededCost As New SqlParameter("@MakerNeededCost", SqlDbType.Money, 9, 1)
        Dim prmDifferenceCost As New SqlParameter("@DifferenceCost", SqlDbType.Money, 9, 1)
        Dim prmOperationTime As New SqlParameter("@OperationTime", SqlDbType.Int, 8, 1)
        Dim prmTimeCode As New SqlParameter("@TimeCode", SqlDbType.SmallInt, 16, 1)
        Dim prmPeriodicA As New SqlParameter("@PeriodicA", SqlDbType.Int, 8, 1)
        Dim prmLastPeriodicA As New SqlParameter("@LastPeriodicA", SqlDbType.Int, 8, 1)
        Dim prmPeriodicB As New SqlParameter("@PeriodicB", SqlDbType.Int, 8, 1)
        Dim prmMaintenanceCode As New SqlParameter("@MaintenanceCode", SqlDbType.SmallInt, 16, 1)
        Dim prmMaintenanceDivision As New SqlParameter("@MaintenanceDivision", SqlDbType.NVarChar, 32, 1)
        Dim prmMakeRepairFlag As New SqlParameter("@MakerRepairFlag", SqlDbType.Bit, 2, 1)
        Dim prmCauseCode As New SqlParameter("@CauseCode", SqlDbType.SmallInt, 16, 1)
        Dim prmCauseOfGeneration As New SqlParameter("@CauseOfGeneration", SqlDbType.NVarChar, 32, 1)
        Dim prmMainteDivCode As New SqlParameter("@MainteDivCode", SqlDbType.SmallInt, 16, 1)
        Dim prmChkCode As New SqlParameter("@CheckCode", SqlDbType.SmallInt, 16, 1)
        Dim prmChkRslt As New SqlParameter("@CheckResult", SqlDbType.NVarChar, 32, 1)
        Dim prmAbondonmentCode As New SqlParameter("@AbondonmentCode", SqlDbType.SmallInt, 16, 1)
        Dim prmAbondonmentReason As New SqlParameter("@AbondonmentReason", SqlDbType.NVarChar, 32, 1)
        Dim prmUserCode As New SqlParameter("@UserCode", SqlDbType.SmallInt, 16, 1)
        Dim prmMemo As New SqlParameter("@Memo", SqlDbType.NVarChar, 256, 1)
        Dim prmTargetStatus As New SqlParameter("@TargetStatus", SqlDbType.SmallInt, 16, 1)

        Try

            ' The shared connection is opened only when it is not already open, and it is left
            ' open afterwards.
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' The start date is a string converted with CDate. Unparseable text throws, the
            ' exception is logged, and the result is -1 without any call to the procedure.
            prmDateOfMaintenanceStart.Value = CDate(clsMC.保守開始日)
            ' An empty end-date string means the maintenance is still open, so the column is
            ' stored as NULL rather than being converted.
            If clsMC.保守終了日 <> "" Then
                prmDateOfMaintenanceEnd.Value = CDate(clsMC.保守終了日)
            Else
                prmDateOfMaintenanceEnd.Value = DBNull.Value
            End If
            prmDateOfLastMaintenanced.Value = clsMC.前回点検実施年月日
            ' DateTime.MinValue means no scheduled date was set. It is sent as NULL so the minimum
            ' date never reaches SQL Server.
            If clsMC.予定されていた点検年月日 = DateTime.MinValue Then
                prmDateOfScheduledMaintenance.Value = DBNull.Value
            Else
                prmDateOfScheduledMaintenance.Value = clsMC.予定されていた点検年月日
            End If
            ' No screen sets a scheduled running time; its 0 is stored as NULL, as before.
            If clsMC.予定されていた点検運転時間 = 0 Then
                prmTimeOfScheduledMaintenance.Value = DBNull.Value
            Else
                prmTimeOfScheduledMaintenance.Value = clsMC.予定されていた点検運転時間
            End If
            prmEquipCode.Value = clsMC.管理No
            prmYearyMainteContract.Value = clsMC.年間保守契約有無
            prmYearyMainteCost.Value = clsMC.年間保守費用
            prmManagementPostCode.Value = clsMC.管理部署コード
            prmManagementPostName.Value = clsMC.管理部署名
            prmDispositionPostCode.Value = clsMC.配備部署コード
            prmDispositionPostName.Value = clsMC.配備部署名
            prmMainteDivCode.Value = clsMC.保守モード

            prmNeededDays.Value = clsMC.保守日数
            prmNeededHours.Value = clsMC.保守時間
            prmNeededCost.Value = clsMC.保守費用
            prmTotalMaintenanceDays.Value = clsMC.累計保守日数
            prmTotalMaintenanceHours.Value = clsMC.累計保守時間
            prmTotalMaintenanceCost.Value = clsMC.累計保守費用
            prmMakerEstimateCost.Value = clsMC.メーカー見積金額
            prmMakerNeededCost.Value = clsMC.メーカー修理金額
            prmDifferenceCost.Value = clsMC.メーカー見積と保守費用の差額
            prmOperationTime.Value = clsMC.運転時間
            prmTimeCode.Value = clsMC.運転時間単位コード
            ' The periodic-check values A, last A and B are always sent as NULL from this method,
            ' whatever clsMC holds.
            prmPeriodicA.Value = DBNull.Value
            prmLastPeriodicA.Value = DBNull.Value
            prmPeriodicB.Value = DBNull.Value
            prmMaintenanceCode.Value = clsMC.対応区分コード

            prmMaintenanceDivision.Value = clsMC.対応区分
            prmMakeRepairFlag.Value = clsMC.メーカー修理フラグ
            prmCauseCode.Value = clsMC.発生原因コード

            prmCauseOfGeneration.Value = clsMC.発生原因

            ' Both branches pass the result code unchanged. A code of -1 only makes the result
            ' text NULL, while any other code also sends 対応結果.
            If clsMC.対応結果コード = -1 Then
                prmChkCode.Value = clsMC.対応結果コード
                prmChkRslt.Value = DBNull.Value
            Else
                prmChkCode.Value = clsMC.対応結果コード
                prmChkRslt.Value = clsMC.対応結果
            End If

            ' Abandonment code and reason are always NULL when a maintenance record is created
            ' here.
            prmAbondonmentCode.Value = DBNull.Value
            prmAbondonmentReason.Value = DBNull.Value
            prmUserCode.Value = clsMC.登録ユーザコード
            ' The three tests are joined with Or, so all of them are evaluated. A memo that is
            ' Nothing, DBNull or empty is stored as NULL.
            If IsNothing(clsMC.備考) Or IsDBNull(clsMC.備考) Or clsMC.備考 = "" Then
                prmMemo.Value = DBNull.Value
            Else
                prmMemo.Value = clsMC.備考
            End If
            ' The target status depends only on the cause code. For example, 901 gives 完了 and 900
            ' gives 進行中, because the test is strictly greater than 900.
            Select Case clsMC.発生原因コード
                Case Is > 900
                    prmTargetStatus.Value = Definitions.enmステータス.完了
                Case Else
                    prmTargetStatus.Value = Definitions.enmステータス.進行中
            End Select

            ' The insert is done entirely by this stored procedure, using the parameters added
            ' below.
            SQL = "SP_AddNew_Maintenance"
            With sqlCom
                .CommandText = SQL
                .CommandType = CommandType.StoredProcedure
                .Connection = GdbCONN
                .Parameters.Add(prmDateOfMaintenanceStart)
                .Parameters.Add(prmDateOfMaintenanceEnd)
                .Parameters.Add(prmDateOfLastMaintenanced)
                .Parameters.Add(prmDateOfScheduledMaintenance)
                .Parameters.Add(prmTimeOfScheduledMaintenance)
                .Parameters.Add(prmEquipCode)
                .Parameters.Add(prmYearyMainteContract)
                .Parameters.Add(prmYearyMainteCost)
                .Parameters.Add(prmManagementPostCode)
                .Parameters.Add(prmManagementPostName)
                .Parameters.Add(prmDispositionPostCode)
                .Parameters.Add(prmDispositionPostName)
                .Parameters.Add(prmNeededDays)
                .Parameters.Add(prmNeededHours)
                .Parameters.Add(prmNeededCost)
                .Parameters.Add(prmTotalMaintenanceDays)
                .Parameters.Add(prmTotalMaintenanceHours)
                .Parameters.Add(prmTotalMaintenanceCost)
                .Parameters.Add(prmMakerEstimateCost)
                .Parameters.Add(prmMakerNeededCost)
                .Parameters.Add(prmDifferenceCost)
                .Parameters.Add(prmOperationTime)
                .Parameters.Add(prmTimeCode)
                .Parameters.Add(prmPeriodicA)
                .Parameters.Add(prmLastPeriodicA)
                .Parameters.Add(prmPeriodicB)
                .Parameters.Add(prmMaintenanceCode)
                .Parameters.Add(prmMaintenanceDivision)
                .Parameters.Add(prmMakeRepairFlag)
                .Parameters.Add(prmCauseCode)
                .Parameters.Add(prmCauseOfGeneration)
                .Parameters.Add(prmMainteDivCode)
                .Parameters.Add(prmChkCode)
                .Parameters.Add(prmChkRslt)
                .Parameters.Add(prmAbondonmentCode)
                .Parameters.Add(prmAbondonmentReason)
                .Parameters.Add(prmUserCode)
                .Parameters.Add(prmMemo)
                .Parameters.Add(prmTargetStatus)
                .Parameters.Add(rtParam)
                ' ExecuteNonQuery fills rtParam.Value. The parts step below depends on that value,
                ' so it must come after this call.
                result = .ExecuteNonQuery
            End With

            ' Parts are recorded only when 使用部品 is non-empty. Otherwise the method returns 0
            ' without calling AddMaintenanceParts.
            If clsMC.使用部品 <> "" Then
                PartsAddResult = AddMaintenanceParts(CLng(rtParam.Value), clsMC.使用部品)
                ' A parts result below 1, including 0, makes the method return -2, a code the
                ' summary does not list. The maintenance row from the procedure call stays in
                ' place.
                If PartsAddResult < 1 Then
                    SetMaintenanceData2TMaintenance = -2
                Else
                    SetMaintenanceData2TMaintenance = 0
                End If
            Else
                SetMaintenanceData2TMaintenance = 0
            End If

        Catch ex As SqlException
            ' SQL errors get " (SQLError)" appended to the method name in the log. Both catch
            ' blocks return -1.
            AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            SetMaintenanceData2TMaintenance = -1
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            SetMaintenanceData2TMaintenance = -1
        Finally
            ' Only the command is disposed here. The shared connection stays open for the next
            ' caller.
            sqlCom.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' 最新のメンテナンス履歴IDを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetLastRepairHistoryID() As Long

        ' The result is the current identity value of T_Maintenance, 0 when no value is available,
        ' or -1 after a logged error.
        Dim Sql As String
        Dim sqlCom As SqlCommand
        Dim sqlDA As SqlDataAdapter
        Dim sqlDT As New DataTable

        Try
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' IDENT_CURRENT returns the last identity generated for the table by any session, so
            ' another user's insert can be returned. It is NULL when the table cannot be resolved.
            Sql = "SELECT IDENT_CURRENT('T_Maintenance') AS CURRENTID"

            '----------------------------------------
            'レコード検索
            '----------------------------------------
            sqlCom = New SqlCommand
            With sqlCom
                .Connection = GdbCONN
                .CommandType = CommandType.Text
                .CommandText = Sql
                ' This call runs the SELECT but discards its rows. The value actually read comes
                ' from the Fill below, which runs the query again.
                .ExecuteNonQuery()
            End With

            sqlDA = New SqlClient.SqlDataAdapter(sqlCom)
            sqlDA.Fill(sqlDT)

            ' No row and a NULL value both map to 0, which keeps 0 apart from the -1 error result.
            If sqlDT.Rows.Count = 0 Then
                GetLastRepairHistoryID = 0
            Else
                If IsDBNull(sqlDT.Rows(0).Item(0)) Then
                    GetLastRepairHistoryID = 0
                Else
                    GetLastRepairHistoryID = CLng(sqlDT.Rows(0).Item(0))
                End If
            End If

        Catch ex As SqlException
            AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            GetLastRepairHistoryID = -1
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            GetLastRepairHistoryID = -1
        Finally
            ' sqlDA and sqlCom are only assigned partway through the Try, so each one is checked
            ' for Nothing before it is disposed.
            If Not IsNothing(sqlDT) Then
                sqlDT.Dispose()
                sqlDT = Nothing
            End If
            If Not IsNothing(sqlDA) Then
                sqlDA.Dispose()
                sqlDA = Nothing
            End If
            If Not IsNothing(sqlCom) Then
                sqlCom.Dispose()
                sqlCom = Nothing
            End If
        End Try

    End Function

    ''' <summary>
    ''' 処理済み日付を登録
    ''' </summary>
    ''' <param name="History">処理種別</param>
    ''' <param name="HistoryID">処置ID</param>
    ''' <param name="FinishedDate">処置日</param>
    ''' <param name="param"></param>
    ''' <param name="EquipNo"></param>
    ''' <returns>更新レコード数を返す</returns>
    ''' <remarks></remarks>
    Public Function FinishedDate_Set(History As enm履歴一覧, HistoryID As Long, FinishedDate As DateTime, Optional param As Object = Nothing, Optional EquipNo As String = "") As Integer

        ' The function returns the row count of the last UPDATE it runs, or -1 after a logged
        ' error.
        Dim SQL As String
        Dim sqlCom As SqlCommand

        Try
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' For 修理, param is converted with CInt and written as CheckCode. A missing param
            ' converts to 0. Any other History value leaves SQL unset, so executing it throws and
            ' the result is -1.
            Select Case History
                Case enm履歴一覧.修理

                    ' The finish date is written into the SQL text as a literal. The memo gets a
                    ' CR LF and a fixed note appended, so a NULL memo becomes just the line break
                    ' plus the note.
                    SQL = "UPDATE T_Maintenance SET DateOfMaintenanceEnd = '" & Format(FinishedDate, "yyyy/MM/dd HH:mm:ss") &
                          "', CheckCode = " & CInt(param).ToString() &
                          ", Memo = ISNULL(Memo, N'') + CHAR(13) + CHAR(10) + N'(機器の廃棄登録により修理終了)'" &
                          " WHERE MaintenanceID = " & HistoryID.ToString()

                Case enm履歴一覧.定期点検

                    '履歴一覧には「定点終了年月日」を条件にしているため、DateOfCheckEndを変更
                    SQL = "UPDATE T_PeriodicCheck SET DateOfCheckEnd = '" & Format(FinishedDate, "yyyy/MM/dd HH:mm:ss") &
                          "', DateOfUpdate = GETDATE() " &
                          ", Memo = ISNULL(Memo, N'') + CHAR(13) + CHAR(10) + N'(機器の廃棄登録により定期点検終了)'" &
                          " WHERE PeriodicCheckID = " & HistoryID.ToString()

                    ' In the periodic-check case, the T_PeriodicCheck update runs here first. SQL
                    ' is then replaced with the M_Equipment update, which the shared step below
                    ' executes.
                    sqlCom = New SqlCommand(SQL, GdbCONN)
                    FinishedDate_Set = sqlCom.ExecuteNonQuery()
                    ' LastCheckB on the equipment row receives the same finish date that was
                    ' written to the periodic check.
                    SQL = "UPDATE M_Equipment SET LastCheckB = '" & Format(FinishedDate, "yyyy/MM/dd HH:mm:ss") &
                            "',DateOfUpdate = GETDATE() " &
                            "  WHERE EquipCode = @EquipNo"

            End Select
            ' This shared step runs the T_Maintenance update for repairs or the M_Equipment update
            ' for periodic checks. @EquipNo is always supplied, even when the text does not
            ' reference it.
            sqlCom = New SqlCommand(SQL, GdbCONN)
            sqlCom.Parameters.AddWithValue("@EquipNo", If(EquipNo, ""))
            FinishedDate_Set = sqlCom.ExecuteNonQuery()

            Select Case History
                Case enm履歴一覧.定期点検
                    ' The periodic-check path ends here, so its result is the row count of the
                    ' M_Equipment update, not of the T_PeriodicCheck one.
                    Exit Function
                Case enm履歴一覧.修理
                    ' After a repair is closed, the equipment's MakerMaintenancing flag is
                    ' cleared. An EquipNo that matches no row gives a final result of 0, even
                    ' though the maintenance row was updated.
                    SQL = "UPDATE M_Equipment "
                    SQL = SQL & "SET MakerMaintenancing = 0 "
                    SQL = SQL & "WHERE EquipCode = @EquipNo"
                    sqlCom = New SqlCommand(SQL, GdbCONN)
                    sqlCom.Parameters.AddWithValue("@EquipNo", If(EquipNo, ""))
                    FinishedDate_Set = sqlCom.ExecuteNonQuery()
            End Select

        Catch ex As SqlException
            AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            FinishedDate_Set = -1
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            FinishedDate_Set = -1
        Finally
            ' sqlCom is declared without a value and may never be assigned, so it is checked
            ' before Dispose.
            If Not IsNothing(sqlCom) Then sqlCom.Dispose()
            sqlCom = Nothing
        End Try

    End Function

    ''' <summary>
    ''' カタログマスタへの一括インポート
    ''' </summary>
    ''' <param name="fields">読み込みデータ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CatalogList_Import(fields() As String) As Integer

        ' Inserts one M_Catalog row from a split import line. fields needs at least 24 entries,
        ' indexes 0 to 23; a shorter array throws and is logged. The result is 0 when the row
        ' was inserted and -1 when an error was logged.
        Dim NewID As Integer
        Dim SQL As String
        Dim sqlCom As SqlCommand

        Try
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' The catalog code comes from GetNewKey before anything is inserted. A -1 from it
            ' returns -1 at once, with no insert and no log entry.
            NewID = CInt(GetNewKey(enmマスタ.カタログマスタ, ""))  '新規マスターキー採番
            If NewID = -1 Then Return -1
            SQL = "INSERT INTO M_Catalog("
            SQL = SQL & "CatalogCode, "
            SQL = SQL & "CatalogName, "
            SQL = SQL & "CategoryCode, "
            SQL = SQL & "ModelCode, "
            SQL = SQL & "SupplierCode, "
            SQL = SQL & "MakerCode, "
            SQL = SQL & "ApprovalNo, "
            SQL = SQL & "DateOfSalesBegin, "
            SQL = SQL & "EndOfSales, "
            SQL = SQL & "DateOfSalesEnd, "
            SQL = SQL & "EndOfSupport, "
            SQL = SQL & "DateOfSupportEnd, "
            SQL = SQL & "BoughtF, "
            SQL = SQL & "FixedPrice, "
            SQL = SQL & "MainteContract, "
            SQL = SQL & "ContractInterval, "
            SQL = SQL & "ContractCost, "
            SQL = SQL & "Life, "
            SQL = SQL & "PeriodicCheckA, "
            SQL = SQL & "PeriodicCheckB, "
            SQL = SQL & "EquipPict, "
            SQL = SQL & "ClassDivCode, "
            SQL = SQL & "ExMainteDivCode, "
            SQL = SQL & "Capacitance, "
            SQL = SQL & "Memo, "
            SQL = SQL & "DateOfRegistration, "
            SQL = SQL & "DateOfUpdate"
            SQL = SQL & ") "
            SQL = SQL & "VALUES("
            SQL = SQL & "@NewID, "     'マスターコード
            SQL = SQL & "@F0, "    '機器名称
            SQL = SQL & "@F1, "    'カテゴリコード
            SQL = SQL & "@F2, "    '機種コード
            SQL = SQL & "@F3, "    '調達区分コード
            SQL = SQL & "@F4, "    'メーカーコード
            SQL = SQL & "@F5, "    '承認番号
            SQL = SQL & "@F6, "    '販売開始年月日
            SQL = SQL & "@F7, "    '販売終了有無
            ' Fields 8 and 10 are never read. Both end-of-sales and end-of-support dates are
            ' always inserted as NULL.
            SQL = SQL & "NULL, " '販売終了年月日
            SQL = SQL & "@F9, " '取扱終了有無
            SQL = SQL & "NULL, " '取扱終了年月日
            SQL = SQL & "@F11, "   '購入有無
            SQL = SQL & "@F12, "   '定価
            SQL = SQL & "@F13, "   '法定保守有無
            SQL = SQL & "@F14, "   'メーカー点検間隔（年）
            SQL = SQL & "@F15, "   '年間保守費用
            SQL = SQL & "@F16, "   '耐用年数
            SQL = SQL & "@F17, "   '点検間隔A
            SQL = SQL & "@F18, "   '点検間隔B
            SQL = SQL & "@F19, "   'ファイル名
            SQL = SQL & "@F20, "   '機器分類コード
            SQL = SQL & "@F21, "   '拡張機能区分コード
            SQL = SQL & "@F22, "     '容量
            SQL = SQL & "@F23, "   'メモ
            ' The registration time is the local clock, formatted into the SQL text rather than
            ' passed as a parameter.
            SQL = SQL & "'" & Format(Now(), "yyyy/MM/dd HH:mm:ss") & "', "    '登録年月日
            ' DateOfUpdate starts as NULL and is set only by later updates.
            SQL = SQL & "NULL" '更新年月日は挿入時にはnull値
            SQL = SQL & ") "

            sqlCom = New SqlCommand(SQL, GdbCONN)
            sqlCom.Parameters.AddWithValue("@NewID", NewID)
            ' These 20 indexes plus 6 and 22 below give 22 parameters, @F0 to @F23 without 8 and
            ' 10. Each holds the field text or DBNull, and SQL Server converts the text to each
            ' column's type.
            For Each idx As Integer In New Integer() {0, 1, 2, 3, 4, 5, 7, 9, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 23}
                sqlCom.Parameters.AddWithValue("@F" & idx.ToString(), ImportFieldValue(fields(idx)))
            Next
            ' These two are normalized through ImportFieldValue as well.
            sqlCom.Parameters.AddWithValue("@F6", ImportFieldValue(fields(6)))
            sqlCom.Parameters.AddWithValue("@F22", ImportFieldValue(fields(22)))
            ' On success the function value is never assigned, so it keeps its default.
            Call sqlCom.ExecuteNonQuery()

        Catch ex As SqlException
            AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            CatalogList_Import = -1
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            CatalogList_Import = -1
        Finally
            If Not IsNothing(sqlCom) Then sqlCom.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Normalizes one raw import field into a string or DBNull.Value for AddWithValue.
    ''' </summary>
    Private Function ImportFieldValue(field As String) As Object
        ' A Nothing field is treated as empty and then trimmed, so "  abc  " becomes "abc". An
        ' empty field is passed as an empty string, not as NULL.
        Dim text As String = If(field, "").Trim()
        ' One pair of enclosing double quotes is removed, for example "abc" in quotes becomes abc.
        ' A field made only of two quotes becomes an empty string.
        If text.Length >= 2 AndAlso text.StartsWith("""") AndAlso text.EndsWith("""") Then
            Return text.Substring(1, text.Length - 2)
        End If
        ' The NULL test runs only on unquoted text. " null " becomes DBNull, while the quoted text
        ' "NULL" is kept as the four letters NULL.
        If String.Equals(text, "NULL", StringComparison.OrdinalIgnoreCase) Then Return DBNull.Value
        Return text
    End Function

    ''' <summary>
    ''' Looks up the RGB components stored for a check-interval memo ID and builds an opaque Color
    ''' from them. Black is the result for both a missing row and any error.
    ''' </summary>
    Public Function GetColorFromPeriodicCheckDivisionID(CheckDivID As Integer) As System.Drawing.Color

        Dim sql As String
        Dim sqlCom As SqlCommand
        Dim sqlDT As DataTable
        Dim sqlDA As SqlDataAdapter

        Try
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()


            ' The ID is an Integer, so the SQL text holds only its digits.
            sql = "SELECT Color_R, Color_G, Color_B FROM M_PeriodicCheckIntervalMemo WHERE MemoID = " & CheckDivID.ToString()
            sqlCom = New SqlCommand
            With sqlCom
                .CommandType = CommandType.Text
                .CommandText = sql
                .Connection = GdbCONN
                ' The rows are not taken from this call. They come from the Fill below, which runs
                ' the SELECT again.
                .ExecuteNonQuery()
            End With

            sqlDT = New DataTable
            sqlDA = New SqlDataAdapter(sqlCom)
            sqlDA.Fill(sqlDT)

            ' An ID with no matching row gives Black instead of failing.
            If sqlDT.Rows.Count = 0 Then
                GetColorFromPeriodicCheckDivisionID = Drawing.Color.Black
            Else
                ' Each component passes through DBNull2ZeroInt. FromArgb uses alpha 255 and throws
                ' for a component outside 0 to 255, which the catch turns into Black.
                GetColorFromPeriodicCheckDivisionID = Drawing.Color.FromArgb(DBNull2ZeroInt(sqlDT.Rows(0).Item(0)), DBNull2ZeroInt(sqlDT.Rows(0).Item(1)), DBNull2ZeroInt(sqlDT.Rows(0).Item(2)))
            End If

            ' Exit Function still runs the Finally block, so the table, adapter and command are
            ' disposed on this path too.
            Exit Function

        Catch ex As Exception
            ' Only a general Exception is caught here, so SQL errors are logged without the "
            ' (SQLError)" tag that the other methods add.
            AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            GetColorFromPeriodicCheckDivisionID = Drawing.Color.Black

            Exit Function
        Finally
            If Not IsNothing(sqlDT) Then
                sqlDT.Dispose()
                sqlDT = Nothing
            End If
            If Not IsNothing(sqlDA) Then
                sqlDA.Dispose()
                sqlDA = Nothing
            End If
            If Not IsNothing(sqlCom) Then
                sqlCom.Dispose()
                sqlCom = Nothing
            End If
        End Try

    End Function

End Module
