' Reads repair totals for an equipment search, and removes attached-file records together with the
' link rows that tie those files to equipment, repair histories, periodic checks and categories.
' Every function works on the shared connection GdbCONN, opening it when it is not open and
' leaving it open afterwards. No exception escapes any of them: each logs through AppendLogFile
' and reports -1 instead. Delete_FileCard first clears category links through
' RelationalCategory_Delete and stops if that step reported -1. Delete_FileCard_ByRepairID does
' all its reads and deletes in one transaction, while DeleteRelation_FileCard_Equipment removes
' the file row only when no checked link table still refers to it.
#Region "Option & Imports & Namespace"
Imports System.Data.SqlClient

Imports GlobalDefinitions
Imports Configuration
Imports BackupUtil.BackupUtil
Imports AldaDex.Common.Base
#End Region

Partial Friend Module ADO

#Region "取得関数"
    ''' <summary>
    ''' 指定された機器No、期間内の修理の日数、時間、費用合計を取得
    ''' </summary>
    ''' <param name="params"></param>
    ''' <returns></returns>
    Public Function GetTotalMaintenanceCost(ByVal params As SchParams_TotalMaintenanceCost) As typTotalMaintenanceCost
        ' Builds the fourteen input parameters of SP_SchMaintenanceCost from params, the selected
        ' facility and fixed values, then reads the day, hour and cost totals from the first row
        ' of the first result table. The structure carries 0 in all three totals when the
        ' procedure returns no row, and -1 in all three after any exception, so a caller can tell
        ' an empty search from a failure by checking for -1.
        Dim strSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim ado As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim myDataTable As DataTable
        Dim res As Integer
        Dim prmEquipCode As SqlClient.SqlParameter
        Dim prmEquipName As SqlClient.SqlParameter
        Dim prmCategoryCode As SqlClient.SqlParameter
        Dim prmCategoryCodeSub As SqlClient.SqlParameter
        Dim prmMakerCode As SqlClient.SqlParameter
        Dim prmModelCode As SqlClient.SqlParameter
        Dim prmLotNo As SqlClient.SqlParameter
        Dim prmSDay As SqlClient.SqlParameter
        Dim prmEDay As SqlClient.SqlParameter
        Dim prmSDayE As SqlClient.SqlParameter
        Dim prmEDayE As SqlClient.SqlParameter
        Dim prmMangPostCode As SqlClient.SqlParameter
        Dim prmDispPostCode As SqlClient.SqlParameter
        Dim prmFacilityCode As SqlClient.SqlParameter
        ' These start at -100 but are set to 0 before they are put into parameters, so the
        ' procedure always receives 0 for both post codes.
        Dim intMangPostCode As Integer = -100
        Dim intDispPostCode As Integer = -100

        Const PROCNAME As String = "SP_SchMaintenanceCost"

        ' Created before the Try so the Catch blocks can write -1 into it and the single Return at
        ' the end always has an instance to give back.
        Dim res1 As typTotalMaintenanceCost = New typTotalMaintenanceCost

        '検索キー作成(フォーマット)
        prmEquipName = New SqlClient.SqlParameter("@EquipName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
        ' The sizes bound the string parameters: 17 characters for the equipment code, 50 for the
        ' name and lot number, 4 for each category code and 9 for the model code.
        prmEquipCode = New SqlClient.SqlParameter("@EquipCode", SqlDbType.VarChar, 17, ParameterDirection.Input)
        prmCategoryCode = New SqlClient.SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, ParameterDirection.Input)
        prmCategoryCodeSub = New SqlClient.SqlParameter("@CategoryCodeSub", SqlDbType.VarChar, 4, ParameterDirection.Input)
        prmMakerCode = New SqlClient.SqlParameter("@MakerCode", SqlDbType.Int, 8, ParameterDirection.Input)
        prmModelCode = New SqlClient.SqlParameter("@ModelCode", SqlDbType.VarChar, 9, ParameterDirection.Input)
        prmLotNo = New SqlClient.SqlParameter("@LotNo", SqlDbType.VarChar, 50, ParameterDirection.Input)
        prmSDay = New SqlClient.SqlParameter("@SDay", SqlDbType.DateTime, 4, ParameterDirection.Input)
        prmEDay = New SqlClient.SqlParameter("@EDay", SqlDbType.DateTime, 4, ParameterDirection.Input)
        prmSDayE = New SqlClient.SqlParameter("@SDayE", SqlDbType.DateTime, 4, ParameterDirection.Input)
        prmEDayE = New SqlClient.SqlParameter("@EDayE", SqlDbType.DateTime, 4, ParameterDirection.Input)
        prmFacilityCode = New SqlClient.SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
        prmMangPostCode = New SqlClient.SqlParameter("@MangPostCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
        prmDispPostCode = New SqlClient.SqlParameter("@DispPostCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)

        Try
            'ストアドプロシージャーによるデータの取得
            strSQL = PROCNAME
            cmd = New SqlClient.SqlCommand(strSQL, GdbCONN)

            ' Opens the shared connection only when it is set and not already open; an open
            ' connection is reused as it is.
            If IsNothing(GdbCONN) = False Then
                If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
            End If

            ' ----- 検索キー値設定 -----
            prmEquipCode.Value = params.EquipNo
            prmEquipName.Value = params.EquipName
            prmCategoryCode.Value = params.CategoryCode
            prmCategoryCodeSub.Value = params.CategoryCodeSub
            prmMakerCode.Value = params.MakerCode
            prmModelCode.Value = params.ModelCode
            prmLotNo.Value = params.LotNo

            '開始日はNothingの場合、データベース上の最小開始日を、終了日はNothingの場合、今日の日付を設定する
            If params.SDay = DateTime.MinValue Then
                ' DateTime.MinValue is the unset value of a Date field, so an unset start date
                ' goes to the procedure as SQL NULL rather than as year 1, which the SQL Server
                ' datetime type cannot hold.
                prmSDay.Value = DBNull.Value
            Else
                prmSDay.Value = params.SDay
            End If

            ' Same rule for the end date: MinValue becomes NULL, and any other date is passed
            ' unchanged.
            If params.EDay = DateTime.MinValue Then
                prmEDay.Value = DBNull.Value
            Else
                prmEDay.Value = params.EDay
            End If

            ' The two E-day parameters always get the DATETIME_NothingValue_ADO constant here;
            ' nothing in params can change them.
            prmSDayE.Value = DATETIME_NothingValue_ADO
            prmEDayE.Value = DATETIME_NothingValue_ADO
            intMangPostCode = 0
            intDispPostCode = 0
            prmMangPostCode.Value = intMangPostCode
            prmDispPostCode.Value = intDispPostCode
            ' The facility filter comes from the global GSelectedFacilityCode rather than from
            ' params, so the totals follow whichever facility is currently selected.
            prmFacilityCode.Value = GSelectedFacilityCode

            With cmd
                ' Parameters are added by name, so in stored-procedure mode the procedure matches
                ' them by their @ names rather than by their order.
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add(prmEquipCode)
                .Parameters.Add(prmEquipName)
                .Parameters.Add(prmCategoryCode)
                .Parameters.Add(prmCategoryCodeSub)
                .Parameters.Add(prmMakerCode)
                .Parameters.Add(prmModelCode)
                .Parameters.Add(prmLotNo)
                .Parameters.Add(prmSDay)
                .Parameters.Add(prmEDay)
                .Parameters.Add(prmSDayE)
                .Parameters.Add(prmEDayE)
                .Parameters.Add(prmFacilityCode)
                .Parameters.Add(prmMangPostCode)
                .Parameters.Add(prmDispPostCode)

                res = .ExecuteNonQuery()
            End With

            ado = New SqlClient.SqlDataAdapter
            ado.SelectCommand = cmd
            ds = New DataSet
            ' Fill executes the same command through the adapter and puts each result set the
            ' procedure returns into ds as its own table.
            ado.Fill(ds)

            ' Only the first result table is read; if the procedure returned no result set at all,
            ' Tables(0) throws and the general Catch turns that into -1 totals.
            myDataTable = ds.Tables(0)

            If myDataTable.Rows.Count > 0 Then
                ' The columns are read by their Japanese names. A NULL in any of them cannot be
                ' converted by CType and ends in the -1 path, so the totals come out as 0 only
                ' when the procedure returns no row or returns zeros rather than NULLs.
                res1.TotalDays = CType(myDataTable.Rows(0)("修理日数"), Long)
                res1.TotalHours = CType(myDataTable.Rows(0)("修理時間"), Long)
                res1.TotalCost = CType(myDataTable.Rows(0)("その他修理費用"), Double)
            Else
                ' With no row at all the totals are 0, which keeps an empty search apart from the
                ' -1 failure value.
                res1.TotalDays = 0
                res1.TotalHours = 0
                res1.TotalCost = 0
            End If

            Exit Try
        Catch exSQL As SqlClient.SqlException
            ' Both handlers log the method name with the VB Err number and description and set all
            ' three totals to -1; the SQL handler only adds " (SQLError)" to the logged name.
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
            res1.TotalDays = -1
            res1.TotalHours = -1
            res1.TotalCost = -1

        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            res1.TotalDays = -1
            res1.TotalHours = -1
            res1.TotalCost = -1

        Finally
            ' cmd is disposed here on every path through the Try.
            cmd.Dispose()
        End Try

        ' Return comes after the Try so the -1 values set in the Catch blocks reach the caller.
        Return res1

    End Function

#End Region

#Region "関連ファイル設定"

#Region "削除処理"


    ''' <summary>
    '''  関連フォルダーから関連ファイルを削除する。
    ''' </summary>
    ''' <param name="pFileID">【INT】ファイルID</param>
    ''' <returns>
    ''' 0:処理成功/0以外:処理失敗
    ''' </returns>
    Public Function Delete_FileCard(ByVal pFileID As Long) As Integer
        ' Deletes in two steps: first the category links of the file through
        ' RelationalCategory_Delete, then the attached-file record through
        ' SP_Delete_AttachedFileList. The result is whatever ExecuteNonQuery reports for the
        ' second procedure, or -1 after a logged exception.
        Dim res As Integer

        res = RelationalCategory_Delete(pFileID)

        ' A -1 from the category step is passed straight back, so the attached-file procedure is
        ' never called for that FileID.
        If res = -1 Then Return res

        Dim strSQL As String
        Dim cmd As System.Data.SqlClient.SqlCommand
        Dim prmFileID As System.Data.SqlClient.SqlParameter

        ' パラメータの設定
        prmFileID = New System.Data.SqlClient.SqlParameter("@FileID", System.Data.SqlDbType.Int, 8, ParameterDirection.Input)

        ' 関連フォルダーから関連ファイルを削除する
        strSQL = "SP_Delete_AttachedFileList"
        ' The Long FileID is sent in an Int parameter, so it has to fit the 32-bit range.
        Try
            ' SQL接続を行っていない場合は接続を行う
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' SQLコマンド設定
            cmd = New System.Data.SqlClient.SqlCommand

            ' 削除数を取得
            With cmd
                .CommandType = CommandType.StoredProcedure
                .CommandText = strSQL
                .Connection = GdbCONN

                ' データ設定
                prmFileID.Value = pFileID

                ' SQLコマンドにパラメータを追加
                .Parameters.Add(prmFileID)

                ' 実行
                res = .ExecuteNonQuery()
            End With

        Catch exSQL As System.Data.SqlClient.SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
            res = -1

        Catch ex As System.Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            res = -1

        Finally
            If IsNothing(cmd) = False Then
                cmd.Dispose()
            End If

        End Try

        ' res is set only inside the With block or by the Catch handlers, so it holds either the
        ' affected-row count from ExecuteNonQuery or -1.
        Return res

    End Function

    ''' <summary>
    ''' 関連フォルダーから関連ファイルを削除する
    ''' </summary>
    ''' <param name="PeriodicCheckID"></param>
    ''' <returns></returns>
    Public Function Delete_FileCard_ByPeriodicCheckID(ByVal PeriodicCheckID As Long) As Integer
        ' Same pattern as Delete_FileCard without the category step: runs
        ' SP_Delete_AttachedFileList_ByPeriodicCheckID for one check ID and returns
        ' ExecuteNonQuery's count, or -1 after logging.
        Dim res As Integer

        Dim strSQL As String
        Dim cmd As System.Data.SqlClient.SqlCommand
        Dim prmPeriodicCheckID As System.Data.SqlClient.SqlParameter

        ' パラメータの設定
        prmPeriodicCheckID = New System.Data.SqlClient.SqlParameter("@PeriodicCheckID", System.Data.SqlDbType.Int, 8, ParameterDirection.Input)

        ' 関連フォルダーから関連ファイルを削除する
        strSQL = "SP_Delete_AttachedFileList_ByPeriodicCheckID"
        Try
            ' SQL接続を行っていない場合は接続を行う
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' SQLコマンド設定
            cmd = New System.Data.SqlClient.SqlCommand

            ' 削除数を取得
            With cmd
                ' In stored-procedure mode CommandText is the procedure name, and @PeriodicCheckID
                ' is passed as its named argument.
                .CommandType = CommandType.StoredProcedure
                .CommandText = strSQL
                .Connection = GdbCONN

                ' データ設定
                prmPeriodicCheckID.Value = PeriodicCheckID

                ' SQLコマンドにパラメータを追加
                .Parameters.Add(prmPeriodicCheckID)

                ' 実行
                res = .ExecuteNonQuery()
            End With

        Catch exSQL As System.Data.SqlClient.SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
            res = -1

        Catch ex As System.Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            res = -1

        Finally
            If IsNothing(cmd) = False Then
                cmd.Dispose()
            End If

        End Try

        Return res

    End Function

    ''' <summary>
    ''' Removes every repair-history link of one repair and the attached-file rows those links
    ''' pointed to, all in one transaction, returning 0 after the commit or -1 after logging and
    ''' rolling back. For RepairID 12 linked to FileIDs 5 and 9, both link rows go in one DELETE,
    ''' and then FileIDs 5 and 9 are deleted from M_AttachedFileList one at a time.
    ''' </summary>
    Public Function Delete_FileCard_ByRepairID(ByVal RepairID As Long) As Integer
        Dim res As Integer
        Dim strSQL As String = ""
        Dim dt As DataTable
        Dim ad As SqlClient.SqlDataAdapter
        Dim index As Integer
        Dim FileID As String

        Dim cmd As System.Data.SqlClient.SqlCommand
        Dim tr As System.Data.SqlClient.SqlTransaction


        Try
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
            ' Every command below is given tr, because SqlClient refuses to run a command on a
            ' connection with a pending local transaction unless the command is enlisted in that
            ' transaction.
            tr = GdbCONN.BeginTransaction '後で実行するSQL文をまとめて記録開始

            ' The FileIDs are read before the link rows are deleted, because after that DELETE the
            ' rows that name them are gone.
            strSQL = "SELECT FileID, HistoryID FROM M_RelationalFile_RepairHistory WHERE HistoryID = " & RepairID.ToString

            ad = New SqlClient.SqlDataAdapter(strSQL, GdbCONN)
            ' The adapter's SELECT is enlisted in tr as well, for the same reason as the commands.
            ad.SelectCommand.Transaction = tr

            dt = New DataTable
            ad.Fill(dt)

            strSQL = "DELETE FROM M_RelationalFile_RepairHistory WHERE HistoryID = " & RepairID.ToString
            cmd = New System.Data.SqlClient.SqlCommand

            With cmd
                .CommandType = CommandType.Text
                .CommandText = strSQL
                .Connection = GdbCONN
                .Transaction = tr 'これまで記録したSQL文を実行
                .ExecuteNonQuery()
            End With

            ' With no linked files dt is empty, so the loop does not run and the method still
            ' commits and returns 0.
            For index = 0 To dt.Rows.Count - 1

                ' FileID is taken as text from the row and placed into the statement as it is.
                FileID = dt.Rows(index)("FileID").ToString

                ' Each attached-file row is deleted without checking whether another link table
                ' still names it, unlike DeleteRelation_FileCard_Equipment.
                strSQL = "DELETE FROM M_AttachedFileList WHERE FileID = " & FileID
                cmd = New System.Data.SqlClient.SqlCommand

                With cmd
                    .CommandType = CommandType.Text
                    .CommandText = strSQL
                    .Connection = GdbCONN
                    .Transaction = tr 'これまで記録したSQL文を実行
                    .ExecuteNonQuery()
                End With

            Next

            ' Commit makes the link deletes and the file deletes permanent together; an exception
            ' before this point leaves both undone by the Rollback in the handlers.
            tr.Commit() 'コミット

            Return 0

        Catch exSQL As System.Data.SqlClient.SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)

            If IsNothing(tr) = False Then '上でエラーしている可能性もあるので、nullチェック
                tr.Rollback() 'ロールバック
            End If
            ' After the rollback, the Finally block still disposes the adapter and whichever
            ' command cmd last refers to.
            Return -1

        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)

            If IsNothing(tr) = False Then '上でエラーしている可能性もあるので、nullチェック
                tr.Rollback() 'ロールバック
            End If
            Return -1

        Finally
            If IsNothing(ad) = False Then
                ad.Dispose()
            End If

            If IsNothing(cmd) = False Then
                cmd.Dispose()
            End If
        End Try

    End Function

    ''' <summary>
    ''' 機器台帳に登録された機器を削除する事により、
    ''' 機器・ファイル動機テーブル(M_RelationalFile_Equipment)の紐付けを削除する
    ''' </summary>
    ''' <returns></returns>
    Public Function Delete_FileCard_ByEquipNo(EquipNo As String) As Integer
        ' Removes every M_RelationalFile_Equipment link for one equipment code. It returns 0
        ' whenever the DELETE ran, even if it matched no rows, and -1 after a logged exception;
        ' the attached-file rows themselves are left in place.
        Dim strSQL As String
        Dim cmd As System.Data.SqlClient.SqlCommand

        Try
            ' SQL接続を行っていない場合は接続を行う
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' SQLコマンド設定

            ' 機器・ファイルテーブルでの同一の機器の紐付けを削除
            strSQL = "DELETE FROM M_RelationalFile_Equipment " &
                        "WHERE  EquipCode = @EquipCode"

            cmd = New System.Data.SqlClient.SqlCommand

            ' 削除数を取得
            With cmd
                .Connection = GdbCONN
                .CommandType = CommandType.Text
                .CommandText = strSQL
                ' A Nothing code is sent as an empty string, so the parameter always carries a
                ' value and matches only rows whose EquipCode is empty.
                .Parameters.AddWithValue("@EquipCode", If(EquipNo, ""))

                ' 実行
                Dim ret As Integer = .ExecuteNonQuery()
            End With

            ' The affected-row count in ret is not used, so 0 also covers the case where no link
            ' existed.
            Return 0

        Catch exSQL As System.Data.SqlClient.SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
            Return -1

        Catch ex As System.Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1

        Finally
            If IsNothing(cmd) = False Then
                cmd.Dispose()
                cmd = Nothing
            End If

        End Try

    End Function

    ''' <summary>
    ''' リレーションファイルの機器NOを移し変える(機器No変更に付随)
    ''' </summary>
    ''' <param name="EquipNo_Old"></param>
    ''' <param name="EquipNo_New"></param>
    ''' <returns></returns>
    Public Function UpdateRelation_FileCard_Equipment_ReNumber(EquipNo_Old As String, EquipNo_New As String) As Integer
        ' Moves every file link from the old equipment code to the new one in one UPDATE. It
        ' returns 0 once the statement ran, even with no matching rows, and -1 after a logged
        ' exception.
        Dim strSQL As String
        Dim cmd As System.Data.SqlClient.SqlCommand

        Try
            ' SQL接続を行っていない場合は接続を行う
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' SQLコマンド設定

            ' 更新
            strSQL = "UPDATE M_RelationalFile_Equipment " &
                        "SET EquipCode = @EquipNo_New " &
                        "WHERE EquipCode = @EquipNo_Old"

            cmd = New System.Data.SqlClient.SqlCommand

            ' 削除数を取得
            With cmd
                .Connection = GdbCONN
                .CommandType = CommandType.Text
                .CommandText = strSQL
                ' Nothing for either code becomes an empty string; when the old and new codes are
                ' equal, the UPDATE rewrites the matching rows with the same value.
                .Parameters.AddWithValue("@EquipNo_New", If(EquipNo_New, ""))
                .Parameters.AddWithValue("@EquipNo_Old", If(EquipNo_Old, ""))

                ' 実行
                Dim ret As Integer = .ExecuteNonQuery()
            End With

            Return 0

        Catch exSQL As System.Data.SqlClient.SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
            Return -1

        Catch ex As System.Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1

        Finally
            If IsNothing(cmd) = False Then
                cmd.Dispose()
                cmd = Nothing
            End If

        End Try

    End Function

    ''' <summary>
    ''' Deletes one file-to-equipment link, then checks five link tables and deletes the file row
    ''' from M_AttachedFileList only when none of them still holds the FileID. For FileID 7 linked
    ''' to two equipment codes, removing one link leaves a count of 1 in M_RelationalFile_Equipment,
    ''' so the method stops there and file 7 stays.
    ''' </summary>
    Public Function DeleteRelation_FileCard_Equipment(ByVal FileID As Long, ByVal EquipNo As String) As Integer
        Dim strSQL As String
        Dim cmd As System.Data.SqlClient.SqlCommand
        Dim ad As System.Data.SqlClient.SqlDataAdapter
        Dim dt As System.Data.DataTable

        ' None of these statements share a transaction, so each DELETE takes effect as it runs,
        ' and the link removed first stays removed even when a later step fails.
        Try
            ' SQL接続を行っていない場合は接続を行う
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' 機器・ファイルテーブルでの同一の機器の紐付けを削除
            strSQL = "DELETE FROM M_RelationalFile_Equipment " &
                        "WHERE FileID = " & FileID.ToString &
                        " AND EquipCode = @EquipCode"

            ' SQLコマンド設定
            cmd = New System.Data.SqlClient.SqlCommand

            ' 削除数を取得
            With cmd
                .Connection = GdbCONN
                .CommandType = CommandType.Text
                .CommandText = strSQL
                .Parameters.AddWithValue("@EquipCode", If(EquipNo, ""))

                ' 実行
                Dim ret As Integer = .ExecuteNonQuery()
            End With

            ' cmd is disposed here and then reassigned, so the Finally block only sees the command
            ' created last.
            cmd.Dispose()


            'SQL文設定
            strSQL = "SELECT COUNT(FileID) FROM M_RelationalFile_Equipment " _
                         & "WHERE FileID = " & FileID.ToString
            'SQLコマンド設定
            cmd = New System.Data.SqlClient.SqlCommand
            ' The count used below is read through the adapter's Fill, which puts the single COUNT
            ' result into row 0, column 0 of dt.
            With cmd
                .Connection = GdbCONN
                .CommandType = CommandType.Text
                .CommandText = strSQL
                '実行
                Dim re As Integer = .ExecuteNonQuery()
            End With


            'データセットインスタンス生成、データセット生成
            dt = New DataTable
            'データアダプターインスタンス生成、データセットに表示するデータテーブル生成
            ad = New System.Data.SqlClient.SqlDataAdapter(cmd)
            '抽出したデータをデータセットに格納
            ad.Fill(dt)
            'オブジェクト解放 (データアダプター)
            cmd.Dispose()
            ' COUNT without GROUP BY always returns exactly one row, so Rows(0) exists even when
            ' no link is left; a value above 0 means another equipment code still uses the file,
            ' and the method ends there.
            ad.Dispose()
            'オブジェクト解放 (データセット)
            'リレーションファイルテーブルに同じキーがある場合は0より大きくなる
            If dt.Rows(0)(0) > 0 Then Exit Function
            dt.Dispose()


            '先ほどの確認をまず日常用で確認する場合
            'SQL文設定
            Dim dt1 As New DataTable
            ' The same count-and-stop check is repeated for the catalog, category, daily-check and
            ' repair-history link tables, in that order; the first table with a count above 0 ends
            ' the method.
            strSQL = "SELECT COUNT(FileID) FROM M_RelationalFile_Catalog " _
                         & "WHERE FileID = " & FileID.ToString
            'SQLコマンド設定
            cmd = New System.Data.SqlClient.SqlCommand
            With cmd
                .Connection = GdbCONN
                .CommandType = CommandType.Text
                .CommandText = strSQL
                '実行
                Dim re As Integer = .ExecuteNonQuery()
            End With
            'データアダプターインスタンス生成、データセットに表示するデータテーブル生成
            ad = New System.Data.SqlClient.SqlDataAdapter(cmd)
            '抽出したデータをデータセットに格納
            ad.Fill(dt1)
            'オブジェクト解放 (データアダプター)
            cmd.Dispose()
            ad.Dispose()
            'オブジェクト解放 (データセット)
            'リレーションファイルテーブルに同じキーがある場合は0より大きくなる
            If dt1.Rows(0)(0) > 0 Then Exit Function
            dt1.Dispose()


            '先ほどの確認を続けてリレーションテーブルをみる場合
            'SQL文設定
            Dim dt2 As New DataTable
            ' Category links are counted too, so a file still attached to a category is kept.
            strSQL = "SELECT COUNT(FileID) FROM M_RelationalCategory " _
                         & "WHERE FileID = " & FileID.ToString
            'SQLコマンド設定
            cmd = New System.Data.SqlClient.SqlCommand
            With cmd
                .Connection = GdbCONN
                .CommandType = CommandType.Text
                .CommandText = strSQL
                '実行
                Dim re As Integer = .ExecuteNonQuery()
            End With
            'データアダプターインスタンス生成、データセットに表示するデータテーブル生成
            ad = New System.Data.SqlClient.SqlDataAdapter(cmd)
            '抽出したデータをデータセットに格納
            ad.Fill(dt2)
            'オブジェクト解放 (データアダプター)
            cmd.Dispose()
            ad.Dispose()
            'オブジェクト解放 (データセット)
            'リレーションファイルテーブルに同じキーがある場合は0より大きくなる
            If dt2.Rows(0)(0) > 0 Then Exit Function
            dt2.Dispose()


            '先ほどの確認を続けて日常用テーブルをみる場合
            'SQL文設定
            Dim dt3 As New DataTable
            ' Daily-check links are the fourth table checked.
            strSQL = "SELECT COUNT(FileID) FROM M_RelationalFile_DailyCheck " _
                      & "WHERE FileID = " & FileID.ToString
            'SQLコマンド設定
            cmd = New System.Data.SqlClient.SqlCommand
            With cmd
                .Connection = GdbCONN
                .CommandType = CommandType.Text
                .CommandText = strSQL
                '実行
                Dim re As Integer = .ExecuteNonQuery()
            End With
            'データアダプターインスタンス生成、データセットに表示するデータテーブル生成
            ad = New System.Data.SqlClient.SqlDataAdapter(cmd)
            '抽出したデータをデータセットに格納
            ad.Fill(dt3)
            'オブジェクト解放 (データアダプター)
            cmd.Dispose()
            ad.Dispose()
            'オブジェクト解放 (データセット)
            'リレーションファイルテーブルに同じキーがある場合は0より大きくなる
            If dt3.Rows(0)(0) > 0 Then Exit Function
            dt3.Dispose()


            '先ほどの確認を続けて修理テーブルをみる場合
            'SQL文設定
            Dim dt4 As New DataTable
            ' Repair-history links are the last check; the code reaches the file-row delete only
            ' when all five counts are 0.
            strSQL = "SELECT COUNT(FileID) FROM M_RelationalFile_RepairHistory " _
                      & "WHERE FileID = " & FileID.ToString
            'SQLコマンド設定
            cmd = New System.Data.SqlClient.SqlCommand
            With cmd
                .Connection = GdbCONN
                .CommandType = CommandType.Text
                .CommandText = strSQL
                '実行
                Dim re As Integer = .ExecuteNonQuery()
            End With
            'データアダプターインスタンス生成、データセットに表示するデータテーブル生成
            ad = New System.Data.SqlClient.SqlDataAdapter(cmd)
            '抽出したデータをデータセットに格納
            ad.Fill(dt4)
            'オブジェクト解放 (データアダプター)
            cmd.Dispose()
            ad.Dispose()
            'オブジェクト解放 (データセット)
            'リレーションファイルテーブルに同じキーがある場合は0より大きくなる
            If dt4.Rows(0)(0) > 0 Then Exit Function
            dt4.Dispose()


            'すべてのケースでどのテーブルにもIDが使用されていないとき、
            'FileIDを基にファイルリスト情報を削除する
            Dim intResult As Integer
            'SQLコマンド設定
            strSQL = "DELETE FROM M_AttachedFileList WHERE FileID = " & FileID.ToString

            ' Reaching this point means no row in the five checked link tables names the FileID,
            ' so removing the attached-file record leaves no link among them pointing at it.
            cmd = New System.Data.SqlClient.SqlCommand

            ' 削除数を取得
            With cmd
                .Connection = GdbCONN
                .CommandType = CommandType.Text
                .CommandText = strSQL

                ' 実行
                intResult = .ExecuteNonQuery()
            End With

            cmd.Dispose()

            ' 0 is returned here and also by every early Exit Function above, because that is the
            ' Integer default, so success alone does not tell whether the file row itself was
            ' removed.
            Return 0

        Catch exSQL As System.Data.SqlClient.SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
            Return -1

        Catch ex As System.Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1

        Finally
            ' Calling Dispose again on an already disposed command or adapter has no further
            ' effect, so the Finally can dispose whatever cmd and ad last refer to.
            If IsNothing(cmd) = False Then
                cmd.Dispose()
                cmd = Nothing
            End If

            If IsNothing(ad) = False Then
                ad.Dispose()
                ad = Nothing
            End If
        End Try

    End Function

#End Region


#Region "カテゴリー　別添"
    ''' <summary>
    ''' カテゴリーを削除する
    '''  関連フォルダーから関連ファイルを削除する。
    ''' </summary>
    ''' <returns></returns>
    Public Function RelationalCategory_Delete(pFileID As Long) As Integer
        ' Runs SP_Delete_RelationalCategory for one FileID and returns the affected-row count from
        ' ExecuteNonQuery, or -1 after a logged exception. Delete_FileCard calls it first and
        ' checks its result for -1 before deleting the file record.
        Dim strSQL As String
        Dim cmd As System.Data.SqlClient.SqlCommand
        Dim prmFileID As System.Data.SqlClient.SqlParameter
        Dim res As Integer

        ' パラメータの設定
        prmFileID = New System.Data.SqlClient.SqlParameter("@FileID", System.Data.SqlDbType.Int, 8, ParameterDirection.Input)

        ' 関連フォルダーから関連ファイルを削除する
        strSQL = "SP_Delete_RelationalCategory"
        Try
            ' SQL接続を行っていない場合は接続を行う
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' SQLコマンド設定
            cmd = New System.Data.SqlClient.SqlCommand

            ' 削除数を取得
            With cmd
                ' In stored-procedure mode the FileID goes to the procedure by the name @FileID.
                .CommandType = CommandType.StoredProcedure
                .CommandText = strSQL
                .Connection = GdbCONN

                ' データ設定
                prmFileID.Value = pFileID

                ' SQLコマンドにパラメータを追加
                .Parameters.Add(prmFileID)

                ' 実行
                res = .ExecuteNonQuery()
            End With

        Catch exSQL As System.Data.SqlClient.SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
            res = -1

        Catch ex As System.Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            res = -1

        Finally
            If IsNothing(cmd) = False Then
                cmd.Dispose()
            End If

        End Try

        ' Every exception path sets res to -1 before this Return, which is the value
        ' Delete_FileCard tests for.
        Return res

    End Function
#End Region

#End Region

End Module
