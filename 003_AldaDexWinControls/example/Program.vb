' 003 as a library: a FlexGroupGrid bound to a DataTable and grouped by a column, then a
' DateSelectDialog.
Imports AldaDex.Win.Controls
Imports AldaDex.Win.Controls.Dialogs

Module Program
    Sub Main()
        Dim dt As New DataTable()
        dt.Columns.Add("部署")
        dt.Columns.Add("機器名称")
        dt.Columns.Add("購入年月日", GetType(Date))
        ' VB date literals are always month/day/year, so #4/1/2020# is April 1, 2020, whatever the
        ' culture.
        dt.Rows.Add("手術室", "輸液ポンプ", #4/1/2020#)
        dt.Rows.Add("ICU", "人工呼吸器", #6/15/2019#)
        dt.Rows.Add("手術室", "電気メス", #1/10/2021#)

        Dim grid As New FlexGroupGrid() With {.Dock = DockStyle.Fill}
        Dim f As New Form() With {.Text = "FlexGroupGrid", .Size = New Size(640, 400)}
        f.Controls.Add(grid)
        grid.Grid.DataSource = dt.DefaultView
        grid.Groups = "部署"
        ' ShowDialog blocks until the form closes, so the date dialog opens only after the grid
        ' window is gone.
        f.ShowDialog()

        Using dlg As New DateSelectDialog(Date.Today, "日付を選んでください")
            ' The date is shown only on OK; any other result skips the message.
            If dlg.ShowDialog() = DialogResult.OK Then MessageBox.Show(dlg.SelectedDate.ToShortDateString())
        End Using
    End Sub
End Module
