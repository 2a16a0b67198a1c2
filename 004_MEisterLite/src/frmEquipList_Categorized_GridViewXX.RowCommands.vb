Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions

''' <summary>
''' 台帳の選択行に対するコマンド (ステータス変更、履歴、削除、複製、カタログ作成、コピー、印刷) と
''' 部署の切り替え・新規登録・フリー検索のボタン。
''' </summary>
Partial Public Class frmEquipList_Categorized_GridViewXX

    ''' <summary>選択行の管理コード。行が選ばれていないか、グループ行なら Nothing。</summary>
    Private Function SelectedEquipNo() As String
        ' Returns Nothing while no tab has made a grid current or the current grid has no data
        ' loaded yet. Each caller below exits or does nothing on Nothing, so commands are harmless
        ' before the first list load.
        If IsNothing(_CurrentFlexGrid) OrElse IsNothing(_CurrentFlexGrid.DataSource) Then Return Nothing
        ' Rows below Rows.Fixed are header rows; pages built by NewTabPage_Create have two of
        ' them. IsNode rows are group headers added by grouping. Neither kind of row stands for
        ' one machine, so both give Nothing.
        If _CurrentFlexGrid.RowSel < _CurrentFlexGrid.Rows.Fixed OrElse _CurrentFlexGrid.Rows(_CurrentFlexGrid.RowSel).IsNode Then Return Nothing
        ' The code is read by column name rather than by position.
        Return CStr(_CurrentFlexGrid.Item(_CurrentFlexGrid.RowSel, "管理コード"))
    End Function

#Region "ステータスの変更"
    ''' <summary>選択機器の管理コード。機器が Refused か廃棄済なら、そう知らせて Nothing。</summary>
    Private Function SelectedEquipNo_StatusChangeable(Refused As enmステータス) As String
        ' An empty selection ends here silently; only the refused or discarded case below shows a
        ' message.
        Dim EquipNo As String = SelectedEquipNo()
        If EquipNo Is Nothing Then Return Nothing
        Dim Machine As New MEMachine
        ' The status is read into a fresh MEMachine through ADO.GetData2Class rather than taken
        ' from the grid row.
        ADO.GetData2Class(EquipNo, Machine, クラス名.MEMachine, Nothing)
        ' 廃棄済 is always rejected. For example, with Refused = 修理中, a machine already under repair
        ' or already discarded is refused. StatusAbandon_Set passes 廃棄済 itself, so both tests
        ' match the same status there.
        If Machine.ステータス = Refused OrElse Machine.ステータス = enmステータス.廃棄済 Then
            MessageBox.Show("この機器は " & GetStatusName(Machine.ステータス) & " です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return Nothing
        End If
        Return EquipNo
    End Function

    Private Sub StatusStandby_Set()
        Dim EquipNo As String = SelectedEquipNo_StatusChangeable(enmステータス.準備中)
        ' The list is reloaded only when the dialog returns OK; a cancel leaves the grid and its
        ' selection as they were.
        If EquipNo IsNot Nothing AndAlso StatusChange.StatusDailyCheck_Set(EquipNo) = DialogResult.OK Then fgList_Load()
    End Sub

    Private Sub StatusPeriodicChecking_Set()
        Dim EquipNo As String = SelectedEquipNo_StatusChangeable(enmステータス.定期点検中)
        If EquipNo IsNot Nothing AndAlso StatusChange.StatusPeriodicCheck_ModeSelect(EquipNo) = DialogResult.OK Then fgList_Load()
    End Sub

    Private Sub StatusRepairing_Set()
        Dim EquipNo As String = SelectedEquipNo_StatusChangeable(enmステータス.修理中)
        If EquipNo IsNot Nothing AndAlso StatusChange.StatusRepair_Set(EquipNo, -1) = DialogResult.OK Then fgList_Load()
    End Sub

    Private Sub StatusAbandon_Set()
        Dim EquipNo As String = SelectedEquipNo_StatusChangeable(enmステータス.廃棄済)
        If EquipNo IsNot Nothing AndAlso StatusChange.StatusAbondon_Set(EquipNo, True) = DialogResult.OK Then fgList_Load()
    End Sub

    Private Sub StatusUsing_Set()
        Dim EquipNo As String = SelectedEquipNo_StatusChangeable(enmステータス.使用中)
        If EquipNo IsNot Nothing AndAlso StatusChange.StatusUsing_Set(EquipNo) = DialogResult.OK Then fgList_Load()
    End Sub
#End Region

#Region "貸出・返却、転棟、機器入替"
    ' LE には貸出・転棟・入替の機能がない (プロパティウィンドウの同名の処理と同じ)
    Private Sub Equipment_Rent()
        Exit Sub
    End Sub

    Private Sub MovePost()
        Exit Sub
    End Sub

    Private Sub Equipment_Move()
        Exit Sub
    End Sub
#End Region

#Region "履歴の表示"
    Private Sub StandbyHistory_Show()
        Dim EquipNo As String = SelectedEquipNo()
        If EquipNo Is Nothing Then Exit Sub
        Dim SchParams As New SchParams_StandbyHistory
        SchParams.Init()
        SchParams.EquipNo = EquipNo
        History.StandbyHistory_Show(SchParams, False)
    End Sub

    Private Sub PeriodicCheckHistory_Show()
        Dim EquipNo As String = SelectedEquipNo()
        If EquipNo Is Nothing Then Exit Sub
        Dim SchParams As New SchParams_PeriodicHistory
        SchParams.Init()
        SchParams.管理No = EquipNo
        ' 全て makes the periodic history cover every inspection category for this machine.
        SchParams.定期点検区分 = Definitions.定期点検.全て
        History.PeriodicHistory_Show(SchParams, False)
    End Sub

    Private Sub MainteHistory_Show()
        Dim EquipNo As String = SelectedEquipNo()
        If EquipNo Is Nothing Then Exit Sub
        Dim SchParams As New SchMainteHistoryParams
        SchParams.Init()
        SchParams.EquipCode = EquipNo
        History.RepairHistory_Show(SchParams, False)
    End Sub

    Private Sub StatusHistory_Show()
        Dim EquipNo As String = SelectedEquipNo()
        If EquipNo Is Nothing Then Exit Sub
        Dim SchParams As New SchStatusHistoryParams
        SchParams.Init()
        SchParams.EquipCode = EquipNo
        History.StatusHistory_Show(SchParams, False)
    End Sub
#End Region

    Private Sub EquipNo_Copy2Clipboard()
        Dim EquipNo As String = SelectedEquipNo()
        ' With no selection, the clipboard keeps its previous content.
        If EquipNo IsNot Nothing Then Clipboard.SetText(EquipNo)
    End Sub

    Private Sub Equipment_Delete()
        Dim EquipNo As String = SelectedEquipNo()
        If EquipNo Is Nothing Then Exit Sub
        ' The reload happens only on OK, so a cancelled delete keeps the current grouping and
        ' selection.
        If Equip.Equip_Delete(EquipNo) = DialogResult.OK Then fgList_Load()
    End Sub

    ''' <summary>保存された列の並び・幅・並び替え・グループ化を消して、一覧を読み直します。</summary>
    Private Sub ResetSorting()
        Dim SInfo As New SortInfo
        ' A new SortInfo is serialized over the saved layout before the in-memory field and
        ' grouping lists are cleared.
        SInfo.Serialize()
        GSortingInfo_fgEquipList.GroupingFieldNames = Nothing
        GSortingInfo_fgEquipList.FieldInfos = Nothing
        ' Only the current tab's grouping is removed here; other tabs keep their groups until they
        ' are reloaded.
        If Not IsNothing(_CurrentFlexGroup) Then _CurrentFlexGroup.Groups = ""
        fgList_Load()
    End Sub

    ''' <summary>アクティブなタブの全機器の機器カード(詳細)を続けて印刷します。</summary>
    Private Sub EquipCards_Print(Preview As Boolean)
        ' Exits when only header rows exist. For example, Rows.Count 2 with Fixed 2 means no
        ' machines.
        If IsNothing(_CurrentFlexGrid) OrElse _CurrentFlexGrid.Rows.Count <= _CurrentFlexGrid.Rows.Fixed Then Exit Sub
        If MessageBox.Show("アクティブなタブに表示されている機器のカードを連続して印刷します。" & vbCrLf & vbCrLf & "よろしいですか？", "カードの連続印刷", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> DialogResult.OK Then Exit Sub
        ' 連続印刷：プリンタの選択は最初の一枚だけ
        gContinuousPrintStart = True : gPrintDialog_Shown = False
        ' Starting at Rows.Fixed skips the headers, and skipping IsNode rows means that with
        ' grouping each machine prints once and group headers print nothing. Cards print in the
        ' grid's current sort order.
        For i As Integer = _CurrentFlexGrid.Rows.Fixed To _CurrentFlexGrid.Rows.Count - 1
            If Not _CurrentFlexGrid.Rows(i).IsNode Then ReportPrint.Report_Print(enm印刷帳票.機器カルテ, CStr(_CurrentFlexGrid.Item(i, "管理コード")), Preview, False, True)
        Next
        ' The flag is cleared after the loop, so later single prints are not treated as part of
        ' this run.
        gContinuousPrintStart = False
    End Sub

    Private Sub frmEquipList_Categorized_GridViewXX_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' 機器の追加・変更をメインメニューのコンボボックスに反映させる
        _ComboBoxesNeedToReload = True
    End Sub

    Private Sub tsbAddNew_Click(sender As Object, e As EventArgs) Handles tsbAddNew.Click
        ' The department currently chosen in the toolbar combo is passed to Tools.EquipAdd.
        If Tools.EquipAdd(CInt(tscboPost.ComboBox.SelectedValue)) = DialogResult.OK Then fgList_Load()
    End Sub

    Private Sub tsbPost_Home_Click(sender As Object, e As EventArgs) Handles tsbPost_Home.Click
        ' Setting SelectedIndex raises tscboPost_SelectedIndexChanged, which reloads the list. If
        ' the home department is already selected, the index does not change, no event fires, and
        ' no reload happens.
        tscboPost.SelectedIndex = Common.GetSelectIndexFromSelectedValue(tscboPost, POSTInfo.DefaultManagementPostCode)
    End Sub

    Private Sub tsbPost_All_Click(sender As Object, e As EventArgs) Handles tsbPost_All.Click
        ' The reload works the same way: it comes from the combo's SelectedIndexChanged event, not
        ' from this handler.
        tscboPost.SelectedIndex = Common.GetSelectIndexFromSelectedValue(tscboPost, SELECTVAL_ALL)
    End Sub

    Private Sub tsbSearchFree_Click(sender As Object, e As EventArgs) Handles tsbSearchFree.Click
        ShowInfo.FreeQueryForm_Show()
    End Sub

    Private Sub cmiMakeCatalog_Click(sender As Object, e As EventArgs) Handles cmiMakeCatalog.Click
        Dim EquipNo As String = SelectedEquipNo()
        If EquipNo IsNot Nothing Then Catalog.CatalogCard_MakeByEquipCard(EquipNo)
    End Sub

    ''' <summary>選択機器の内容で新しい機器カードを開きます (管理Noは新しく付けます)。</summary>
    Private Sub cmiEquipDuplicate_Click(sender As Object, e As EventArgs) Handles cmiEquipDuplicate.Click
        Dim EquipNo As String = SelectedEquipNo()
        If EquipNo Is Nothing Then Exit Sub
        Dim Machine As New MEMachine
        ADO.GetData2Class(EquipNo, Machine, クラス名.MEMachine, Nothing)
        ' The loaded record is marked IsAddNew before the entry form opens, so MEEntry_Show
        ' receives it as a new entry. The list reloads only on OK.
        Machine.IsAddNew = True
        If Equip.MEEntry_Show(Machine, True) = DialogResult.OK Then fgList_Load()
    End Sub

End Class
