Imports GlobalDefinitions.Definitions

''' <summary>
''' 年間保守計画表：対象年・カテゴリの機器ごとに、定期点検を予定している月を表示する（SP_SchPeriodicCheckSchedule）。
''' 一覧の画面は日常点検履歴と同じで、開くと機器カードを表示する。
''' </summary>
Public Class frmMaintenanceSchedule_Yearly
    Inherits frmDailyCheckHistory

    ''' <summary>
    ''' The year box starts at the current year and takes at most four characters.
    ''' </summary>
    Private ReadOnly tstxtYear As New ToolStripTextBox With {.MaxLength = 4, .Text = Today.Year.ToString}
    Private ReadOnly tscboSubCategory As New ToolStripComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}

    Public Sub New()
        Me.Text = "年間保守計画表 - MEister LE"
        tsbDelete.Visible = False
        ' Inserting at indexes 0 to 3 puts the two label-and-control pairs ahead of the toolbar's
        ' existing items, in this order.
        tsMain.Items.Insert(0, New ToolStripLabel("対象年"))
        tsMain.Items.Insert(1, tstxtYear)
        tsMain.Items.Insert(2, New ToolStripLabel("カテゴリ"))
        tsMain.Items.Insert(3, tscboSubCategory)
    End Sub

    ''' <summary>
    ''' The category combo is filled before MyBase.OnLoad, so it already has its items when the base
    ''' class's load handling runs.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        ' カテゴリは <全て> (-100) を先頭に、選択を促す行なしで読み込む。
        ADO.GetMaster2Combo(tscboSubCategory.ComboBox, マスタテーブル.品目, True, True)
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Function List_Fill(ByRef ds As DataSet) As Integer
        Dim params As New SchParams_MaintenanceSchedule_Yearly
        Dim dt As DataTable = Nothing
        params.Init()
        ' A non-numeric year such as "20x4" is ignored, leaving the value set by Init.
        If IsNumeric(tstxtYear.Text) Then params.TargetYear = CInt(tstxtYear.Text)
        ' When no category is selected, the category from Init is kept.
        If Not IsNothing(tscboSubCategory.ComboBox.SelectedValue) Then params.SubCategoryCode = CStr(tscboSubCategory.ComboBox.SelectedValue)
        ' Any nonzero status returns -1 and leaves ds unchanged; otherwise the table is added to
        ' ds and its row count is returned.
        If ADO.GetSchedule_Periodic_Yearly(dt, params) <> 0 Then Return -1
        ds.Tables.Add(dt)
        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' キーは管理No。
    ''' </summary>
    Protected Overrides Function Record_Open(Key As Object) As DialogResult
        Return ShowInfo.EquipInfo_ByCode(CStr(Key))
    End Function

End Class
