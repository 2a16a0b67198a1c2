Imports GlobalDefinitions.Definitions
Imports MEisterLite.Classes

Partial Public Class frmPeriodicCheckCard_B
    Inherits System.Windows.Forms.Form

#Region "  読込  "
    ''' <summary>
    ''' 部品マスタを一覧に読み込む（ここから使用部品の一覧へドラッグして追加）
    ''' </summary>
    Private Sub Proc_LoadPartsMaster2ListView()
        ' Fills the parts master list that parts are dragged from, loads the record's attached
        ' documents and saved required parts, and keeps the part totals in step with lvParts.
        ' Data_Save checks the inspector and the start and end dates, copies the inputs into
        ' _CardSourceValue, then inserts a new record or updates an existing history and closes
        ' with an OK result. Parts reach lvParts as clones, either dragged from the master list or
        ' picked in frmSelParts, and each add here is followed by RequiredPartsInfo_Show. The
        ' attachment commands follow _IsExist_ListItem, which AttachedFile_Load resets to False
        ' and the document list's selection events set again.
        ADO.GetMaster2ListView(lvPartsMaster, マスタテーブル.PartsList)
    End Sub

    Private Sub AttachedFile_Load()
        ' A new comparer is made on every reload and is attached only after the list has been
        ' filled.
        _listViewItemSorter = New ListViewItemComparer
        Dim sp As New SchParams_AttachedFileList
        With sp
            .Init()
            .RelatedData = RelationalMode.定期点検
            .PeriodicCheckID = _CardSourceValue.定期点検履歴ID
        End With
        AttachedFiles.FileList_ListView_Load(lvDocuments, sp)
        lvDocuments.ListViewItemSorter = _listViewItemSorter
        ' The open and delete commands stay disabled after a reload until a selection event on
        ' lvDocuments sets the flag again.
        _IsExist_ListItem = False
        AttachedFile_ButtonsEnable()
    End Sub

    Private Sub AttachedFile_ButtonsEnable()
        tsbATFOpen.Enabled = _IsExist_ListItem
        tsbATFOpenByApp.Enabled = _IsExist_ListItem
        tsbATFDelete.Enabled = _IsExist_ListItem
        tsmiATFOpen.Enabled = _IsExist_ListItem
        tsmiATFOpenByApp.Enabled = _IsExist_ListItem
        tsmiATFDelete.Enabled = _IsExist_ListItem
        cmiATFOpen.Enabled = _IsExist_ListItem
        cmiATFOpenByApp.Enabled = _IsExist_ListItem
        cmiATFDelete.Enabled = _IsExist_ListItem
    End Sub

    Private Sub RequiredParts_Load()
        Dim ds As New DataSet
        Dim sp As New SchRequiredPartsHistoryParams
        sp.Init()
        ' The history ID is passed as MaintenanceID, so only parts stored under this record are
        ' read.
        sp.MaintenanceID = _CardSourceValue.定期点検履歴ID
        ADO.GetDatasetFromSPWithParams(ds, enmStoredProcWithParams.enmRequiredParts_PeriodicCheck, sp)
        lvParts.Items.AddRange(RequiredParts.ListViewItems(ds))
        RequiredPartsInfo_Show()
    End Sub

    ''' <summary>
    ''' 使用部品一覧の合計（個数・部品費）を表示
    ''' </summary>
    Private Sub RequiredPartsInfo_Show()
        ' Every item's Tag must be a RequiredParts object, or the CType below throws. For example,
        ' quantities 2 and 1 with amounts 3000 and 300 show 3 parts and "3,300".
        Dim qty As Long = 0
        Dim price As Double = 0
        For Each lvi As ListViewItem In lvParts.Items
            qty += CType(lvi.Tag, RequiredParts).数量
            price += CType(lvi.Tag, RequiredParts).金額
        Next
        lblPartsCount.Text = qty.ToString
        lblPartsCountZ.Text = qty.ToString
        lblPartsCostZ.Text = Format(price, "#,##0")
    End Sub
#End Region

#Region "  保存  "
    Private Sub Data_Save()
        ' A negative SelectedValue is treated the same as no selection.
        If cboUser.SelectedIndex < 0 OrElse CInt(cboUser.SelectedValue) < 0 Then
            MessageBox.Show("点検者を選択してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboUser.Focus()
            Exit Sub
        End If
        ' An empty string back from GetDateString_Start means the start date could not be built.
        Dim startStr As String = GetDateString_Start()
        If startStr = "" Then
            MessageBox.Show("点検開始日を正しく入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCheckStartDateB.Focus()
            Exit Sub
        End If
        Dim endStr As String = ""
        ' The end date is optional, and leaving it blank saves the check as unfinished. An end
        ' date that is given must be valid and not earlier than the start, so a 10:00 start with a
        ' 09:30 end on the same day is rejected.
        If txtCheckEndDateB.Text <> "" Then
            endStr = GetDateString_End()
            If endStr = "" OrElse CDate(endStr) < CDate(startStr) Then
                MessageBox.Show("点検終了日を正しく入力してください。" & vbCrLf & "（点検開始日以降の日付）", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCheckEndDateB.Focus()
                Exit Sub
            End If
        End If

        Cursor.Current = Cursors.WaitCursor
        Dim ret As Integer
        With _CardSourceValue
            .登録者ユーザコード = CInt(cboUser.SelectedValue)
            .登録者ユーザ名 = cboUser.Text
            .点検開始日 = CDate(startStr)
            .点検完了フラグ = (endStr <> "")
            If .点検完了フラグ Then
                .点検終了日 = CDate(endStr)
                ' The interval is read back from the label, which the interval combo may have
                ' changed. With 3 in the label, an end on the 15th gives a next date three months
                ' later on the 15th, and a blank label gives 0 months, so the next date equals the
                ' end date.
                .次回点検年月日 = DateAdd(DateInterval.Month, Val(lblCheckIntervalB_Base.Text), .点検終了日)
            Else
                .点検終了日 = Nothing
                .次回点検年月日 = Nothing
            End If
            ' With no interval selected, the stored 定期点検区分ID is kept.
            If Not IsNothing(cboPeriodicCheckInterval.SelectedValue) Then .定期点検区分ID = CInt(cboPeriodicCheckInterval.SelectedValue)
            .保守費用 = CatalogCardView.Price(txtCost.Text)
            .定期点検履歴備考 = txtMemo.Text
            .評価 = If(optOK.Checked, enmEvaluation.OK, If(optNG.Checked, enmEvaluation.NG, enmEvaluation.None))
            .使用部品 = RequiredParts.CodeList(lvParts)
            If .AddNew Then
                ret = ADO.SetPeriodicCheckData2TPeriodicCheck(_CardSourceValue)
                ' 点検中の機器として記録（点検終了日の入力時に待機中へ戻る）
                If ret = 0 AndAlso Not .点検完了フラグ Then
                    ' The status is set only after the insert returned 0 and only while no end
                    ' date has been entered.
                    ret = ADO.UpdateStatus(.管理No, .機器情報.ステータス, enmステータス.定期点検中, .点検開始日, -1, -1,
                                           .機器情報.管理部署コード, .機器情報.管理部署名, .機器情報.配備部署コード, .機器情報.配備部署名,
                                           -1, "", .登録者ユーザコード, .定期点検名)
                    ' A positive result from UpdateStatus is folded into 0, so only a negative
                    ' result counts as a failure below.
                    If ret > 0 Then ret = 0
                End If
            Else
                ret = ADO.UpdateHistory(.定期点検履歴ID, _CardSourceValue, enm履歴一覧.定期点検履歴)
            End If
        End With
        Cursor.Current = Cursors.Default
        ' On failure the form stays open and _IsSaved stays False, so closing a new card
        ' afterwards still deletes its documents in FormClosing.
        If ret < 0 Then
            MessageBox.Show("定期点検情報の保存に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Both fields are set before Close because FormClosing reads _IsSaved and FormClosed
        ' copies _dlgRet into DialogResult.
        _IsSaved = True
        _dlgRet = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSave.Click, tsmiSave.Click
        Data_Save()
    End Sub

    Private Sub Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiClose.Click
        Me.Close()
    End Sub

    Private Sub Print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbPrint.Click, tsmiPrint.Click
        Card_Print(False)
    End Sub

    Private Sub Preview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbPreview.Click, tsmiPreview.Click
        Card_Print(True)
    End Sub

    Private Sub tsbLabel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbLabel.Click
        Label_Print()
    End Sub

    Private Sub tsbATFCheckList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbATFCheckList.Click
        CheckList_Add()
    End Sub

    Private Sub cmdGetCheckStartDateB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGetCheckStartDateB.Click
        Common.GetDate2TextBox(txtCheckStartDateB)
    End Sub

    Private Sub cmdGetCheckEndDateB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGetCheckEndDateB.Click
        Common.GetDate2TextBox(txtCheckEndDateB)
    End Sub
#End Region

#Region "  使用部品  "
    Private Sub cmdShowMParts_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdShowMParts.Click
        Dim f As New frmSelParts
        ' 機器情報 must be set here, since its maker code is read without a check.
        f.MakerCode = _CardSourceValue.機器情報.メーカーコード
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For Each lvi As ListViewItem In f.SelectedItems
                ' A ListViewItem can belong to only one ListView, so clones are added and the
                ' dialog keeps its own items.
                lvParts.Items.Add(CType(lvi.Clone, ListViewItem))
            Next
            RequiredPartsInfo_Show()
        End If
        f.Dispose()
    End Sub

    Private Sub lvParts_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lvParts.ColumnClick
        ' The column index picks one of the comparer modes set in CardSource_Load, so the price
        ' column sorts as integers.
        _listViewItemSorter_Used.Column = e.Column
        lvParts.Sort()
    End Sub

    Private Sub lvPartsMaster_ItemDrag(ByVal sender As Object, ByVal e As ItemDragEventArgs) Handles lvPartsMaster.ItemDrag
        lvPartsMaster.DoDragDrop(e.Item, DragDropEffects.Copy)
    End Sub

    Private Sub lvParts_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles lvParts.DragOver
        ' Only ListViewItem data is accepted, so other dragged data shows no drop effect.
        e.Effect = If(e.Data.GetDataPresent(GetType(ListViewItem)), DragDropEffects.Copy, DragDropEffects.None)
    End Sub

    Private Sub lvParts_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles lvParts.DragDrop
        If e.Data.GetDataPresent(GetType(ListViewItem)) Then
            ' The dropped item is cloned so the master list keeps its own item.
            lvParts.Items.Add(CType(CType(e.Data.GetData(GetType(ListViewItem)), ListViewItem).Clone, ListViewItem))
            RequiredPartsInfo_Show()
        End If
    End Sub

    Private Sub lvParts_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lvParts.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ' A right-click on empty space hides the delete items. A click on an item selects it,
        ' because cmiDelItem removes SelectedItems(0).
        Dim onItem As Boolean = Not IsNothing(lvParts.GetItemAt(e.X, e.Y))
        cmiDelItem.Visible = onItem
        cmiDelAll.Visible = onItem
        cmiSeparator.Visible = onItem
        If onItem Then lvParts.GetItemAt(e.X, e.Y).Selected = True
    End Sub

    Private Sub PartsView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbLVParts_LICO.Click, cmiLIco.Click, tsbLVParts_SICO.Click, cmiSIco.Click, tsbLVParts_List.Click, cmiTiling.Click, tsbLVParts_Detail.Click, cmiDetail.Click
        If sender Is tsbLVParts_LICO OrElse sender Is cmiLIco Then
            lvParts.View = View.LargeIcon
        ElseIf sender Is tsbLVParts_SICO OrElse sender Is cmiSIco Then
            lvParts.View = View.SmallIcon
        ElseIf sender Is tsbLVParts_List Then
            lvParts.View = View.List
        ElseIf sender Is cmiTiling Then
            lvParts.View = View.Tile
        Else
            lvParts.View = View.Details
        End If
        cmiLIco.Checked = (lvParts.View = View.LargeIcon)
        cmiSIco.Checked = (lvParts.View = View.SmallIcon)
        cmiTiling.Checked = (lvParts.View = View.Tile)
        cmiDetail.Checked = (lvParts.View = View.Details)
    End Sub
#End Region

#Region "  添付ファイル  "
    Private Sub ATFAddNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbATFAddNew.Click, tsmiATFAdd.Click, cmiATFAdd.Click
        Dim af As New AttachedFile
        af.Init()
        af.IsAddNew = True
        af.RelatedData = RelationalMode.Periodic_Check
        af.PeriodicCheckID = _CardSourceValue.定期点検履歴ID
        ' The list is reloaded only when the add dialog returns OK.
        If AttachedFiles.FileListCard_AddNew(af) = Windows.Forms.DialogResult.OK Then AttachedFile_Load()
    End Sub

    Private Sub ATFOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbATFOpen.Click, tsmiATFOpen.Click, cmiATFOpen.Click
        If lvDocuments.SelectedItems.Count = 0 Then Exit Sub
        If AttachedFiles.FileListCard_ShowCard(AttachedFile_SelectedID(lvDocuments)) = Windows.Forms.DialogResult.OK Then AttachedFile_Load()
    End Sub

    Private Sub ATFOpenByApp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbATFOpenByApp.Click, tsmiATFOpenByApp.Click, cmiATFOpenByApp.Click, lvDocuments.DoubleClick
        AttachedFile_OpenByApp(lvDocuments)
    End Sub

    Private Sub ATFDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbATFDelete.Click, tsmiATFDelete.Click, cmiATFDelete.Click
        If AttachedFile_DeleteSelected(lvDocuments) Then AttachedFile_Load()
    End Sub

    Private Sub lvDocuments_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lvDocuments.ColumnClick
        _listViewItemSorter.Column = e.Column
        lvDocuments.Sort()
    End Sub

    ''' <summary>
    ''' MouseDown is handled as well, so the commands are refreshed on a click even when the
    ''' selection does not change.
    ''' </summary>
    Private Sub lvDocuments_Selection(ByVal sender As Object, ByVal e As EventArgs) Handles lvDocuments.SelectedIndexChanged, lvDocuments.MouseDown
        _IsExist_ListItem = lvDocuments.SelectedItems.Count > 0
        AttachedFile_ButtonsEnable()
    End Sub
#End Region

End Class
