' Builds free-keyword search SQL for three history views and runs two stored-procedure writes on
' the shared connection GdbCONN. Each builder doubles the keyword's single quotes and ORs a
' substring LIKE test over many text columns. When the keyword parses as a date, it also ORs a
' one-day range test over the view's date columns. It then sorts by descending ID and returns only
' the SQL text for the caller to execute. BiohazardingF_Down and
' SetPeriodicCheckData2TPeriodicCheck each open GdbCONN if needed, call one procedure, and leave
' the connection open for the next caller.
Option Strict Off
Option Explicit On

Imports GlobalDefinitions.Definitions
Imports System.Data.SqlClient

Partial Module ADO

#Region "定期点検情報関連"
    ''' <summary>
    ''' Returns a SELECT over QT_PeriodicCheck that matches a row when any listed column contains
    ''' the keyword. An empty keyword yields LIKE '%%', which matches every row with at least one
    ''' non-NULL searched column. IsDate is false for an empty string, so no date terms are added.
    ''' </summary>
    Public Function ADO_GetDataTableByFreeKeyword_SQLMake_PeriodicCheckHistory(ByVal Keyword As String) As String
        Dim StrSQL As String
        ' Doubling quotes keeps the keyword inside each '...' literal, so a'b becomes a''b. The
        ' doubled text is also what IsDate and CDate see below; a date keyword has no quotes, so
        ' it is unaffected.
        Keyword = Replace(Keyword, "'", "''")
        StrSQL = "SELECT * "
        StrSQL = StrSQL & "FROM QT_PeriodicCheck "
        StrSQL = StrSQL & "WHERE "
        ' Every LIKE fragment ends with "OR " so the next fragment can be appended directly. The
        ' chain stays valid only because the final fragment at the end of the method has no
        ' trailing OR.
        StrSQL = StrSQL & "保守履歴ID LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "管理コード LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "親管理コード LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "SPD商品コード LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "JANコード LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "医療用承認番号 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "院内備品No LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "機器名称 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "カテゴリ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "サブカテゴリ名1 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "サブカテゴリ名2 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "型式名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "製造番号 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "品目分類名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "仕入先名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "仕入先カナ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "メーカ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "カナメーカ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "購入者 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "購入依頼No LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "稟議書No LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "マニフェストNo LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "管理部署名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "配備部署名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "クラス分類名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "特定保守管理区分名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "電気容量 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "ステータス LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "機器画像パス LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "カタログ機器名称 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "カタログ_型式名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "カタログ_仕入先名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "カタログ_仕入先カナ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "カタログ_メーカ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "カタログ_カナメーカ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "資産区分名称 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "カタログ_機器画像パス LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "登録ユーザ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "登録ログイン名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "備考 LIKE '%" & Keyword & "%' OR "
        ' The generic Value1 to Value10 columns are searched as text like the named columns.
        StrSQL = StrSQL & "Value1 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value2 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value3 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value4 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value5 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value6 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value7 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value8 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value9 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value10 LIKE '%" & Keyword & "%' OR "

        'キーワード入力が日付×××歴史的にこうします
        If (IsDate(Keyword) = True) Then
            '日付入力だった場合

            Dim pdate As DateTime
            ' Beforedate and Afterdate bound a half-open range covering one calendar day: from
            ' midnight inclusive to the next midnight exclusive.
            Dim Beforedate As DateTime
            Dim Afterdate As DateTime

            ' Formatting to yyyy/MM/dd and appending " 0:00:00" drops any time of day in the
            ' keyword. The string is then implicitly converted back to DateTime, which Option
            ' Strict Off permits. A keyword with a time such as 15:30 therefore still searches its
            ' whole day.
            pdate = Format(CDate(Keyword), "yyyy/MM/dd") & " 0:00:00"
            ' DateAdd moves to the next day, so month and year ends roll over correctly. For day
            ' D, the range is D 0:00:00 up to, but not including, D+1 0:00:00.
            Afterdate = DateAdd(DateInterval.Day, 1, pdate)

            Beforedate = pdate
            ' The date terms sit in the middle of the OR chain, so every one of them must end with
            ' "OR "; more LIKE terms follow after End If. The bounds are sent as yyyy/MM/dd text
            ' literals for the server to compare against the column.
            StrSQL = StrSQL & "(購入年月日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 購入年月日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "

            ' These two columns are CAST to datetime before comparing, while the other date
            ' columns are compared as stored.
            StrSQL = StrSQL & "(CAST(購入依頼年月日 AS datetime) >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND CAST(購入依頼年月日 AS datetime) < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(CAST(稟議書年月日 AS datetime) >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND CAST(稟議書年月日 AS datetime) < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "

            StrSQL = StrSQL & "(廃棄年月日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 廃棄年月日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(ステータス開始日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND ステータス開始日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(前回点検年月日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 前回点検年月日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(登録年月日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 登録年月日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(更新年月日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 更新年月日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(使用期限 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 使用期限 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(定期点検予定日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 定期点検予定日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(保守開始日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 保守開始日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(保守終了日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 保守終了日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(次回点検年月日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 次回点検年月日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            '20091130 追加START
            StrSQL = StrSQL & "(データ登録日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND データ登録日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            ' The two data-registration and data-update date columns are part of the same one-day
            ' range test as the columns above.
            StrSQL = StrSQL & "(データ更新日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND データ更新日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            '20091130 追加END

        End If

        ' These LIKE terms are appended whether or not the keyword was a date, after the optional
        ' date block.
        StrSQL = StrSQL & "定期点検名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "登録者ユーザ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "登録者ログイン名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "定期点検履歴備考 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "文書名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "ファイル名 LIKE '%" & Keyword & "%' OR "
        ' This is the last WHERE term, so it has no trailing OR and the ORDER BY can follow
        ' directly.
        StrSQL = StrSQL & "コメント LIKE '%" & Keyword & "%' "

        '20091120 修正START
        '関連機器対応
        StrSQL = StrSQL & "ORDER BY 保守履歴ID DESC "
        '20091120 修正END


        ADO_GetDataTableByFreeKeyword_SQLMake_PeriodicCheckHistory = StrSQL
    End Function
    '' V4.0.0.0-42

    Public Function ADO_GetDataTableByFreeKeyword_SQLMake_DailyCheckHistory(ByVal Keyword As String) As String
        ' Builds the same kind of keyword query for QT_DailyCheck, ordered by 履歴ID descending.
        Dim StrSQL As String
        ' Quotes are doubled exactly as in the periodic-check builder.
        Keyword = Replace(Keyword, "'", "''")
        StrSQL = "SELECT * "
        StrSQL = StrSQL & "FROM QT_DailyCheck "
        StrSQL = StrSQL & "WHERE "
        StrSQL = StrSQL & "管理No LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "機器名称 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "ステータス LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "点検区分名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "カテゴリ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "サブカテゴリ名1 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "サブカテゴリ名2 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "メーカ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "型式名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "製造番号 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "管理部署名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "配備部署名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "点検者名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "備考 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "文書名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "ファイル名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "コメント LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value1 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value2 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value3 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value4 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value5 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value6 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value7 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value8 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value9 LIKE '%" & Keyword & "%' OR "
        ' Here the LIKE chain ends without OR, so the WHERE clause is complete when the keyword is
        ' not a date. This is the opposite layout from the periodic-check builder.
        StrSQL = StrSQL & "Value10 LIKE '%" & Keyword & "%' "

        'キーワード入力が日付×××歴史的にこうします
        If (IsDate(Keyword) = True) Then
            '日付入力だった場合

            Dim pdate As DateTime
            Dim Beforedate As DateTime
            Dim Afterdate As DateTime

            ' Same midnight truncation and next-day bound as the periodic-check builder.
            pdate = Format(CDate(Keyword), "yyyy/MM/dd") & " 0:00:00"
            Afterdate = DateAdd(DateInterval.Day, 1, pdate)

            Beforedate = pdate

            ' Because the WHERE clause was already closed above, the date block must start with
            ' "OR ".
            StrSQL = StrSQL & "OR (点検日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 点検日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            '20091130 追加START
            StrSQL = StrSQL & "(データ登録日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND データ登録日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            ' The last date term has no trailing OR so ORDER BY can follow. Keep the leading and
            ' trailing ORs paired if you add terms.
            StrSQL = StrSQL & "(データ修正日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND データ修正日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') "
            '20091130 追加END
        End If

        '20091120 修正START
        '関連機器対応
        StrSQL = StrSQL & "ORDER BY 履歴ID DESC "
        '20091120 修正END

        ADO_GetDataTableByFreeKeyword_SQLMake_DailyCheckHistory = StrSQL

    End Function

    ''' <summary>
    ''' Builds the keyword query for QT_MaintenanceHistory_WithoutAttachedFiles, ordered by 保守履歴ID
    ''' descending. It uses the same quote doubling and one-day date range as the other builders.
    ''' </summary>
    Public Function ADO_GetDataTableByFreeKeyword_SQLMake_RepairHistory(ByVal Keyword As String) As String
        Dim StrSQL As String
        ' Quotes are doubled here too, before the keyword is used in either the LIKE or the date
        ' tests.
        Keyword = Replace(Keyword, "'", "''")
        StrSQL = "SELECT * "
        StrSQL = StrSQL & "FROM QT_MaintenanceHistory_WithoutAttachedFiles "
        StrSQL = StrSQL & "WHERE "
        StrSQL = StrSQL & "管理コード LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "親管理コード LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "SPD商品コード LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "JANコード LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "医療用承認番号 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "院内備品No LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "機器名称 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "カテゴリ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "サブカテゴリ名1 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "サブカテゴリ名2 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "型式名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "製造番号 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "仕入先名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "仕入先カナ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "メーカ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "カナメーカ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "機器画像パス LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "購入者 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "ステータス LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "資産区分名称 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "機器マスタ備考 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "管理部署名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "配備部署名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "対応結果 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "発生原因 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "保守区分 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "点検結果 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "廃棄理由 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "登録者ユーザ名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "登録者ログイン名 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "保守履歴備考 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value1 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value2 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value3 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value4 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value5 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value6 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value7 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value8 LIKE '%" & Keyword & "%' OR "
        StrSQL = StrSQL & "Value9 LIKE '%" & Keyword & "%' OR "
        ' The LIKE chain closes without OR, as in the daily-check builder.
        StrSQL = StrSQL & "Value10 LIKE '%" & Keyword & "%' "

        'キーワード入力が日付×××歴史的にこうします
        If (IsDate(Keyword) = True) Then
            '日付入力だった場合

            Dim pdate As DateTime
            Dim Beforedate As DateTime
            Dim Afterdate As DateTime

            pdate = Format(CDate(Keyword), "yyyy/MM/dd") & " 0:00:00"
            Afterdate = DateAdd(DateInterval.Day, 1, pdate)

            Beforedate = pdate

            ' The date block begins with "OR " because the text WHERE clause above is already
            ' complete.
            StrSQL = StrSQL & "OR (保守開始日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 保守開始日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(保守終了日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 保守終了日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "

            StrSQL = StrSQL & "(前回点検実施年月日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 前回点検実施年月日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(予定されていた点検年月日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 予定されていた点検年月日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(購入年月日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 購入年月日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(ステータス開始日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND ステータス開始日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(機器マスタ登録年月日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 機器マスタ登録年月日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            StrSQL = StrSQL & "(保守履歴登録年月日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 保守履歴登録年月日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') OR "
            ' The final date term has no OR so ORDER BY attaches cleanly.
            StrSQL = StrSQL & "(保守履歴更新年月日 >='" & Format(Beforedate, "yyyy/MM/dd") & " 0:00:00' AND 保守履歴更新年月日 < '" & Format(Afterdate, "yyyy/MM/dd") & " 0:00:00') "
        End If

        '20091120 修正START
        '関連機器対応
        StrSQL = StrSQL & "ORDER BY 保守履歴ID DESC "
        '20091120 修正END


        ADO_GetDataTableByFreeKeyword_SQLMake_RepairHistory = StrSQL
    End Function

    ''' <summary>
    ''' Calls SP_BiohazardingF_Down for one equipment number. If the procedure returns -9, it tells
    ''' the user that the device's infection flag was not set. No value is returned to the caller.
    ''' </summary>
    Public Sub BiohazardingF_Down(ByVal EquipNo As String)
        Dim SQL_STRING As String
        Dim SQLcmd As SqlCommand = Nothing
        Dim RetCnt As Integer
        ' パラメータ宣言
        Dim EquipNo_param As SqlParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, 1)

        Try
            ' Opens the shared connection only when it is not already open, and never closes it
            ' here, so later callers find it open.
            If Not GdbCONN.State = ConnectionState.Open Then GdbCONN.Open()

            EquipNo_param.Value = EquipNo 'ボタンで選択した管理Noセット

            SQL_STRING = "SP_BiohazardingF_Down" 'SPを使用して更新（更新日時設定のため）
            SQLcmd = New SqlCommand
            With SQLcmd
                .CommandType = CommandType.StoredProcedure
                .CommandText = SQL_STRING
                .Connection = GdbCONN
                .Parameters.Add(EquipNo_param)
                ' The procedure's return code is read through this ReturnValue parameter, not from
                ' the ExecuteNonQuery row count.
                .Parameters.Add("RetValue", SqlDbType.Int, 4)
                .Parameters("RetValue").Direction = ParameterDirection.ReturnValue
                RetCnt = .ExecuteNonQuery()
                ' Value is an Object; under Option Strict Off it is compared to -9 late-bound. Any
                ' return code other than -9 shows nothing.
                If .Parameters("RetValue").Value = -9 Then
                    MessageBox.Show("この機器は感染症フラグが立っていません。" & vbCrLf & "管理No : " & EquipNo,
                                    "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End With
        Catch ex As Exception
            ' Exceptions are logged through AppendLogFile and not rethrown, so the caller cannot
            ' tell success from failure.
            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
        Finally
            If IsNothing(SQLcmd) = False Then
                ' Only the command is disposed; the shared connection stays open for reuse.
                SQLcmd.Dispose()
                SQLcmd = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one periodic-check history through SP_AddNew_PeriodicCheckHistory, then optionally
    ''' adds used parts. It returns 0 on success, -2 when parts were given but AddPeriodicCheckParts
    ''' returned less than 1, and -1 on any exception.
    ''' </summary>
    Public Function SetPeriodicCheckData2TPeriodicCheck(ByVal PH As PeriodicHistory) As Integer

        Dim SQL_STRING As String
        Dim SQLcmd As SqlCommand = New SqlCommand
        Dim Cnt As Integer

        ' パラメータ宣言
        Dim EquipCode_param As SqlParameter = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, 1)
        ' The fourth constructor argument is the same 1 for every parameter in this method and in
        ' BiohazardingF_Down.
        Dim PeriodicCheckCode_param As SqlParameter = New SqlParameter("@PeriodicCheckCode", SqlDbType.SmallInt, 16, 1)
        Dim PeriodicCheckName_param As SqlParameter = New SqlParameter("@PeriodicCheckName", SqlDbType.NVarChar, 32, 1)
        Dim DateOfCheckStart_param As SqlParameter = New SqlParameter("@DateOfCheckStart", SqlDbType.DateTime, 4, 1)
        Dim DateOfCheckEnd_param As SqlParameter = New SqlParameter("@DateOfCheckEnd", SqlDbType.DateTime, 4, 1)
        Dim DateOfNextCheck_param As SqlParameter = New SqlParameter("@DateOfNextCheck", SqlDbType.DateTime, 4, 1)
        Dim ManagementPostCode_param As SqlParameter = New SqlParameter("@ManagementPostCode", SqlDbType.SmallInt, 16, 1)
        Dim ManagementPostName_param As SqlParameter = New SqlParameter("@ManagementPostName", SqlDbType.NVarChar, 40, 1)
        Dim DispositionPostCode_param As SqlParameter = New SqlParameter("@DispositionPostCode", SqlDbType.SmallInt, 16, 1)
        Dim DispositionPostName_param As SqlParameter = New SqlParameter("@DispositionPostName", SqlDbType.NVarChar, 40, 1)
        Dim UserCode_param As SqlParameter = New SqlParameter("@UserCode", SqlDbType.SmallInt, 16, 1)
        Dim OperationTime_param As SqlParameter = New SqlParameter("@OperationTime", SqlDbType.Int, 8, 1)
        Dim Memo_param As SqlParameter = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, 1)
        Dim MemoID_param As SqlParameter = New SqlParameter("@MemoID", SqlDbType.SmallInt, 16, 1)

        Dim Cost_param As SqlParameter = New SqlParameter("@Cost", SqlDbType.Money, 9, 1)

        Dim Evaluation_param As SqlParameter = New SqlParameter("@Evaluation", SqlDbType.SmallInt, 16, 1)
        ' RetVal collects the procedure's return code. After execution it is passed to
        ' AddPeriodicCheckParts and written into the SQL error log.
        Dim RetVal_param As SqlParameter = New SqlParameter("@RetVal", SqlDbType.Int)

        Try
            If Not GdbCONN.State = ConnectionState.Open Then GdbCONN.Open()

            SQL_STRING = "SP_AddNew_PeriodicCheckHistory"
            EquipCode_param.Value = PH.管理No
            PeriodicCheckCode_param.Value = PH.定期点検コード
            PeriodicCheckName_param.Value = PH.定期点検名
            DateOfCheckStart_param.Value = PH.点検開始日
            ' #12:00:00 AM# is the default Date value, treated here as "not entered", so an unset
            ' end date is sent as NULL.
            If PH.点検終了日 <> #12:00:00 AM# Then
                DateOfCheckEnd_param.Value = PH.点検終了日
                ' The next-check date follows the same rule in both branches: it is NULL when
                ' unset and the value otherwise, regardless of the end date.
                If PH.次回点検年月日 = #12:00:00 AM# Then
                    DateOfNextCheck_param.Value = DBNull.Value
                Else
                    DateOfNextCheck_param.Value = PH.次回点検年月日
                End If
            Else
                DateOfCheckEnd_param.Value = DBNull.Value
                If PH.次回点検年月日 = #12:00:00 AM# Then
                    DateOfNextCheck_param.Value = DBNull.Value
                Else
                    DateOfNextCheck_param.Value = PH.次回点検年月日
                End If
            End If
            ' The department codes and names are copied from the attached equipment record 機器情報,
            ' not from the history itself.
            ManagementPostCode_param.Value = PH.機器情報.管理部署コード
            ManagementPostName_param.Value = PH.機器情報.管理部署名
            DispositionPostCode_param.Value = PH.機器情報.配備部署コード
            DispositionPostName_param.Value = PH.機器情報.配備部署名
            UserCode_param.Value = PH.登録者ユーザコード
            OperationTime_param.Value = PH.点検時運転時間

            ' An empty memo is stored as NULL. A memo that is Nothing makes .Length throw, which
            ' the general Catch turns into -1.
            If PH.定期点検履歴備考.Length > 0 Then
                Memo_param.Value = PH.定期点検履歴備考
            Else
                Memo_param.Value = DBNull.Value
            End If
            MemoID_param.Value = PH.定期点検区分ID

            Cost_param.Value = PH.保守費用

            ' CInt converts 評価 to an integer for the SmallInt @Evaluation parameter.
            Evaluation_param.Value = CInt(PH.評価)

            With SQLcmd
                .CommandText = SQL_STRING
                .CommandType = CommandType.StoredProcedure
                .Connection = GdbCONN
                .Parameters.Add(EquipCode_param)
                .Parameters.Add(PeriodicCheckCode_param)
                .Parameters.Add(PeriodicCheckName_param)
                .Parameters.Add(DateOfCheckStart_param)
                .Parameters.Add(DateOfCheckEnd_param)
                ' 次回点検(予定)年月日
                .Parameters.Add(DateOfNextCheck_param)
                .Parameters.Add(ManagementPostCode_param)
                .Parameters.Add(ManagementPostName_param)
                .Parameters.Add(DispositionPostCode_param)
                .Parameters.Add(DispositionPostName_param)
                .Parameters.Add(UserCode_param)
                .Parameters.Add(OperationTime_param)

                .Parameters.Add(Memo_param)
                .Parameters.Add(MemoID_param)

                ' 費用を追加
                .Parameters.Add(Cost_param)
                .Parameters.Add(Evaluation_param)

                ' The ReturnValue direction must be set before execution so ADO.NET fills
                ' RetVal_param.Value afterwards.
                RetVal_param.Direction = ParameterDirection.ReturnValue
                .Parameters.Add(RetVal_param)

                ' The affected-row count is stored but overwritten below, so the method's result
                ' never reflects it.
                Cnt = .ExecuteNonQuery()

                'パーツを追加する
                If PH.使用部品 <> "" Then
                    ' The procedure's return code is handed to AddPeriodicCheckParts as its first
                    ' argument, together with the parts string.
                    Cnt = AddPeriodicCheckParts(RetVal_param.Value, PH.使用部品)
                    ' Any result below 1 maps to -2. This method does not undo the history insert
                    ' already made by the procedure.
                    If Cnt < 1 Then
                        Cnt = -2
                    Else
                        Cnt = 0
                    End If
                Else
                    Cnt = 0
                End If
            End With

        Catch SQLe As SqlException
            ' SQL errors are logged with the return value, which may still be empty if the failure
            ' happened before execution.
            Call AppendLogFile(String.Format("{0} ({1} Returned:{2})", System.Reflection.MethodBase.GetCurrentMethod.Name, "SQLError", RetVal_param.Value), Err.Number, Err.Description, SQLe.StackTrace, True)
            Return -1
        Catch ex As Exception
            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            ' Outside a debugger this only logs and returns -1; with one attached, execution
            ' pauses here first.
            If Debugger.IsAttached Then Call Debugger.Break()
            Return -1
        Finally
            If IsNothing(SQLcmd) = False Then
                SQLcmd.Dispose()
                SQLcmd = Nothing
            End If
        End Try

        ' Reached only without an exception, so Cnt is 0 or -2 at this point.
        Return Cnt
    End Function

#End Region
#Region "ロット番号管理"

#End Region

End Module
