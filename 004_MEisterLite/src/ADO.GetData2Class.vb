Imports System.Data.SqlClient
Imports GlobalDefinitions.Definitions

Partial Module ADO

    ''' <summary>
    ''' データベースからデータを読み込んでクラスに保存する
    ''' </summary>
    ''' <param name="pKeyCode">管理No、管理Noのリスト、資材コードなどの検索条件</param>
    ''' <param name="pClass">ME機器クラス、Cardクラス、リストの基底クラスのいずれか</param>
    ''' <param name="pClassName">baseクラスの名前</param>
    ''' <returns>-1:エラー -9:該当のレコードが1件もない 上記以外:読み込んだレコード件数</returns>
    ''' <remarks>データが取得された場合、読み込み後のレコード件数を返す</remarks>
    Public Function GetData2Class(ByVal pKeyCode As Object, ByRef pClass As Object, ByVal pClassName As クラス名, _
                                  Optional ByVal tx As SqlTransaction = Nothing) As Integer

        ' Only row 0 is ever mapped, but RecordCount is the full row count of the first result
        ' table. A key that matches several rows therefore returns a count above 1 with only the
        ' first row loaded.
        Dim RecordCount As Integer
        ' strSQL starts empty and is reused after the main query: for the department lookup in the
        ' 資材 case and for the category lookup in the AttachedFile case. Once mapping begins, it no
        ' longer holds the main query text.
        Dim strSQL As String = ""
        ' Adp is declared without an instance and is reassigned for each secondary lookup.
        ' Whatever it last referenced is what the Finally block disposes.
        Dim Adp As SqlDataAdapter

        ' dstTemp receives one DataTable per result set of the main query. Every mapping case
        ' below reads only the first row of its first table.
        Dim dstTemp As New DataSet


        ' Opening the connection, running the query and every mapping step all sit inside this
        ' Try, so any exception becomes a logged -1 instead of reaching the caller.
        Try

            '------------検索キーをpKeyに格納する
            '・検索条件の管理コードのリスト: string、先頭に「@list_」
            '・検索条件の管理コード: string、先頭に「@list_」はない
            Dim pKey As Object
            ' TypeOf ... Is String is False for Nothing. A Nothing key therefore takes the Else
            ' branch and stays Nothing until the @Key binding turns it into an empty string.
            If TypeOf pKeyCode Is String Then
                ' Mid is 1-based. The first six characters are compared with "@list_", and the key
                ' keeps everything from the seventh onward, so "@list_ABC" gives "ABC". A shorter
                ' string, or one without the prefix, is used as is.
                If Mid(pKeyCode, 1, 6) = "@list_" Then
                    ' The stripped text is still bound to @Key as one value and compared with = by
                    ' whichever query is chosen below, so it is matched as a single string.
                    pKey = Mid(pKeyCode, 7)
                Else
                    ' A string without the prefix is used verbatim, so "A001" stays "A001". No
                    ' trimming or case change is applied.
                    pKey = pKeyCode
                End If
            Else
                ' Non-string keys, such as numeric IDs, are passed through unchanged here and only
                ' become text when bound to @Key.
                pKey = pKeyCode
            End If


            '------------SQL文字列の生成
            Select Case pClassName
                ' An unknown pClassName leaves strSQL empty. Fill then fails because the command
                ' text is not set, and the call returns -1.
                Case クラス名.資材
                    ' Stored procedures receive @Key the same way as the plain queries below; the
                    ' adapter sends the EXEC text as written.
                    strSQL = "EXEC SP_SchEquipmentByEquipNo @Key"
                ' The periodic check information also comes from a stored procedure that takes
                ' only @Key. The mapping for this case expects columns such as 購入日 and 現運転時間 in
                ' the first result set.
                Case クラス名.定期点検情報
                    strSQL = "EXEC SP_SchPeriodicCheckInfo @Key"
                Case クラス名.カタログ
                    ' The catalog row comes from QM_CatalogWithAdditionalInfo, whose row also
                    ' carries the Value1 to Value10 columns that the mapping reads into
                    ' AdditionalInfo.
                    strSQL = "SELECT *"
                    strSQL += " FROM QM_CatalogWithAdditionalInfo"
                    strSQL += " WHERE [カタログコード] = @Key"
                Case クラス名.装置
                    ' The 装置 row seeds a new MaintenanceCard. This result must therefore carry the
                    ' equipment columns as well as the department, supplier, maker and status
                    ' names that the mapping reads.
                    strSQL = "SELECT *"
                    strSQL += " FROM QM_Equips"
                    strSQL += " WHERE [管理コード] = @Key"
                Case クラス名.WaitingHistory
                    ' Waiting history is matched on HistoryID. The mapping copies the same key
                    ' into the card with CLng, so the key must be numeric text.
                    strSQL = "SELECT *"
                    strSQL += " FROM QT_WaitHistory"
                    strSQL += " WHERE HistoryID = @Key"
                Case クラス名.DailyCheckHistory
                    ' Daily check history is matched on 履歴ID and loaded into a StatusCard supplied
                    ' by the caller.
                    strSQL = "SELECT *"
                    strSQL += " FROM QT_DailyCheck"
                    strSQL += " WHERE 履歴ID = @Key"
                Case クラス名.UsingHistory
                    ' Using history is matched on the same key column name as waiting history but
                    ' in a different table, and its mapping also reads DepartmentCode.
                    strSQL = "SELECT *"
                    strSQL += " FROM QT_UseHistory"
                    strSQL += " WHERE HistoryID = @Key"
                Case クラス名.保守履歴
                    ' Maintenance history rows are matched on 保守履歴ID. They must carry the
                    ' equipment, supplier, maker and cost columns that the MaintenanceCard mapping
                    ' reads.
                    strSQL = "SELECT *"
                    strSQL += " FROM QT_MaintenanceHistory"
                    strSQL += " WHERE 保守履歴ID = @Key"
                Case クラス名.定期点検履歴
                    ' The periodic check history table is also filtered on a column named 保守履歴ID,
                    ' and the mapping stores the key as 定期点検履歴ID.
                    strSQL = "SELECT *"
                    strSQL += " FROM QT_PeriodicCheck"
                    strSQL += " WHERE 保守履歴ID = @Key"
                ' This uses the same equipment query as 装置. Only the mapping below differs.
                Case クラス名.定期点検履歴_前回定期点検日取得用
                    strSQL = "SELECT *"
                    ' The matching mapping case reads only the 前回点検年月日 column of this row.
                    strSQL += " FROM QM_Equips"
                    strSQL += " WHERE [管理コード] = @Key"
                ' The current status is looked up by equipment code, not by a history ID like
                ' StatusHistory below.
                Case クラス名.StatusHistory_Current
                    strSQL = "SELECT *"
                    ' QM_Status is searched by equipment code. The mapping reads only 管理コード and
                    ' ステータス開始日 from the row.
                    strSQL += " FROM QM_Status"
                    strSQL += " WHERE [管理コード] = @Key"
                Case クラス名.StatusHistory
                    strSQL = "SELECT *"
                    ' A status history row is matched on its own 履歴ID, and its 管理No column
                    ' identifies the equipment.
                    strSQL += " FROM QT_StatusHistory"
                    strSQL += " WHERE 履歴ID = @Key"
                Case クラス名.貸出情報
                    strSQL = "SELECT *"
                    ' A rental is matched on 貸出ID. The mapping reads 貸出ID back from the row rather
                    ' than taking it from the key.
                    strSQL += " FROM QT_RentHistory"
                    strSQL += " WHERE 貸出ID = @Key"
                ' This lookup uses the equipment code rather than 貸出ID. If the view holds several
                ' rows for one code, only the first is loaded while the count covers all of them.
                Case クラス名.貸出情報_未返却
                    strSQL = "SELECT *"
                    strSQL += " FROM QT_RentHistory_StillRenting"
                    strSQL += " WHERE 管理コード = @Key"
                Case クラス名.Classification
                    strSQL = "SELECT *"
                    ' Classification rows are matched on ClassDivCode and mapped into a new
                    ' ClassDivInfo.
                    strSQL += " FROM M_ClassDiv"
                    strSQL += " WHERE ClassDivCode = @Key"
                Case クラス名.SpecificMainte
                    strSQL = "SELECT *"
                    ' Special maintenance divisions are matched on EXMainteDivCode and mapped into
                    ' a new EXMainteDivInfo.
                    strSQL += " FROM M_EXMaintenanceDivision"
                    strSQL += " WHERE EXMainteDivCode = @Key"
                Case クラス名.Request
                    strSQL = "SELECT *"
                    ' Requests are matched on VoucherNo, and the mapping takes SeqNo from the
                    ' VoucherNo column of the row.
                    strSQL += " FROM Q_VoucherHistory"
                    strSQL += " WHERE VoucherNo = @Key"
                Case クラス名.DailyReport
                    strSQL = "SELECT *"
                    ' Daily and monthly reports share the ReportID key and most column names. The
                    ' two mappings differ only in the plan columns that the daily report reads.
                    strSQL += " FROM T_DailyReport"
                    strSQL += " WHERE ReportID = @Key"
                Case クラス名.MonthlyReport
                    strSQL = "SELECT *"
                    strSQL += " FROM T_MonthlyReport"
                    strSQL += " WHERE ReportID = @Key"
                Case クラス名.AttachedFile
                    strSQL = "SELECT *"
                    ' Attached files are matched on FileID. The row's PeriodicCheckID decides
                    ' which way the mapping fills RelatedData.
                    strSQL += " FROM M_AttachedFileList"
                    strSQL += " WHERE FileID = @Key"
                Case クラス名.Maker
                    strSQL = "SELECT *"
                    ' Makers are matched on メーカコード and loaded into the caller's MakerInfo.
                    strSQL += " FROM QM_Maker"
                    strSQL += " WHERE メーカコード = @Key"
                Case クラス名.Supplier
                    strSQL = "SELECT *"
                    ' Suppliers are matched on 仕入先コード. The column names the mapping reads differ
                    ' slightly from the maker ones, for example ＦＡＸ番号 and コメント.
                    strSQL += " FROM QM_Supplier"
                    strSQL += " WHERE 仕入先コード = @Key"
                Case クラス名.User
                    strSQL = "SELECT *"
                    ' Users are matched on ユーザコード and loaded into the caller's UserCard.
                    strSQL += " FROM QM_User"
                    strSQL += " WHERE ユーザコード = @Key"
                Case クラス名.Authority
                    strSQL = "SELECT *"
                    ' Authorities are matched on AuthorityCode and loaded into the caller's
                    ' AuthorityInfo.
                    strSQL += " FROM M_Authority"
                    strSQL += " WHERE AuthorityCode = @Key"
                Case クラス名.PeriodicInterval
                    strSQL = "SELECT *"
                    ' The interval table needs both the equipment and the interval ID to pick one
                    ' row.
                    strSQL += " FROM M_PeriodicCheckInterval"
                    ' This query is the only one keyed on two values. @EquipNo is bound from the
                    ' object passed in, not from pKeyCode.
                    strSQL += " WHERE EquipNo = @EquipNo AND MemoID = @Key"
                Case クラス名.Message
                    strSQL = "SELECT *"
                    ' Messages are matched on メッセージID and loaded into the caller's MessageCard.
                    strSQL += " FROM QT_MessageList"
                    strSQL += " WHERE メッセージID = @Key"
            End Select


            ' The shared connection is opened here if needed but never closed in this function, so
            ' it stays open after return. Every later query in this call, and any transaction
            ' passed in, runs on this same connection.
            If Not gdbCONN.State = ConnectionState.Open Then gdbCONN.Open()
            ' The adapter runs on the shared gdbCONN. Because the connection is already open, Fill
            ' leaves it open afterwards; Fill closes only a connection that it opened itself.
            Adp = New SqlDataAdapter(strSQL, gdbCONN)
            ' The key is always sent as text. Appending "" turns Nothing into an empty string and
            ' a number into its digits, so numeric ID columns are compared through SQL Server's
            ' implicit conversion.
            Adp.SelectCommand.Parameters.AddWithValue("@Key", pKey & "")
            ' Only this query has a second parameter. Its value comes from the object passed in,
            ' so pClass must already be a PeriodicCheckInterval with 管理No filled. Any other type
            ' fails the DirectCast and the call returns -1.
            If pClassName = クラス名.PeriodicInterval Then
                ' Appending "" sends an unset 管理No as an empty string rather than as a database
                ' null, so the equality test on EquipNo is always made against text.
                Adp.SelectCommand.Parameters.AddWithValue("@EquipNo", DirectCast(pClass, PeriodicCheckInterval).管理No & "")
            End If
            ' When a transaction is pending on gdbCONN, SqlClient refuses to run a command whose
            ' Transaction is not set, so tx must be attached to every command run here. tx must
            ' also belong to gdbCONN.
            If Not IsNothing(tx) Then
                ' The same attachment is repeated for each secondary adapter below, because each
                ' new adapter builds its own command with no transaction set.
                Adp.SelectCommand.Transaction = tx
            End If
            ' Fill executes the command and adds one table per result set. If a stored procedure
            ' returns several sets, only the first table is used below.
            Adp.Fill(dstTemp)
            ' The rows stay in dstTemp after the adapter is disposed, so mapping can continue
            ' without the command.
            Adp.Dispose()

            ' Tables(0) exists even when a SELECT returns no rows, because Fill still adds the
            ' empty table. If a stored procedure returns no result set at all, there is no table
            ' and the call ends in the general catch with -1.
            RecordCount = dstTemp.Tables(0).Rows.Count
            ' Not-found returns -9 before any mapping, so pClass is left exactly as the caller
            ' passed it. The mapping below can therefore assume at least one row.
            If RecordCount < 1 Then
                ' -9 is kept apart from -1 so a caller can tell "no such record" from a failed
                ' query or mapping.
                Return -9   '0レコード  該当のレコードが1件もない

            End If


            '---------データベースから値を取得
            Select Case pClassName
                Case クラス名.資材
                    ' A fresh MEMachine is built on every call, so nothing the caller passed in
                    ' pClass is reused for this case.
                    Dim machine As New MEMachine
                    ' pClass is replaced before any field is read. If a later conversion throws,
                    ' the caller still receives this partly filled MEMachine along with -1.
                    pClass = machine
                    ' Inside this With block every leading dot refers to machine, which is already
                    ' the object held in pClass.
                    With machine
                        '-----------汎用項目データを取得
                        Dim addtionalInfo As New typAddtionalInfo

                        ' 管理No is taken from the row's 管理コード column rather than from the key, so
                        ' the value kept is the one stored in the database.
                        .管理No = dstTemp.Tables(0).Rows(0)("管理コード")
                        ' A blank image path is tolerated here. 機器名称 on the next line, by
                        ' contrast, is copied directly from the row.
                        .機器画像パス = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("機器画像パス"))
                        ' Columns read with CStr, CInt, CLng, CShort, CDate or CBool must not be
                        ' null. DBNull cannot be converted, so a null there ends the call with -1.
                        ' Columns assigned with no conversion behave the same unless the property
                        ' is typed Object. Only the DBNull2... helpers tolerate nulls.
                        .機器名称 = dstTemp.Tables(0).Rows(0)("機器名称")
                        ' The maker code is widened to Long with CLng. A non-numeric value raises
                        ' and ends the call with -1.
                        .メーカーコード = CLng(dstTemp.Tables(0).Rows(0)("メーカコード"))
                        .メーカー名 = CStr(dstTemp.Tables(0).Rows(0)("メーカ名"))
                        ' 仕入先コード is narrowed to Short with CShort. A value above 32767, for
                        ' example 40000, overflows and the call returns -1, whereas the 装置 and
                        ' 保守履歴 cases read the same column with CInt.
                        .仕入先コード = CShort(dstTemp.Tables(0).Rows(0)("仕入先コード"))
                        .仕入先名 = CStr(dstTemp.Tables(0).Rows(0)("仕入先名"))
                        ' カテゴリコード and カテゴリ名 are assigned without conversion, so their types follow
                        ' the MEMachine properties.
                        .カテゴリコード = dstTemp.Tables(0).Rows(0)("カテゴリコード")
                        .カテゴリ名 = dstTemp.Tables(0).Rows(0)("カテゴリ名")
                        ' The first subcategory is required, because CStr on a null column raises.
                        ' The second subcategory below is optional.
                        .サブカテゴリコード1 = CStr(dstTemp.Tables(0).Rows(0)("サブカテゴリコード1"))
                        .サブカテゴリ名1 = CStr(dstTemp.Tables(0).Rows(0)("サブカテゴリ名1"))
                        ' A null or empty second subcategory is stored as "-1" so that it can be
                        ' told apart from a real code.
                        If DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("サブカテゴリコード2")) = "" Then
                            .サブカテゴリコード2 = (-1).ToString  '無効な値
                        Else
                            .サブカテゴリコード2 = CStr(dstTemp.Tables(0).Rows(0)("サブカテゴリコード2"))
                        End If
                        ' The second subcategory name is optional text, matching the optional code
                        ' above.
                        .サブカテゴリ名2 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("サブカテゴリ名2"))
                        ' 型式コード is read as Long here, while the 装置 and 保守履歴 cases keep it as text
                        ' with CStr.
                        .型式コード = CLng(dstTemp.Tables(0).Rows(0)("型式コード"))
                        .型式 = dstTemp.Tables(0).Rows(0)("型式名")
                        .型式内連番 = dstTemp.Tables(0).Rows(0)("型式内連番")
                        ' The manufacturing number, parent code, hospital number, SPD code, JAN
                        ' code and approval number are all optional text and go through
                        ' DBNull2ZeroStr.
                        .製造No = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("製造番号"))
                        .親管理No = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("親管理コード"))
                        .院内備品番号 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("院内備品No"))
                        .SPD商品コード = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("SPD商品コード"))
                        .JANコード = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("JANコード"))
                        .医療用承認番号 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("医療用承認番号"))
                        ' カタログコード and 品目分類コード go through DBNull2ZeroInt, so equipment without a
                        ' catalog link still loads.
                        .カタログコード = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("カタログコード"))
                        .品目分類コード = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("品目分類コード"))
                        ' 施設コード uses DBNull2Selectval_None, the same helper used for other
                        ' optional selection codes such as メンテナンス担当者コード.
                        .施設コード = DBNull2Selectval_None(dstTemp.Tables(0).Rows(0)("施設コード"))
                        ' The managing and deployment departments are required. CInt and CStr
                        ' raise on null, which ends the call with -1.
                        .管理部署コード = CInt(dstTemp.Tables(0).Rows(0)("管理部署コード"))
                        .管理部署名 = CStr(dstTemp.Tables(0).Rows(0)("管理部署名"))
                        .配備部署コード = CInt(dstTemp.Tables(0).Rows(0)("配備部署コード"))
                        .配備部署名 = CStr(dstTemp.Tables(0).Rows(0)("配備部署名"))
                        ' The class code is first turned into text and then parsed by CInt, so the
                        ' text must be numeric: "2" gives 2, while CInt of an empty string raises.
                        .クラス分類コード = CInt(DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("クラス分類コード")))
                        .クラス分類名 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("クラス分類名"))
                        ' The special maintenance code and name are optional and are read through
                        ' the null-tolerant helpers.
                        .特定保守管理区分コード = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("特定保守管理区分コード"))
                        .特定保守管理区分名 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("特定保守管理区分名"))
                        ' 電気容量 is kept as text.
                        .電気容量 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("電気容量"))

                        '--------診療科コード配列に該当の診療科コードを代入
                        'SQL文
                        strSQL = "SELECT DepartmentCode FROM M_RelationalDepartment WHERE EquipCode = @Key"

                        'データコマンドの設定
                        Adp = New SqlDataAdapter(strSQL, gdbCONN)
                        ' The department links are read with a second query on the same
                        ' connection. Its key is pKey, the same key text as the main query, not
                        ' 管理No from the row.
                        Adp.SelectCommand.Parameters.AddWithValue("@Key", pKey & "")
                        ' A separate DataSet keeps the department rows apart from dstTemp, which
                        ' the mapping keeps reading after this lookup.
                        Dim dstRelationalDepartment As New DataSet
                        ' strRD collects the codes as "code;" pieces before they are split back
                        ' into integers.
                        Dim strRD As String = ""

                        ' The department query must join the caller's transaction for the same
                        ' reason as the main query.
                        If Not IsNothing(tx) Then
                            Adp.SelectCommand.Transaction = tx
                        End If

                        'データセットの作成
                        Adp.Fill(dstRelationalDepartment)

                        Adp.Dispose()
                        ' With zero rows the loop body never runs and strRD stays empty.
                        For i As Integer = 0 To dstRelationalDepartment.Tables(0).Rows.Count - 1
                            ' Codes are joined into one string, for example rows 3, 7 and 12 give
                            ' "3;7;12;". CInt forces each value to be numeric; a non-numeric value
                            ' fails the whole call.
                            strRD &= CInt(dstRelationalDepartment.Tables(0).Rows(i)(0)).ToString & ";"
                        Next
                        ' With no linked departments, 診療科コード is not assigned and keeps whatever
                        ' the new MEMachine holds.
                        If dstRelationalDepartment.Tables(0).Rows.Count > 0 Then
                            ' This drops the trailing separator, so "3;7;12;" becomes "3;7;12"
                            ' before the split.
                            strRD = Mid(strRD, 1, Len(strRD) - 1)


                            ' intRD(0) declares an array with one element at index 0. ReDim
                            ' Preserve below extends it one element at a time.
                            Dim intRD(0) As Integer
                            ' The array starts with one slot and grows by one after each element
                            ' except the last. Three codes therefore give indices 0 to 2 with no
                            ' empty slot at the end.
                            For i As Integer = 0 To Split(strRD, delimiter:=";").Length - 1
                                ' Each pass splits strRD again and converts the i-th piece. For
                                ' "3;7;12", pass 0 stores 3 and resizes to upper bound 1, pass 1
                                ' stores 7 and resizes to 2, and pass 2 stores 12 and exits before
                                ' resizing.
                                intRD(i) = CInt(Split(strRD, delimiter:=";")(i))
                                ' Exiting before the ReDim on the last piece keeps the array
                                ' length equal to the number of codes.
                                If i = Split(strRD, delimiter:=";").Length - 1 Then Exit For
                                ReDim Preserve intRD(i + 1)
                            Next

                            ' The finished array replaces 診療科コード only when at least one department
                            ' was found.
                            .診療科コード = intRD
                        End If
                        ' Dropping this reference releases only the local name; the codes already
                        ' live in 診療科コード.
                        dstRelationalDepartment = Nothing

                        ' The purchase date is copied as the row gives it. The elapsed-years step
                        ' below compares it with "" and passes it to Year.
                        .購入年月日 = dstTemp.Tables(0).Rows(0)("購入年月日")
                        ' 購入価格 must be numeric and not null. 定価 on the next line is copied without
                        ' conversion.
                        .購入価格 = CDbl(dstTemp.Tables(0).Rows(0)("購入価格"))
                        .定価 = dstTemp.Tables(0).Rows(0)("定価")

                        ' The elapsed years are a plain difference of calendar years. A purchase
                        ' in December read in January of the next year gives 1, even though only
                        ' weeks have passed.
                        If Not .購入年月日 = "" Then
                            .経過年数 = Year(Today) - Year(.購入年月日)
                        Else
                            ' A purchase date equal to "" yields 0 instead of calling Year on it.
                            .経過年数 = 0
                        End If
                        ' The buyer is optional text.
                        .購入者 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("購入者"))
                        ' The three document flags (purchase request, approval and manifest) are
                        ' copied raw, while their dates and numbers are optional text.
                        .購入依頼書存在フラグ = dstTemp.Tables(0).Rows(0)("購入依頼書存在フラグ")
                        .購入依頼年月日 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("購入依頼年月日"))
                        .購入依頼No = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("購入依頼No"))
                        .稟議書存在フラグ = dstTemp.Tables(0).Rows(0)("稟議書存在フラグ")
                        .稟議書年月日 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("稟議書年月日"))
                        .稟議書No = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("稟議書No"))
                        ' 廃棄年月日 is read twice: once through DBNull2ZeroStr for the stored text,
                        ' and once raw for the disposal flag below.
                        .廃棄年月日 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("廃棄年月日"))
                        ' The disposal flag follows the raw column's null state, not the converted
                        ' string above.
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("廃棄年月日")) Then
                            ' Any non-null disposal date, whatever its value, marks the machine as
                            ' disposed.
                            .廃棄済フラグ = False
                        Else
                            .廃棄済フラグ = True
                        End If
                        .マニフェスト存在フラグ = dstTemp.Tables(0).Rows(0)("マニフェスト存在フラグ")
                        .マニフェストNo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("マニフェストNo"))
                        ' The contract flag and yearly maintenance cost are copied raw, so the row
                        ' must supply both.
                        .年間保守契約有無 = dstTemp.Tables(0).Rows(0)("年間保守契約有無")
                        .年間保守費用 = dstTemp.Tables(0).Rows(0)("年間保守費用")
                        .メンテナンス担当者コード = DBNull2Selectval_None(dstTemp.Tables(0).Rows(0)("メンテナンス担当者コード"))

                        ' The month-based and hour-based check intervals and the current operating
                        ' time are copied without conversion.
                        .nヶ月毎点検 = dstTemp.Tables(0).Rows(0)("nヶ月毎点検")
                        .現運転時間 = dstTemp.Tables(0).Rows(0)("運転時間")

                        .n時間運転毎点検 = dstTemp.Tables(0).Rows(0)("n時間運転毎点検")

                        ' The hour reading at the last check is optional and goes through
                        ' DBNull2ZeroInt.
                        .前回点検時運転時間 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("前回点検時運転時間"))


                        ' A missing previous check date is stored as DateTime.MinValue, which
                        ' serves as the "never checked" value for this field.
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("前回点検年月日")) Then
                            .前回定期点検実施日 = DateTime.MinValue
                        Else
                            ' A stored previous check date is copied as is, with no conversion.
                            .前回定期点検実施日 = dstTemp.Tables(0).Rows(0)("前回点検年月日")
                        End If

                        '定期点検情報の読み込み
                        .次回定期点検予定日_院内 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("定期点検予定日"))
                        ' These two calls run on the object as filled up to this point. Everything
                        ' assigned below, from 資産区分コード onward, is not yet set when they run, so
                        ' move them only with that in mind.
                        .PeriodicCheckBIntervals_Get()
                        .PeriodicCheckAlerts_Get()


                        ' 資産区分コード is wrapped in CInt after DBNull2ZeroInt, which fixes its type as
                        ' Integer.
                        .資産区分コード = CInt(DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("資産区分コード")))   '医療機器かどうか
                        .資産区分名称 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("資産区分名称"))    '文字列
                        ' 耐用年数 is copied raw and is required.
                        .耐用年数 = dstTemp.Tables(0).Rows(0)("耐用年数")
                        .レンタル期限 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("レンタル期限"))
                        ' ステータス holds the numeric ステータスコード column, converted with CInt.
                        .ステータス = CInt(dstTemp.Tables(0).Rows(0)("ステータスコード"))
                        ' The status start date is copied raw, so a null here fails the call.
                        .ステータス開始日 = dstTemp.Tables(0).Rows(0)("ステータス開始日")
                        .メーカ修理中フラグ = dstTemp.Tables(0).Rows(0)("メーカ修理中フラグ")
                        .備考 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("備考"))

                        ' The registration columns are copied raw, so every equipment row must
                        ' supply them.
                        .登録年月日 = dstTemp.Tables(0).Rows(0)("登録年月日")
                        .登録者ユーザコード = dstTemp.Tables(0).Rows(0)("登録ユーザコード")
                        .登録ユーザ名 = dstTemp.Tables(0).Rows(0)("登録ユーザ名")
                        .登録ログイン名 = dstTemp.Tables(0).Rows(0)("登録ログイン名")
                        ' 感染症フラグ is copied raw, like the other flags.
                        .感染症フラグ = dstTemp.Tables(0).Rows(0)("感染症フラグ")

                        ' The ten general-purpose values are gathered in a local typAddtionalInfo
                        ' first and attached to the machine in one assignment below.
                        addtionalInfo.AdditionalInfoValue1 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value1"))
                        addtionalInfo.AdditionalInfoValue2 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value2"))
                        addtionalInfo.AdditionalInfoValue3 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value3"))
                        addtionalInfo.AdditionalInfoValue4 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value4"))
                        addtionalInfo.AdditionalInfoValue5 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value5"))
                        addtionalInfo.AdditionalInfoValue6 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value6"))
                        addtionalInfo.AdditionalInfoValue7 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value7"))
                        addtionalInfo.AdditionalInfoValue8 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value8"))
                        addtionalInfo.AdditionalInfoValue9 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value9"))
                        addtionalInfo.AdditionalInfoValue10 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value10"))
                        ' The general-purpose values are attached only after all ten are set.
                        .汎用項目 = addtionalInfo

                    End With

                Case クラス名.定期点検情報
                    ' Every field in this case uses a strict conversion. A null column in the
                    ' procedure's result therefore raises and leaves the fields before it already
                    ' set on the caller's object.
                    With DirectCast(pClass, PeriodicCheckInfo)
                        ' The equipment number is taken from the search key, not from the result.
                        ' pClass must already be a PeriodicCheckInfo because it is filled in place
                        ' rather than replaced.
                        .EquipNo = CStr(pKey)
                        ' The purchase date and the last and next check dates must all be real
                        ' dates, because CDate raises on null.
                        .DateOfPurchase = CDate(dstTemp.Tables(0).Rows(0)("購入日"))
                        .StillNotChecked = CBool(dstTemp.Tables(0).Rows(0)("購入後未点検フラグ"))
                        .DateOfLastCheck = CDate(dstTemp.Tables(0).Rows(0)("最終点検実施日"))
                        .DateOfNextCheck = CDate(dstTemp.Tables(0).Rows(0)("次回点検実施日"))
                        ' Interval A comes from 定時点検間隔 and interval B from 定期点検間隔. The same A/B
                        ' pairing holds for the two flags below.
                        .Interval_PeriodicCheckA = CLng(dstTemp.Tables(0).Rows(0)("定時点検間隔"))
                        .Interval_PeriodicCheckB = CLng(dstTemp.Tables(0).Rows(0)("定期点検間隔"))
                        .IsCheckA = CBool(dstTemp.Tables(0).Rows(0)("定時点検実施フラグ"))
                        .IsCheckB = CBool(dstTemp.Tables(0).Rows(0)("定期点検実施フラグ"))
                        ' The current and last-checked operating times are both read as Long from
                        ' their own columns.
                        .CurrentOperatingTime = CLng(dstTemp.Tables(0).Rows(0)("現運転時間"))
                        .LastCheckedOperatingTime = CLng(dstTemp.Tables(0).Rows(0)("最終点検時運転時間"))

                    End With

                Case クラス名.カタログ
                    '-----カタログデータを取得
                    Dim Catalog As New MECatalog
                    ' The catalog's ten general-purpose values are collected here and attached as
                    ' AdditionalInfo at the end of the block.
                    Dim addtionalInfo As New typAddtionalInfo
                    With Catalog
                        ' AddNew False marks the catalog as loaded from the database rather than
                        ' new.
                        .AddNew = False
                        ' CatalogNo comes from the original pKeyCode, not from the stripped pKey,
                        ' and is parsed with CInt, so "120" gives 120.
                        .CatalogNo = CInt(pKeyCode)
                        .CatalogName = CStr(dstTemp.Tables(0).Rows(0)("カタログ機器名称"))
                        ' Maker and supplier codes are Integer here, whereas the 資材 case uses Long
                        ' and Short for the same columns.
                        .MakerCode = CInt(dstTemp.Tables(0).Rows(0)("メーカコード"))
                        .MakerName = CStr(dstTemp.Tables(0).Rows(0)("メーカ名"))
                        ' PurchaceCode holds the supplier code taken from 仕入先コード.
                        .PurchaceCode = CInt(dstTemp.Tables(0).Rows(0)("仕入先コード"))
                        .PurchaceName = CStr(dstTemp.Tables(0).Rows(0)("仕入先名"))
                        ' The category and first subcategory are required, while the second
                        ' subcategory may be null.
                        .CategoryCode = CStr(dstTemp.Tables(0).Rows(0)("カテゴリコード"))
                        .CategoryName = CStr(dstTemp.Tables(0).Rows(0)("カテゴリ名"))
                        .CategoryCodeSub1 = CStr(dstTemp.Tables(0).Rows(0)("サブカテゴリコード1"))
                        .CategoryNameSub1 = CStr(dstTemp.Tables(0).Rows(0)("サブカテゴリ名1"))
                        .CategoryCodeSub2 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("サブカテゴリコード2"))
                        .CategoryNameSub2 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("サブカテゴリ名2"))
                        ' 型式コード is kept as text in the catalog.
                        .ModelCode = CStr(dstTemp.Tables(0).Rows(0)("型式コード"))
                        .ModelName = CStr(dstTemp.Tables(0).Rows(0)("型式"))
                        ' 一定運転時間毎点検 fills PeriodicCheckA and 一定期間毎点検 fills PeriodicCheckB.
                        .PeriodicCheckA = CLng(dstTemp.Tables(0).Rows(0)("一定運転時間毎点検"))
                        .PeriodicCheckB = CLng(dstTemp.Tables(0).Rows(0)("一定期間毎点検"))
                        .ApprovalNo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("医療用承認番号"))
                        ' The flag is set first, and the If below reads it back through
                        ' Catalog.MainteContract.
                        .MainteContract = CBool(dstTemp.Tables(0).Rows(0)("年間保守契約有無"))
                        ' Contract years and cost are read only when the contract flag is set;
                        ' otherwise they are zeroed and those columns are not touched.
                        If Catalog.MainteContract Then
                            ' Contract years and yearly cost are required once the flag is True.
                            .ContractInterval = CLng(dstTemp.Tables(0).Rows(0)("保守契約年数"))
                            .ContractCost = CDbl(dstTemp.Tables(0).Rows(0)("年間保守費用"))
                        Else
                            .ContractInterval = 0
                            .ContractCost = 0
                        End If
                        ' The sales start date may be null. The end-of-sales and end-of-support
                        ' dates are governed by their flags instead.
                        .DateOfSalesBeginning = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("販売開始年月日"))
                        .EndOfSales = CBool(dstTemp.Tables(0).Rows(0)("販売終了フラグ"))
                        ' The end-of-sales date is read only when the flag is set. Otherwise
                        ' DateTime.MinValue stands for "no date", and the same applies to end of
                        ' support below.
                        If Catalog.EndOfSales Then
                            ' A set flag requires a real end-of-sales date, because CDate raises
                            ' on null.
                            .DateOfSalesEnd = CDate(dstTemp.Tables(0).Rows(0)("販売終了年月日"))
                        Else
                            .DateOfSalesEnd = DateTime.MinValue
                        End If
                        .EndOfSupport = CBool(dstTemp.Tables(0).Rows(0)("サポート終了フラグ"))
                        If Catalog.EndOfSupport Then
                            ' The same rule applies to the end-of-support date.
                            .DateOfSupportEnd = CDate(dstTemp.Tables(0).Rows(0)("サポート終了年月日"))
                        Else
                            .DateOfSupportEnd = DateTime.MinValue
                        End If
                        ' The price and service life are required numbers.
                        .FixedPrice = CDbl(dstTemp.Tables(0).Rows(0)("定価"))
                        .Life = CLng(dstTemp.Tables(0).Rows(0)("耐用年数"))
                        .PictPath = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("機器画像パス"))
                        ' Both division codes are read with CInt, so a null in either raises and
                        ' the call returns -1.
                        .ClassDivCode = CInt(dstTemp.Tables(0).Rows(0)("クラス分類コード"))
                        .ExMainteDivCode = CInt(dstTemp.Tables(0).Rows(0)("特定保守管理区分コード"))
                        .Capacitance = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("電気容量"))
                        .Memo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("備考"))
                        ' The registration date is required.
                        .DateOfRegistration = CDate(dstTemp.Tables(0).Rows(0)("登録日"))
                        ' A null update date becomes Nothing. IIf evaluates both branches, which
                        ' is harmless here because both are plain column reads.
                        .DateOfUpdate = IIf(IsDBNull(dstTemp.Tables(0).Rows(0)("更新日")), Nothing, dstTemp.Tables(0).Rows(0)("更新日"))

                        addtionalInfo.AdditionalInfoValue1 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value1"))
                        addtionalInfo.AdditionalInfoValue2 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value2"))
                        addtionalInfo.AdditionalInfoValue3 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value3"))
                        addtionalInfo.AdditionalInfoValue4 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value4"))
                        addtionalInfo.AdditionalInfoValue5 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value5"))
                        addtionalInfo.AdditionalInfoValue6 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value6"))
                        addtionalInfo.AdditionalInfoValue7 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value7"))
                        addtionalInfo.AdditionalInfoValue8 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value8"))
                        addtionalInfo.AdditionalInfoValue9 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value9"))
                        addtionalInfo.AdditionalInfoValue10 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Value10"))
                        ' AdditionalInfo is assigned after all ten values are filled.
                        .AdditionalInfo = addtionalInfo

                    End With
                    ' pClass is replaced only after the whole catalog is built, so a conversion
                    ' error in this case leaves pClass as the caller passed it.
                    pClass = Catalog

                Case クラス名.装置
                    ' This case fills a MaintenanceCard from the equipment row as the start of a
                    ' new maintenance entry. The maintenance fields below are set to fixed
                    ' starting values rather than read from the row.
                    Dim equip As New MaintenanceCard
                    With equip
                        ' 管理No is copied raw from 管理コード, as in the 資材 case.
                        .管理No = dstTemp.Tables(0).Rows(0)("管理コード")
                        .管理No親 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("親管理コード"))
                        .SPD商品コード = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("SPD商品コード"))
                        .院内備品No = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("院内備品No"))
                        ' Maker and supplier codes and names, including the kana names, are all
                        ' required in this case.
                        .メーカコード = CInt(dstTemp.Tables(0).Rows(0)("メーカコード"))
                        .メーカ名 = CStr(dstTemp.Tables(0).Rows(0)("メーカ名"))
                        .カナメーカ名 = CStr(dstTemp.Tables(0).Rows(0)("カナメーカ名"))
                        .仕入先コード = CInt(dstTemp.Tables(0).Rows(0)("仕入先コード"))
                        .仕入先名 = CStr(dstTemp.Tables(0).Rows(0)("仕入先名"))
                        .仕入先カナ名 = CStr(dstTemp.Tables(0).Rows(0)("仕入先カナ名"))
                        .機器名称 = CStr(dstTemp.Tables(0).Rows(0)("機器名称"))
                        .カテゴリコード = CStr(dstTemp.Tables(0).Rows(0)("カテゴリコード"))
                        .カテゴリ名 = CStr(dstTemp.Tables(0).Rows(0)("カテゴリ名"))
                        .型式コード = CStr(dstTemp.Tables(0).Rows(0)("型式コード"))
                        .型式 = CStr(dstTemp.Tables(0).Rows(0)("型式名"))
                        ' 型式内連番 is read with CInt.
                        .型式内連番 = CInt(dstTemp.Tables(0).Rows(0)("型式内連番"))
                        .製造No = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("製造番号"))
                        ' The prices are Double here, while 年間保守費用 below is Long.
                        .購入価格 = CDbl(dstTemp.Tables(0).Rows(0)("購入価格"))
                        .定価 = CDbl(dstTemp.Tables(0).Rows(0)("定価"))
                        ' The purchase date must be a real date here, because it can become the
                        ' baseline for the scheduled check.
                        .購入年月日 = CDate(dstTemp.Tables(0).Rows(0)("購入年月日"))
                        ' The disposal date may be null.
                        .廃棄年月日 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("廃棄年月日"))
                        .機器画像パス = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("機器画像パス"))
                        ' The contract flag and yearly cost are required here, with the cost read
                        ' as Long.
                        .年間保守契約有無 = CBool(dstTemp.Tables(0).Rows(0)("年間保守契約有無"))
                        .年間保守費用 = CLng(dstTemp.Tables(0).Rows(0)("年間保守費用"))
                        ' Department codes are Integer, and their names are required.
                        .管理部署コード = CInt(dstTemp.Tables(0).Rows(0)("管理部署コード"))
                        .管理部署名 = CStr(dstTemp.Tables(0).Rows(0)("管理部署名"))
                        .配備部署コード = CInt(dstTemp.Tables(0).Rows(0)("配備部署コード"))
                        .配備部署名 = CStr(dstTemp.Tables(0).Rows(0)("配備部署名"))
                        ' These codes are not in the equipment row and start at -99 for the new
                        ' entry.
                        .対応区分コード = -99
                        .発生原因コード = -99
                        .対応結果コード = -99
                        .廃棄理由コード = -99
                        ' Both repair flags start False for a new entry. The 保守履歴 case instead
                        ' sets 修理完了フラグ from the end date.
                        .メーカー修理フラグ = False
                        .修理完了フラグ = False
                        ' The start time is the load time, kept as text. In a .NET custom format,
                        ' "/" and ":" are the culture's date and time separators, so the text
                        ' depends on the current culture.
                        .保守開始日 = String.Format("{0:yyyy/MM/dd HH:mm:ss}", DateTime.Now)
                        ' An empty end date marks the entry as not finished, which matches how the
                        ' 保守履歴 case stores a null end date.
                        .保守終了日 = ""
                        ' Every duration of the new entry starts at zero.
                        .保守日数 = 0
                        .保守時間 = 0.0
                        .累計保守日数 = 0
                        .累計保守時間 = 0
                        ' The estimate, the difference and the costs also start at zero.
                        .メーカー見積金額 = 0
                        .メーカー見積と保守費用の差額 = 0
                        .保守費用 = 0
                        .累計保守費用 = 0

                        ' 耐用年数 is required here and read with CInt.
                        .耐用年数 = CInt(dstTemp.Tables(0).Rows(0)("耐用年数"))
                        ' The status code and name are copied raw, and the status start date may
                        ' be null.
                        .ステータスコード = dstTemp.Tables(0).Rows(0)("ステータスコード")
                        .ステータス = dstTemp.Tables(0).Rows(0)("ステータス")
                        .ステータス開始日 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("ステータス開始日"))


                        ' The current meter reading is copied raw, so the row must supply it.
                        .運転時間 = dstTemp.Tables(0).Rows(0)("運転時間")           '現在のメーター運転時間
                        ' The hour-based interval is copied raw, and the hour reading at the last
                        ' check may be null.
                        .ｎ時間毎点検 = dstTemp.Tables(0).Rows(0)("n時間運転毎点検")
                        .ｎ時間毎点検_前回時間 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("前回点検時運転時間"))
                        ' ｎヶ月毎点検 is read before the If below, because DateAdd uses it as the
                        ' number of months.
                        .ｎヶ月毎点検 = dstTemp.Tables(0).Rows(0)("nヶ月毎点検")
                        ' With no previous check, the purchase date is the baseline. The scheduled
                        ' date is the baseline plus n months. DateAdd clamps to month end, so a
                        ' baseline on the 31st plus one month in a 30-day month lands on the 30th.
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("前回点検年月日")) Then
                            .購入後点検未実施フラグ = True
                            ' With no check yet, the purchase date stands in as the previous check
                            ' date.
                            .前回点検実施年月日 = .購入年月日
                            ' For example, with ｎヶ月毎点検 of 6 the scheduled date is six months after
                            ' purchase.
                            .予定されていた点検年月日 = DateAdd(DateInterval.Month, .ｎヶ月毎点検, .購入年月日)
                        Else
                            ' False here means the equipment has been checked at least once.
                            .購入後点検未実施フラグ = False
                            ' Once a check exists, the schedule counts n months from that check
                            ' instead of from purchase.
                            .前回点検実施年月日 = dstTemp.Tables(0).Rows(0)("前回点検年月日")
                            '予定されていた点検年月日は前回点検実施年月日から
                            .予定されていた点検年月日 = DateAdd(DateInterval.Month, .ｎヶ月毎点検, .前回点検実施年月日)
                        End If

                        ' The registration date belongs to the equipment, while the user fields
                        ' below come from the current login.
                        .登録年月日 = CDate(dstTemp.Tables(0).Rows(0)("登録年月日"))
                        ' The registering user is the current login, not the user stored with the
                        ' equipment row.
                        .登録ユーザコード = LOGINInfo.UserCode
                        .登録ユーザ名 = LOGINInfo.UserName
                        .登録ログイン名 = LOGINInfo.LoginName
                        ' The memo of the new entry starts empty.
                        .備考 = ""
                    End With
                    ' pClass is replaced only after the card is fully built.
                    pClass = equip
                Case クラス名.WaitingHistory
                    ' The caller's WaitingCard is filled in place. If pClass is another type,
                    ' DirectCast raises and the call returns -1.
                    With DirectCast(pClass, WaitingCard)
                        ' IsAddNew False marks the card as loaded.
                        .IsAddNew = False
                        ' The key becomes HistoryID through CLng, so a key of "15" gives 15.
                        .HistoryID = CLng(pKey)
                        ' An unreadable or null start date becomes DateTime.MinValue instead of
                        ' raising. The other history cards use the same rule.
                        If IsDate(dstTemp.Tables(0).Rows(0)("DateOfStart")) Then
                            .DateOfStart = CDate(dstTemp.Tables(0).Rows(0)("DateOfStart"))
                        Else
                            .DateOfStart = DateTime.MinValue
                        End If
                        ' EquipNo, UserCode and Memo are required. CStr raises on a null Memo,
                        ' unlike the daily check case, which tolerates a null memo.
                        .EquipNo = CStr(dstTemp.Tables(0).Rows(0)("EquipCode"))
                        .UserCode = CInt(dstTemp.Tables(0).Rows(0)("UserCode"))
                        .Memo = CStr(dstTemp.Tables(0).Rows(0)("Memo"))
                    End With
                Case クラス名.DailyCheckHistory
                    ' The daily check result is held in the caller's StatusCard.
                    With DirectCast(pClass, StatusCard)
                        .IsAddNew = False
                        ' HistoryID comes from the key, not from the row's 履歴ID.
                        .HistoryID = CLng(pKey)
                        ' The equipment code comes from the 管理No column here, not from 管理コード.
                        .EquipCode = CStr(dstTemp.Tables(0).Rows(0)("管理No"))
                        If IsDate(dstTemp.Tables(0).Rows(0)("点検日")) Then
                            .DateOfStart = CDate(dstTemp.Tables(0).Rows(0)("点検日"))
                        Else
                            .DateOfStart = DateTime.MinValue
                        End If
                        ' 点検区分コード is stored as StandbyDivisionCode.
                        .StandbyDivisionCode = CInt(dstTemp.Tables(0).Rows(0)("点検区分コード"))
                        .UserCode = CInt(dstTemp.Tables(0).Rows(0)("ユーザコード"))
                        .Memo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("備考"))
                        ' A null evaluation is stored as -1 so that "not evaluated" is kept apart
                        ' from any real score. The periodic check history uses the same rule.
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("点検結果評価")) Then
                            .Evaluation = enmEvaluation.None
                        Else
                            ' Any stored evaluation is converted with CInt before assignment.
                            .Evaluation = CInt(dstTemp.Tables(0).Rows(0)("点検結果評価"))
                        End If
                        ' The registration date is required, while the modification date may be
                        ' null.
                        .DateOfRegistration = CDate(dstTemp.Tables(0).Rows(0)("データ登録日"))
                        .DateOfModify = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("データ修正日"))
                    End With
                Case クラス名.UsingHistory
                    ' The caller's UsingCard is filled in place, like the waiting card.
                    With DirectCast(pClass, UsingCard)
                        .IsAddNew = False
                        .HistoryID = CLng(pKey)
                        ' The department of use is optional and passes through
                        ' DBNull2Selectval_None.
                        .DepartmentCodeForUse = DBNull2Selectval_None(dstTemp.Tables(0).Rows(0)("DepartmentCode"))
                        If IsDate(dstTemp.Tables(0).Rows(0)("DateOfStart")) Then
                            .DateOfStart = CDate(dstTemp.Tables(0).Rows(0)("DateOfStart"))
                        Else
                            .DateOfStart = DateTime.MinValue
                        End If

                        ' EquipNo, UserCode and Memo are required here as well, just as for the
                        ' waiting card.
                        .EquipNo = CStr(dstTemp.Tables(0).Rows(0)("EquipCode"))
                        .UserCode = CInt(dstTemp.Tables(0).Rows(0)("UserCode"))
                        .Memo = CStr(dstTemp.Tables(0).Rows(0)("Memo"))
                    End With
                Case クラス名.保守履歴
                    ' A new MaintenanceCard is built and assigned to pClass only after every field
                    ' is read.
                    Dim maintenance As New MaintenanceCard
                    With maintenance
                        ' AddNew False marks the maintenance card as loaded.
                        .AddNew = False
                        ' 保守履歴ID comes from the key through CLng.
                        .保守履歴ID = CLng(pKey)
                        If IsDate(dstTemp.Tables(0).Rows(0)("保守開始日")) Then
                            ' Dates in this card are held as formatted text. An unreadable start
                            ' date becomes DateTime.MinValue in the same format, so the field is
                            ' never empty.
                            .保守開始日 = String.Format("{0:yyyy/MM/dd HH:mm:ss}", dstTemp.Tables(0).Rows(0)("保守開始日"))
                        Else
                            ' The same format string keeps the fallback text in the same shape as
                            ' a real start date.
                            .保守開始日 = String.Format("{0:yyyy/MM/dd HH:mm:ss}", DateTime.MinValue)
                        End If
                        ' A recorded end date is what marks the repair as completed. A null end
                        ' date leaves the end as "" and the flag False.
                        If Not IsDBNull(dstTemp.Tables(0).Rows(0)("保守終了日")) Then
                            ' Formatting the raw column value keeps the end date as text in the
                            ' same pattern as the start date.
                            .保守終了日 = String.Format("{0:yyyy/MM/dd HH:mm:ss}", dstTemp.Tables(0).Rows(0)("保守終了日"))
                            .修理完了フラグ = True
                        Else
                            .保守終了日 = ""
                            .修理完了フラグ = False
                        End If
                        ' Supplier and maker codes, names and kana names are required.
                        .仕入先コード = CInt(dstTemp.Tables(0).Rows(0)("仕入先コード"))
                        .仕入先名 = CStr(dstTemp.Tables(0).Rows(0)("仕入先名"))
                        .仕入先カナ名 = CStr(dstTemp.Tables(0).Rows(0)("仕入先カナ名"))
                        .メーカコード = CInt(dstTemp.Tables(0).Rows(0)("メーカコード"))
                        .メーカ名 = CStr(dstTemp.Tables(0).Rows(0)("メーカ名"))
                        .カナメーカ名 = CStr(dstTemp.Tables(0).Rows(0)("カナメーカ名"))
                        ' 管理No is copied raw from 管理コード.
                        .管理No = dstTemp.Tables(0).Rows(0)("管理コード")
                        .管理No親 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("親管理コード"))
                        .SPD商品コード = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("SPD商品コード"))
                        .院内備品No = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("院内備品No"))
                        .機器名称 = CStr(dstTemp.Tables(0).Rows(0)("機器名称"))
                        .カテゴリコード = CStr(dstTemp.Tables(0).Rows(0)("カテゴリコード"))
                        .カテゴリ名 = CStr(dstTemp.Tables(0).Rows(0)("カテゴリ名"))
                        .型式コード = CStr(dstTemp.Tables(0).Rows(0)("型式コード"))
                        .型式 = CStr(dstTemp.Tables(0).Rows(0)("型式名"))
                        .型式内連番 = CInt(dstTemp.Tables(0).Rows(0)("型式内連番"))
                        .製造No = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("製造番号"))
                        .購入年月日 = CDate(dstTemp.Tables(0).Rows(0)("購入年月日"))
                        .廃棄年月日 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("廃棄年月日"))
                        ' The disposal reason is optional text.
                        .廃棄理由 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("廃棄理由"))
                        .機器画像パス = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("機器画像パス"))
                        .年間保守契約有無 = CBool(dstTemp.Tables(0).Rows(0)("年間保守契約有無"))
                        .年間保守費用 = CLng(dstTemp.Tables(0).Rows(0)("年間保守費用"))
                        .管理部署コード = CInt(dstTemp.Tables(0).Rows(0)("管理部署コード"))
                        .管理部署名 = CStr(dstTemp.Tables(0).Rows(0)("管理部署名"))
                        .配備部署コード = CInt(dstTemp.Tables(0).Rows(0)("配備部署コード"))
                        .配備部署名 = CStr(dstTemp.Tables(0).Rows(0)("配備部署名"))
                        ' 対応区分コード and 対応区分 come from the 対応結果 columns, while 対応結果コード and 対応結果
                        ' below come from the 点検結果 columns.
                        .対応区分コード = CInt(DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("対応結果コード")))
                        .対応区分 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("対応結果"))

                        ' The maker repair flag is read from the column named メーカ修理F.
                        .メーカー修理フラグ = CBool(dstTemp.Tables(0).Rows(0)("メーカ修理F"))
                        ' The cause code and name are required.
                        .発生原因コード = CInt(dstTemp.Tables(0).Rows(0)("発生原因コード"))
                        .発生原因 = CStr(dstTemp.Tables(0).Rows(0)("発生原因"))
                        .対応結果コード = CInt(dstTemp.Tables(0).Rows(0)("点検結果コード"))
                        .対応結果 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("点検結果"))
                        ' The registering user fields come from the row here, unlike the 装置 case,
                        ' which uses the current login.
                        .登録ユーザコード = CInt(dstTemp.Tables(0).Rows(0)("登録者ユーザコード"))
                        .登録ユーザ名 = CStr(dstTemp.Tables(0).Rows(0)("登録者ユーザ名"))
                        .登録ログイン名 = CStr(dstTemp.Tables(0).Rows(0)("登録者ログイン名"))
                        ' Durations and costs go through the null-tolerant helpers, so an
                        ' unfinished entry with missing totals still loads.
                        .保守日数 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("保守日数"))
                        ' 保守時間 uses the Double helper, so fractional hours are kept.
                        .保守時間 = DBNull2ZeroDouble(dstTemp.Tables(0).Rows(0)("保守時間"))
                        .保守費用 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("保守費用"))
                        .累計保守日数 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("合計保守日数"))
                        ' 累計保守時間 goes through the Integer helper, unlike 保守時間 above.
                        .累計保守時間 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("合計保守時間"))
                        .累計保守費用 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("合計保守費用"))

                        ' The maker estimate, its difference from the cost and the maker repair
                        ' amount may all be null.
                        .メーカー見積金額 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("メーカ見積金額"))
                        .メーカー見積と保守費用の差額 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("メーカ見積と保守費用の差分"))
                        .メーカー修理金額 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("メーカ修理金額"))

                        ' 耐用年数 is required, and the status code and name are copied raw.
                        .耐用年数 = CInt(dstTemp.Tables(0).Rows(0)("耐用年数"))
                        .ステータスコード = dstTemp.Tables(0).Rows(0)("ステータスコード")
                        .ステータス = dstTemp.Tables(0).Rows(0)("ステータス")
                        .ステータス開始日 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("ステータス開始日"))
                        ' The operating hours and both hour-based check fields tolerate nulls in
                        ' this case.
                        .運転時間 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("運転時間"))
                        .ｎ時間毎点検 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("ｎ時間毎点検"))
                        .ｎ時間毎点検_前回時間 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("ｎ時間毎点検_前回時間"))
                        ' The month interval is wrapped in CInt after the helper, which fixes its
                        ' type as Integer.
                        .ｎヶ月毎点検 = CInt(DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("ｎヶ月毎点検")))

                        ' The previous and scheduled check dates are stored values here, not
                        ' recomputed as in the 装置 case.
                        .前回点検実施年月日 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("前回点検実施年月日"))
                        .予定されていた点検年月日 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("予定されていた点検年月日"))
                        ' The registration date of the history entry is required, while the update
                        ' date may be null.
                        .登録年月日 = CDate(dstTemp.Tables(0).Rows(0)("保守履歴登録年月日"))
                        .更新年月日 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("保守履歴更新年月日"))
                        ' The memo is taken from 保守履歴備考.
                        .備考 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("保守履歴備考"))
                    End With
                    ' pClass is replaced with the new card once every field is set.
                    pClass = maintenance
                Case クラス名.定期点検履歴
                    ' A new PeriodicHistory holds the loaded periodic check.
                    Dim mainte As New PeriodicHistory
                    With mainte
                        ' AddNew False marks the history as loaded.
                        .AddNew = False
                        ' The key becomes 定期点検履歴ID through CLng.
                        .定期点検履歴ID = CLng(pKey)
                        If IsDate(dstTemp.Tables(0).Rows(0)("保守開始日")) Then
                            ' A readable start date is converted with CDate; otherwise
                            ' DateTime.MinValue is used.
                            .点検開始日 = CDate(dstTemp.Tables(0).Rows(0)("保守開始日"))
                        Else
                            .点検開始日 = DateTime.MinValue
                        End If
                        If Not IsDBNull(dstTemp.Tables(0).Rows(0)("保守終了日")) Then
                            ' A non-null end date also sets 点検完了フラグ.
                            .点検終了日 = CDate(dstTemp.Tables(0).Rows(0)("保守終了日"))
                            .点検完了フラグ = True
                            ' The scheduled date is n months after the end date when the check is
                            ' finished, otherwise n months after the start date.
                            .予定されていた点検年月日 = DateAdd(DateInterval.Month,
                                                                CDbl(dstTemp.Tables(0).Rows(0)("nヶ月毎点検")),
                                                                CDate(dstTemp.Tables(0).Rows(0)("保守終了日")))
                        Else
                            .点検終了日 = DateTime.MinValue
                            ' For example, a start on the 10th with nヶ月毎点検 of 3 gives the 10th
                            ' three months later.
                            .予定されていた点検年月日 = DateAdd(DateInterval.Month,
                                                                CDbl(dstTemp.Tables(0).Rows(0)("nヶ月毎点検")),
                                                                CDate(dstTemp.Tables(0).Rows(0)("保守開始日")))
                            ' A null end date leaves the check marked incomplete.
                            .点検完了フラグ = False
                        End If

                        ' 管理No is copied raw from 管理コード.
                        .管理No = dstTemp.Tables(0).Rows(0)("管理コード")
                        .定期点検コード = CInt(dstTemp.Tables(0).Rows(0)("定期点検コード"))
                        ' 定期点検名 is assigned again from 定期点検区分名 further down, and that later value
                        ' is the one kept.
                        .定期点検名 = CStr(dstTemp.Tables(0).Rows(0)("定期点検名"))
                        .次回点検年月日 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("次回点検年月日"))
                        ' The operating-hour reading at the check is required.
                        .点検時運転時間 = CLng(dstTemp.Tables(0).Rows(0)("点検時運転時間"))
                        .登録者ユーザコード = CInt(dstTemp.Tables(0).Rows(0)("登録者ユーザコード"))
                        .登録者ユーザ名 = CStr(dstTemp.Tables(0).Rows(0)("登録者ユーザ名"))
                        .登録者ログイン名 = CStr(dstTemp.Tables(0).Rows(0)("登録者ログイン名"))
                        .定期点検履歴備考 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("定期点検履歴備考"))
                        ' 定期点検区分ID is optional and passes through DBNull2Selectval_None.
                        .定期点検区分ID = DBNull2Selectval_None(dstTemp.Tables(0).Rows(0)("定期点検区分ID"))
                        .定期点検名 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("定期点検区分名"))
                        ' 保守費用 may be null.
                        .保守費用 = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("保守費用"))
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("点検結果評価")) Then
                            .評価 = enmEvaluation.None
                        Else
                            .評価 = CInt(dstTemp.Tables(0).Rows(0)("点検結果評価"))
                        End If
                        ' The registration and update dates may both be null here.
                        .データ登録日 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("データ登録日"))
                        .データ更新日 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("データ更新日"))

                    End With
                    ' pClass receives the new history once all fields are set.
                    pClass = mainte
                Case クラス名.定期点検履歴_前回定期点検日取得用
                    ' A new PeriodicHistory is used here to work out the previous and scheduled
                    ' check dates.
                    Dim mainte As New PeriodicHistory
                    With mainte
                        ' 管理No is the search key itself.
                        .管理No = CStr(pKey)

                        ' Only 前回点検年月日 is read from the row. The purchase date and the month
                        ' interval come from .機器情報 on the new object.
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("前回点検年月日")) Then
                            .購入後点検未実施フラグ = True
                            ' CDate converts the stored purchase date before it becomes the
                            ' previous check date.
                            .機器情報.前回定期点検実施日 = CDate(.機器情報.購入年月日)
                            .予定されていた点検年月日 = DateAdd(DateInterval.Month, .機器情報.nヶ月毎点検, CDate(.機器情報.購入年月日))
                        Else
                            .購入後点検未実施フラグ = False
                            ' A stored previous check date is copied raw.
                            .機器情報.前回定期点検実施日 = dstTemp.Tables(0).Rows(0)("前回点検年月日")
                            ' The scheduled date counts nヶ月毎点検 months from that previous check.
                            .予定されていた点検年月日 = DateAdd(DateInterval.Month, .機器情報.nヶ月毎点検, .機器情報.前回定期点検実施日)
                        End If

                    End With
                Case クラス名.StatusHistory_Current
                    ' A new StatusCard describes the current status.
                    Dim mainte As New StatusCard
                    With mainte
                        ' The equipment code is read back from the row with CStr.
                        .EquipCode = CStr(dstTemp.Tables(0).Rows(0)("管理コード"))
                        ' A DataRow reports a database null as DBNull.Value, so IsDBNull is the
                        ' test that catches a null start date. Or evaluates both tests.
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("ステータス開始日")) Or IsNothing(dstTemp.Tables(0).Rows(0)("ステータス開始日")) Then
                            .DateOfStart = DateTime.MinValue
                        Else
                            .DateOfStart = CDate(dstTemp.Tables(0).Rows(0)("ステータス開始日"))
                        End If

                        ' A current-status card has no end yet, so both end dates are set to
                        ' DateTime.MinValue.
                        .DateOfEndE = DateTime.MinValue
                        .DateOfEnd = DateTime.MinValue

                    End With
                    ' pClass receives the new current-status card.
                    pClass = mainte
                Case クラス名.StatusHistory
                    ' A new StatusCard holds the loaded status history.
                    Dim mainte As New StatusCard
                    With mainte
                        ' HistoryID, EquipCode and DispositionPostCode are copied raw, so their
                        ' types follow the StatusCard properties.
                        .HistoryID = dstTemp.Tables(0).Rows(0)("履歴ID")
                        .EquipCode = dstTemp.Tables(0).Rows(0)("管理No")
                        .DispositionPostCode = dstTemp.Tables(0).Rows(0)("部署コード")
                        ' A null start date becomes DateTime.MinValue instead of raising. The end
                        ' date and the expected end date below follow the same rule.
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("ステータス開始日")) Or IsNothing(dstTemp.Tables(0).Rows(0)("ステータス開始日")) Then
                            .DateOfStart = DateTime.MinValue
                        Else
                            .DateOfStart = CDate(dstTemp.Tables(0).Rows(0)("ステータス開始日"))
                        End If
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("ステータス終了日")) Or IsNothing(dstTemp.Tables(0).Rows(0)("ステータス終了日")) Then
                            .DateOfEnd = DateTime.MinValue
                        Else
                            .DateOfEnd = CDate(dstTemp.Tables(0).Rows(0)("ステータス終了日"))
                        End If
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("ステータス終了予定日")) Or IsNothing(dstTemp.Tables(0).Rows(0)("ステータス終了予定日")) Then
                            .DateOfEndE = DateTime.MinValue
                        Else
                            .DateOfEndE = CDate(dstTemp.Tables(0).Rows(0)("ステータス終了予定日"))
                        End If
                        ' The disposal reason and standby division codes may be null and are fixed
                        ' as Integer with CInt.
                        .AbandonmentReasonCode = CInt(DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("廃棄理由コード")))
                        .StandbyDivisionCode = CInt(DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("準備区分コード")))
                        ' UserCode is required.
                        .UserCode = CInt(dstTemp.Tables(0).Rows(0)("ユーザコード"))
                        ' Memo is copied raw here, unlike the daily check case, which passes 備考
                        ' through DBNull2ZeroStr.
                        .Memo = dstTemp.Tables(0).Rows(0)("備考")
                        ' The previous status is not read from the row; it is always 準備中 after
                        ' loading.
                        .StatusCode_Before = enmステータス.準備中

                    End With
                    ' pClass receives the new status card.
                    pClass = mainte
                Case クラス名.貸出情報
                    ' A new Params_RentHistory holds the rental record.
                    Dim hist As New Params_RentHistory
                    With hist
                        ' RentID is read from the row with CLng.
                        .RentID = CLng(dstTemp.Tables(0).Rows(0)("貸出ID"))
                        .EquipCode = dstTemp.Tables(0).Rows(0)("管理コード")
                        ' The parent code, fixture number and SPD code are optional text.
                        .ParentCode = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("親管理コード"))
                        .BihinNo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("備品No"))
                        .SPD_CommodityCode = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("SPD商品コード"))
                        ' Category codes and names are copied raw here, while the unreturned case
                        ' below converts them with CStr.
                        .CategoryCode = dstTemp.Tables(0).Rows(0)("カテゴリコード")
                        .CategoryName = dstTemp.Tables(0).Rows(0)("カテゴリ名")
                        .CategoryCodeSub1 = dstTemp.Tables(0).Rows(0)("サブカテゴリコード1")
                        .CategoryNameSub1 = dstTemp.Tables(0).Rows(0)("サブカテゴリ名1")
                        ' The second subcategory is optional.
                        .CategoryCodeSub2 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("サブカテゴリコード2"))
                        .CategoryNameSub2 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("サブカテゴリ名2"))
                        ' Model code and model name are required, while 製造番号 may be null in this
                        ' case.
                        .ModelCode = CStr(dstTemp.Tables(0).Rows(0)("型式コード"))
                        .Model = CStr(dstTemp.Tables(0).Rows(0)("型式名"))
                        .LotNo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("製造番号"))
                        .SeqNo = CInt(dstTemp.Tables(0).Rows(0)("型式内連番"))
                        .EquipName = CStr(dstTemp.Tables(0).Rows(0)("機器名称"))
                        .EquipPict = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("機器画像パス"))
                        .SupplierCode = CInt(dstTemp.Tables(0).Rows(0)("仕入先コード"))
                        ' Supplier and maker names come from the 名称 columns here, for example
                        ' 仕入先名称 rather than 仕入先名.
                        .SupplierName = CStr(dstTemp.Tables(0).Rows(0)("仕入先名称"))
                        .SupplierKana = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("仕入先名称カナ"))
                        .MakerCode = CLng(dstTemp.Tables(0).Rows(0)("メーカコード"))
                        .MakerName = dstTemp.Tables(0).Rows(0)("メーカ名")
                        .MakerKana = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("メーカ名カナ"))
                        ' The status recorded at rental time is stored, not the equipment's
                        ' current status.
                        .StatusCode = CInt(dstTemp.Tables(0).Rows(0)("貸出時ステータスコード"))
                        .StatusName = CStr(dstTemp.Tables(0).Rows(0)("貸出時ステータス名称"))
                        ' DispositionPostCode is text, while ManagementPostCode is Integer.
                        .DispositionPostCode = CStr(dstTemp.Tables(0).Rows(0)("配備部署コード"))
                        .DispositionPostName = CStr(dstTemp.Tables(0).Rows(0)("配備部署名"))
                        .ManagementPostCode = CInt(dstTemp.Tables(0).Rows(0)("管理部署コード"))
                        .ManagementPostName = CStr(dstTemp.Tables(0).Rows(0)("管理部署名"))
                        ' The department of use is optional: its code passes through
                        ' DBNull2Selectval_None and its name through DBNull2ZeroStr.
                        .DepartmentCode = DBNull2Selectval_None(dstTemp.Tables(0).Rows(0)("使用診療科コード"))
                        .DepartmentName = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("使用診療科名"))
                        If IsDate(dstTemp.Tables(0).Rows(0)("貸出開始日")) Then
                            ' An unreadable or null rental start becomes DateTime.MinValue.
                            .DateOfRent = CDate(dstTemp.Tables(0).Rows(0)("貸出開始日"))
                        Else
                            .DateOfRent = DateTime.MinValue
                        End If
                        ' Null return dates become DateTime.MinValue. That value, not Nothing, is
                        ' what callers see for "not returned yet" or "no planned date".
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("返却予定日")) Then
                            .DateOfReturnExp = DateTime.MinValue
                        Else
                            .DateOfReturnExp = CDate(dstTemp.Tables(0).Rows(0)("返却予定日"))
                        End If
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("返却日")) Then
                            .DateOfReturn = DateTime.MinValue
                        Else
                            .DateOfReturn = CDate(dstTemp.Tables(0).Rows(0)("返却日"))
                        End If
                        ' The returned flag is read from its own column and is not derived from
                        ' 返却日.
                        .ReturnedFlag = CBool(dstTemp.Tables(0).Rows(0)("返却済フラグ"))
                        .UserCode = CInt(dstTemp.Tables(0).Rows(0)("ユーザコード"))
                        .UserName = CStr(dstTemp.Tables(0).Rows(0)("ユーザ名称"))
                        .Memo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("備考"))
                        ' The returning user, disease code and disease name are optional.
                        .UserCode_Return = DBNull2Selectval_None(dstTemp.Tables(0).Rows(0)("返却者ユーザコード"))
                        .UserName_Return = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("返却者ユーザ名"))
                        .DiseaseCode = DBNull2Selectval_None(dstTemp.Tables(0).Rows(0)("病名コード"))
                        .DiseaseName = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("病名"))
                        ' The registration and update dates may be null.
                        .DateOfRegister = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("データ登録日"))
                        .DateOfUpdate = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("データ更新日"))
                    End With
                    ' pClass receives the new rental record.
                    pClass = hist

                Case クラス名.貸出情報_未返却

                    ' The unreturned-rental case builds the same Params_RentHistory type from a
                    ' narrower set of columns.
                    Dim hist As New Params_RentHistory
                    With hist
                        .RentID = CLng(dstTemp.Tables(0).Rows(0)("貸出ID"))
                        .EquipCode = dstTemp.Tables(0).Rows(0)("管理コード")
                        .ParentCode = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("親管理コード"))
                        .BihinNo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("備品No"))
                        .SPD_CommodityCode = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("SPD商品コード"))
                        ' This case has no subcategory fields, and the category is converted with
                        ' CStr.
                        .CategoryCode = CStr(dstTemp.Tables(0).Rows(0)("カテゴリコード"))
                        .CategoryName = CStr(dstTemp.Tables(0).Rows(0)("カテゴリ名"))
                        .ModelCode = CStr(dstTemp.Tables(0).Rows(0)("型式コード"))
                        .Model = CStr(dstTemp.Tables(0).Rows(0)("型式名"))
                        ' LotNo uses CStr here, so a null 製造番号 raises in this case, while the 貸出情報
                        ' case tolerates it.
                        .LotNo = CStr(dstTemp.Tables(0).Rows(0)("製造番号"))
                        .SeqNo = CInt(dstTemp.Tables(0).Rows(0)("型式内連番"))
                        .EquipName = CStr(dstTemp.Tables(0).Rows(0)("機器名称"))
                        .EquipPict = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("機器画像パス"))
                        ' Supplier and maker codes and names are required, and their kana names
                        ' are optional.
                        .SupplierCode = CInt(dstTemp.Tables(0).Rows(0)("仕入先コード"))
                        .SupplierName = CStr(dstTemp.Tables(0).Rows(0)("仕入先名称"))
                        .SupplierKana = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("仕入先名称カナ"))
                        .MakerCode = CLng(dstTemp.Tables(0).Rows(0)("メーカコード"))
                        .MakerName = CStr(dstTemp.Tables(0).Rows(0)("メーカ名"))
                        .MakerKana = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("メーカ名カナ"))
                        ' The status at rental time and both departments are required.
                        .StatusCode = CInt(dstTemp.Tables(0).Rows(0)("貸出時ステータスコード"))
                        .StatusName = CStr(dstTemp.Tables(0).Rows(0)("貸出時ステータス名称"))
                        .DispositionPostCode = CStr(dstTemp.Tables(0).Rows(0)("配備部署コード"))
                        .DispositionPostName = CStr(dstTemp.Tables(0).Rows(0)("配備部署名"))
                        .ManagementPostCode = CInt(dstTemp.Tables(0).Rows(0)("管理部署コード"))
                        .ManagementPostName = CStr(dstTemp.Tables(0).Rows(0)("管理部署名"))
                        ' As in the 貸出情報 case, an unreadable start becomes DateTime.MinValue.
                        If IsDate(dstTemp.Tables(0).Rows(0)("貸出開始日")) Then
                            .DateOfRent = CDate(dstTemp.Tables(0).Rows(0)("貸出開始日"))
                        Else
                            .DateOfRent = DateTime.MinValue
                        End If
                        ' As in the 貸出情報 case, a rental without a planned return date reads as
                        ' DateTime.MinValue.
                        .DateOfReturnExp = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("返却予定日"))
                        ' A null return date becomes DateTime.MinValue.
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("返却日")) Then
                            .DateOfReturn = DateTime.MinValue
                        Else
                            .DateOfReturn = CDate(dstTemp.Tables(0).Rows(0)("返却日"))
                        End If
                        ' The returned flag is read from the row.
                        .ReturnedFlag = CBool(dstTemp.Tables(0).Rows(0)("返却済フラグ"))
                        ' The renting user's code and name are required.
                        .UserCode = CInt(dstTemp.Tables(0).Rows(0)("ユーザコード"))
                        .UserName = CStr(dstTemp.Tables(0).Rows(0)("ユーザ名称"))
                        .Memo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("備考"))
                    End With
                    ' pClass receives the new rental record.
                    pClass = hist
                Case クラス名.Classification
                    ' A new ClassDivInfo is always created and then reset with Init.
                    Dim Class_ As New ClassDivInfo
                    With Class_
                        ' Init runs before the row is copied, so values left over from earlier use
                        ' of the object are cleared.
                        .Init()
                        If dstTemp.Tables(0).Rows.Count > 0 Then
                            ' The code and name are required, while the memo is optional.
                            .クラス分類コード = CInt(dstTemp.Tables(0).Rows(0)("ClassDivCode"))
                            .クラス分類名 = CStr(dstTemp.Tables(0).Rows(0)("ClassDivName"))
                            .備考 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Memo"))
                        Else
                            .クラス分類コード = CInt(pKey)
                            .クラス分類名 = ""
                            .備考 = ""
                        End If

                    End With
                    ' pClass receives the new classification info.
                    pClass = Class_

                Case クラス名.SpecificMainte
                    ' The special maintenance division follows the same pattern as Classification:
                    ' a new object, then Init, then the copy.
                    Dim ExMainte As New EXMainteDivInfo
                    With ExMainte
                        .Init()
                        If dstTemp.Tables(0).Rows.Count > 0 Then
                            ' The code and name are required, while the memo is optional.
                            .特定保守管理区分コード = CInt(dstTemp.Tables(0).Rows(0)("EXMainteDivCode"))
                            .特定保守管理区分名 = CStr(dstTemp.Tables(0).Rows(0)("EXMainteDivision"))
                            .備考 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Memo"))
                        Else
                            .特定保守管理区分コード = CInt(pKey)
                            .特定保守管理区分名 = ""
                            .備考 = ""
                        End If
                    End With
                    ' pClass receives the new division info.
                    pClass = ExMainte

                Case クラス名.Maker
                    ' Maker, Supplier, User, Authority, AttachedFile, PeriodicInterval and Message
                    ' fill the caller's own instance instead of creating one. pClass must be an
                    ' instance of the matching type, or the cast fails and the call returns -1.
                    Dim maker As MakerInfo = pClass
                    With maker
                        ' Init runs first so that fields with no column, such as Phone2, are blank
                        ' rather than left over from earlier use.
                        .Init()
                        ' IsAddNew False marks the maker as loaded rather than new.
                        .IsAddNew = False
                        ' Code is read as Long and the name is required; the remaining fields are
                        ' optional.
                        .Code = CLng(dstTemp.Tables(0).Rows(0)("メーカコード"))
                        .Name = CStr(dstTemp.Tables(0).Rows(0)("メーカ名"))
                        .Kana = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("カナメーカ名"))
                        .Clerk = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("担当者名"))
                        .Phone1 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("電話番号"))
                        .Phone2 = ""
                        ' FAX, home page, mail address and memo are optional text.
                        .FAX = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("FAX番号"))
                        .URL = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("ホームページ"))
                        .EMail = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("メールアドレス"))
                        .Memo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("備考"))

                    End With
                Case クラス名.Supplier
                    ' The supplier case mirrors the maker case, working on the caller's
                    ' SupplierInfo.
                    Dim Supplier As SupplierInfo = pClass
                    With Supplier
                        .Init()
                        .IsAddNew = False
                        .Code = CLng(dstTemp.Tables(0).Rows(0)("仕入先コード"))
                        .Name = CStr(dstTemp.Tables(0).Rows(0)("仕入先名"))
                        .Kana = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("仕入先カナ名"))
                        .Clerk = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("担当者名"))
                        .Phone1 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("電話番号"))
                        .Phone2 = ""
                        ' The FAX column name here is written in full-width characters, unlike in
                        ' the maker table.
                        .FAX = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("ＦＡＸ番号"))
                        .URL = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("ホームページ"))
                        .EMail = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("メールアドレス"))
                        ' The supplier memo is taken from コメント.
                        .Memo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("コメント"))

                    End With
                Case クラス名.User
                    ' The caller's UserCard is reset with Init and then filled in place.
                    Dim User As UserCard = pClass
                    With User
                        .Init()
                        .IsAddNew = False
                        ' UserCode is required, while the user name is optional.
                        .UserCode = CInt(dstTemp.Tables(0).Rows(0)("ユーザコード"))
                        .UserName = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("ユーザ名"))
                        ' LoginID is required text.
                        .LoginID = CStr(dstTemp.Tables(0).Rows(0)("ログイン名"))
                        ' The password column is copied as stored, with no conversion applied
                        ' here.
                        .EncodedPassword = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("パスワード"))
                        ' Post and authority codes are required Integers.
                        .PostCode = CInt(dstTemp.Tables(0).Rows(0)("部署コード"))
                        .AuthorityCode = CInt(dstTemp.Tables(0).Rows(0)("権限コード"))
                        .Memo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("備考"))
                        ' The disabled flag is required.
                        .Disabled = CBool(dstTemp.Tables(0).Rows(0)("使用停止フラグ"))
                    End With
                Case クラス名.Authority
                    ' Authority is filled in place on the caller's AuthorityInfo and, unlike the
                    ' cards above, no IsAddNew flag is set.
                    Dim Auth As AuthorityInfo = pClass
                    With Auth
                        .Init()
                        .AuthorityCode = CInt(dstTemp.Tables(0).Rows(0)("AuthorityCode"))
                        .Authority = CStr(dstTemp.Tables(0).Rows(0)("Authority"))
                        ' The three permission flags are read with CBool.
                        .CanRead = CBool(dstTemp.Tables(0).Rows(0)("CanRead"))
                        .CanWrite = CBool(dstTemp.Tables(0).Rows(0)("CanWrite"))
                        .IsAdministrator = CBool(dstTemp.Tables(0).Rows(0)("IsAdministrator"))
                    End With
                Case クラス名.Request
                    ' A new RequestCard is created, and pClass is replaced only after it is
                    ' filled.
                    Dim req As New RequestCard
                    With req
                        .IsAddNew = False
                        ' SeqNo comes from the row's VoucherNo.
                        .SeqNo = CLng(dstTemp.Tables(0).Rows(0)("VoucherNo"))
                        .OrderedDate = CDate(dstTemp.Tables(0).Rows(0)("OrderedDate"))
                        .PostCode = CLng(dstTemp.Tables(0).Rows(0)("PostCode"))
                        .PostName = CStr(dstTemp.Tables(0).Rows(0)("PostName"))
                        .MakerCode = CLng(dstTemp.Tables(0).Rows(0)("MakerCode"))
                        .MakerName = CStr(dstTemp.Tables(0).Rows(0)("MakerName"))
                        .HinNM = CStr(dstTemp.Tables(0).Rows(0)("ItemName"))
                        .LotNo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("LotNo"))
                        ' Amount is required and read as Long.
                        .Amount = CLng(dstTemp.Tables(0).Rows(0)("Amount"))
                        .RepairDivisionCode = CInt(dstTemp.Tables(0).Rows(0)("RepairDivisionCode"))
                        .RepairDivisionName = CStr(dstTemp.Tables(0).Rows(0)("RepairDivisionName"))
                        .SupplierCode = CInt(dstTemp.Tables(0).Rows(0)("SupplierCode"))
                        .SupplierName = CStr(dstTemp.Tables(0).Rows(0)("SupplierName"))

                        ' The finished flag is read directly, while the finished date uses
                        ' DBNullToDefaultDate, a different helper from the other cases.
                        .IsFinished = CBool(dstTemp.Tables(0).Rows(0)("Finished"))
                        .FinishedDate = DBNullToDefaultDate(dstTemp.Tables(0).Rows(0)("FinishedDate"))

                        ' The repair cost is required, and the three memo texts are optional.
                        .RepairCost = CDbl(dstTemp.Tables(0).Rows(0)("RepairCost"))
                        .Memo_State = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Memo_State"))
                        .Memo_Opinion = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Memo_Opinion"))
                        .Memo_Treatment = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Memo_Treatment"))

                    End With
                    ' pClass receives the new request card.
                    pClass = req
                Case クラス名.DailyReport
                    ' A new DailyReport holds the loaded report.
                    Dim report As New DailyReport
                    With report
                        .IsAddNew = False
                        ' ReportID comes from the key through CLng.
                        .ReportID = CLng(pKey)
                        .ReportDate = CDate(dstTemp.Tables(0).Rows(0)("ReportDate"))
                        .ReporterCode = CInt(dstTemp.Tables(0).Rows(0)("ReporterCode"))
                        .RentResult = CLng(dstTemp.Tables(0).Rows(0)("RentResult"))
                        ' ReturnPlan and PeriodicBPlan go through DBNull2ZeroInt, while the result
                        ' counts beside them use CLng and must be present.
                        .ReturnPlan = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("ReturnPlan"))
                        .ReturnResult = CLng(dstTemp.Tables(0).Rows(0)("ReturnResult"))
                        ' Memo columns read with CStr must not be null.
                        .RentMemo = CStr(dstTemp.Tables(0).Rows(0)("RentMemo"))
                        .PeriodicBPlan = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("PeriodicBPlan"))
                        .PeriodicBResult = CLng(dstTemp.Tables(0).Rows(0)("PeriodicBResult"))
                        .PeriodicAResult = CLng(dstTemp.Tables(0).Rows(0)("PeriodicAResult"))
                        .PeriodicMemo = CStr(dstTemp.Tables(0).Rows(0)("PeriodicMemo"))
                        .RepairResult = CLng(dstTemp.Tables(0).Rows(0)("RepairResult"))
                        .RepairMakerResult = CLng(dstTemp.Tables(0).Rows(0)("RepairMakerResult"))
                        ' The costs are Double and required.
                        .RepairSelfCost_Parts = CDbl(dstTemp.Tables(0).Rows(0)("RepairSelfCost_Parts"))
                        .RepairSelfCost_Other = CDbl(dstTemp.Tables(0).Rows(0)("RepairSelfCost_Other"))
                        .RepairMakerEstimate = CDbl(dstTemp.Tables(0).Rows(0)("RepairMakerEstimate"))
                        .RepairMakerCost = CDbl(dstTemp.Tables(0).Rows(0)("RepairMakerCost"))
                        .RepairDecreaseCost = CDbl(dstTemp.Tables(0).Rows(0)("RepairDecreaseCost"))
                        .RepairMemo = CStr(dstTemp.Tables(0).Rows(0)("RepairMemo"))
                        ' RegisteredSum and the Status counts are required Long values.
                        .RegisteredSum = CLng(dstTemp.Tables(0).Rows(0)("RegisteredSum"))
                        .StatusWait = CLng(dstTemp.Tables(0).Rows(0)("StatusWait"))
                        .StatusStandby = CLng(dstTemp.Tables(0).Rows(0)("StatusStandby"))
                        .StatusChecking = CLng(dstTemp.Tables(0).Rows(0)("StatusChecking"))
                        .StatusUsing = CLng(dstTemp.Tables(0).Rows(0)("StatusUsing"))
                        .StatusRepairing = CLng(dstTemp.Tables(0).Rows(0)("StatusRepairing"))
                        .StatusRepairing_Maker = CLng(dstTemp.Tables(0).Rows(0)("StatusRepairing_Maker"))
                        .StatusRenting = CLng(dstTemp.Tables(0).Rows(0)("StatusRenting"))
                        .StatusAbandon = CLng(dstTemp.Tables(0).Rows(0)("StatusAbandon"))
                        .Opinion1 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Opinion1"))
                        .Opinion2 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Opinion2"))
                        ' CreatedDate comes from the RegisteredDate column.
                        .CreatedDate = CDate(dstTemp.Tables(0).Rows(0)("RegisteredDate"))

                        ' The overdue counts and the check result breakdowns may be null and go
                        ' through DBNull2ZeroInt.
                        .StatusPeriodicOver = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("StatusPeriodicOver"))
                        .StatusReturnOver = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("StatusReturnOver"))
                        .DailyCheckResult = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("DailyCheckResult"))
                        .DailyCheckResult_OK = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("DailyCheckResult_OK"))
                        .DailyCheckResult_NG = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("DailyCheckResult_NG"))
                        .DailyCheckResult_None = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("DailyCheckResult_None"))
                        .DailyCheckMemo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("DailyCheckMemo"))

                        .PeriodicBResult_OK = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("PeriodicBResult_OK"))
                        .PeriodicBResult_NG = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("PeriodicBResult_NG"))
                        .PeriodicBResult_None = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("PeriodicBResult_None"))

                        .PeriodicAResult_OK = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("PeriodicAResult_OK"))
                        .PeriodicAResult_NG = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("PeriodicAResult_NG"))
                        .PeriodicAResult_None = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("PeriodicAResult_None"))

                    End With
                    ' pClass receives the new daily report.
                    pClass = report
                Case クラス名.MonthlyReport
                    ' The monthly report reads the same columns as the daily report, except
                    ' ReturnPlan and PeriodicBPlan.
                    Dim report As New MonthlyReport
                    With report
                        .IsAddNew = False
                        ' ReportID comes from the key, as in the daily report.
                        .ReportID = CLng(pKey)
                        .ReportDate = CDate(dstTemp.Tables(0).Rows(0)("ReportDate"))
                        .ReporterCode = CInt(dstTemp.Tables(0).Rows(0)("ReporterCode"))
                        .RentResult = CLng(dstTemp.Tables(0).Rows(0)("RentResult"))
                        .ReturnResult = CLng(dstTemp.Tables(0).Rows(0)("ReturnResult"))
                        .RentMemo = CStr(dstTemp.Tables(0).Rows(0)("RentMemo"))
                        .PeriodicBResult = CLng(dstTemp.Tables(0).Rows(0)("PeriodicBResult"))
                        .PeriodicAResult = CLng(dstTemp.Tables(0).Rows(0)("PeriodicAResult"))
                        .PeriodicMemo = CStr(dstTemp.Tables(0).Rows(0)("PeriodicMemo"))
                        .RepairResult = CLng(dstTemp.Tables(0).Rows(0)("RepairResult"))
                        .RepairMakerResult = CLng(dstTemp.Tables(0).Rows(0)("RepairMakerResult"))
                        .RepairSelfCost_Parts = CDbl(dstTemp.Tables(0).Rows(0)("RepairSelfCost_Parts"))
                        .RepairSelfCost_Other = CDbl(dstTemp.Tables(0).Rows(0)("RepairSelfCost_Other"))
                        .RepairMakerEstimate = CDbl(dstTemp.Tables(0).Rows(0)("RepairMakerEstimate"))
                        .RepairMakerCost = CDbl(dstTemp.Tables(0).Rows(0)("RepairMakerCost"))
                        .RepairDecreaseCost = CDbl(dstTemp.Tables(0).Rows(0)("RepairDecreaseCost"))
                        .RepairMemo = CStr(dstTemp.Tables(0).Rows(0)("RepairMemo"))
                        .RegisteredSum = CLng(dstTemp.Tables(0).Rows(0)("RegisteredSum"))
                        .StatusWait = CLng(dstTemp.Tables(0).Rows(0)("StatusWait"))
                        .StatusStandby = CLng(dstTemp.Tables(0).Rows(0)("StatusStandby"))
                        .StatusChecking = CLng(dstTemp.Tables(0).Rows(0)("StatusChecking"))
                        .StatusUsing = CLng(dstTemp.Tables(0).Rows(0)("StatusUsing"))
                        .StatusRepairing = CLng(dstTemp.Tables(0).Rows(0)("StatusRepairing"))
                        .StatusRepairing_Maker = CLng(dstTemp.Tables(0).Rows(0)("StatusRepairing_Maker"))
                        .StatusRenting = CLng(dstTemp.Tables(0).Rows(0)("StatusRenting"))
                        .StatusAbandon = CLng(dstTemp.Tables(0).Rows(0)("StatusAbandon"))
                        .Opinion1 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Opinion1"))
                        .Opinion2 = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Opinion2"))
                        .CreatedDate = CDate(dstTemp.Tables(0).Rows(0)("RegisteredDate"))

                        .StatusPeriodicOver = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("StatusPeriodicOver"))
                        .StatusReturnOver = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("StatusReturnOver"))
                        .DailyCheckResult = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("DailyCheckResult"))
                        .DailyCheckResult_OK = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("DailyCheckResult_OK"))
                        .DailyCheckResult_NG = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("DailyCheckResult_NG"))
                        .DailyCheckResult_None = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("DailyCheckResult_None"))
                        .DailyCheckMemo = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("DailyCheckMemo"))

                        .PeriodicBResult_OK = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("PeriodicBResult_OK"))
                        .PeriodicBResult_NG = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("PeriodicBResult_NG"))
                        .PeriodicBResult_None = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("PeriodicBResult_None"))

                        .PeriodicAResult_OK = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("PeriodicAResult_OK"))
                        .PeriodicAResult_NG = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("PeriodicAResult_NG"))
                        .PeriodicAResult_None = DBNull2ZeroInt(dstTemp.Tables(0).Rows(0)("PeriodicAResult_None"))

                    End With
                    ' pClass receives the new monthly report.
                    pClass = report
                Case クラス名.AttachedFile
                    ' The caller's AttachedFile is filled in place after Init.
                    Dim file As AttachedFile = pClass
                    With file
                        .Init()
                        ' IsAddNew False marks the file entry as loaded.
                        .IsAddNew = False
                        ' FileID comes from the key through CLng.
                        .FileID = CLng(pKey)
                        ' The file name and full name are required, while the comment and custom
                        ' icon are optional.
                        .FileName = CStr(dstTemp.Tables(0).Rows(0)("FileName"))

                        .FileFullName = CStr(dstTemp.Tables(0).Rows(0)("FileFullName"))
                        .Comment = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("Comment"))
                        .CustomIcon = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("CustomIcon"))
                        ' A file tied to a periodic check gets RelatedData 1 and its check ID, and
                        ' its category lookup is skipped. Other files get their related data from
                        ' the helper plus their linked categories.
                        If IsDBNull(dstTemp.Tables(0).Rows(0)("PeriodicCheckID")) Then
                            ' tx is passed to the helper as well, so the caller's transaction is
                            ' given to that lookup too.
                            .RelatedData = GetRrelatedDataFromFileID(CLng(pKey), tx)
                            ' strSQL is reused once more, this time for the category links of this
                            ' file.
                            strSQL = "SELECT CategoryCode FROM M_RelationalCategory WHERE FileID = @Key"
                            'データコマンドの設定
                            Adp = New SqlDataAdapter(strSQL, gdbCONN)
                            ' The file's key text is bound again, exactly as for the main query.
                            Adp.SelectCommand.Parameters.AddWithValue("@Key", pKey & "")
                            If Not IsNothing(tx) Then
                                Adp.SelectCommand.Transaction = tx
                            End If
                            ' As with the department lookup, categories are read into a separate
                            ' DataSet so that dstTemp stays intact.
                            Dim dstRelationalCategory As New DataSet
                            Dim strRC As String = ""
                            'データセットの作成
                            Adp.Fill(dstRelationalCategory)

                            Adp.Dispose()
                            ' Category codes are joined and split back as strings, so rows "A" and
                            ' "B" give the array {"A", "B"}.
                            For i As Integer = 0 To dstRelationalCategory.Tables(0).Rows.Count - 1
                                ' The text grows as "A;" and then "A;B;" before the trailing
                                ' separator is removed.
                                strRC &= dstRelationalCategory.Tables(0).Rows(i)(0) & ";"
                            Next
                            ' With no linked categories, RelationalCategoryCode is not assigned
                            ' and keeps the value Init gave it.
                            If dstRelationalCategory.Tables(0).Rows.Count > 0 Then
                                ' Cutting the last character removes the trailing ";", so "A;B;"
                                ' becomes "A;B".
                                strRC = Mid(strRC, 1, Len(strRC) - 1)
                                ' Split returns a String array, so the category codes stay text.
                                .RelationalCategoryCode = Split(expression:=strRC, delimiter:=";")

                            End If
                        Else
                            ' For a periodic check file, RelatedData is set directly without
                            ' calling the helper.
                            .RelatedData = RelationalMode.PeriodicCheckHistory '定期点検のファイル
                            ' PeriodicCheckID is read with CLng after the null test above.
                            .PeriodicCheckID = CLng(dstTemp.Tables(0).Rows(0)("PeriodicCheckID"))
                        End If
                    End With

                Case クラス名.PeriodicInterval
                    ' The interval lookup fills the caller's PeriodicCheckInterval, the same
                    ' object that supplied 管理No for @EquipNo.
                    Dim interval As PeriodicCheckInterval = pClass
                    With interval
                        ' The interval is required and read with CInt.
                        .定期点検間隔 = CInt(dstTemp.Tables(0).Rows(0)("PeriodicCheckInterval"))
                        ' The interval ID is the search key, because the query matched MemoID
                        ' against @Key. The equipment number was supplied separately through
                        ' @EquipNo.
                        .定期点検区分ID = CInt(pKey)
                        ' Both dates may be null.
                        .前回点検実施日 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("DateOfLastChecked"))
                        .予定された点検日 = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("DateOfNextCheck"))
                    End With
                Case クラス名.Message
                    ' No Init is called here, so any MessageCard member not assigned below keeps
                    ' the value the caller's object already had.
                    Dim msg As MessageCard = pClass
                    With msg

                        ' MessageID is read back from the row with CLng.
                        .MessageID = CLng(dstTemp.Tables(0).Rows(0)("メッセージID"))
                        .Message = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("メッセージ本文"))
                        ' The sent and read times may be null.
                        .DateOfSend = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("送信日時"))
                        .DateOfRead = DBNull2ZeroDt(dstTemp.Tables(0).Rows(0)("開封日時"))
                        ' The post, sender and message type codes are optional selection values.
                        .PostCode = DBNull2Selectval_None(dstTemp.Tables(0).Rows(0)("部署コード"))
                        .PostName = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("部署名"))
                        .UserCode = DBNull2Selectval_None(dstTemp.Tables(0).Rows(0)("送信者ユーザコード"))
                        .UserName = DBNull2ZeroStr(dstTemp.Tables(0).Rows(0)("送信者名"))
                        .MessageType = DBNull2Selectval_None(dstTemp.Tables(0).Rows(0)("メッセージ種別"))

                    End With
            End Select


            ' Only the local reference is dropped here; the loaded values now live in the object
            ' passed back through pClass.
            dstTemp = Nothing


            ' On success the return value is the row count of the main query, at least 1. Counts
            ' from the secondary lookups are not included.
            Return RecordCount

            '-------エラー
        Catch ex As SqlException
            ' SqlException and every other exception are logged with the key, the object's type
            ' and the class name, then both return -1. Callers cannot tell the two apart from the
            ' return value.
            [Error].AppendLogFile("*SqlException*" & System.Reflection.MethodBase.GetCurrentMethod().Name _
                      & "(pKeyCode = """ & pKeyCode.ToString & """, pClass = " & pClass.GetType.Name & ", pClassName = """ & pClassName.ToString & """) (SQLError)",
                      Err.Number, Err.Description, ex.StackTrace, True)
            ' An error in either secondary lookup also lands in these handlers, so -1 can follow a
            ' case that has already replaced pClass, as 資材 does.
            Return -1

        Catch ex As Exception
            ' The general handler writes the same details, but without the SqlException tag and
            ' the (SQLError) suffix.
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name _
                      & "(pKeyCode = """ & pKeyCode.ToString & """, pClass = " & pClass.GetType.Name & ", pClassName = """ & pClassName.ToString & """)",
                      Err.Number, Err.Description, ex.StackTrace, True)
            ' The general handler returns -1, the same value as the SqlException handler.
            Return -1

        Finally
            ' Adp stays Nothing if the failure happens before the first adapter is built, hence
            ' the check. Disposing an adapter that was already disposed above does nothing
            ' further.
            If Not IsNothing(Adp) Then Adp.Dispose()

        End Try

    End Function

End Module
