Imports GlobalDefinitions.Definitions

''' <summary>
''' フリー検索 (ShowInfo.FreeQueryForm_Show): 機器一覧・ステータス・貸出・定期点検・日常点検・修理の各履歴を
''' キーワードで検索します (ADO.GetDataTableByFreeKeyword)。
''' </summary>
Public Class frmEquipList_FreeQuery

    Public Sub New()
        InitializeComponent()
        Classes.UiUtil.InitializeForm(Me)
        cboTable.Items.AddRange(New Object() {"機器一覧", "ステータス履歴", "貸出履歴", "定期点検履歴", "日常点検履歴", "修理履歴"})
        cboTable.SelectedIndex = FreeQuery.EquipList
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        If txtKeyword.Text.Trim = "" Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        Dim dt As DataTable = ADO.GetDataTableByFreeKeyword(txtKeyword.Text.Trim, CType(cboTable.SelectedIndex, FreeQuery))
        dgvList.DataSource = dt
        Text = "フリー検索 [" & txtKeyword.Text.Trim & "] " & Common.GetRecordCountMessage(If(dt Is Nothing, 0, dt.Rows.Count)) & " - MEister LE"
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub dgvList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvList.CellDoubleClick
        ' 機器一覧の行は機器カードを開く
        If e.RowIndex < 0 OrElse cboTable.SelectedIndex <> FreeQuery.EquipList Then Exit Sub
        ShowInfo.EquipInfo_ByCode(CStr(CType(dgvList.Rows(e.RowIndex).DataBoundItem, DataRowView)(0)))
    End Sub

    Private Sub cmdExport_Click(sender As Object, e As EventArgs) Handles cmdExport.Click
        Dim dt As DataTable = TryCast(dgvList.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        Using d As New SaveFileDialog With {.Filter = "CSVファイル(*.csv)|*.csv", .FileName = "フリー検索.csv"}
            If d.ShowDialog() <> DialogResult.OK Then Exit Sub
            Using w As New IO.StreamWriter(d.FileName, False, System.Text.Encoding.Default)
                w.WriteLine(String.Join(",", dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each r As DataRow In dt.Rows
                    w.WriteLine(String.Join(",", r.ItemArray.Select(Function(v) DBNull2ZeroStr(v))))
                Next
            End Using
        End Using
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

End Class
