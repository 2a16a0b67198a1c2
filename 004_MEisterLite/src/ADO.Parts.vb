' Parts-master and equipment-status lookups for the module ADO, all run over the shared connection
' GdbCONN, which each function opens if it is not open and leaves open. SchPartsByNameAndModel
' turns a name and spec into one part code: it offers to register a new part (numbered by
' GetPartsNewCode) when nothing matches, and opens a pick list when several parts match.
' SetParts2Master writes a part through a stored procedure, and SchPartsMaster builds a filtered
' query over M_Parts. The remaining functions fill a DataTable or combo box with rows headed by
' sentinel entries, gather the latest maintenance status for an equipment number, and map a cause
' code to a maintenance mode. Failures either come back as a negative result or are logged through
' [Error].AppendLogFile.
Imports System.Data.SqlClient
Imports GlobalDefinitions.Definitions

Partial Module ADO

    ''' <summary>
    ''' Returns one part code. With exactly one match it is the first column of that row. With no
    ''' match it is the code of a newly registered part, or 0 if the user declines or the
    ''' maintenance form does not close with Yes. With several matches it is the code picked in
    ''' frmPartsList_SCH. Any runtime error goes to CatchErr and returns -1.
    ''' </summary>
    Public Function SchPartsByNameAndModel(pName As String, pSpec As String) As Long
        On Error GoTo CatchErr
        Dim PartsCode As Long

        Dim sqlstr As String

        Dim Adp As SqlDataAdapter
        Dim ds As New DataSet
        Dim cnt As Integer
        Dim result As DialogResult
        Dim frmPL As frmPartsList_SCH
        Dim fPM As frmPartsMainte
        Dim c As PartsInfo

        If GdbCONN.State <> ConnectionState.Open Then
            GdbCONN.Open()
        End If

        sqlstr = "EXEC SP_SchPartsByNameAndModel @PartsName, @PartsSpec"

        Adp = New SqlDataAdapter(sqlstr, GdbCONN)
        ' A Nothing name or spec is sent to the procedure as an empty string.
        Adp.SelectCommand.Parameters.AddWithValue("@PartsName", If(pName, ""))
        Adp.SelectCommand.Parameters.AddWithValue("@PartsSpec", If(pSpec, ""))
        Adp.Fill(ds)

        cnt = ds.Tables(0).Rows.Count

        Select Case cnt
            Case 0
                result = MessageBox.Show("該当するデータが見つかりませんでした。" & vbCrLf & "部品を新規登録しますか？", "情報", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If result = DialogResult.Yes Then
                    fPM = New frmPartsMainte
                    c = New PartsInfo
                    With fPM
                        ' The new card is numbered as the current highest PartsCode plus one. Its
                        ' supplier and maker start at -99, the same value given to the
                        ' "(選択してください)" prompt row in GetDT_PeriodicCheckInterval_ByEquipNo.
                        c.部品コード = GetPartsNewCode()
                        c.仕入先コード = -99
                        c.メーカコード = -99
                        c.部品名 = ""
                        c.規格 = ""
                        c.備考 = ""
                        .CardSource = c
                        .TopMost = True
                        .ShowDialog()
                        .Select()
                        ' Only a Yes result counts as saved. The code is then read back from
                        ' CardSource, so whatever the form left there is what gets returned.
                        If .DialogResult = DialogResult.Yes Then
                            PartsCode = .CardSource.部品コード
                        Else
                            PartsCode = 0
                        End If
                        .Dispose()
                    End With
                Else
                    PartsCode = 0
                End If
            Case 1
                PartsCode = ds.Tables(0).Rows(0).Item(0)
            Case Is > 1
                frmPL = New frmPartsList_SCH
                With frmPL
                    ' The name and spec criteria are handed to the list form. SCH_PartsCode is
                    ' cleared first and read after the dialog closes, so it carries only the
                    ' user's choice.
                    .SCH_PartsCode = ""
                    .SCH_PartsName = pName
                    .SCH_PartsSpec = pSpec
                    .SCH_SupplierCode = ""
                    .SCH_MakerCode = ""
                    .SCH_Memo = ""
                    .TopMost = True
                    .ShowDialog()
                    PartsCode = .SCH_PartsCode
                    .Dispose()
                End With
        End Select

        ' Jumps past the error block. Both exits dispose the DataSet and the adapter.
        GoTo NORMAL_EXIT

CatchErr:
        ds.Dispose()
        If Adp IsNot Nothing Then Adp.Dispose()

        Return -1

NORMAL_EXIT:
        ds.Dispose()

        Adp.Dispose()
        Return PartsCode

    End Function


    '新部品コード取得
    Public Function GetPartsNewCode() As Long

        ' The next part code is MAX(PartsCode) + 1; for example, a highest code of 120 gives 121.
        ' An empty M_Parts makes MAX return NULL, which gives 1. Any error returns -1.
        On Error GoTo CatchErr

        Dim sqlstr As String

        Dim Adp As SqlDataAdapter
        Dim ds As New DataSet
        Dim WPartsCode As Long

        If GdbCONN.State <> ConnectionState.Open Then
            GdbCONN.Open()
        End If

        sqlstr = "SELECT MAX(PartsCode) FROM M_Parts"

        Adp = New SqlDataAdapter(sqlstr, GdbCONN)
        Adp.Fill(ds)

        If IsDBNull(ds.Tables(0).Rows(0).Item(0)) Then
            WPartsCode = 1
        Else
            WPartsCode = ds.Tables(0).Rows(0).Item(0) + 1
        End If

        GoTo NORMAL_EXIT

CatchErr:
        ds.Dispose()
        If Adp IsNot Nothing Then Adp.Dispose()

        Return -1

NORMAL_EXIT:
        ds.Dispose()

        Adp.Dispose()
        Return WPartsCode

    End Function


    '部品マスター追加
    Public Function SetParts2Master(clsPC As PartsInfo) As Integer

        ' Adds one part through SP_AddNew_Parts, mapping each PartsInfo field to its procedure
        ' parameter, and returns ExecuteNonQuery's affected-row count.
        On Error GoTo CatchErr

        Dim sqlstr As String
        Dim cmd As SqlCommand

        Dim cnt As Integer

        If GdbCONN.State <> ConnectionState.Open Then
            GdbCONN.Open()
        End If

        sqlstr = "SP_AddNew_Parts"

        cmd = New SqlCommand(sqlstr, GdbCONN)

        With cmd
            .CommandType = CommandType.StoredProcedure

            .Parameters.Add("@PartsCode", clsPC.部品コード)
            .Parameters.Add("@SupplierCode", clsPC.仕入先コード)
            .Parameters.Add("@MakerCode", clsPC.メーカコード)
            .Parameters.Add("@PartsName", clsPC.部品名)
            .Parameters.Add("@Spec", clsPC.規格)
            .Parameters.Add("@Price", clsPC.単価)
            .Parameters.Add("@Memo", clsPC.備考)

            cnt = .ExecuteNonQuery
        End With

        cmd.Dispose()
        Return cnt

CatchErr:
        If cmd IsNot Nothing Then cmd.Dispose()
    End Function

    '部品マスターの検索
    Public Function SchPartsMaster(pSCHParts As PartsInfo, pSCHAnd As Boolean) As DataSet

        ' Builds SELECT * FROM M_Parts with one condition for each field that is set: a nonzero
        ' code, a supplier or maker code other than -100, and non-empty name, spec or memo text.
        ' The conditions are joined with AND or OR according to pSCHAnd. Numeric conditions are
        ' written inline; text conditions are parameterised contains-matches. With no field set,
        ' every part is returned.
        Dim sLID As Long
        Dim sName As String
        Dim sModel As String
        Dim sSupplierCode As Integer
        Dim sMakerCode As Integer
        Dim sMemo As String
        Dim sqlstr As String
        Dim wOP As String
        Dim wWhere As String
        Dim Adp As SqlDataAdapter
        Dim ds As New DataSet

        If GdbCONN.State <> ConnectionState.Open Then
            GdbCONN.Open()
        End If

        With pSCHParts
            sLID = .部品コード
            sName = .部品名
            sModel = .規格
            sSupplierCode = .仕入先コード
            sMakerCode = .メーカコード
            sMemo = .備考
        End With

        If pSCHAnd Then
            wOP = " AND "
        Else
            ' " OR  " is padded to five characters, the same length as " AND ", so the
            ' trailing-operator trim below can always cut exactly 5 characters.
            wOP = " OR  "
        End If

        sqlstr = "SELECT * FROM M_Parts"
        wWhere = ""

        If sLID <> 0 Then
            wWhere = wWhere & " PartsCode = " & sLID & wOP
        End If

        If sSupplierCode <> -100 Then
            wWhere = wWhere & " SupplierCode = " & sSupplierCode & wOP
        End If

        If sMakerCode <> -100 Then
            wWhere = wWhere & " MakerCode = " & sMakerCode & wOP
        End If

        If sName <> "" Then
            wWhere = wWhere & " PartsName LIKE '%' + @PartsName + '%'" & wOP
        End If

        If sModel <> "" Then
            wWhere = wWhere & " Spec LIKE '%' + @Spec + '%'" & wOP
        End If

        If sMemo <> "" Then
            wWhere = wWhere & " Memo LIKE '%' + @Memo + '%'" & wOP
        End If

        If wWhere <> "" Then
            ' For example, code 5 and name "bolt" with AND build " PartsCode = 5 AND  PartsName
            ' LIKE '%' + @PartsName + '%' AND ". Dropping the last 5 characters removes the
            ' dangling " AND ".
            If Right(wWhere, 5) = wOP Then
                wWhere = Mid(wWhere, 1, Len(wWhere) - 5)
            End If

            wWhere = " WHERE" & wWhere

            sqlstr = sqlstr & wWhere
        End If

        Adp = New SqlDataAdapter(sqlstr, GdbCONN)
        ' Each parameter is added under the same test as its clause, so every placeholder in the
        ' SQL has a value and no extra parameters are sent.
        If sName <> "" Then Adp.SelectCommand.Parameters.AddWithValue("@PartsName", sName)
        If sModel <> "" Then Adp.SelectCommand.Parameters.AddWithValue("@Spec", sModel)
        If sMemo <> "" Then Adp.SelectCommand.Parameters.AddWithValue("@Memo", sMemo)
        Adp.Fill(ds)

        Adp.Dispose()

        Return ds

    End Function


    ' <summary>
    ' 定期点検の周期リストデータテーブルを取得する (by 機器番号)
    ' </summary>
    ' <param name="EquipNo">取得する定期点検項目リストの機器番号</param>
    ' <param name="dt">データテーブル取得先</param>
    Public Function GetDT_PeriodicCheckInterval_ByEquipNo(ByVal EquipNo As String, ByRef dt As DataTable) As Integer
        ' Fills dt with the equipment's MemoID/MemoDivision rows whose interval is above 0. When
        ' M_Equipment.PeriodicCheckB is nonzero, memo ID 1 is inserted on top, and a -99 prompt
        ' row goes above everything. The return value counts dt without the prompt row, or is -1
        ' for SQL errors and -2 for other errors. For example, two interval rows with
        ' PeriodicCheckB set give 4 rows and return 3.
        Dim cmd As SqlClient.SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim dt1 As DataTable
        Dim dt2 As DataTable
        Dim dr1 As DataRow
        Dim sqlstr As String
        Dim dr As DataRow


        Try
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            sqlstr = "SELECT MemoID, MemoDivision FROM QM_PeriodicCheckInterval WHERE EquipNo = @EquipNo AND PeriodicCheckInterval > 0 ORDER BY MemoID"
            cmd = New SqlCommand
            With cmd
                .CommandType = CommandType.Text
                .CommandText = sqlstr
                .Connection = GdbCONN
                .Parameters.AddWithValue("@EquipNo", If(EquipNo, ""))
                .ExecuteNonQuery()
            End With
            da = New SqlClient.SqlDataAdapter(cmd)
            dt = New DataTable
            da.Fill(dt)
            da.Dispose()
            da = Nothing
            cmd.Dispose()
            cmd = Nothing

            dt2 = New DataTable
            ' PeriodicCheckB is read from the first row, so the equipment number is expected to
            ' match a row in M_Equipment.
            sqlstr = "SELECT PeriodicCheckB FROM M_Equipment WHERE EquipCode = @EquipNo"
            cmd = New SqlCommand
            With cmd
                .CommandType = CommandType.Text
                .CommandText = sqlstr
                .Connection = GdbCONN
                .Parameters.AddWithValue("@EquipNo", If(EquipNo, ""))
                .ExecuteNonQuery()
            End With
            da = New SqlClient.SqlDataAdapter(cmd)
            da.Fill(dt2)
            da.Dispose()
            da = Nothing
            cmd.Dispose()
            cmd = Nothing

            '記録1(メイン／サブ)で定期点検を行わない場合はメモリストを作成しない
            If dt2.Rows(0).Item(0) = 0 Then
            Else
                sqlstr = "SELECT MemoID, MemoDivision FROM M_PeriodicCheckIntervalMemo WHERE MemoID = 1"
                cmd = New SqlCommand
                With cmd
                    .CommandType = CommandType.Text
                    .CommandText = sqlstr
                    .Connection = GdbCONN
                    .ExecuteNonQuery()
                End With
                da = New SqlClient.SqlDataAdapter(cmd)

                dt1 = New DataTable
                da.Fill(dt1)

                dr1 = dt1.Rows(0)

                '書き込み用テーブル
                dr = dt.NewRow
                ' The copy goes by column position, so dt1 and dt must keep the same column order;
                ' both queries select MemoID and then MemoDivision.
                For i As Integer = 0 To dt1.Columns.Count - 1
                    dr.Item(i) = dr1.Item(i)
                Next
                ' This row is inserted before the prompt row, so the final order is prompt, memo
                ' 1, then the interval rows in MemoID order.
                dt.Rows.InsertAt(dr, 0)
            End If

            '先頭に空白行を追加
            dr = dt.NewRow
            ' Column 0 holds the prompt's value (-99) and column 1 its display text.
            dr.Item(0) = -99
            dr.Item(1) = "(選択してください)"
            dt.Rows.InsertAt(dr, 0)

            ' Subtracting 1 leaves the prompt row out of the count.
            GetDT_PeriodicCheckInterval_ByEquipNo = dt.Rows.Count - 1

        Catch ex As SqlClient.SqlException
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            Return -1

        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -2

        Finally
            ' dt is not disposed here because it is the caller's ByRef result.
            If Not IsNothing(dr1) Then dr1 = Nothing
            If Not IsNothing(dt1) Then dt1.Dispose() : dt1 = Nothing
            If Not IsNothing(da) Then da.Dispose() : da = Nothing
            If Not IsNothing(cmd) Then cmd.Dispose() : cmd = Nothing

        End Try
    End Function


    ''' <summary>
    ''' Binds to Pcbo a two-column list built in this order: -100 "全ステータス" first, then every
    ''' M_Status row by StatusCode, then a -1 separator line, then code 8 "メーカー修理中".
    ''' </summary>
    Public Function GetStatusToCombo(SelMode As enm部署別機器一覧取得, ByRef Pcbo As ComboBox) As Integer
        Dim sqlstr As String
        Dim da1 As SqlDataAdapter
        Dim dt1 As New DataSet
        Dim dr1 As DataRow
        Dim dt2 As New DataSet
        Dim dr2 As DataRow
        Dim i As Integer

        i = 0

        sqlstr = "SELECT StatusCode, Status FROM M_Status ORDER BY StatusCode"

        If GdbCONN.State <> ConnectionState.Open Then
            GdbCONN.Open()
        End If

        da1 = New SqlDataAdapter(sqlstr, GdbCONN)
        da1.Fill(dt1)
        da1.Dispose()

        dt2.Tables.Add()

        Dim dc As DataColumn
        Dim dc2 As DataColumn

        ' The columns are left unnamed, so DataTable gives them default names. The ValueMember and
        ' DisplayMember lines read those names back from Columns, which keeps the binding in step
        ' with whatever names were assigned.
        dc = New DataColumn
        dc2 = New DataColumn

        dc.DataType = System.Type.GetType("System.Int32")
        dc2.DataType = System.Type.GetType("System.String")

        dt2.Tables(0).Columns.Add(dc)
        dt2.Tables(0).Columns.Add(dc2)

        dr2 = dt2.Tables(0).NewRow

        dr2.BeginEdit()

        dr2(0) = -100
        dr2(1) = "全ステータス"
        dr2.EndEdit()

        dt2.Tables(0).Rows.Add(dr2)

        For i = 0 To dt1.Tables(0).Rows.Count - 1
            dr1 = dt1.Tables(0).Rows(i)
            dr2 = dt2.Tables(0).NewRow

            dr2.BeginEdit()

            dr2(0) = dr1(0)
            dr2(1) = dr1(1)
            dr2.EndEdit()

            dt2.Tables(0).Rows.Add(dr2)
        Next

        dr2 = dt2.Tables(0).NewRow

        dr2.BeginEdit()

        dr2(0) = -1
        dr2(1) = "―――――――"
        dr2.EndEdit()

        dt2.Tables(0).Rows.Add(dr2)

        dr2 = dt2.Tables(0).NewRow

        dr2.BeginEdit()

        dr2(0) = 8
        dr2(1) = "メーカー修理中"
        dr2.EndEdit()

        dt2.Tables(0).Rows.Add(dr2)

        'ComboBoxに表示
        With Pcbo
            .BeginUpdate()
            ' DataSource is cleared before Items.Clear, because a ComboBox refuses changes to
            ' Items while it is data-bound.
            .DataSource = Nothing
            .Items.Clear()
            ' A combo box not yet on a form has no binding context under Mono and then lists nothing.
            If .BindingContext Is Nothing Then .BindingContext = New BindingContext
            ' Binding to DefaultView lets the value/display pair of each row show as one entry,
            ' with the value taken from column 0.
            .DataSource = dt2.Tables(0).DefaultView
            .ValueMember = dt2.Tables(0).Columns(0).ColumnName
            .DisplayMember = dt2.Tables(0).Columns(1).ColumnName
            .EndUpdate()
        End With

    End Function

    ''' <summary>
    ''' 指定機器の最新の保守情報を取得する
    ''' </summary>
    Public Function GetCurrentStatusInfo(EquipNo As String) As CurrentStatusInfo
        ' The status code comes from the equipment record that GetData2Class loads into an
        ' MEMachine, and its name from Common.GetStatusName. The first row of
        ' SP_GetCurrentStatusInfo then supplies the cause and the maintenance division. When the
        ' procedure returns no rows, those fields keep the values CurrentStatusInfo starts with.
        Dim equipData As New MEMachine
        Dim csi As New CurrentStatusInfo
        Dim retv As Integer
        Dim sqlstr As String
        Dim da As System.Data.SqlClient.SqlDataAdapter
        Dim ds As New DataSet

        Try
            If GdbCONN.State <> ConnectionState.Open Then
                GdbCONN.Open()
            End If

            retv = GetData2Class(EquipNo, equipData, クラス名.MEMachine, Nothing)

            csi.StatusCode = equipData.ステータス
            csi.StatusName = Common.GetStatusName(csi.StatusCode)

            sqlstr = "EXEC SP_GetCurrentStatusInfo @EquipNo"

            da = New System.Data.SqlClient.SqlDataAdapter(sqlstr, GdbCONN)
            da.SelectCommand.Parameters.AddWithValue("@EquipNo", If(EquipNo, ""))

            da.Fill(ds)

            With ds.Tables(0)
                If .Rows.Count > 0 Then
                    csi.CauseOfGenerationCode = DBNull2Selectval_None(.Rows(0).Item("発生原因コード"))
                    csi.CauseOfGenerationName = DBNull2ZeroStr(.Rows(0).Item("発生原因"))

                    ' A NULL division is stored as code -1 with an empty name, so callers can tell
                    ' "no maintenance division" from a real code.
                    If IsDBNull(.Rows(0).Item("ステータス履歴保守区分コード")) Then
                        csi.MaintenanceDivisionCode = -1
                        csi.MaintenanceDivisionName = ""
                    Else
                        csi.MaintenanceDivisionCode = .Rows(0).Item("ステータス履歴保守区分コード")
                        csi.MaintenanceDivisionName = .Rows(0).Item("ステータス履歴区分名")
                    End If
                Else

                End If
            End With

            Select Case csi.StatusCode
                Case enmステータス.稼働
                Case enmステータス.修理中
                Case enmステータス.予備品
                Case enmステータス.休止
                Case enmステータス.修理待
                Case enmステータス.不明
            End Select

            Return csi
        Catch ex As SqlException
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)

        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            ' Breaks into the debugger only while one is attached; otherwise the error is only
            ' logged.
            If Debugger.IsAttached Then Debugger.Break()

        Finally
            ds.Dispose()
            equipData = Nothing
            If da IsNot Nothing Then da.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Reads MainteDivCode for the cause code from M_CauseOfGeneration and converts it to enm保守モード.
    ''' If no row matches, Rows(0) throws; the error is logged and the function returns the enum's
    ''' default value 0.
    ''' </summary>
    Public Function GetMainteModeFromMCauseOfGeneration(code As Integer) As enm保守モード

        If GdbCONN.State <> ConnectionState.Open Then
            GdbCONN.Open()
        End If

        Const sqlBase As String = "SELECT MainteDivCode FROM M_CauseOfGeneration WHERE CauseCode = "

        Dim sqlstr As String, da As SqlDataAdapter

        sqlstr = sqlBase & code

        da = New SqlDataAdapter(sqlstr, GdbCONN)

        Dim ds1 As New DataSet

        Try
            da.Fill(ds1)

            Return CType(ds1.Tables(0).Rows(0).Item(0), enm保守モード)


        Catch ex As SqlException
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)

        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)

        Finally
            ' The adapter is disposed on both the success path and the error path.
            da.Dispose()
        End Try

    End Function


End Module
