' Lists catalog entries filtered by a maker and a subcategory chosen in two toolbar combo boxes,
' loading rows from a stored procedure into a FlexGrid. The constructor fills the combo boxes, and
' Load presets them from SchParams, so the caller must set SchParams before the form is shown.
' Selection changes, refresh and import reload the grid through fgEquips_Load, as do a successful
' add, edit or delete. The _IsComboboxesLoaded flag blocks reloads while the combos are being
' filled or preset. Detail commands open a modal catalog card, and delete needs a confirmation and
' a password.
Option Explicit On

Imports System.Data
Imports C1.Win.C1FlexGrid
Imports GlobalDefinitions.Definitions

Public Class frmCatalogList3_GridView
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read on Load to preselect both combos, then reset and overwritten with the current combo
    ''' values on each grid load before being passed to the stored procedure.
    ''' </summary>
    Public Property SchParams() As SchCatalogListParams
    ''' <summary>
    ''' Kept False while the combos are filled or preset, so the SelectedIndexChanged events raised
    ''' meanwhile do not call fgEquips_Load with half-set filters.
    ''' </summary>
    Private _IsComboboxesLoaded As Boolean = False

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        Classes.UiUtil.InitializeForm(Me)

        Text = "カタログリスト - MEister LE"

        ' Size is applied only in the Normal state, because a maximized or minimized window's
        ' bounds come from its state.
        WindowState = AppDefinitions.WindowState
        If WindowState = FormWindowState.Normal Then
            Size = AppDefinitions.WindowSize
        End If
        Location = AppDefinitions.WindowLocation

        ' Runs in the constructor, so the combo lists exist before the Load handler maps the saved
        ' codes to indexes.
        Call Comboboxes_Load()
    End Sub

    Private Sub Comboboxes_Load()

        _IsComboboxesLoaded = False

        Dim cnt As Integer
        cnt = ADO.GetMaster2Combo(tscboMaker.ComboBox, マスタテーブル.メーカマスタ, True, True, False, -1L, True, False, False, False, False)
        cnt = ADO.GetMaster2Combo(tscboCategory.ComboBox, マスタテーブル.サブカテゴリマスタ2, True, True, False, -1L, True, False, False, False, False)

        ' The registry setting picks either integral-height dropdowns or a fixed dropdown height
        ' for both combos.
        If REGInfo._Combobox_DropDownHeightMode = DropDownHeightMode.IntegralHeight Then
            tscboCategory.IntegralHeight = True    'サブカテゴリ
            tscboMaker.IntegralHeight = True    'メーカ
        Else
            tscboCategory.DropDownHeight = REGInfo._Combobox_DropDownHeight    'サブカテゴリ
            tscboMaker.DropDownHeight = REGInfo._Combobox_DropDownHeight    'メーカ
        End If

        _IsComboboxesLoaded = True

    End Sub

    Private Sub F_CatalogList3_GridView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _IsComboboxesLoaded = False

        'メーカ
        tscboMaker.ComboBox.SelectedIndex = -1
        ' The saved code is turned into a list index. The guard flag is False here, so the
        ' resulting SelectedIndexChanged does not trigger a load.
        tscboMaker.ComboBox.SelectedIndex = GetSelectIndexFromSelectedValue(tscboMaker.ComboBox, _SchParams.MakerCode)

        'カテゴリ
        tscboCategory.ComboBox.SelectedIndex = -1
        tscboCategory.ComboBox.SelectedIndex = GetSelectIndexFromSelectedValue(tscboCategory.ComboBox, _SchParams.CategoryCode)

        _IsComboboxesLoaded = True

        ' One load after both combos are set, instead of one per combo.
        fgEquips_Load()
    End Sub

    Private Sub fgEquips_Load()
        ' Leaves the grid as it is when loading is suppressed or either combo has no selection.
        If Not _IsComboboxesLoaded Or tscboMaker.SelectedIndex = -1 Or tscboCategory.SelectedIndex = -1 Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        Dim RecordCount As Integer
        Dim dsList As New DataSet
        Try
            With fgList
                ' Unbinds the old view before the query, so a failed query does not leave stale
                ' rows bound.
                .DataSource = Nothing
            End With

            With _SchParams
                ' Init clears the parameters before the two codes are copied in, so no earlier
                ' filter value carries over.
                .Init()
                .MakerCode = tscboMaker.ComboBox.SelectedValue
                .CategoryCode = tscboCategory.ComboBox.SelectedValue
            End With

            RecordCount = ADO.GetDatasetFromSPWithParams(dsList, _
                                                enmStoredProcWithParams.uspSELECTforCatalogList, _
                                                SchParams)
            If RecordCount > -1 Then fgList.DataSource = dsList.Tables(0).DefaultView
            ' The status text uses the row count of the returned table, not the procedure's return
            ' value.
            tsslblInfo.Text = GetRecordCountMessage(dsList.Tables(0).Rows.Count)

            ' Runs after binding, because the named columns exist only once the dataset's columns
            ' are bound.
            fgEquips_Format()

        Catch ex As Exception
            ' Any failure during the query or binding is shown with its stack trace, and Finally
            ' restores the cursor in either case.
            MessageBox.Show(ex.Message & ControlChars.NewLine & ControlChars.NewLine & ex.StackTrace, _
                            "Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub fgEquips_Format()
        fgList.Cols("カテゴリコード").Visible = False
        fgList.Cols("サブカテゴリコード1").Visible = False
        fgList.Cols("サブカテゴリコード2").Visible = False
        fgList.Cols("メーカコード").Visible = False
        fgList.Cols("型式コード").Visible = False
    End Sub

    Private Sub tsmiClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiClose.Click
        Me.Close()
    End Sub

    Private Sub tscboParams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscboMaker.SelectedIndexChanged, _
                                                                                                                     tscboCategory.SelectedIndexChanged
        fgEquips_Load()
    End Sub

    Private Sub fgList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fgList.DoubleClick
        ' A row count of 1 means the grid holds only its header row, so there is no data row to
        ' open.
        If (fgList.RowSel = -1) Or (fgList.Rows.Count = 1) Then Exit Sub
        SelectedItem_ShowDetail()
    End Sub

    Private Sub SelectedItem_ShowDetail()
        ' Toolbar and menu commands reach here without the double-click checks, so this guard only
        ' rejects a missing selection.
        If fgList.RowSel < 0 Then Exit Sub

        ' The catalog code of the selected row is used to load the full record into a new
        ' MECatalog, which the card dialog then edits.
        Dim CatalogCode As Integer = fgList(fgList.RowSel, "カタログコード")
        Dim RC As Integer
        Dim CAT As New MECatalog
        RC = ADO.GetData2Class(CatalogCode, CAT, クラス名.カタログ, Nothing)
        CatalogEntry_Show(CAT)
        CAT = Nothing
    End Sub

    '編集モードで表示する
    Private Sub CatalogEntry_Show(ByVal cCAT As MECatalog)
        Cursor.Current = Cursors.WaitCursor

        Dim f As New frmCatalogCard

        Dim DiagResult As DialogResult

        With f
            .CardSource = cCAT
            .StartPosition = FormStartPosition.CenterScreen
            ' Modal. The dialog is disposed once its result is read, and the grid reloads only on
            ' OK.
            DiagResult = .ShowDialog()
            .Dispose()
        End With

        If DiagResult = Windows.Forms.DialogResult.OK Then
            fgEquips_Load()
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub tsmiRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRefresh_Mbr.Click, tsbRefresh.Click, tsmiRefresh.Click

        fgEquips_Load()

    End Sub

    Private Sub tsbAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAddNew.Click, tsmiAddNew.Click

        '自動採番するため、-99を渡す(0だと手動採番で0を登録しようとする)
        Dim r As DialogResult = Catalog.CatalogEntry_ShowDialog(-99, -99, (-99).ToString)
        ' The list is reloaded only when the entry dialog returns OK.
        If r = Windows.Forms.DialogResult.OK Then fgEquips_Load()

    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click, tsmiPrint.Click
        fgEquips_Print(False)
    End Sub

    Private Sub tsbPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreview.Click, tsmiPreview.Click
        fgEquips_Print(True)
    End Sub

    Private Sub fgEquips_Print(ByVal Preview As Boolean)
        ' This local object shadows the form's property. The report therefore uses the combos'
        ' current values and leaves the form's SchParams untouched.
        Dim SchParams As New SchCatalogListParams
        With SchParams
            .Init()
            .MakerCode = tscboMaker.ComboBox.SelectedValue
            .CategoryCode = tscboCategory.ComboBox.SelectedValue
        End With

        ReportPrint.Report_Print(enm印刷帳票.CatalogList, _
                                 SchParams, _
                                 Preview, _
                                 False, _
                                 False)
    End Sub

    Private Sub tsbShowDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbShowDetail.Click, tsmiShowDetail.Click, tsmiOpen.Click
        SelectedItem_ShowDetail()
    End Sub

    Private Sub tsbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelete.Click, tsmiDelete.Click, tsmiDelete_Mbr.Click
        SelectedItem_Delete()
    End Sub

    Private Sub SelectedItem_Delete()
        If (fgList.RowSel = -1) Or (fgList.Rows.Count = 1) Then Exit Sub

        ' Button2 (No) is the default, so pressing Enter declines the deletion.
        If MessageBox.Show("カタログNo：" & fgList(fgList.RowSel, "カタログコード") & ControlChars.NewLine & _
                            ControlChars.NewLine & _
                            "このカタログ情報を削除しますか？" & ControlChars.NewLine & _
                            "（※元には戻すことはできません。）", _
                         "確認", _
                         MessageBoxButtons.YesNo, _
                         MessageBoxIcon.Warning, _
                         MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        'ＰＷを求める
        If EnterPassword("データ操作用パスワードを入力してください。", Nothing, False, False) = False Then
            ' A failed or cancelled password entry stops the delete before any data is touched.
            Exit Sub
        End If

        ' The code is read from the row again after the dialogs, just before the delete.
        Dim iCatalogCode As Integer = fgList(fgList.RowSel, "カタログコード")
        Dim RC As Integer

        RC = ADO.DeleteMaster(iCatalogCode, enmマスタ.カタログマスタ)
        ' A non-negative result counts as success. Any negative result shows the failure message
        ' and leaves the grid as it is.
        If RC >= 0 Then
            MessageBox.Show("削除しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
            fgEquips_Load()
        Else
            MessageBox.Show("削除できませんでした。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub miImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiImport.Click
        ' The grid is reloaded after the import whatever its outcome, so imported rows appear
        ' under the current filter.
        Call Catalog.CatalogList_Import()

        '再度リスト読込み
        fgEquips_Load()
    End Sub

    ''' <summary>
    ''' Hands the grid control itself to ExportFlexGrid2Excel, so the export works from the rows
    ''' currently loaded rather than running a new query.
    ''' </summary>
    Private Sub tsmiExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExport.Click

        'Excel出力
        Call ExportFlexGrid2Excel(Me.fgList)

    End Sub
End Class
