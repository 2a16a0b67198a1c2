' Loads rows from master tables in the SQL Server database reached through the shared connection
' GdbCONN and puts them into Windows Forms list controls. Each function chooses one SELECT by the
' master-table value and fills a DataSet through a SqlDataAdapter. The first two functions may
' then add placeholder rows with negative codes before they bind or copy the rows into a ComboBox
' or ListBox. GetMaster2ListView instead builds columns and tagged items in a ListView. Each
' function opens GdbCONN only when it is not already open, and none of them closes it.
Option Strict Off
Option Explicit On

Imports GlobalDefinitions.Definitions
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient

Partial Module ADO
    ''' <summary>
    ''' Returns the number of rows offered to the control, placeholder rows included, or -1 for an
    ''' unhandled table or a SqlException. Any other exception is logged, and the function then
    ''' returns whatever count was reached, which is 0 if the failure came before the count. A Pctrl
    ''' that is neither a ComboBox nor a ListBox is still queried and counted but receives nothing.
    ''' </summary>
    Function GetMaster2Combo(ByRef Pctrl As Object, ByVal Table As マスタテーブル _
            , Optional ByVal AllowAll As Boolean = False _
            , Optional ByVal ConfirmCancel As Boolean = False _
            , Optional ByVal AllowNone As Boolean = False _
            , Optional ByVal MakerCode As Long = -1 _
            , Optional ByVal SubCategory As Boolean = True _
            , Optional ByVal IncludeRentUser As Boolean = False _
            , Optional ByVal AllAfterAll As Boolean = False _
            , Optional ByVal ShowAllSubCategory As Boolean = False _
            , Optional ByVal ValidOnly As Boolean = False _
    ) As Integer
        Dim SQL As String = ""
        Dim ds As DataSet = New DataSet, da As SqlClient.SqlDataAdapter
        Dim i As Integer = 0

        Try
            ''# データ選択SQL文を作成
            Select Case Table
                Case マスタテーブル.部署
                    ' With code sorting, rows that have a display order come first by descending
                    ' 表示順 and then by code. The other branch turns a NULL 表示順 into Int32.MaxValue
                    ' and sorts ascending, so orders 1, 3 and NULL come out as 1, 3 and then the
                    ' NULL row.
                    If POSTInfo.SortType = SortedBy.By_Code Then
                        SQL = "SELECT [部署コード], 部署名 FROM QM_Post WHERE [部署コード] <> 0 AND [施設コード] = " & GSelectedFacilityCode.ToString & " ORDER BY 表示順 DESC, [部署コード]"
                    Else
                        ' The extra DummySort column is only for ordering, because binding uses
                        ' columns 0 and 1 by position.
                        SQL = "SELECT [部署コード], 部署名, ISNULL(表示順, " & Int32.MaxValue.ToString & ") AS DummySort FROM QM_Post WHERE [部署コード] <> 0 AND [施設コード] = " & GSelectedFacilityCode.ToString & " ORDER BY DummySort, [部署コード] "
                    End If
                Case マスタテーブル.施設
                    SQL = "SELECT FacilityCode, FacilityName FROM M_Facilities ORDER BY FacilityCode"

                Case マスタテーブル.メーカー
                    SQL = "SELECT [メーカコード], メーカ名 FROM QM_Maker WHERE [メーカコード] <> 0 ORDER BY 表示順 DESC, [カナメーカ名]"
                Case マスタテーブル.仕入先
                    SQL = "SELECT [仕入先コード], 仕入先名 FROM QM_Supplier WHERE [仕入先コード] <> 0 ORDER BY [仕入先コード]"
                Case マスタテーブル.品目
                    ' SubCategory selects codes that start with 's'. Otherwise only the other
                    ' codes are returned, always ordered by descending SortOrder.
                    If SubCategory Then
                        ''# サブカテゴリのみ取り出し
                        If POSTInfo.SortType = SortedBy.By_Code Then
                            SQL = "SELECT CategoryCode, CategoryName FROM M_Category WHERE CategoryCode LIKE 's%' ORDER BY SortOrder DESC, CategoryCode"
                        Else
                            SQL = "SELECT CategoryCode, CategoryName, " _
                                & "ISNULL(SortOrder, " & Int32.MaxValue.ToString & ") AS DummySort " _
                                & "FROM M_Category WHERE CategoryCode LIKE 's%' " _
                                & "ORDER BY DummySort, CategoryCode"
                        End If
                    Else
                        ''# 全部
                        SQL = "SELECT CategoryCode, CategoryName FROM M_Category WHERE CategoryCode NOT LIKE 's%' ORDER BY SortOrder DESC, CategoryCode"
                    End If
                Case マスタテーブル.モデル
                    ' This query has no ORDER BY, so the models appear in whatever order the
                    ' server returns them.
                    SQL = "SELECT ModelCode, Model FROM QM_Model WHERE MakerCode = " & MakerCode.ToString
                Case マスタテーブル.保守区分
                    SQL = "SELECT MainteDivCode, CauseDivision FROM M_MaintenanceDivision ORDER BY MainteDivCode"
                Case マスタテーブル.定期点検
                    SQL = "SELECT PeriodicCheckCode, PeriodicCheckName FROM M_PeriodicCheck ORDER BY PeriodicCheckCode"
                Case マスタテーブル.発生原因
                    SQL = "SELECT CauseCode, CauseOfGeneration FROM M_CauseOfGeneration ORDER BY CauseCode"
                Case マスタテーブル.処置内容
                    SQL = "SELECT MaintenanceCode, MaintenanceDivision FROM M_Maintenance ORDER BY MaintenanceCode"
                Case マスタテーブル.点検結果
                    SQL = "SELECT CheckCode, CheckResult FROM M_CheckResult ORDER BY CheckCode"
                Case マスタテーブル.廃却理由
                    SQL = "SELECT AbondonmentCode, AbondonmentReason FROM M_AbondonmentReason ORDER BY AbondonmentCode"
                Case マスタテーブル.状態
                    SQL = "SELECT StatusCode, Status FROM M_Status ORDER BY StatusCode"
                Case マスタテーブル.スタンバイ区分
                    SQL = "SELECT StandbyCode, StandbyDivision FROM M_StandbyDivision ORDER BY StandbyCode"
                Case マスタテーブル.生起区分
                    SQL = "SELECT ClassDivCode, ClassDivName FROM M_ClassDiv ORDER BY ClassDivCode"
                Case マスタテーブル.外部依頼区分
                    SQL = "SELECT ExMainteDivCode, ExMainteDivision FROM M_ExMaintenanceDivision ORDER BY ExMainteDivCode"
                Case マスタテーブル.機能区分
                    SQL = "SELECT AssetCode, AssetName FROM M_Asset ORDER BY AssetCode"
                Case マスタテーブル.ユーザー
                    ' ValidOnly reads QM_User and keeps only rows whose 使用停止フラグ is 0. In both
                    ' branches IncludeRentUser decides whether rows with authority code 999 are
                    ' kept.
                    If ValidOnly Then
                        ''2019.10.15 レンタル品由来ユーザIdは常に表示
                        If IncludeRentUser Then
                            SQL = "SELECT " _
                                & "ユーザコード" _
                                & ", ユーザ名 " _
                                & "FROM QM_User " _
                                & "WHERE 使用停止フラグ = 0 " _
                                & "ORDER BY ユーザコード"
                        Else
                            SQL = "SELECT " _
                                & "ユーザコード" _
                                & ", ユーザ名 " _
                                & "FROM QM_User " _
                                & "WHERE 使用停止フラグ = 0 " _
                                & "AND 権限コード <> 999 " _
                                & "ORDER BY ユーザコード"
                        End If
                    Else
                        If IncludeRentUser Then
                            SQL = "SELECT UserCode, UserName FROM M_User ORDER BY UserCode"
                        Else
                            SQL = "SELECT UserCode, UserName FROM M_User WHERE AuthorityCode <> 999 ORDER BY UserCode"
                        End If
                    End If

                Case マスタテーブル.テーブル管理
                    SQL = "SELECT TableID, Explanation FROM MM_TableList WHERE MasterMainte = 1 ORDER BY TableID"
                Case マスタテーブル.修理区分
                    SQL = "SELECT RepairDivisionCode, RepairDivisionName FROM M_RepairDivision ORDER BY RepairDivisionCode"
                Case マスタテーブル.診療科

                    SQL = "SELECT DepartmentCode, DepartmentName FROM M_Department ORDER BY DepartmentCode"
                Case マスタテーブル.物品分類
                    SQL = "SELECT ArticleCode, ArticleClass FROM M_ArticleClass ORDER BY ArticleCode"
                Case マスタテーブル.ユーザー権限
                    ' Only authority codes below 100 are offered.
                    SQL = "SELECT AuthorityCode, Authority FROM M_Authority WHERE AuthorityCode < 100 ORDER BY AuthorityCode"
                Case マスタテーブル.定点検次回予定メモ
                    SQL = "SELECT MemoID, MemoDivision FROM M_PeriodicCheckIntervalMemo ORDER BY MemoID"
                Case マスタテーブル.傷病名
                    SQL = "SELECT DiseaseCode, DiseaseName FROM M_Disease ORDER BY DiseaseCode"
                ' Any other table value returns -1 before the connection is touched.
                Case Else
                    Return -1
            End Select
            '# SQL文作成終了

            Try
                If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
                da = New SqlClient.SqlDataAdapter(SQL, GdbCONN)
                da.Fill(ds, "TEMP")
                da.Dispose()
                '# <全て>項目追加
                If AllowAll AndAlso (Not AllAfterAll) Then
                    Dim r As DataRow
                    r = ds.Tables("TEMP").NewRow
                    r.Item(0) = -100
                    r.Item(1) = "<全て>"
                    ds.Tables("TEMP").Rows.InsertAt(r, 0)
                End If

                '# 確定キャンセル項目の追加
                If Not ConfirmCancel Then
                    Dim r As DataRow
                    r = ds.Tables("TEMP").NewRow
                    r.Item(0) = -99
                    r.Item(1) = "(選択してください)"
                    ds.Tables("TEMP").Rows.InsertAt(r, 0)
                End If

                ' Inserted last at index 0, so it ends up on top. For example, AllowAll and
                ' AllowNone with defaults otherwise give *未選択* (-1), (選択してください) (-99), <全て>
                ' (-100), and then the data rows.
                If AllowNone Then
                    Dim r As DataRow
                    r = ds.Tables("TEMP").NewRow
                    r.Item(0) = -1
                    r.Item(1) = "*未選択*"
                    ds.Tables("TEMP").Rows.InsertAt(r, 0)
                End If
                ' With AllAfterAll, <全て> is appended after the last data row instead of at the
                ' top.
                If AllowAll AndAlso AllAfterAll Then
                    Dim r As DataRow
                    r = ds.Tables("TEMP").NewRow
                    r.Item(0) = -100
                    r.Item(1) = "<全て>"
                    ds.Tables("TEMP").Rows.InsertAt(r, ds.Tables("TEMP").Rows.Count)
                End If

                ' Index 1 places <全カテゴリ> just below whatever row is first, either the top
                ' placeholder or the first category when no placeholder was added. It depends only
                ' on ShowAllSubCategory, not on SubCategory.
                If Table = マスタテーブル.品目 AndAlso ShowAllSubCategory Then
                    Dim r As DataRow
                    r = ds.Tables("TEMP").NewRow
                    r.Item(0) = "-999"
                    r.Item(1) = "<全カテゴリ>"
                    ds.Tables("TEMP").Rows.InsertAt(r, 1)
                End If

                ' The count is taken after all placeholder rows are inserted. For example, 10
                ' categories plus the prompt and <全て> give 12.
                i = ds.Tables("TEMP").Rows.Count
                If TypeOf Pctrl Is System.Windows.Forms.ComboBox Then
                    Dim CBObj As System.Windows.Forms.ComboBox
                    CBObj = CType(Pctrl, System.Windows.Forms.ComboBox)
                    With CBObj
                        .BeginUpdate()
                        ' DataSource is cleared before Items.Clear, because WinForms does not
                        ' allow Items to be modified while a DataSource is set.
                        .DataSource = Nothing
                        .Items.Clear()
                        ' A combo box not yet on a form has no binding context under Mono and then lists nothing.
                        If .BindingContext Is Nothing Then .BindingContext = New BindingContext
                        ' ValueMember and DisplayMember come from columns 0 and 1 by position, so
                        ' every SELECT above must list the code first and the name second.
                        .DataSource = ds.Tables("TEMP").DefaultView
                        .ValueMember = ds.Tables("TEMP").Columns(0).ColumnName
                        .DisplayMember = ds.Tables("TEMP").Columns(1).ColumnName
                        ' Measures every display text in the combo's font so that the drop-down
                        ' can show the widest entry. The width is the left padding, plus the
                        ' widest text, plus the right padding, plus the scroll bar width. For
                        ' example, 0 + 180 + 0 + 17 gives 197.
                        Dim maxWidth As Integer = 0
                        Dim iCnt As Integer = 0
                        While iCnt <= ds.Tables("TEMP").Rows.Count - 1
                            Dim ObjectName As String = ds.Tables("TEMP").Rows(iCnt).Item(.DisplayMember).ToString
                            Dim textWidth As Integer = TextRenderer.MeasureText(ObjectName, CType(Pctrl, System.Windows.Forms.ComboBox).Font).Width
                            If maxWidth < textWidth Then
                                maxWidth = textWidth
                            End If
                            iCnt = iCnt + 1
                        End While
                        .DropDownWidth = CType(Pctrl, System.Windows.Forms.ComboBox).Padding.Left _
                                       + maxWidth _
                                       + CType(Pctrl, System.Windows.Forms.ComboBox).Padding.Right _
                                       + System.Windows.Forms.SystemInformation.VerticalScrollBarWidth
                        .EndUpdate()
                        .Refresh()
                    End With
                    CBObj = Nothing
                ElseIf TypeOf Pctrl Is System.Windows.Forms.ListBox Then
                    Dim LBObj As System.Windows.Forms.ListBox

                    LBObj = CType(Pctrl, System.Windows.Forms.ListBox)
                    With LBObj
                        .BeginUpdate()
                        .DataSource = Nothing
                        .Items.Clear()
                        .DataSource = ds.Tables("TEMP").DefaultView
                        .ValueMember = ds.Tables("TEMP").Columns(0).ColumnName
                        .DisplayMember = ds.Tables("TEMP").Columns(1).ColumnName
                        .EndUpdate()
                        .Refresh()
                    End With
                    LBObj = Nothing

                Else

                End If
            Catch sqlExcept As SqlException
                ' Inside a Catch block, VB's Err object reflects the caught exception, so
                ' Err.Number and Err.Description describe it for the log.
                AppendLogFile(Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, sqlExcept.StackTrace, True)
                Return -1
            Catch except As Exception
                AppendLogFile(Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, except.StackTrace, True)
            Finally
            End Try

        Finally
            ' Only the local references are dropped. The bound DataView still references the
            ' table, so the control keeps its rows.
            ds = Nothing
            da = Nothing
        End Try
        GetMaster2Combo = i
    End Function


    ''' <summary>
    ''' Builds a plain ListBox list, not a data-bound one, and supports only categories and
    ''' departments. Pctrl is cast to ListBox later, so any other control raises a cast error. The
    ''' general Catch logs that error, and the function returns the count already taken.
    ''' </summary>
    Function GetMaster2ListControl(ByRef Pctrl As System.Windows.Forms.Control, ByVal Table As マスタテーブル _
            , Optional ByVal AllowAll As Boolean = False _
            , Optional ByVal ConfirmCancel As Boolean = False _
            , Optional ByVal AllowNone As Boolean = False _
            , Optional ByVal SubCategory As Boolean = True _
    ) As Integer
        Dim SQL As String
        Dim ds As DataSet = New DataSet, da As SqlClient.SqlDataAdapter
        Dim i As Integer = 0

        Try
            ''# データ選択SQL文を作成
            Select Case Table
                Case マスタテーブル.品目
                    ' Unlike GetMaster2Combo, categories here are ordered by code only.
                    SQL = "SELECT CategoryCode, CategoryName FROM M_Category "
                    If SubCategory Then
                        ''# サブカテゴリのみ取り出し
                        SQL = SQL & " WHERE CategoryCode LIKE 's%'"
                    Else
                        ''# 全部
                        SQL = SQL & " WHERE CategoryCode NOT LIKE 's%'"
                    End If
                    SQL = SQL & " ORDER BY CategoryCode"

                Case マスタテーブル.診療科
                    SQL = "SELECT DepartmentCode, DepartmentName FROM M_Department ORDER BY DepartmentCode"
                Case Else
                    Return -1
            End Select
            '# SQL文作成終了

            Try
                If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
                da = New SqlClient.SqlDataAdapter(SQL, GdbCONN)
                da.Fill(ds, "TEMP")
                da.Dispose()
                '# <全て>項目追加
                If AllowAll Then
                    Dim r As DataRow
                    r = ds.Tables("TEMP").NewRow
                    r.Item(0) = -100
                    r.Item(1) = "<全て>"
                    ds.Tables("TEMP").Rows.InsertAt(r, 0)
                End If
                '# 確定キャンセル項目の追加
                If Not ConfirmCancel Then
                    Dim r As DataRow
                    r = ds.Tables("TEMP").NewRow
                    r.Item(0) = -99
                    r.Item(1) = "(選択してください)"
                    ds.Tables("TEMP").Rows.InsertAt(r, 0)
                End If
                If AllowNone Then
                    Dim r As DataRow
                    r = ds.Tables("TEMP").NewRow
                    r.Item(0) = -1
                    r.Item(1) = "*未選択*"
                    ds.Tables("TEMP").Rows.InsertAt(r, 0)
                End If

                i = ds.Tables("TEMP").Rows.Count
                ' Each row becomes a DataColumn whose name is the code and the name joined by "|".
                ' The ListBox shows DataColumn.ToString, which is that column name. For example,
                ' code s01 and name Pump appear as "s01|Pump", and a placeholder appears as
                ' "-100|<全て>".
                Dim LBObj As System.Windows.Forms.ListBox
                Dim DataGroup As DataColumn
                LBObj = CType(Pctrl, System.Windows.Forms.ListBox)
                With LBObj
                    .BeginUpdate()
                    .Items.Clear()
                    Dim rcnt As Integer = 0
                    While rcnt <= ds.Tables("TEMP").Rows.Count - 1
                        Select Case Table
                            Case マスタテーブル.品目
                                ' ds.Tables(0) is the same TEMP table, the only table in the
                                ' DataSet. Both branches of the 's' test build the same text.
                                If Left(ds.Tables(0).Rows(rcnt).Item(0), 1) = "s" Then
                                    DataGroup = New DataColumn(ds.Tables("TEMP").Rows(rcnt).Item(0) & "|" & ds.Tables("TEMP").Rows(rcnt).Item(1))
                                Else
                                    DataGroup = New DataColumn(ds.Tables("TEMP").Rows(rcnt).Item(0) & "|" & ds.Tables("TEMP").Rows(rcnt).Item(1))
                                End If
                            Case Else
                                DataGroup = New DataColumn(ds.Tables("TEMP").Rows(rcnt).Item(0) & "|" & ds.Tables("TEMP").Rows(rcnt).Item(1))
                        End Select
                        .Items.Add(DataGroup)
                        rcnt = rcnt + 1
                    End While
                    .EndUpdate()
                    .Refresh()
                End With
                LBObj = Nothing

            Catch sqlExcept As SqlException
                ' An SQL failure returns -1, and other failures return the count already taken, as
                ' in GetMaster2Combo.
                AppendLogFile(Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, sqlExcept.StackTrace, True)
                Return -1
            Catch except As Exception
                AppendLogFile(Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, except.StackTrace, True)
            Finally
            End Try

        Finally
            ds = Nothing
            da = Nothing
        End Try
        GetMaster2ListControl = i
    End Function


    ''' <summary>
    ''' Fills a details-view ListView with parts or with table-list entries and returns the number
    ''' of items added. There is no Try here, so connection and query exceptions reach the caller.
    ''' The default MakerCode of -100 means no maker filter.
    ''' </summary>
    Function GetMaster2ListView(ByRef pLV As System.Windows.Forms.ListView, ByVal pTABLE As マスタテーブル, Optional ByVal MakerCode As Integer = -100) As Integer
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet = New DataSet
        Dim cnt As Integer
        Dim lvi As System.Windows.Forms.ListViewItem
        '必要部品カラム用
        Dim key As String = ""
        Dim val As String = ""

        Dim sql As String = ""
        Dim lvc As System.Windows.Forms.ColumnHeader

        If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
        Select Case pTABLE
            Case マスタテーブル.PartsList
                ' Any MakerCode other than -100 restricts the parts to that maker.
                If MakerCode <> -100 Then
                    sql = "SELECT * FROM QM_Parts WHERE MakerCode = " & MakerCode.ToString & " ORDER BY PartsName, Spec"
                Else
                    sql = "SELECT * FROM QM_Parts ORDER BY PartsName, Spec"
                End If
            Case マスタテーブル.テーブル管理
                sql = "SELECT * FROM MM_TableList WHERE MasterMainte = 1 ORDER BY TableID"
        End Select

        da = New SqlClient.SqlDataAdapter(sql, GdbCONN)
        '# SQL実行(ds)
        da.Fill(ds)
        da.Dispose()

        '# データグリッドの設定
        pLV.BeginUpdate()
        ' Clear removes both the items and the columns before the view is rebuilt.
        pLV.Clear()
        pLV.View = View.Details
        ' LabelEdit lets the user edit the first-column text in place.
        pLV.LabelEdit = True
        pLV.AllowColumnReorder = True
        pLV.CheckBoxes = False
        pLV.FullRowSelect = True
        pLV.GridLines = True
        pLV.Sorting = System.Windows.Forms.SortOrder.None


        '# カラムの定義
        pLV.Columns.Clear()
        Select Case pTABLE
            Case マスタテーブル.PartsList
                pLV.Columns.Add("部品名")
                pLV.Columns.Add("規格")
                pLV.Columns.Add("メーカー")
                pLV.Columns.Add("単価")
            Case マスタテーブル.テーブル管理
                pLV.Columns.Add("テーブル名", 150, HorizontalAlignment.Left)
                pLV.Columns.Add("実テーブル名", 120, HorizontalAlignment.Left)
                pLV.Columns.Add("マスタメンテ実施", 75, HorizontalAlignment.Left)
                pLV.Columns.Add("読取専用", 75, HorizontalAlignment.Left)
        End Select

        Select Case pTABLE
            '# 標準パーツ
            Case マスタテーブル.PartsList
                ' Each part is stored as a RequiredParts record in the item's Tag, so a selected
                ' item carries the full record. Quantity starts at 1 and the amount at the unit
                ' price, the history ID is -1, and the dates are Nothing.
                Dim temp As RequiredParts
                While cnt <= ds.Tables(0).Rows.Count - 1
                    temp = New RequiredParts
                    temp.Init()
                    temp.保守履歴ID = -1
                    temp.保守開始日 = Nothing
                    temp.保守終了日 = Nothing
                    ' PartsCode, PartsName and Price are assigned without the DBNull2ZeroStr
                    ' wrapping used for the other text fields.
                    temp.部品コード = ds.Tables(0).Rows(cnt).Item("PartsCode")
                    temp.メーカ名 = Common.DBNull2ZeroStr(ds.Tables(0).Rows(cnt).Item("MakerName"))
                    temp.仕入先名 = Common.DBNull2ZeroStr(ds.Tables(0).Rows(cnt).Item("SupplierName"))
                    temp.部品名 = ds.Tables(0).Rows(cnt).Item("PartsName")
                    temp.部品規格 = Common.DBNull2ZeroStr(ds.Tables(0).Rows(cnt).Item("Spec"))
                    temp.数量 = 1
                    temp.単価 = CType(ds.Tables(0).Rows(cnt).Item("Price"), Double)
                    temp.金額 = temp.単価

                    key = ds.Tables(0).Rows(cnt).Item("PartsName").ToString
                    val = ds.Tables(0).Rows(cnt).Item("Spec").ToString

                    lvi = New System.Windows.Forms.ListViewItem(key, 0)
                    lvi.Tag = temp
                    lvi.SubItems.Add(val)
                    lvi.SubItems.Add(ds.Tables(0).Rows(cnt).Item("MakerName").ToString)
                    ' "#,###" groups thousands, so 12345 shows as "12,345". A price of 0 shows as
                    ' an empty string, because every digit placeholder in the format is optional.
                    lvi.SubItems.Add(Format(ds.Tables(0).Rows(cnt).Item("Price"), "#,###"))

                    pLV.Items.Add(lvi)

                    cnt = cnt + 1
                End While

            Case マスタテーブル.テーブル管理

                While cnt <= ds.Tables(0).Rows.Count - 1
                    lvi = New System.Windows.Forms.ListViewItem(ds.Tables(0).Rows(cnt).Item("Explanation").ToString, 0)

                    ' A ReadOnly value of True selects image 1 and anything else selects image 0.
                    ' This relies on an image list set elsewhere on pLV.
                    If ds.Tables(0).Rows(cnt).Item("ReadOnly") = True Then
                        lvi.ImageIndex = 1
                    Else
                        lvi.ImageIndex = 0
                    End If
                    ' The Tag is "@Mstr_" followed by TableID, so TableID 5 gives "@Mstr_5", and
                    ' the same text is shown in the second column.
                    lvi.Tag = "@Mstr_" & ds.Tables(0).Rows(cnt).Item("TableID").ToString
                    lvi.SubItems.Add(lvi.Tag)
                    ' With Option Strict Off, the flag values are converted to text when added, so
                    ' they show as True or False.
                    lvi.SubItems.Add(ds.Tables(0).Rows(cnt).Item("MasterMainte"))
                    lvi.SubItems.Add(ds.Tables(0).Rows(cnt).Item("ReadOnly"))
                    pLV.Items.Add(lvi)

                    cnt = cnt + 1
                End While
        End Select


        For Each lvc In pLV.Columns
            ' A width of -2 sizes each column to fit the larger of its header and its contents.
            lvc.Width = -2
        Next
        pLV.EndUpdate()

        '# 解放
        ds = Nothing

        ' cnt equals the number of rows read, because every row becomes one item.
        GetMaster2ListView = cnt

    End Function
End Module
