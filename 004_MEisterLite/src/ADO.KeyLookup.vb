' Looks up master-table codes in the database: GetNameByKey turns a code into its display name,
' DoesExist and DoesExist2 report whether a matching row exists, and IsNeededCheckAfterReturn
' reads a model's CheckAfterReturn flag. Each method picks an SQL statement by its table enum,
' opens the shared GdbCONN if it is not open, attaches GdbTX when it is set, and fills a DataSet
' through a SqlDataAdapter before reading the first row. Because GdbTX is attached, a caller that
' has begun a transaction gets these reads inside it. Errors are written with AppendLogFile and
' turned into a return value ("" or SELECTVAL_None, -1, False) instead of being thrown.
Imports System.Data.SqlClient
Imports System.Reflection
Imports GlobalDefinitions.Definitions

Partial Friend Module ADO


    ' Function name :GetNameByKey
    ' Description   :指定されたマスタテーブルのコードを名称に変換
    '-------------------------------------------------------------------------------
    Public Function GetNameByKey(ByVal k As Object, ByVal Table As enmマスタ) As String

        'キーのチェック
        If IsNumeric(k) = True Then
            ' A numeric key matches SELECTVAL_ALL either by value or by its text, so a number and
            ' a numeric string equal to it both give "<全て>" without any query.
            If k = SELECTVAL_ALL Or k.ToString() = SELECTVAL_ALL.ToString() Then
                Return "<全て>"
            End If
            ' For numeric keys the "not selected" marker is checked by value only; a match returns
            ' "(未選択)" and no query is run.
            If k = SELECTVAL_None Then
                Return "(未選択)"
            End If
        Else
            ' Non-numeric keys are compared with the marker values as text only.
            If k.ToString() = SELECTVAL_ALL.ToString() Then
                Return "<全て>"
            End If
            If k.ToString() = SELECTVAL_None.ToString() Then
                Return "(未選択)"
            End If
            ' An empty-text key returns "" before the database is touched.
            If k.ToString = "" Then Return ""
        End If

        Dim strSQL As String = ""
        Dim dsMaster As New DataSet()
        Dim strName As String = ""
        Dim _dad As SqlDataAdapter = Nothing
        ' objKey is the value sent as @Key; it stays k unless a case below converts it, which only
        ' the category case does.
        Dim objKey As Object = k
        Try
            'SQL文の定義
            Select Case Table
                ' Every case selects the code first and the name second, because the result is
                ' read from column index 1; a new case must keep that column order.
                Case enmマスタ.M_Maintenance
                    strSQL = "SELECT " & "MainteDivCode" & ", CauseDivision"
                    strSQL += " FROM M_" & "MaintenanceDivision"
                    strSQL &= " WHERE " & "MainteDivCode" & " = @Key"
                Case enmマスタ.M_Standby_待機
                    strSQL = "SELECT " & "StandbyCode" & ", StandbyDivision"
                    strSQL += " FROM M_" & "StandbyDivision"
                    strSQL &= " WHERE " & "StandbyCode" & " = @Key"
                Case enmマスタ.M_部署
                    strSQL = "SELECT [" & "部署コード" & "], [" & "部署名" & "]"
                    strSQL += " FROM QM_" & "Post"
                    strSQL &= " WHERE [" & "部署コード" & "] = @Key"
                ' Both user cases match on UserCode; they differ only in returning UserName or
                ' LoginName as the name.
                Case enmマスタ.M_User_ログインＩＤ
                    strSQL = "SELECT " & "UserCode" & ", UserName"
                    strSQL += " FROM M_" & "User"
                    strSQL &= " WHERE " & "UserCode" & " = @Key"
                Case enmマスタ.M_User_ログイン名
                    strSQL = "SELECT " & "UserCode" & ", LoginName"
                    strSQL += " FROM M_" & "User"
                    strSQL &= " WHERE " & "UserCode" & " = @Key"
                Case enmマスタ.M_Category_品目, enmマスタ.M_Category_品目Code
                    strSQL = "SELECT " & "CategoryCode" & ", CategoryName"
                    strSQL += " FROM M_" & "Category"
                    strSQL += " WHERE CategoryCode = @Key"
                    ' Category codes are sent as text, so AddWithValue types the parameter as a
                    ' string even when k is a number.
                    objKey = k.ToString()
                Case enmマスタ.M_Asset_資産計上
                    strSQL = "SELECT " & "AssetCode" & ", AssetName"
                    strSQL += " FROM M_" & "Asset"
                    strSQL &= " WHERE " & "AssetCode" & " = @Key"
                Case enmマスタ.M_AbondonmentReason
                    strSQL = "SELECT " & "AbondonmentCode" & ", " & "AbondonmentReason"
                    strSQL += " FROM M_" & "AbondonmentReason"
                    strSQL &= " WHERE " & "AbondonmentCode" & " = @Key"
                Case enmマスタ.M_Department
                    strSQL = "SELECT " & "DepartmentCode" & ", " & "DepartmentName"
                    strSQL += " FROM M_" & "Department"
                    strSQL &= " WHERE " & "DepartmentCode" & " = @Key"
                Case enmマスタ.QM_Maker
                    strSQL = "SELECT MakerCode, MakerName"
                    strSQL += " FROM M_Maker"
                    strSQL &= " WHERE MakerCode = @Key"
                Case enmマスタ.M_Model
                    strSQL = "SELECT " & "ModelCode" & ", " & "Model"
                    strSQL += " FROM M_" & "Model"
                    strSQL &= " WHERE " & "ModelCode" & " = @Key"
                Case enmマスタ.M_PeriodicCheckIntervalMemo
                    strSQL = "SELECT " & "MemoID" & ", " & "MemoDivision"
                    strSQL += " FROM M_" & "PeriodicCheckIntervalMemo"
                    strSQL &= " WHERE " & "MemoID" & " = @Key"
                ' A table with no case returns "" without opening the connection, the same result
                ' as a code with no row.
                Case Else
                    Return ""
            End Select

            ' The shared connection is opened only when needed and is left open afterwards for
            ' other callers.
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
            _dad = New SqlDataAdapter(strSQL, GdbCONN)
            ' AddWithValue infers the SQL type from objKey's runtime type, so the same code passed
            ' as Integer or String may be compared differently.
            _dad.SelectCommand.Parameters.AddWithValue("@Key", objKey)
            If IsNothing(GdbTX) = False Then _dad.SelectCommand.Transaction = GdbTX
            _dad.Fill(dsMaster)
            ' The Finally block disposes the adapter as well, so it is released on every path,
            ' including when Fill throws.
            _dad.Dispose()
            ' Only the first row is read; no matching row gives "". A DBNull name fails the
            ' conversion to String and ends in the general handler, which returns "".
            If dsMaster.Tables(0).Rows.Count > 0 Then
                strName = dsMaster.Tables(0).Rows(0).Item(1)
            Else
                strName = ""
            End If

            dsMaster = Nothing
            Return strName
        Catch myEx As SqlClient.SqlException
            ' Inside a Catch, VB fills the Err object from the caught exception, which is why
            ' Err.Number and Err.Description are logged here.
            AppendLogFile(MethodBase.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, myEx.StackTrace, True)
            ' A database error returns SELECTVAL_None as text, not an empty string, so callers
            ' can tell a failed query from a code with no row.
            Return SELECTVAL_None
        Catch ex As Exception
            ' Any other failure returns "", so the caller cannot tell it from a code that has no
            ' row.
            AppendLogFile(MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return ""
        Finally
            If Not IsNothing(_dad) Then
                _dad.Dispose()
            End If
        End Try

    End Function
    '
    ' // 機能      :コードの存在チェック
    ' // 返り値    :1=存在する、0=存在しない、-1=エラー
    '-------------------------------------------------------------------------------
    Public Function DoesExist(ByVal Table As マスタテーブル, ByVal Key As Object, Optional ByVal Key2 As Object = Nothing) As Integer

        'SQL文を格納する変数
        Dim strSQL As String = ""

        ' Created inside the Try so that Finally can dispose it only if it was built.
        Dim _dad As SqlDataAdapter = Nothing

        'データセットの宣言
        Dim dsDoesExist As New DataSet()

        'パラメータの値
        Dim objKey As Object = Key

        ' The connection is opened inside the Try, so a failure to open is logged and returned as
        ' -1.
        Try
            '接続されていない場合は、接続する
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' Table here is the マスタテーブル enum, not enmマスタ; each case counts rows whose key column
            ' equals @Key.
            Select Case Table
                Case マスタテーブル.M_Equipment
                    strSQL = "SELECT COUNT(EquipCode) FROM M_Equipment WHERE EquipCode = @Key"
                    ' Equipment codes are sent as text, so a numeric Key is still compared as a
                    ' string.
                    objKey = Key.ToString()
                Case マスタテーブル.QM_Maker
                    strSQL = "SELECT COUNT(メーカコード) FROM QM_Maker WHERE メーカコード = @Key"
                Case マスタテーブル.QM_Supplier
                    strSQL = "SELECT COUNT(仕入先コード) FROM QM_Supplier WHERE 仕入先コード = @Key"
                Case マスタテーブル.M_Facility
                    strSQL = "SELECT COUNT(FacilityCode) FROM M_Facilities WHERE FacilityCode = @Key"
                Case マスタテーブル.QM_Post
                    strSQL = "SELECT COUNT(部署コード) FROM QM_Post WHERE 部署コード = @Key"
                Case マスタテーブル.M_Department
                    strSQL = "SELECT COUNT(DepartmentCode) FROM M_Department WHERE DepartmentCode = @Key"
                Case マスタテーブル.M_Category_品目
                    strSQL = "SELECT COUNT(CategoryCode) FROM M_Category WHERE CategoryCode = @Key"
                    ' M_Category_品目 and M_Category_品目Code build the same query with a text key.
                    objKey = Key.ToString()
                Case マスタテーブル.M_Category_品目Code
                    strSQL = "SELECT COUNT(CategoryCode) FROM M_Category WHERE CategoryCode = @Key"
                    objKey = Key.ToString()
                Case マスタテーブル.M_Model
                    strSQL = "SELECT COUNT(ModelCode) FROM M_Model WHERE ModelCode = @Key"
                Case マスタテーブル.M_StandbyDivision
                    strSQL = "SELECT COUNT(StandbyCode) FROM M_StandbyDivision WHERE StandbyCode = @Key"
                Case マスタテーブル.M_CheckResult_点検結果
                    strSQL = "SELECT COUNT(CheckCode) FROM M_CheckResult WHERE CheckCode = @Key"
                Case マスタテーブル.M_AbondonmentReason
                    strSQL = "SELECT COUNT(AbondonmentCode) FROM M_AbondonmentReason WHERE AbondonmentCode = @Key"
                Case マスタテーブル.M_MainteDivCode_
                    strSQL = "SELECT COUNT(MaintenanceCode) FROM M_Maintenance WHERE MaintenanceCode = @Key"
                Case マスタテーブル.M_Catalog_
                    strSQL = "SELECT COUNT(CatalogCode) FROM M_Catalog WHERE CatalogCode = @Key"
                Case マスタテーブル.M_ClassDiv_
                    strSQL = "SELECT COUNT(ClassDivCode) FROM M_ClassDiv WHERE ClassDivCode = @Key"
                Case マスタテーブル.M_ExMainteDivCode_
                    strSQL = "SELECT COUNT(ExMainteDivCode) FROM M_ExMaintenanceDivision WHERE ExMainteDivCode = @Key"
                Case マスタテーブル.M_ArticleClass_
                    strSQL = "SELECT COUNT(ArticleCode) FROM M_ArticleClass WHERE ArticleCode = @Key"
                Case マスタテーブル.M_Asset_
                    strSQL = "SELECT COUNT(AssetCode) FROM M_Asset WHERE AssetCode = @Key"
                Case マスタテーブル.M_Status_
                    strSQL = "SELECT COUNT(StatusCode) FROM M_Status WHERE StatusCode = @Key"
                Case マスタテーブル.M_User_ログイン名
                    ' This case matches on LoginName rather than the code column, so Key is a
                    ' login name and is sent as text.
                    strSQL = "SELECT COUNT(UserCode) FROM M_User WHERE LoginName = @Key"
                    objKey = Key.ToString()
                Case マスタテーブル.M_User_IDNo
                    strSQL = "SELECT COUNT(UserCode) FROM M_User WHERE UserCode = @Key"
                Case マスタテーブル.T_VoucherHistory
                    strSQL = "SELECT COUNT(VoucherNo) FROM T_VoucherHistory WHERE VoucherNo = @Key"
                Case マスタテーブル.M_RepairDivision
                    strSQL = "SELECT COUNT(RepairDivisionCode) FROM M_RepairDivision WHERE RepairDivisionCode = @Key"
                Case マスタテーブル.M_Parts
                    strSQL = "SELECT COUNT(PartsCode) FROM M_Parts WHERE PartsCode = @Key"
                Case マスタテーブル.M_PeriodicCheckIntervalMemo
                    strSQL = "SELECT COUNT(MemoID) FROM M_PeriodicCheckIntervalMemo WHERE MemoID = @Key"
                Case マスタテーブル.M_Disease
                    strSQL = "SELECT COUNT(DiseaseCode) FROM M_Disease WHERE DiseaseCode = @Key"
                Case マスタテーブル.M_PeriodicCheck
                    strSQL = "SELECT COUNT(PeriodicCheckCode) FROM M_PeriodicCheck WHERE PeriodicCheckCode = @Key"
                ' A table with no case returns -1, the same value as a database error.
                Case Else
                    Return -1
            End Select

            'SELECTの実行
            _dad = New SqlDataAdapter(strSQL, GdbCONN)
            _dad.SelectCommand.Parameters.AddWithValue("@Key", objKey)
            If IsNothing(GdbTX) = False Then _dad.SelectCommand.Transaction = GdbTX

            'データの取得
            With _dad
                .Fill(dsDoesExist)
            End With

            'カウントの取得
            If dsDoesExist.Tables(0).Rows(0).Item(0) > 0 Then
                Return 1    '合致するレコードあり

            Else
                Return 0    '合致するレコードなし
            End If

        Catch myEx As SqlClient.SqlException
            ' SQL errors and other errors both return -1; only the log entry tells them apart.
            AppendLogFile(MethodBase.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, myEx.StackTrace, True)
            Return -1
        Catch ex As Exception
            AppendLogFile(MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Finally
            ' The DataSet is disposed only when the adapter was created, so an early failure
            ' leaves it to the garbage collector.
            If Not IsNothing(_dad) Then
                _dad.Dispose()
                dsDoesExist.Dispose()
            End If
        End Try

    End Function

    '
    ' // 機能      :コードの存在チェック(非主キー)
    ' // 返り値    :1=存在する、0=存在しない、-1=エラー
    '-------------------------------------------------------------------------------
    Public Function DoesExist2(ByVal Table As enmマスタ, ByVal FieldName As String, ByVal Value As Object) As Integer

        ' The Select Case only writes the start of the query up to WHERE; the column condition is
        ' appended after it.
        Dim strSQL As String

        Dim _dad As SqlDataAdapter = Nothing

        'データセットの宣言
        Dim dsDoesExist2 As New DataSet()

        Try
            '接続されていない場合は、接続する
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            ' Unlike DoesExist, the caller chooses the column to test, so a non-key field such as
            ' a code stored in a transaction table can be checked.
            Select Case Table
                Case enmマスタ.M_Equipment
                    strSQL = "SELECT COUNT(EquipCode) FROM M_Equipment WHERE "
                Case enmマスタ.M_Catalog_
                    strSQL = "SELECT COUNT(CatalogCode) FROM M_Catalog WHERE "
                Case enmマスタ.M_Model
                    strSQL = "SELECT COUNT(ModelCode) FROM M_Model WHERE "
                Case enmマスタ.M_Parts
                    strSQL = "SELECT COUNT(" & "PartsCode) FROM " & "M_" & "Parts WHERE "
                Case enmマスタ.T_DailyReport
                    strSQL = "SELECT COUNT(" & "ReportID) FROM " & "T_" & "DailyReport WHERE "
                Case enmマスタ.T_DailySchedule
                    strSQL = "SELECT COUNT(" & "DSchID) FROM " & "T_" & "DailySchedule WHERE "
                Case enmマスタ.T_Maintenance
                    strSQL = "SELECT COUNT(" & "MaintenanceID) FROM " & "T_" & "Maintenance WHERE "
                Case enmマスタ.T_MonthlyReport
                    strSQL = "SELECT COUNT(" & "ReportID) FROM " & "T_" & "MonthlyReport WHERE "
                Case enmマスタ.T_PeriodicCheck
                    strSQL = "SELECT COUNT(" & "PeriodicCheckID) FROM " & "T_" & "PeriodicCheck WHERE "
                Case enmマスタ.T_RentHistory
                    strSQL = "SELECT COUNT(" & "RentID) FROM " & "T_" & "RentHistory WHERE "
                Case enmマスタ.T_StatusHistory
                    strSQL = "SELECT COUNT(" & "HistoryID) FROM " & "T_" & "StatusHistory WHERE "
                Case enmマスタ.M_MainteDiv_申請種類
                    strSQL = "SELECT COUNT(" & "MainteDivCode) FROM M_" & "MaintenanceDivision WHERE "
                Case enmマスタ.M_Maintenance
                    strSQL = "SELECT COUNT(" & "MaintenanceCode) FROM M_" & "Maintenance WHERE "
                Case enmマスタ.M_部門
                    'メモ  : 部門は現在M_RelationalDepartmentに格納
                    strSQL = "SELECT COUNT(" & "DepartmentCode) FROM M_" & "RelationalDepartment WHERE "
                Case enmマスタ.T_MaintenancePart
                    ' T_MaintenancePart and W_MaintenancePart count the same PartsCode column in
                    ' the T_ and W_ tables.
                    strSQL = "SELECT COUNT(" & "PartsCode) FROM " & "T_" & "Maintenance_" & "Parts WHERE "
                Case enmマスタ.W_MaintenancePart
                    strSQL = "SELECT COUNT(" & "PartsCode) FROM " & "W_" & "Maintenance_" & "Parts WHERE "
                Case enmマスタ.M_User_ログインＩＤ
                    strSQL = "SELECT COUNT(UserCode) FROM M_User WHERE "
                Case enmマスタ.T_DailyCheck
                    strSQL = "SELECT COUNT(" & "HistoryID) FROM " & "T_" & "DailyCheck WHERE "

                Case enmマスタ.M_PeriodicCheckInterval_メモID定型
                    strSQL = "SELECT COUNT(" & "MemoID) FROM " & "M_" & "PeriodicCheckInterval WHERE "
            End Select

            '値はパラメータで渡す
            strSQL &= FieldName & " = @Value"

            'SELECTの実行
            _dad = New SqlDataAdapter(strSQL, GdbCONN)
            ' Only the value is a parameter; FieldName is placed in the SQL text as given, so it
            ' must be a column name valid for the chosen table.
            _dad.SelectCommand.Parameters.AddWithValue("@Value", Value)
            If IsNothing(GdbTX) = False Then _dad.SelectCommand.Transaction = GdbTX

            'データの取得
            With _dad
                .Fill(dsDoesExist2)
            End With

            'カウントの取得
            If dsDoesExist2.Tables(0).Rows(0).Item(0) > 0 Then
                Return 1    '合致するレコードあり

            Else
                Return 0    '合致するレコードなし
            End If
        Catch myEx As SqlClient.SqlException
            AppendLogFile(MethodBase.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, myEx.StackTrace, True)
            ' Both handlers return -1, matching the 1/0/-1 contract in the header.
            Return -1
        Catch ex As Exception
            AppendLogFile(MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Finally
            If Not IsNothing(_dad) Then
                _dad.Dispose()
            End If
            ' The DataSet is disposed on every path, while the adapter is disposed only if it was
            ' created.
            dsDoesExist2.Dispose()
        End Try

    End Function
    '
    ' // 機能      :戻し後点検の必要なモデルか
    ' // 返り値    :True、Flase
    '------------------------------------------------------------------------------
    Public Function IsNeededCheckAfterReturn(ByVal ModelCode As Long) As Boolean

        ' The command, adapter and DataSet are all released in Finally, whatever path is taken.
        Dim cmdReturn As New SqlCommand()           '更新用コマンド
        Dim _dad As SqlDataAdapter = Nothing
        Dim dsReturn As New DataSet()
        Dim strSQL As String

        Try
            Dim boolReturnCode As Boolean

            '接続されていない場合は、接続する
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            'SQL文の生成
            strSQL = "SELECT CheckAfterReturn FROM M_Model WHERE ModelCode = " & ModelCode.ToString()

            'コマンドの設定
            cmdReturn.Connection = GdbCONN
            ' The same SELECT text is used for this command and for the adapter below; only the
            ' adapter's result is read.
            cmdReturn.CommandType = CommandType.Text
            cmdReturn.CommandText = strSQL
            If IsNothing(GdbTX) = False Then cmdReturn.Transaction = GdbTX
            cmdReturn.ExecuteNonQuery()

            'SELECTの実行
            _dad = New SqlDataAdapter(strSQL, GdbCONN)
            ' The transaction must be set on the adapter's own command too, since it is a separate
            ' command from cmdReturn.
            If IsNothing(GdbTX) = False Then _dad.SelectCommand.Transaction = GdbTX

            'データの取得
            _dad.Fill(dsReturn)

            '値の取得
            If dsReturn.Tables(0).Rows.Count > 0 Then

                ' The first column of the first row is converted to Boolean; a DBNull flag fails
                ' the conversion and the general handler returns False.
                boolReturnCode = dsReturn.Tables(0).Rows(0).Item(0)

                Return boolReturnCode

            Else
                ' A model code with no row returns False, the same as a model that needs no check.
                Return False
            End If

        Catch myEx As SqlClient.SqlException
            AppendLogFile(MethodBase.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, myEx.StackTrace, True)
            ' Errors also return False, so False can mean no check needed, no such model or a
            ' failed query.
            Return False
        Catch ex As Exception
            AppendLogFile(MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return False
        Finally
            ' Each object is disposed and cleared only if it is still set, so the Finally block
            ' cannot fail on a missing object.
            If Not IsNothing(dsReturn) Then
                dsReturn.Dispose()
                dsReturn = Nothing
            End If
            If Not IsNothing(_dad) Then
                _dad.Dispose()
                _dad = Nothing
            End If
            If Not IsNothing(cmdReturn) Then
                cmdReturn.Dispose()
                cmdReturn = Nothing
            End If
        End Try

    End Function

End Module
