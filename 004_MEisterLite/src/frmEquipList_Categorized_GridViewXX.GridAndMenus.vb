' Part of the categorized equipment-list form: it queries a machine list through a stored
' procedure and binds it to the grid of the active tab, formats the rows, restores a saved column
' layout with sorting and grouping, and sends toolbar, menu and context-menu clicks to their
' actions. The state they share is _CurrentFlexGrid, _CurrentFlexGroup and _CurrentTabPage,
' together with the toolstrip comboboxes and the comboboxes on the tab's panel. fgList_Load is the
' central step: it returns until _IsComboboxesLoaded is set, and it always ends by calling
' fgList_Format. Several actions call fgList_Load again after their dialog returns OK, so the grid
' shows the changed data.
Imports AldaDex.Win.Controls
Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions
Imports MEisterLite.Utils
Imports C1.Win.C1FlexGrid

Partial Public Class frmEquipList_Categorized_GridViewXX
    Inherits Form

    Private Sub fgList_Load()
        ' Loads that fire before the comboboxes are populated return at once and leave the grid
        ' untouched.
        If Not _IsComboboxesLoaded Then Exit Sub

        Dim CategoryCode As String = GetCurrentCategoryCombobox().SelectedValue
        Dim CategoryName As String = GetCurrentCategoryCombobox().Text
        ' When the category combobox's selected value is "-99", nothing is queried and the grid
        ' keeps its previous contents.
        If CategoryCode = (-99).ToString Then Exit Sub

        ' SelectedValue is converted implicitly to Integer here, so the status combobox's values
        ' must be numeric.
        Dim StatusCode As Integer = GetCurrentCombobox("cboStatus").SelectedValue
        Dim StatusName As String = GetCurrentCombobox("cboStatus").Text

        Text = "サブカテゴリ別 機器リスト (" & tscboPost.Text & ":" & tscboQuery.Text & ") - MEister LE"
        tsslblInfo.Text = ""

        Dim ret As Integer
        Dim ds As New DataSet

        _CurrentFlexGrid.DrawMode = DrawModeEnum.OwnerDraw

        ' The same parameter set is rebuilt in ListView_Print, so a printed list matches the query
        ' shown here.
        Dim Params As New SchMEMachineListParams
        With Params
            .Init()
            .PostCode = tscboPost.ComboBox.SelectedValue
            .EquipRange = tscboQuery.ComboBox.SelectedValue
            .StatusCode = StatusCode
            .CategoryCode = CategoryCode
            .AssetCode = tscboAsset.ComboBox.SelectedValue
            .FacilityCode = GSelectedFacilityCode
        End With

        ret = ADO.GetDatasetFromSPWithParams(ds, enmStoredProcWithParams.SchMEMachineList, Params)

        ' The generic columns Value1 to Value10 are renamed to the configured captions before
        ' binding, so the grid shows those captions as column names. Two equal captions would
        ' raise a duplicate-name error from the DataColumnCollection.
        ds.Tables(0).Columns("Value1").ColumnName = Additionalinfo.AdditionalInfoCaption1
        ds.Tables(0).Columns("Value2").ColumnName = Additionalinfo.AdditionalInfoCaption2
        ds.Tables(0).Columns("Value3").ColumnName = Additionalinfo.AdditionalInfoCaption3
        ds.Tables(0).Columns("Value4").ColumnName = Additionalinfo.AdditionalInfoCaption4
        ds.Tables(0).Columns("Value5").ColumnName = Additionalinfo.AdditionalInfoCaption5
        ds.Tables(0).Columns("Value6").ColumnName = Additionalinfo.AdditionalInfoCaption6
        ds.Tables(0).Columns("Value7").ColumnName = Additionalinfo.AdditionalInfoCaption7
        ds.Tables(0).Columns("Value8").ColumnName = Additionalinfo.AdditionalInfoCaption8
        ds.Tables(0).Columns("Value9").ColumnName = Additionalinfo.AdditionalInfoCaption9
        ds.Tables(0).Columns("Value10").ColumnName = Additionalinfo.AdditionalInfoCaption10

        _CurrentFlexGrid.DataSource = ds.Tables(0).DefaultView

        ' The tab caption shows the row count of the query, e.g. a category named Pumps with 12
        ' rows becomes "Pumps(12)".
        _CurrentTabPage.Text = CategoryName & "(" & ds.Tables(0).Rows.Count.ToString & ")"
        tsslblInfo.Text = Common.GetRecordCountMessage(ds.Tables(0).Rows.Count)

        _CurrentFlexGrid.Select()
        _CurrentFlexGrid.Focus()

        ' Formatting runs after binding because it edits the cells of the bound rows.
        fgList_Format()
    End Sub

    Private Sub fgList_Sort()
        Dim ret As Integer
        Dim SInfo As New SortInfo
        ' Any nonzero result from Deserialize ends the method before the global sorting info is
        ' changed.
        ret = SInfo.Deserialize(SInfo)
        If ret <> 0 Then Exit Sub

        GSortingInfo_fgEquipList.GroupingFieldNames = SInfo.FXGroupingFieldNames
        GSortingInfo_fgEquipList.FieldInfos = SInfo.FXFieldInfos

        Dim ColName As String
        Dim ColIndex As Integer, ColWidth As Integer
        Dim Order As SortFlags

        If Not IsNothing(GSortingInfo_fgEquipList.FieldInfos) Then
            ' The first pass starts at index 1 and restores each stored column's width and
            ' position. Entries with no name, or naming a column the grid lacks, are skipped.
            For i As Integer = 1 To GSortingInfo_fgEquipList.FieldInfos.Length - 1
                ColName = GSortingInfo_fgEquipList.FieldInfos(i).ColName
                ColIndex = GSortingInfo_fgEquipList.FieldInfos(i).ColIndex
                ColWidth = GSortingInfo_fgEquipList.FieldInfos(i).Width
                If Not IsNothing(ColName) AndAlso Not IsNothing(_CurrentFlexGroup.Grid.Cols(ColName)) Then
                    _CurrentFlexGroup.Grid.Cols(ColName).Width = ColWidth
                    _CurrentFlexGroup.Grid.Cols(ColName).Move(ColIndex)
                End If
            Next
        End If

        If Not IsNothing(GSortingInfo_fgEquipList.FieldInfos) Then
            ' The sort pass runs from the last entry down to index 1, so the lowest-index entry is
            ' sorted last. Only entries whose SortOrder is not None sort, and ShowSortAt puts the
            ' sort mark on the same column.
            For i As Integer = GSortingInfo_fgEquipList.FieldInfos.Length - 1 To 1 Step -1
                ColName = GSortingInfo_fgEquipList.FieldInfos(i).ColName
                ColIndex = GSortingInfo_fgEquipList.FieldInfos(i).ColIndex
                ColWidth = GSortingInfo_fgEquipList.FieldInfos(i).Width
                Order = GSortingInfo_fgEquipList.FieldInfos(i).SortOrder
                If Not IsNothing(ColName) AndAlso Not IsNothing(_CurrentFlexGroup.Grid.Cols(ColName)) AndAlso GSortingInfo_fgEquipList.FieldInfos(i).SortOrder <> SortFlags.None Then
                    _CurrentFlexGroup.Grid.Sort(Order, _CurrentFlexGroup.Grid.Cols(ColName).Index)
                    _CurrentFlexGroup.Grid.ShowSortAt(Order, _CurrentFlexGroup.Grid.Cols(ColName).Index)
                End If
            Next
            ' The grouping string is assigned back unchanged after the sorts.
            _CurrentFlexGroup.Groups = _CurrentFlexGroup.Groups
        End If

        ' Grouping is applied only when the first stored name is non-empty. For example, {"A",
        ' "B"} builds "A, B, ", and the trailing ", " is trimmed to give "A, B".
        If Not IsNothing(GSortingInfo_fgEquipList.GroupingFieldNames) AndAlso GSortingInfo_fgEquipList.GroupingFieldNames.Length > 0 AndAlso GSortingInfo_fgEquipList.GroupingFieldNames(0).Length > 0 Then
            Dim Groups As String = ""
            For i As Integer = 0 To GSortingInfo_fgEquipList.GroupingFieldNames.Length - 1
                Groups = Groups & GSortingInfo_fgEquipList.GroupingFieldNames(i) & ", "
            Next
            If Strings.Right(Groups, 2) = ", " Then Groups = Strings.Left(Groups, Groups.Length - 2)
            _CurrentFlexGroup.Groups = Groups
        End If
    End Sub

    Private Sub fgList_Format()
        ' Any exception ends the row formatting silently. The column hiding and ResumeLayout
        ' still run.
        Try
            _CurrentFlexGrid.SuspendLayout()

            ' Column 0 is the fixed left column. Its image sits at the right, in a 32-pixel width.
            _CurrentFlexGrid.Cols(0).ImageAlign = ImageAlignEnum.RightCenter
            _CurrentFlexGrid.Cols(0).Width = 32

            Dim i As Integer
            ' Row 0 is the header row, so data rows start at 1.
            For i = 1 To _CurrentFlexGrid.Rows.Count - 1
                ' A purchase date that is not a date, or is on or before 1900/01/01, is cleared
                ' together with the expiry date, because the expiry has no valid basis.
                If Not IsDate(_CurrentFlexGrid.Item(i, "購入年月日")) OrElse _CurrentFlexGrid.Item(i, "購入年月日") <= CDate("1900/01/01") Then
                    _CurrentFlexGrid.Item(i, "購入年月日") = DBNull.Value
                    _CurrentFlexGrid.Item(i, "使用期限") = DBNull.Value
                End If
                ' A numeric service life below 1 (e.g. 0) clears only the expiry date and keeps
                ' the purchase date.
                If IsNumeric(_CurrentFlexGrid.Item(i, "耐用年数")) AndAlso _CurrentFlexGrid.Item(i, "耐用年数") < 1 Then _CurrentFlexGrid.Item(i, "使用期限") = DBNull.Value
            Next
        Catch ex As Exception
        Finally
            ' The code and attachment columns are hidden only if the query returned them, and this
            ' also happens after an exception.
            If Not IsNothing(_CurrentFlexGrid.Cols("カテゴリコード")) Then _CurrentFlexGrid.Cols("カテゴリコード").Visible = False
            If Not IsNothing(_CurrentFlexGrid.Cols("添付ファイル")) Then _CurrentFlexGrid.Cols("添付ファイル").Visible = False

            _CurrentFlexGrid.ResumeLayout()
        End Try
    End Sub

    Private Sub fgList_SelChange(sender As Object, e As EventArgs)
        ToolbarButtons_Activate()
    End Sub

    Private Sub fgList_DoubleClick(sender As Object, e As EventArgs)
        SelectedItem_ShowDetail()
    End Sub

    Private Sub fgList_MouseDown(sender As Object, e As MouseEventArgs)
        ' Commands are disabled when the grid has no data source, no row is selected, or the
        ' selected row past the header is a group node. The data-source and RowSel checks use the
        ' sender; the node check uses _CurrentFlexGrid.
        If IsNothing(CType(sender, C1FlexGrid).DataSource) OrElse (CType(sender, C1FlexGrid).RowSel < 0 Or (_CurrentFlexGrid.RowSel > 0 AndAlso _CurrentFlexGrid.Rows(_CurrentFlexGrid.RowSel).IsNode)) Then
            Commands_SetEnabled(False)
        Else
            Commands_SetEnabled(True)
        End If
    End Sub

    ''' <summary>
    ''' One flag drives the context-menu, main-menu and toolbar items together, so their enabled
    ''' states never differ.
    ''' </summary>
    Private Sub Commands_SetEnabled(Enabled As Boolean)
        cmiChangeStatus.Enabled = Enabled
        cmiChangeStatus_Abandon.Enabled = Enabled
        cmiChangeStatus_Mainte.Enabled = Enabled
        cmiChangeStatus_PeriodicChecking.Enabled = Enabled
        cmiChangeStatus_Standby.Enabled = Enabled
        cmiChangeStatus_Using.Enabled = Enabled
        cmiChangeStatus_Wait.Enabled = Enabled
        cmiCopy_EquipNo.Enabled = Enabled
        cmiHistory.Enabled = Enabled
        cmiHistory_Mainte.Enabled = Enabled
        tsmiHistory_Mainte_tbb.Enabled = Enabled
        cmiHistory_Periodic.Enabled = Enabled
        tsmiHistory_Periodic_tbb.Enabled = Enabled
        cmiHistory_RentReturn.Enabled = Enabled
        cmiHistory_Standby.Enabled = Enabled
        tsmiHistory_Standby_tbb.Enabled = Enabled
        cmiHistory_Status.Enabled = Enabled
        cmiMove2.Enabled = Enabled
        cmiMove.Enabled = Enabled
        cmiOpen.Enabled = Enabled
        cmiProperty.Enabled = Enabled
        cmiRentReturn.Enabled = Enabled
        cmiResetSorting.Enabled = Enabled
        tsbLabel.Enabled = Enabled
        tsbMain_History.Enabled = Enabled
        tsbMain_Showinfo.Enabled = Enabled
        tsbMain_Status_Abandon.Enabled = Enabled
        tsbMain_Status_Repair.Enabled = Enabled
        tsbMain_Status_Periodic.Enabled = Enabled
        tsbMain_Status_DailyCheck.Enabled = Enabled
        tsmiChangeStatus.Enabled = Enabled
        tsmiChangeStatus_Abandon.Enabled = Enabled
        tsmiChangeStatus_Mainte.Enabled = Enabled
        tsmiChangeStatus_PeriodicChecking.Enabled = Enabled
        tsmiChangeStatus_Standby.Enabled = Enabled
        tsmiChangeStatus_Using.Enabled = Enabled
        tsmiChangeStatus_Wait.Enabled = Enabled
        tsmiDelete.Enabled = Enabled
        tsmiDetail_Show.Enabled = Enabled
        tsmiHistory.Enabled = Enabled
        tsmiHistory_Mainte.Enabled = Enabled
        tsmiHistory_Periodic.Enabled = Enabled
        tsmiHistory_RentReturn.Enabled = Enabled
        tsmiHistory_Standby.Enabled = Enabled
        tsmiHistory_Status.Enabled = Enabled
        tsmiPost.Enabled = Enabled
        tsmiMove2.Enabled = Enabled
        tsmiMove.Enabled = Enabled
        tsmiRentReturn.Enabled = Enabled
        tsmiShowDetail.Enabled = Enabled
    End Sub

    Private Sub fgList_AfterDragColumn(sender As Object, e As DragRowColEventArgs)
    End Sub

    Private Sub fgList_GridChanged(sender As Object, e As GridChangedEventArgs)
    End Sub

    Private Sub fgList_Export()
        ' Exports only the grid of the active tab.
        Export.ExportFlexGrid2Excel(_CurrentFlexGrid)
    End Sub

    Private Function GetCurrentCategoryCombobox() As ComboBox
        Dim cbo As ComboBox
        Dim ctl As Control
        ' Searches the Panels that sit directly on the TabPage two levels above the grid. The
        ' first ComboBox found wins, whatever its name. Callers use the result without a check, so
        ' each tab needs such a panel.
        For Each ctl In CType(_CurrentFlexGrid.Parent.Parent, TabPage).Controls
            If TypeOf ctl Is Panel Then
                For Each c As Control In ctl.Controls
                    If TypeOf c Is ComboBox Then
                        cbo = CType(c, ComboBox)
                        Return CType(c, ComboBox)
                    End If
                Next
            End If
        Next
        Return Nothing
    End Function

    Private Function GetCurrentCombobox(FindName As String) As ComboBox
        Dim cbo As ComboBox
        Dim ctl As Control
        ' Like GetCurrentCategoryCombobox, but it matches on the control name. It returns Nothing
        ' when no ComboBox on a panel has that name.
        For Each ctl In CType(_CurrentFlexGrid.Parent.Parent, TabPage).Controls
            If TypeOf ctl Is Panel Then
                For Each c As Control In ctl.Controls
                    If TypeOf c Is ComboBox AndAlso c.Name = FindName Then
                        cbo = CType(c, ComboBox)
                        Return CType(c, ComboBox)
                    End If
                Next
            End If
        Next
        Return Nothing
    End Function

    Private Function GetCurrentRecordCount() As Integer
        ' Counts the rows of the underlying DataTable, not of the view, so a view filter does not
        ' change the result.
        Return CType(_CurrentFlexGrid.DataSource, DataView).Table.Rows.Count
    End Function

    Private Function GetCurrentTabPage() As TabPage
        ' CType raises InvalidCastException when the grid's direct parent is not a TabPage.
        Return CType(_CurrentFlexGrid.Parent, TabPage)
    End Function

    Private Sub SelectedItem_ShowDetail()
        ' Returns with no dialog when nothing is bound, no row is selected, or the selection is a
        ' group node.
        If IsNothing(_CurrentFlexGrid.DataSource) Then Exit Sub
        If _CurrentFlexGrid.RowSel < 0 Then Exit Sub
        If _CurrentFlexGrid.Rows(_CurrentFlexGrid.RowSel).IsNode Then Exit Sub

        ' The list reloads when the detail dialog saves (OK) or deletes (Abort) the machine, so a
        ' cancelled dialog keeps the current rows and selection.
        Select Case ShowInfo.EquipInfo_ByCode(CStr(_CurrentFlexGrid.Item(_CurrentFlexGrid.RowSel, "管理コード")))
            Case DialogResult.OK, DialogResult.Abort : fgList_Load()
        End Select
    End Sub

#Region "ツールバーボタンクリックイベント"

    Private Sub cmiCloseAllTabs_Click(sender As Object, e As EventArgs) Handles cmiCloseAllTabs.Click
        ' Each pass removes the page at index 0. The For bound is computed once, so 3 tabs mean 3
        ' removals. tbpNew is then added back as the only tab.
        Dim tp As TabPage = tbpNew
        For i As Integer = 0 To tabMain.TabPages.Count - 1
            tabMain.TabPages.RemoveAt(0)
        Next
        tabMain.TabPages.Add(tp)
    End Sub

    Private Sub cmiCloseTab_Click(sender As Object, e As EventArgs) Handles cmiCloseTab.Click
        ' The new-tab page can never be closed, so the tab control always keeps an entry point.
        If _CurrentTabPage Is tbpNew Then Exit Sub
        Dim tp As TabPage = _CurrentTabPage
        tabMain.TabPages.Remove(tp)
    End Sub

    ''' <summary>
    ''' ツールバー「Export」ボタン クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsmiExport_Click(sender As Object, e As EventArgs) Handles tsbExport.Click, tsmiExport.Click
        fgList_Export()
    End Sub

    ''' <summary>
    ''' ツールバー「印刷」ボタン クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsmiPrint_Click(sender As Object, e As EventArgs) Handles tsbPrint.Click, tsmiPrint.Click
        ' The flag is passed through to Report_Print: False prints directly, while the preview
        ' handler passes True.
        ListView_Print(False)
    End Sub

    ''' <summary>
    ''' ツールバー「印刷ﾌﾟﾚﾋﾞｭｰ」ボタン クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsmiPreview_Click(sender As Object, e As EventArgs) Handles tsbPreview.Click, tsmiPreview.Click
        ListView_Print(True)
    End Sub

    ''' <summary>
    ''' ツールバー「カード印刷」ボタン クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsmiCardsPrint_Click(sender As Object, e As EventArgs) Handles tsbEquipCards.Click, tsmiCardsPrint.Click
        EquipCards_Print(False)
    End Sub

    ''' <summary>
    ''' ツールバー「ラベル印刷」ボタン クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsmiLabelsPrint_Click(sender As Object, e As EventArgs) Handles tsbLabel.Click, tsmiLabelsPrint.Click
        ' Passing False makes Labels_Print ask for confirmation before it prints every row.
        Labels_Print(False)
    End Sub

    ''' <summary>
    ''' ツールバー「表示更新」ボタン クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsmiRefresh_Click(sender As Object, e As EventArgs) Handles tsmiRefresh.Click, tsbMain_Refresh.Click, cmiRefresh.Click
        ' DateDiff with seconds counts the second boundaries crossed, so a 0.2 s load from
        ' 10:00:00.9 to 10:00:01.1 shows "1 秒".
        Dim dtStart As DateTime = Now
        Cursor.Current = Cursors.WaitCursor
        fgList_Load()
        Cursor.Current = Cursors.Default
        Dim dtEnd As DateTime = Now
        Dim sec As Integer = DateDiff(DateInterval.Second, dtStart, dtEnd)
        MessageBox.Show(sec.ToString & " 秒")
    End Sub

    ''' <summary>
    ''' 「プロパティ」メニュー クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmiProperty_Click(sender As Object, e As EventArgs) Handles cmiProperty.Click
        '-------------------------------------------------------------
        ' 行が選択されていない状態
        '-------------------------------------------------------------
        If _CurrentFlexGrid.RowSel < 0 Then Exit Sub
        ' Group node rows carry no machine, so properties are shown only for a data row.
        If _CurrentFlexGrid.Rows(_CurrentFlexGrid.RowSel).IsNode Then Exit Sub

        Dim ManageCode As String = _CurrentFlexGrid.Item(_CurrentFlexGrid.RowSel, "管理コード")
        Dim EquipName As String = _CurrentFlexGrid.Item(_CurrentFlexGrid.RowSel, "機器名称")
        ' Only the model and maker cells go through Convert.ToString, which turns DBNull into an
        ' empty string. The other five cells are assigned as they are.
        Dim ModelName As String = Convert.ToString(_CurrentFlexGrid.Item(_CurrentFlexGrid.RowSel, "型式名"))
        Dim PostName As String = _CurrentFlexGrid.Item(_CurrentFlexGrid.RowSel, "管理部署名")
        Dim CatName As String = _CurrentFlexGrid.Item(_CurrentFlexGrid.RowSel, "カテゴリ名")
        Dim MakerName As String = Convert.ToString(_CurrentFlexGrid.Item(_CurrentFlexGrid.RowSel, "メーカ名"))
        Dim Status As String = _CurrentFlexGrid.Item(_CurrentFlexGrid.RowSel, "ステータス")

        ShowInfo.Property_ShowDialog(ManageCode, EquipName, ModelName, PostName, CatName, MakerName, Status)

    End Sub

    ''' <summary>
    ''' ツールバー「詳細」ボタン クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsmiDetail_Show_Click(sender As Object, e As EventArgs) Handles tsmiDetail_Show.Click, cmiOpen.Click, tsbMain_Showinfo.Click
        SelectedItem_ShowDetail()
    End Sub

#Region "状態変更"

    Private Sub tsmiChangeStatus_Wait_Click(sender As Object, e As EventArgs) Handles tsmiChangeStatus_Wait.Click, cmiChangeStatus_Wait.Click
        StatusWait_Set()
    End Sub

    ''' <summary>
    ''' The daily-check toolbar button shares this handler, so it sets the Standby status.
    ''' </summary>
    Private Sub tsmiChangeStatus_Standby_Click(sender As Object, e As EventArgs) Handles tsmiChangeStatus_Standby.Click, cmiChangeStatus_Standby.Click, tsbMain_Status_DailyCheck.Click
        StatusStandby_Set()
    End Sub

    Private Sub tsmiChangeStatus_PeriodicChecking_Click(sender As Object, e As EventArgs) Handles tsmiChangeStatus_PeriodicChecking.Click, cmiChangeStatus_PeriodicChecking.Click, tsbMain_Status_Periodic.Click
        StatusPeriodicChecking_Set()
    End Sub

    Private Sub tsmiChangeStatus_Using_Click(sender As Object, e As EventArgs) Handles tsmiChangeStatus_Using.Click, cmiChangeStatus_Using.Click
        StatusUsing_Set()
    End Sub

    ''' <summary>
    ''' The repair toolbar button and the maintenance menu items lead to the same
    ''' StatusRepairing_Set.
    ''' </summary>
    Private Sub tsmiChangeStatus_Mainte_Click(sender As Object, e As EventArgs) Handles tsmiChangeStatus_Mainte.Click, cmiChangeStatus_Mainte.Click, tsbMain_Status_Repair.Click
        StatusRepairing_Set()
    End Sub

    Private Sub tsmiChangeStatus_Abandon_Click(sender As Object, e As EventArgs) Handles tsmiChangeStatus_Abandon.Click, cmiChangeStatus_Abandon.Click, tsbMain_Status_Abandon.Click
        StatusAbandon_Set()
    End Sub

#End Region

    ''' <summary>
    ''' ツールバー「閉じる」ボタン クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsmiClose_Click(sender As Object, e As EventArgs) Handles tsmiClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' 「貸出・返却」ボタン クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsmiRentReturn_Click(sender As Object, e As EventArgs) Handles tsmiRentReturn.Click, cmiRentReturn.Click
        Equipment_Rent()
    End Sub

    ''' <summary>
    ''' ツールバー「機器移動」ボタン クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsmiMove2_Click(sender As Object, e As EventArgs) Handles tsmiMove2.Click, cmiMove2.Click
        MovePost()
    End Sub

    ''' <summary>
    ''' ツールバー「機器入替（移動）」ボタン クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsmiMove_Click(sender As Object, e As EventArgs) Handles tsmiMove.Click, cmiMove.Click
        Equipment_Move()
    End Sub

#Region "ステータス履歴表示"

    ''' <summary>
    ''' 修理履歴表示 クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmiHistory_Mainte_Click(sender As Object, e As EventArgs) Handles cmiHistory_Mainte.Click, tsmiHistory_Mainte_tbb.Click, tsmiHistory_Mainte.Click
        MainteHistory_Show()
    End Sub

    ''' <summary>
    ''' 始業前点検履歴表示 クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmiHistory_Periodic_Click(sender As Object, e As EventArgs) Handles cmiHistory_Periodic.Click, tsmiHistory_Periodic_tbb.Click, tsmiHistory_Periodic.Click
        PeriodicCheckHistory_Show()
    End Sub

    ''' <summary>
    ''' 待機中履歴表示 クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmiHistory_Standby_Click(sender As Object, e As EventArgs) Handles cmiHistory_Standby.Click, tsmiHistory_Standby_tbb.Click, tsmiHistory_Standby.Click
        StandbyHistory_Show()
    End Sub

    ''' <summary>
    ''' ステータス遷移履歴表示 クリックハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmiHistory_Status_Click(sender As Object, e As EventArgs) Handles cmiHistory_Status.Click, tsmiHistory_Status.Click
        StatusHistory_Show()
    End Sub

#End Region


    Private Sub cmiCopy_EquipNo_Click(sender As Object, e As EventArgs) Handles cmiCopy_EquipNo.Click
        EquipNo_Copy2Clipboard()
    End Sub

    Private Sub tsmiDelete_Click(sender As Object, e As EventArgs) Handles tsmiDelete.Click, tsbMain_Delete.Click
        Equipment_Delete()
    End Sub

    Private Sub tsbResetSorting_Click(sender As Object, e As EventArgs) Handles tsbResetSorting.Click, cmiResetSorting.Click, tsmiResetSorting.Click
        ResetSorting()
    End Sub

#End Region

    Private Sub ListView_Print(Preview As Boolean)
        ' The report receives only these query parameters, not the grid's rows, so the grid's
        ' sorting, grouping and cell formatting do not carry over to the printout.
        Dim Params As New SchMEMachineListParams
        With Params
            .Init()
            .PostCode = tscboPost.ComboBox.SelectedValue
            .EquipRange = tscboQuery.ComboBox.SelectedValue
            ' Status comes from the tab's cboStatus and FacilityCode is set, as in fgList_Load,
            ' so the printed list follows the grid's values.
            .StatusCode = GetCurrentCombobox("cboStatus").SelectedValue
            .CategoryCode = GetCurrentCategoryCombobox().SelectedValue
            .AssetCode = tscboAsset.ComboBox.SelectedValue
            .FacilityCode = GSelectedFacilityCode
        End With

        ReportPrint.Report_Print(enm印刷帳票.機器リスト_カテゴリ別, Params, Preview, False, False)
    End Sub

    Private Sub Labels_Print(Preview As Boolean)
        ' The check counts the header row as well, so a grid that has only its header passes and
        ' the loop below then runs zero times.
        If _CurrentFlexGrid.Rows.Count < 1 Then Exit Sub

        ' Confirmation is asked only for direct printing, and Cancel ends the method before any
        ' label is printed.
        If Not Preview Then
            If Not (MessageBox.Show("アクティブなタブに表示されている機器のラベルを連続して出力します。" & vbCrLf & vbCrLf & "よろしいですか？", "ラベルの連続出力", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK) Then Exit Sub
        End If

        Dim ManageCode As String
        Dim Machine As MEMachine
        Dim ret As Integer

        ' One label is printed per grid row. Each machine is loaded again by its 管理コード, and rows
        ' whose code cell is Nothing are skipped.
        For i As Integer = 1 To _CurrentFlexGrid.Rows.Count - 1
            ManageCode = _CurrentFlexGrid.Item(i, "管理コード")
            If Not IsNothing(ManageCode) Then
                ret = ADO.GetData2Class(ManageCode, Machine, クラス名.MEMachine, Nothing)
                ReportPrint.Report_LabelPrint(enm印刷帳票.機器ラベル, Machine, False)
            End If
        Next
    End Sub

    Private Sub StatusWait_Set()
        ' The same guards as the detail view apply: a data row must be selected.
        If _CurrentFlexGrid.RowSel < 0 Then Exit Sub
        If _CurrentFlexGrid.Rows(_CurrentFlexGrid.RowSel).IsNode Then Exit Sub

        Dim ManageCode As String
        Dim Machine As New MEMachine
        ManageCode = _CurrentFlexGrid.Item(_CurrentFlexGrid.RowSel, "管理コード")
        Dim ret As Integer
        ' The machine is loaded fresh from the database, so the status check uses the stored
        ' status, not the value shown in the grid.
        ret = ADO.GetData2Class(ManageCode, Machine, クラス名.MEMachine, Nothing)

        ' A machine already waiting or already disposed of stops here with a message. The four
        ' listed statuses, and any status not listed, go on to the change dialog.
        Select Case Machine.ステータス
            Case enmステータス.待機中
                MessageBox.Show("この機器は 待機中 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Case enmステータス.スタンバイ, enmステータス.定期点検中, enmステータス.使用中, enmステータス.修理中
            Case enmステータス.廃棄済
                MessageBox.Show("この機器は 廃棄済 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
        End Select

        Machine = Nothing

        ' The list reloads only when the status dialog returns OK, so a cancelled change keeps the
        ' current rows and selection.
        If StatusChange.StatusWait_Set(ManageCode, True) = DialogResult.OK Then fgList_Load()
    End Sub

End Class
