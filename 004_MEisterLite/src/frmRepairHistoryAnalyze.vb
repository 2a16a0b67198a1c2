' Shows repair history for a chosen date range in a FlexGrid as a collapsible outline of record
' counts. The constructor sets the default range to the past year and styles the subtotal rows.
' Search_Click loads rows for the range and then calls ShowTotals, which rebuilds the grand total
' and three nested group levels. The expand handlers only change how many outline levels are
' visible, so they act on whatever subtotals the last search built.
Imports C1.Win.C1FlexGrid

Public Class frmRepairHistoryAnalyze

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        tsbDtpS.Value = DateAdd(DateInterval.Year, -1, Today) '本日の1年前
        tsbDtpE.Value = Today '本日
        tsslblInfo.Text = ""

        '展開/折り畳み列の設定
        fg.Tree.Column = 0
        ' Outline symbols and lines sit in column 0, apart from columns 1 to 3 that ShowTotals
        ' groups on.
        fg.Tree.Style = C1.Win.C1FlexGrid.TreeStyleFlags.Symbols + C1.Win.C1FlexGrid.TreeStyleFlags.Lines

        'グループ時(Subtotal)するときの書式とフォント
        With fg.Styles.Item(CellStyleEnum.GrandTotal)
            .BackColor = Color.Black
            .ForeColor = Color.White
            .Font = New Font(Me.Font, FontStyle.Bold)
        End With
        With fg.Styles.Item(CellStyleEnum.Subtotal0)
            .BackColor = Color.DarkRed
            .ForeColor = Color.White
            .Font = New Font(Me.Font, FontStyle.Bold)
        End With
        ' Subtotal1 colours the level-1 cause rows that ShowTotals inserts.
        With fg.Styles.Item(CellStyleEnum.Subtotal1)
            .BackColor = Color.Navy
            .ForeColor = Color.White
        End With

        ' 注目すべき値のスタイルを作成します。
        Dim stLargeValue As CellStyle = fg.Styles.Add("LargeValue")
        stLargeValue.Font = New Font(Me.Font, FontStyle.Italic)
        stLargeValue.BackColor = Color.Gold

    End Sub

    Private Sub tsmiClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiClose.Click
        Me.Close()
    End Sub

    Private Sub Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExport.Click, tsbExport.Click
        ExportFlexGrid2Excel(fg)
    End Sub

    Private Sub Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRefresh.Click, tsbSearch.Click
        Cursor.Current = Cursors.WaitCursor

        Dim dt As DataTable
        dt = ADO.GetRepairHistory(tsbDtpS.Value, tsbDtpE.Value)

        ' An empty table still takes this branch; only Nothing counts as a failed fetch.
        If Not IsNothing(dt) Then
            fg.DataSource = dt.DefaultView
            tsslblInfo.Text = GetRecordCountMessage(dt.Rows.Count)
            ' Totals are rebuilt after every rebind, because the new data source replaces the grid
            ' rows.
            ShowTotals()
        Else
            fg.DataSource = Nothing
            tsslblInfo.Text = "データを取得できませんでした。"
        End If

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub ShowTotals()
        ' Show new data:
        fg.Subtotal(AggregateEnum.Clear)
        ' Clearing first keeps totals from an earlier search from stacking. Level -1 adds one
        ' grand-total count of column 1, and levels 1 to 3 group on columns 1, 2 and 3, with {0}
        ' replaced by each group's value.
        fg.Subtotal(AggregateEnum.Count, -1, -1, 1, "総計")
        fg.Subtotal(AggregateEnum.Count, 1, 1, 1, "発生原因 {0}")
        fg.Subtotal(AggregateEnum.Count, 2, 2, 2, "対応区分 {0}")
        fg.Subtotal(AggregateEnum.Count, 3, 3, 3, "対応結果 {0}")

        ' All set! Adjust widths and show the outline tree:
        fg.AutoSizeCols()
        ' The grid starts collapsed to the cause level, the same view as the cause button.
        fg.Tree.Show(1)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExpand_Cause.Click, tsbExpand_Cause.Click
        fg.Tree.Show(1) '発生原因までを表示
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExpand_TaiouKubun.Click, tsbExpand_TaiouKubun.Click
        fg.Tree.Show(2) '対応区分までを表示
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExpand_TaiouKekka.Click, tsbExpand_TaiouKekka.Click
        fg.Tree.Show(3) '対応結果までを表示
    End Sub

    Private Sub btnShowTotals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExpand_All.Click, tsbExpand_All.Click
        ' Level 4 is deeper than the last group level 3, so detail rows show as well.
        fg.Tree.Show(4) '全て表示
    End Sub

End Class
