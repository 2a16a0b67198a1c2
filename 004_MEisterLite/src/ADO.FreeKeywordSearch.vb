' Deletes one history record and runs free-keyword searches over equipment and history views, both
' through the module's shared connection GdbCONN, which each entry point opens when it is not
' already open. DeleteHistory maps a history kind to a stored procedure name or a DELETE
' statement, binds the caller's key as the single parameter and runs the command inside the
' caller's transaction. GetDataTableByFreeKeyword chooses a SQL builder by the FreeQuery value,
' runs the returned text and fills a DataTable. Each builder ORs a LIKE '%keyword%' test across
' its view's text columns and, when the keyword parses as a date, adds whole-day range tests on
' its date columns, then appends an ORDER BY. Errors in both entry points are logged through
' AppendLogFile and returned as -1 or Nothing rather than thrown.
Option Strict Off
Option Explicit On

Imports GlobalDefinitions.Definitions
Imports System.Data.SqlClient

Partial Module ADO

#Region "履歴削除"
    ''' <summary>
    ''' 履歴削除
    ''' </summary>
    ''' <param name="key"></param>
    ''' <param name="HistoryType"></param>
    ''' <param name="tran"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteHistory(key As Object, ByVal HistoryType As enm履歴一覧, tran As SqlTransaction) As Integer

        ' Stored procedure names, one for each history kind that deletes through a procedure;
        ' periodic-check parts delete with inline SQL instead, so that kind has no constant here.
        Const SP_DELETE_HISTORY_STATUSHISTORY = "SP_DeleteHistory_StatusHistory"
        Const SP_DELETE_HISTORY_MAINTENANCE = "SP_DeleteHistory_Maintenance"
        Const SP_DELETE_HISTORY_MAINTENANCE_PARTS = "SP_DeleteHistory_Maintenance_Parts"
        Const SP_DELETE_HISTORY_PERIODICCHECK = "SP_DeleteHistory_PeriodicCheck"
        Const SP_DELETE_HISTORY_RENT = "SP_DeleteHistory_Rent"
        Const SP_DELETE_HISTORY_DAILYREPORT = "SP_DeleteHistory_DailyReport"
        Const SP_DELETE_HISTORY_MONTHLYREPORT = "SP_DeleteHistory_MonthlyReport"
        Const SP_DELETE_HISTORY_DAILYCHECK = "SP_DeleteHistory_DailyCheck"

        ' Holds whatever ends up in CommandText: a procedure name for most kinds, or a full SQL
        ' statement for the periodic-check parts kind.
        Dim SPName As String
        Dim cmd As SqlCommand
        ' Result of the method: ExecuteNonQuery's count folded so that any positive count becomes
        ' 0, or -1 after a caught exception.
        Dim errCode As Integer

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Try
            ' The comparison binds left to right as (State = Open) = False, so the shared
            ' connection is opened only when it is not already open; nothing here closes it
            ' afterward.
            If GdbCONN.State = ConnectionState.Open = False Then
                GdbCONN.Open()
            End If

            cmd = New SqlCommand
            cmd.Connection = GdbCONN
            cmd.CommandType = CommandType.StoredProcedure
            ' Enlists the command in the caller's transaction, so tran has to have been begun on
            ' GdbCONN, and committing or rolling back stays with the caller.
            cmd.Transaction = tran

            ' Each case sets the command text and binds key as the one parameter its statement
            ' expects; key is typed Object, so it has to convert to Int for the cases that declare
            ' an Int parameter.
            Select Case HistoryType
                'ステータス
                Case enm履歴一覧.ステータス
                    SPName = SP_DELETE_HISTORY_STATUSHISTORY
                    ' Each Case block is its own scope, which is why the same parameter variable
                    ' names can be declared again in later cases.
                    Dim paramHistoryID As New SqlParameter("@HistoryID", SqlDbType.Int, 8, 1)
                    paramHistoryID.Value = key
                    cmd.Parameters.Add(paramHistoryID)

                    'メンテナンス履歴
                Case enm履歴一覧.メンテナンス履歴
                    SPName = SP_DELETE_HISTORY_MAINTENANCE
                    Dim paramMaintenanceID As New SqlParameter("@MaintenanceID", SqlDbType.Int, 8, 1)
                    paramMaintenanceID.Value = key
                    cmd.Parameters.Add(paramMaintenanceID)

                    'メンテナンス履歴（部品）
                Case enm履歴一覧.メンテナンス履歴_部品
                    SPName = SP_DELETE_HISTORY_MAINTENANCE_PARTS
                    ' Parts history uses the same @MaintenanceID key as the maintenance record but
                    ' deletes through its own procedure.
                    Dim paramMaintenanceID As New SqlParameter("@MaintenanceID", SqlDbType.Int, 8, 1)
                    paramMaintenanceID.Value = key
                    cmd.Parameters.Add(paramMaintenanceID)

                    '定期保守履歴
                Case enm履歴一覧.定期保守履歴
                    SPName = SP_DELETE_HISTORY_PERIODICCHECK
                    Dim paramPeriodicCheckID As New SqlParameter("@PeriodicCheckID", SqlDbType.Int, 8, 1)
                    paramPeriodicCheckID.Value = key
                    cmd.Parameters.Add(paramPeriodicCheckID)

                Case enm履歴一覧.定期保守部品履歴
                    ' Only this kind switches to plain SQL; it removes every parts row under the
                    ' given periodic-check ID, so zero, one or many rows may go.
                    cmd.CommandType = CommandType.Text
                    SPName = "DELETE FROM T_PeriodicCheck_Parts WHERE PeriodicCheckID = @PeriodicCheckID"
                    ' AddWithValue infers the SQL type from the runtime type of key, unlike the
                    ' explicit Int parameters used by the other cases.
                    cmd.Parameters.AddWithValue("@PeriodicCheckID", key)

                    '貸出履歴
                Case enm履歴一覧.貸出
                    SPName = SP_DELETE_HISTORY_RENT
                    Dim paramRentID As New SqlParameter("@RentID", SqlDbType.Int, 8, 1)
                    paramRentID.Value = key
                    cmd.Parameters.Add(paramRentID)

                    '日報
                Case enm履歴一覧.日報
                    ' Daily and monthly reports both bind @ReportID; only the procedure name tells
                    ' them apart.
                    SPName = SP_DELETE_HISTORY_DAILYREPORT
                    Dim paramReportID As New SqlParameter("@ReportID", SqlDbType.Int, 8, 1)
                    paramReportID.Value = key
                    cmd.Parameters.Add(paramReportID)

                    '月報
                Case enm履歴一覧.月報
                    SPName = SP_DELETE_HISTORY_MONTHLYREPORT
                    Dim paramReportID As New SqlParameter("@ReportID", SqlDbType.Int, 8, 1)
                    paramReportID.Value = key
                    cmd.Parameters.Add(paramReportID)

                ' Daily-check history is keyed by @HistoryID like status history but deletes
                ' through its own procedure.
                Case enm履歴一覧.始業点検履歴
                    SPName = SP_DELETE_HISTORY_DAILYCHECK
                    Dim paramHistoryID As New SqlParameter("@HistoryID", SqlDbType.Int, 8, 1)
                    paramHistoryID.Value = key
                    cmd.Parameters.Add(paramHistoryID)

                    '使用前点検、使用後点検、現場呼出一覧
                Case enm履歴一覧.使用前点検
                Case enm履歴一覧.使用後点検
                Case enm履歴一覧.現場呼出一覧
                Case enm履歴一覧.保守測定結果

            End Select

            '実行SQL設定
            cmd.CommandText = SPName

            ' For the inline DELETE this is the number of rows removed.
            errCode = cmd.ExecuteNonQuery()

            ' Folds any positive count to 0 so callers see 0 for a completed delete; a count of
            ' zero also stays 0, so 0 does not tell whether anything was removed.
            If errCode > 0 Then
                errCode = 0
            End If

            Return errCode

        Catch ex As SqlException
            ' SQL errors are logged with an (SQLError) tag and reported as -1; nothing is
            ' rethrown, so the caller decides whether to roll back tran.
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            errCode = -1

        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            errCode = -1
            ' Breaks into an attached debugger only; in a normal run the error is just logged.
            If System.Diagnostics.Debugger.IsAttached Then System.Diagnostics.Debugger.Break()

        Finally
            'Dispose()の実行
            If Not IsNothing(cmd) Then
                ' The command is disposed on every path through the Try; the shared connection and
                ' the transaction are left as they are.
                cmd.Dispose()
                cmd = Nothing
            End If
        End Try

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Return errCode

    End Function
#End Region

#Region "フリーキーワード検索でヒットした行のみ取得"

    ''' <summary>
    ''' フリーキーワード検索でヒットした行のみ取得
    ''' </summary>
    ''' <param name="Keyword"></param>
    ''' <param name="Table"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDataTableByFreeKeyword(ByVal Keyword As String, ByVal Table As FreeQuery) As DataTable

        ' Receives the complete SELECT text from the builder chosen below.
        Dim sql As String
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter

        Try
            If GdbCONN.State = ConnectionState.Open = False Then
                GdbCONN.Open()
            End If

            ' Routes each FreeQuery value to its own builder; a value not listed leaves sql unset,
            ' so the command fails when run and the method returns Nothing through the general
            ' catch.
            Select Case Table
                'QM_Equips
                Case FreeQuery.EquipList
                    sql = ADO_GetDataTableByFreeKeyword_SQLMake_EquipList(Keyword)

                    'QT_StatusHistory
                Case FreeQuery.StatusHistory
                    sql = ADO_GetDataTableByFreeKeyword_SQLMake_StatusHistory(Keyword)

                    'QT_RentHistory
                Case FreeQuery.RentHistory
                    sql = ADO_GetDataTableByFreeKeyword_SQLMake_RentHistory(Keyword)

                    'QT_PeriodicCheckHistory
                Case FreeQuery.PeriodicCheckHistory
                    sql = ADO_GetDataTableByFreeKeyword_SQLMake_PeriodicCheckHistory(Keyword)

                    'QT_DailyCheckHistory
                Case FreeQuery.DailyCheckHistory
                    sql = ADO_GetDataTableByFreeKeyword_SQLMake_DailyCheckHistory(Keyword)

                    'QT_RepairHistory
                Case FreeQuery.RepairHistory
                    sql = ADO_GetDataTableByFreeKeyword_SQLMake_RepairHistory(Keyword)

            End Select

            cmd = New SqlCommand

            '実行SQL設定
            With cmd
                ' Runs as ad hoc text because the builders return whole SELECT statements rather
                ' than procedure names.
                .CommandType = CommandType.Text
                .CommandText = sql
                .Connection = GdbCONN
                Dim errCode As Integer = .ExecuteNonQuery
            End With

            'データアダプタの設定
            da = New SqlDataAdapter(cmd)

            'データテーブルの設定
            Dim dt As New DataTable

            'データの設定
            da.Fill(dt)

            'データテーブルを返す
            Return dt

        Catch ex As SqlException
            ' Any error yields Nothing instead of an empty table, so callers have to check for
            ' Nothing before reading rows.
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            Return Nothing

        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return Nothing

        Finally
            'Dispose()の実行
            If Not IsNothing(da) Then da.Dispose()
            ' The adapter and command are disposed whether or not the query succeeded, while
            ' GdbCONN stays open.
            If Not IsNothing(cmd) Then cmd.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' フリーキーワード検索SQL文作成（機器一覧）
    ''' </summary>
    ''' <param name="Keyword"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ADO_GetDataTableByFreeKeyword_SQLMake_EquipList(ByVal Keyword As String) As String
        Dim sql As String

        ' Doubling each single quote keeps the keyword inside the '%...%' literals, e.g. a'b
        ' becomes a''b; % and _ are left as they are, so a keyword containing them still acts as a
        ' LIKE pattern.
        Keyword = Replace(Keyword, "'", "''")

        ' The WHERE clause is one flat chain of OR'ed tests, so a row matches when any single
        ' column contains the keyword; an empty keyword gives '%%', which matches every non-NULL
        ' value.
        sql = "SELECT * "
        sql &= "FROM QM_Equips "
        sql &= "WHERE "


        ' Every clause ends with OR and a trailing space so the next appended clause joins
        ' correctly; only the last text clause, on Value10, ends without OR.
        sql = sql & "管理コード LIKE '%" & Keyword & "%' OR "
        sql = sql & "親管理コード LIKE '%" & Keyword & "%' OR "
        sql = sql & "SPD商品コード LIKE '%" & Keyword & "%' OR "
        sql = sql & "JANコード LIKE '%" & Keyword & "%' OR "
        sql = sql & "医療用承認番号 LIKE '%" & Keyword & "%' OR "
        sql = sql & "院内備品No LIKE '%" & Keyword & "%' OR "
        sql = sql & "機器名称 LIKE '%" & Keyword & "%' OR "
        sql = sql & "カテゴリ名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "サブカテゴリ名1 LIKE '%" & Keyword & "%' OR "
        sql = sql & "サブカテゴリ名2 LIKE '%" & Keyword & "%' OR "
        sql = sql & "型式名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "製造番号 LIKE '%" & Keyword & "%' OR "
        sql = sql & "品目分類名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "仕入先名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "仕入先カナ名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "メーカ名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "カナメーカ名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "購入者 LIKE '%" & Keyword & "%' OR "
        sql = sql & "購入依頼No LIKE '%" & Keyword & "%' OR "
        sql = sql & "稟議書No LIKE '%" & Keyword & "%' OR "
        sql = sql & "マニフェストNo LIKE '%" & Keyword & "%' OR "
        sql = sql & "管理部署名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "配備部署名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "クラス分類名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "特定保守管理区分名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "電気容量 LIKE '%" & Keyword & "%' OR "
        sql = sql & "ステータス LIKE '%" & Keyword & "%' OR "
        sql = sql & "機器画像パス LIKE '%" & Keyword & "%' OR "
        sql = sql & "カタログ機器名称 LIKE '%" & Keyword & "%' OR "
        sql = sql & "カタログ_型式名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "カタログ_仕入先名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "カタログ_仕入先カナ名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "カタログ_メーカ名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "カタログ_カナメーカ名 LIKE '%" & Keyword & "%' OR "
        '資産区分名称追加
        sql = sql & "資産区分名称 LIKE '%" & Keyword & "%' OR "
        sql = sql & "カタログ_機器画像パス LIKE '%" & Keyword & "%' OR "
        sql = sql & "登録ユーザ名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "登録ログイン名 LIKE '%" & Keyword & "%' OR "

        sql = sql & "備考 LIKE '%" & Keyword & "%' OR "

        ' Value1 through Value10 are searched the same way as the named columns.
        sql = sql & "Value1 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value2 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value3 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value4 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value5 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value6 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value7 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value8 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value9 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value10 LIKE '%" & Keyword & "%' "

        ' IsDate runs on the quote-doubled keyword; when it parses, the date-range tests are OR'ed
        ' onto the text tests rather than replacing them, so the keyword still matches as text as
        ' well.
        If IsDate(Keyword) Then
            Dim baseDate As Date
            Dim baseDateTo As Date
            ' Truncates the parsed value to midnight by formatting only its date part, so a
            ' keyword that includes a time of day still searches that whole day.
            baseDate = CDate(Format(CDate(Keyword), "yyyy/MM/dd") & " 0:00:00")
            ' The upper bound is the next midnight, so each test below is a half-open range from
            ' day D 0:00 up to but not including D+1 0:00 that catches any time on D; DateAdd
            ' rolls the last day of a month or year over into the next.
            baseDateTo = DateAdd(DateInterval.Day, 1, baseDate)

            ' Opens with a space and OR because the text chain above ended without one; each range
            ' is a parenthesized AND pair so the AND binds within one column before the ORs.
            sql = sql & " OR (購入年月日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND 購入年月日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            ' These two columns are cast to datetime first, so their range tests compare datetime
            ' values whatever type the columns are stored as.
            sql = sql & "(CAST(購入依頼年月日 AS datetime) >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND CAST(購入依頼年月日 AS datetime) < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(CAST(稟議書年月日 AS datetime) >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND CAST(稟議書年月日 AS datetime) < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(廃棄年月日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND 廃棄年月日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(ステータス開始日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND ステータス開始日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(前回点検年月日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND 前回点検年月日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(登録年月日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND 登録年月日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(更新年月日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND 更新年月日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            ' The last range ends without OR so ORDER BY can follow directly.
            sql = sql & "(使用期限 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND 使用期限 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') "

        End If


        ' The ordering is appended on both paths, after the whole WHERE chain.
        sql = sql & "ORDER BY 管理コード "

        Return sql

    End Function

    ''' <summary>
    ''' フリーキーワード検索SQL文作成（履歴一覧_ステータス）
    ''' </summary>
    ''' <param name="Keyword"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ADO_GetDataTableByFreeKeyword_SQLMake_StatusHistory(ByVal Keyword As String) As String
        Dim sql As String

        Keyword = Replace(Keyword, "'", "''")

        sql = "SELECT * "

        ' Searches the status history view with the same clause pattern as the equipment list,
        ' over that view's own column names.
        sql &= "FROM QT_StatusHistory "
        sql &= "WHERE "

        sql = sql & "管理No LIKE '%" & Keyword & "%' OR "
        sql = sql & "機器画像パス LIKE '%" & Keyword & "%' OR "
        sql = sql & "機器名称 LIKE '%" & Keyword & "%' OR "
        sql = sql & "カテゴリ名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "サブカテゴリ名1 LIKE '%" & Keyword & "%' OR "
        sql = sql & "サブカテゴリ名2 LIKE '%" & Keyword & "%' OR "
        sql = sql & "型式 LIKE '%" & Keyword & "%' OR "
        sql = sql & "製造番号 LIKE '%" & Keyword & "%' OR "
        sql = sql & "仕入先名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "仕入先カナ名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "メーカ名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "カナメーカ名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "ステータス LIKE '%" & Keyword & "%' OR "
        sql = sql & "部署名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "診療科名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "ユーザ名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "ログイン名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "準備区分名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "廃棄理由名 LIKE '%" & Keyword & "%' OR "
        sql = sql & "備考 LIKE '%" & Keyword & "%' OR "

        sql = sql & "Value1 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value2 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value3 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value4 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value5 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value6 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value7 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value8 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value9 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value10 LIKE '%" & Keyword & "%' "

        ' Same whole-day range as the equipment builder, applied to the status start, planned end,
        ' end, data registration and data modification columns.
        If IsDate(Keyword) Then
            Dim baseDate As Date
            Dim baseDateTo As Date
            baseDate = CDate(Format(CDate(Keyword), "yyyy/MM/dd") & " 0:00:00")
            baseDateTo = DateAdd(DateInterval.Day, 1, baseDate)

            ' Starts with OR directly, since the Value10 clause above already left a trailing
            ' space.
            sql = sql & "OR (ステータス開始日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND ステータス開始日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(ステータス終了予定日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND ステータス終了予定日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(ステータス終了日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND ステータス終了日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(データ登録日時 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND データ登録日時 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(データ修正日時 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND データ修正日時 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') "

        End If

        ' Newest history first, by descending 履歴ID.
        sql = sql & "ORDER BY 履歴ID DESC "
        Return sql

    End Function

    ''' <summary>
    ''' フリーキーワード検索SQL文作成（履歴一覧_貸出）
    ''' </summary>
    ''' <param name="Keyword"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ADO_GetDataTableByFreeKeyword_SQLMake_RentHistory(ByVal Keyword As String) As String
        Dim sql As String

        Keyword = Replace(Keyword, "'", "''")

        ' vbNewLine only breaks the text into lines; SQL reads it as whitespace, so mixing it with
        ' the space-separated clauses further down does not change the query.
        sql = "SELECT * " & vbNewLine
        sql &= "FROM QT_RentHistory " & vbNewLine
        sql &= "WHERE "

        sql = sql & "管理コード LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "親管理コード LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "SPD商品コード LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "備品No LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "機器名称 LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "機器画像パス LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "カテゴリ名 LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "サブカテゴリ名1 LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "サブカテゴリ名2 LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "型式名 LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "製造番号 LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "仕入先名称 LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "仕入先名称カナ LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "メーカ名 LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "メーカ名カナ LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "管理部署名 LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "配備部署名 LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "貸出時ステータス名称 LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "ステータス LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "ユーザ名称 LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "備考 LIKE '%" & Keyword & "%' OR " & vbNewLine
        sql = sql & "使用診療科名 LIKE '%" & Keyword & "%' OR " & vbNewLine


        sql = sql & "Value1 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value2 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value3 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value4 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value5 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value6 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value7 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value8 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value9 LIKE '%" & Keyword & "%' OR "
        sql = sql & "Value10 LIKE '%" & Keyword & "%' "

        ' Matches the current-status start, lending start, planned return, return, data
        ' registration and data update columns with the same half-open day range.
        If IsDate(Keyword) Then
            Dim baseDate As Date
            Dim baseDateTo As Date
            baseDate = CDate(Format(CDate(Keyword), "yyyy/MM/dd") & " 0:00:00")
            baseDateTo = DateAdd(DateInterval.Day, 1, baseDate)

            sql = sql & "OR (現在のステータス開始日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND 現在のステータス開始日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(貸出開始日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND 貸出開始日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(返却予定日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND 返却予定日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(返却日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND 返却日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(データ登録日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND データ登録日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') OR "
            sql = sql & "(データ更新日 >='" & Format(baseDate, "yyyy/MM/dd") & " 0:00:00' AND データ更新日 < '" & Format(baseDateTo, "yyyy/MM/dd") & " 0:00:00') "

        End If


        ' Most recent loans first, by descending 貸出ID.
        sql = sql & "ORDER BY 貸出ID DESC "
        Return sql

    End Function

#End Region

End Module
