Imports GlobalDefinitions.Definitions

''' <summary>
''' フリー検索 (ShowInfo.FreeQueryForm_Show): 機器一覧・ステータス・貸出・定期点検・日常点検・修理の各履歴を
''' キーワードで検索します (ADO.GetDataTableByFreeKeyword)。
''' </summary>
Public Class frmEquipList_FreeQuery

    Public Sub New()
        InitializeComponent()
        Classes.UiUtil.InitializeForm(Me)
        ' These six captions must stay in the same order as the FreeQuery values: the selected
        ' index is cast straight to FreeQuery for the search and compared with FreeQuery.EquipList
        ' on double-click.
        cboTable.Items.AddRange(New Object() {"機器一覧", "ステータス履歴", "貸出履歴", "定期点検履歴", "日常点検履歴", "修理履歴"})
        cboTable.SelectedIndex = FreeQuery.EquipList
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        ' A blank or whitespace-only keyword does nothing, so the previous results and window
        ' title stay in place.
        If txtKeyword.Text.Trim = "" Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        Dim dt As DataTable = ADO.GetDataTableByFreeKeyword(txtKeyword.Text.Trim, CType(cboTable.SelectedIndex, FreeQuery))
        fgList.DataSource = dt
        ' A Nothing table counts as zero records, so the title always carries a count message.
        Text = "フリー検索 [" & txtKeyword.Text.Trim & "] " & Common.GetRecordCountMessage(If(dt Is Nothing, 0, dt.Rows.Count)) & " - MEister LE"
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub fgList_DoubleClick(sender As Object, e As EventArgs) Handles fgList.DoubleClick
        ' 機器一覧の行は機器カードを開く
        If fgList.Row < fgList.Rows.Fixed OrElse cboTable.SelectedIndex <> FreeQuery.EquipList Then Exit Sub
        ' Only rows from the equipment list open a card; the value in the first non-fixed column
        ' is passed as the equipment code.
        ShowInfo.EquipInfo_ByCode(CStr(fgList(fgList.Row, fgList.Cols.Fixed)))
    End Sub

    Private Sub cmdExport_Click(sender As Object, e As EventArgs) Handles cmdExport.Click
        If fgList.DataSource Is Nothing Then Exit Sub
        ExportFlexGrid2Excel(fgList)
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

End Class
