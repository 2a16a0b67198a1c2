' Reads the catalog view into a grid and deletes one master record by key, both through the shared
' connection GdbCONN, which each method opens on demand and never closes. GetViewToFlexGrid runs a
' fixed SELECT into a DataSet, binds its default view to the given grid and returns the row count.
' DeleteMaster maps the master kind to a stored procedure or a DELETE statement with one typed key
' parameter, and joins the pending transaction GdbTX when one exists. For category kinds it also
' clears the matching M_CategoryColor rows. Both methods log failures through AppendLogFile and
' return -1.
Option Strict Off
Option Explicit On
Imports GlobalDefinitions.Definitions

Partial Module ADO

    '   ビュー表を読み込む
    Public Function GetViewToFlexGrid(FG As C1.Win.C1FlexGrid.C1FlexGrid, VIEW As enmビュー表) As Integer

        Dim SQLCommand As String = ""

        Dim tmpCmd As SqlClient.SqlDataAdapter
        Dim tmpDS As New DataSet

        ' -1 is the failure value and is replaced only once Fill has succeeded, so any exception
        ' caught below leaves the caller with -1.
        GetViewToFlexGrid = -1

        Try

            ' The connection is shared module state; it is opened here only when not already open
            ' and is not closed afterwards, so later calls reuse it.
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            Select Case VIEW

                ' Rows come back sorted by kana maker name, then category code, then model; カナメーカ名
                ' is used only for ordering and is not among the selected columns.
                Case enmビュー表.V_カタログ
                    SQLCommand = "SELECT " & _
                                            "[カタログコード], " & _
                                            "カタログ機器名称, " & _
                                            "[メーカコード], " & _
                                            "[メーカ名], " & _
                                            "[仕入先コード], " & _
                                            "仕入先名, " & _
                                            "[カテゴリコード], " & _
                                            "カテゴリ名, " & _
                                            "[サブカテゴリコード1], " & _
                                            "サブカテゴリ名1, " & _
                                            "[サブカテゴリコード2], " & _
                                            "サブカテゴリ名2, " & _
                                            "[型式コード], " & _
                                            "型式, " & _
                                            "医療用承認番号, " & _
                                            "販売開始年月日, " & _
                                            "販売終了フラグ, " & _
                                            "販売終了年月日, " & _
                                            "[サポート終了フラグ], " & _
                                            "[サポート終了年月日], " & _
                                            "購入済フラグ, " & _
                                            "定価, " & _
                                            "耐用年数, " & _
                                            "年間保守契約有無, " & _
                                            "保守契約年数, " & _
                                            "年間保守費用, " & _
                                            "一定運転時間毎点検, " & _
                                            "一定期間毎点検, " & _
                                            "機器画像パス, " & _
                                            "[クラス分類コード], " & _
                                            "クラス分類名, " & _
                                            "[特定保守管理区分コード], " & _
                                            "特定保守管理区分名, " & _
                                            "電気容量, " & _
                                            "備考, " & _
                                            "登録日, " & _
                                            "更新日 " & _
                                            " FROM QM_Catalog ORDER BY [カナメーカ名], [カテゴリコード], 型式"

            End Select

            ' The connection is already open, so Fill leaves it open and adds the result as table
            ' TEMP in the fresh DataSet.
            tmpCmd = New SqlClient.SqlDataAdapter(SQLCommand, GdbCONN)
            tmpCmd.Fill(tmpDS, "TEMP")

            ' An empty catalog gives 0, which stays distinct from the -1 failure value.
            GetViewToFlexGrid = tmpDS.Tables("TEMP").Rows.Count

            With FG
                ' Binding the DefaultView keeps the table reachable through the grid, even though
                ' tmpDS is released in Finally.
                .DataSource = tmpDS.Tables("TEMP").DefaultView

            End With

        Catch ex As SqlClient.SqlException

            ' SQL errors carry a suffix in the log so they can be told apart from other failures;
            ' both paths leave the result at -1.
            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)

        Catch ex As Exception

            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            ' Stop breaks only when a debugger is attached, so a run without one just logs and
            ' returns.
            If System.Diagnostics.Debugger.IsAttached Then Stop

        Finally

            ' tmpCmd is still Nothing if the failure came before the adapter was built, hence the
            ' check before Dispose.
            If Not IsNothing(tmpCmd) Then tmpCmd.Dispose()
            tmpDS = Nothing
            tmpCmd = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Deletes the record identified by key from the master chosen by master. Returns the
    ''' affected-row count, 0 when no count is reported, or -1 when the kind is unsupported or
    ''' anything fails.
    ''' </summary>
    Public Function DeleteMaster(key As Object, master As enmマスタ) As Integer

        Dim tmpComm As SqlClient.SqlCommand
        Dim tmpParam As SqlClient.SqlParameter

        Dim SPName As String

        ' The wait cursor is reset at the unsupported-kind exit and after Try, covering the normal
        ' and caught-error paths.
        Cursor.Current = Cursors.WaitCursor

        Try

            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            tmpComm = New SqlClient.SqlCommand
            tmpComm.Connection = GdbCONN

            ' Stored procedure is the default; the two file-list kinds switch to Text and reuse
            ' SPName to hold their SQL.
            tmpComm.CommandType = CommandType.StoredProcedure

            Select Case master

                Case enmマスタ.カタログ

                    SPName = "SP_Delete_Catalog"
                    ' Most kinds take a SmallInt key parsed with Integer.Parse; a non-numeric key
                    ' throws FormatException, which the general handler turns into -1.
                    tmpParam = New SqlClient.SqlParameter("@CatalogCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.カテゴリ, enmマスタ.カテゴリー属性, enmマスタ.SubCategory

                    ' The three category kinds share one procedure with a string key of up to four
                    ' characters. They are the only kinds that also clear category colours below.
                    SPName = "SP_Delete_Category"
                    tmpParam = New SqlClient.SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, 1)
                    tmpParam.Value = key.ToString

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.クラス分類

                    SPName = "SP_Delete_ClassDiv"
                    tmpParam = New SqlClient.SqlParameter("@ClassDivCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.機器状態

                    SPName = "SP_Delete_Status"
                    tmpParam = New SqlClient.SqlParameter("@StatusCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.保守区分

                    SPName = "SP_Delete_MaintenanceDivision"
                    tmpParam = New SqlClient.SqlParameter("@MainteDivCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.保守作業

                    SPName = "SP_Delete_Maintenance"
                    tmpParam = New SqlClient.SqlParameter("@MaintenanceCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.品物分類

                    SPName = "SP_Delete_ArticleClass"
                    tmpParam = New SqlClient.SqlParameter("@ArticleCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.点検結果

                    SPName = "SP_Delete_CheckResult"
                    tmpParam = New SqlClient.SqlParameter("@CheckCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.不用理由

                    SPName = "SP_Delete_AbondonmentReason"
                    tmpParam = New SqlClient.SqlParameter("@AbondonmentCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.待機理由

                    SPName = "SP_Delete_StandbyDivision"
                    tmpParam = New SqlClient.SqlParameter("@StandbyCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)


                Case enmマスタ.点検間隔メモ

                    SPName = "SP_Delete_PeriodicCheckIntervalMemo"
                    tmpParam = New SqlClient.SqlParameter("@MemoID", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.臨時機器保守区分

                    SPName = "SP_Delete_ExMaintenanceDivision"
                    tmpParam = New SqlClient.SqlParameter("@ExMainteDivCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.警備区分

                    SPName = "SP_Delete_Asset"
                    tmpParam = New SqlClient.SqlParameter("@AssetCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.メーカー

                    SPName = "SP_Delete_Maker"
                    ' Maker, parts and model codes use an Int parameter filled by Long.Parse, so
                    ' their keys may go beyond the SmallInt range.
                    tmpParam = New SqlClient.SqlParameter("@MakerCode", SqlDbType.Int, 8, 1)
                    tmpParam.Value = Long.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.仕入先

                    SPName = "SP_Delete_Supplier"
                    tmpParam = New SqlClient.SqlParameter("@SupplierCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.施設

                    SPName = "SP_Delete_Facility"
                    tmpParam = New SqlClient.SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.疾病

                    SPName = "SP_Delete_Disease"
                    tmpParam = New SqlClient.SqlParameter("@DiseaseCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.職種

                    SPName = "SP_Delete_Post"
                    tmpParam = New SqlClient.SqlParameter("@PostCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)


                Case enmマスタ.診療科

                    SPName = "SP_Delete_Department"
                    tmpParam = New SqlClient.SqlParameter("@DepartmentCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.部品

                    SPName = "SP_Delete_Parts"
                    tmpParam = New SqlClient.SqlParameter("@PartsCode", SqlDbType.Int, 8, 1)
                    tmpParam.Value = Long.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.型式

                    SPName = "SP_Delete_Model"
                    tmpParam = New SqlClient.SqlParameter("@ModelCode", SqlDbType.Int, 8, 1)
                    tmpParam.Value = Long.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.ユーザ

                    SPName = "SP_Delete_User"
                    tmpParam = New SqlClient.SqlParameter("@UserCode", SqlDbType.SmallInt, 16, 1)
                    tmpParam.Value = Integer.Parse(key)

                    tmpComm.Parameters.Add(tmpParam)

                Case enmマスタ.修理履歴関連ファイル

                    ' The file-list kinds run inline SQL with the key passed as-is through
                    ' AddWithValue, so its SQL type follows the object handed in. Every row with
                    ' that ID is removed, not just one.
                    tmpComm.CommandType = CommandType.Text
                    SPName = "DELETE FROM M_RelationalFile_RepairHistory WHERE HistoryID = @HistoryID"
                    tmpComm.Parameters.AddWithValue("@HistoryID", key)


                Case enmマスタ.定期点検添付ファイル

                    tmpComm.CommandType = CommandType.Text
                    SPName = "DELETE FROM M_AttachedFileList WHERE PeriodicCheckID = @PeriodicCheckID"
                    tmpComm.Parameters.AddWithValue("@PeriodicCheckID", key)

                Case Else

                    ' Unsupported kinds leave before anything runs. The cursor is reset here
                    ' because Return skips the reset at the end, while Finally still disposes the
                    ' command.
                    Cursor.Current = Cursors.Default

                    Return -1

            End Select

            tmpComm.CommandText = SPName
            ' A pending local transaction on the connection must be set on every command run on
            ' it, so the delete commits or rolls back with the caller's other work.
            If Not IsNothing(GdbTX) Then tmpComm.Transaction = GdbTX

            ' ExecuteNonQuery returns the rows affected, or -1 when the server reports no count,
            ' for example under SET NOCOUNT ON inside a procedure.
            DeleteMaster = tmpComm.ExecuteNonQuery

            ' Normalising keeps -1 for failure only. A procedure reporting -1 becomes 0, a delete
            ' of 3 rows stays 3, and the repair-history file delete always reports 0 whatever it
            ' removed.
            Select Case master

                Case enmマスタ.修理履歴関連ファイル

                    DeleteMaster = 0

                Case Else

                    If DeleteMaster = -1 Then DeleteMaster = 0

            End Select

            Select Case master

                Case enmマスタ.カテゴリ, enmマスタ.カテゴリー属性, enmマスタ.SubCategory

                    ' Category colour rows with the same code are removed by a second command on
                    ' the same connection and transaction; its row count is not added to the
                    ' result.
                    Dim SQLCommand = "DELETE FROM M_CategoryColor WHERE CategoryCode = @CategoryCode"

                    ' The first command is disposed and replaced rather than reused, so the
                    ' procedure's parameter and command type do not carry over.
                    tmpComm.Dispose()
                    tmpComm = New SqlClient.SqlCommand
                    tmpComm.CommandType = CommandType.Text
                    tmpComm.CommandText = SQLCommand
                    tmpComm.Parameters.AddWithValue("@CategoryCode", key.ToString)
                    tmpComm.Connection = GdbCONN
                    If Not IsNothing(GdbTX) Then tmpComm.Transaction = GdbTX

                    tmpComm.ExecuteNonQuery()

            End Select


        Catch ex As SqlClient.SqlException

            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            ' Any failure reports -1, including one in the colour delete after the main delete
            ' succeeded; this method does not roll back the first delete itself.
            DeleteMaster = -1

        Catch ex As Exception

            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            DeleteMaster = -1
            If System.Diagnostics.Debugger.IsAttached Then Stop

        Finally

            ' tmpComm is still Nothing if opening the connection failed, hence the check before
            ' Dispose.
            If Not IsNothing(tmpComm) Then tmpComm.Dispose()

        End Try

        Cursor.Current = Cursors.Default

    End Function

End Module
