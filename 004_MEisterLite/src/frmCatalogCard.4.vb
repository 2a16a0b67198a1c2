''' <summary>
''' 機器カタログカードのコードビハインド (読込・保存・削除・関連機器の一括更新・購入機器一覧・添付ファイル・
''' 定期点検間隔・項目名の編集)。保存・削除すると DialogResult.OK で閉じます。処理は CatalogCardView。
''' </summary>
Partial Public Class frmCatalogCard

    Private _IsLoaded As Boolean

    Public Sub New()
        InitializeComponent()
        MEisterLite.Classes.UiUtil.InitializeForm(Me)
    End Sub

    ''' <summary>表示・編集する機器カタログ。</summary>
    Public Property CardSource As MECatalog
        Get
            Return _CardSourceValue
        End Get
        Set(value As MECatalog)
            _CardSourceValue = value
        End Set
    End Property

    Private Sub frmCatalogCard_Load(sender As Object, e As EventArgs) Handles Me.Load
        CatalogCardView.ComboBoxes_Load(Me)
        _IsComboBoxes_Loaded = True
        Card_Load()
    End Sub

    Private Sub Card_Load()
        _IsLoaded = False
        CatalogCardView.Card_Show(Me, _CardSourceValue)
        With _CardSourceValue
            lblEquipsCount.Text = .EquipsCount.ToString
            sbpInfo.Text = If(.AddNew, "新規", "カタログNo: " & .CatalogNo.ToString)
            sbpDateOfRegister.Text = If(.DateOfRegistration = Nothing, "", "登録日: " & Format(.DateOfRegistration, "yyyy/MM/dd"))
            sbpDateOfUpdate.Text = If(.DateOfUpdate = Nothing, "", "更新日: " & Format(.DateOfUpdate, "yyyy/MM/dd"))
            tsbDelete.Enabled = Not .AddNew
            tsmiDelete.Enabled = Not .AddNew
            tsbEquipsUpdate.Enabled = .Purchased
            tsbBoughtEquips.Enabled = .Purchased
        End With
        AttachedFile_Load()
        _IsLoaded = True
    End Sub

    Private Sub AttachedFile_Load()
        CatalogCardView.AttachedFile_Load(Me, _CardSourceValue)
        _IsExist_ListItem = False
        AttachedFile_ButtonsEnable()
    End Sub

    Private Sub AttachedFile_ButtonsEnable()
        For Each c As ToolStripItem In New ToolStripItem() {tsbATFAddNew, tsmiATFAdd, cmiATFAdd}
            c.Enabled = Not _CardSourceValue.AddNew
        Next
        For Each c As ToolStripItem In New ToolStripItem() {tsbATFOpen, tsbATFOpenByApp, tsbATFDelete, tsmiATFOpen, tsmiATFOpenByApp, tsmiATFDelete, cmiATFOpen, cmiATFOpenByApp, cmiATFDelete}
            c.Enabled = _IsExist_ListItem
        Next
    End Sub

    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click, tsmiSave.Click
        EdittedCardSource = _CardSourceValue
        If CatalogCardView.Card_Save(Me, EdittedCardSource) Then DialogResult = DialogResult.OK
    End Sub

    Private Sub tsbDelete_Click(sender As Object, e As EventArgs) Handles tsbDelete.Click, tsmiDelete.Click
        If CatalogCardView.Card_Delete(_CardSourceValue) Then DialogResult = DialogResult.OK
    End Sub

    Private Sub tsmiClose_Click(sender As Object, e As EventArgs) Handles tsmiClose.Click
        Close()
    End Sub

    Private Sub tsbEquipsUpdate_Click(sender As Object, e As EventArgs) Handles tsbEquipsUpdate.Click
        EdittedCardSource = _CardSourceValue
        If CatalogCardView.EquipsUpdate(Me, EdittedCardSource) Then DialogResult = DialogResult.OK
    End Sub

    Private Sub tsbBoughtEquips_Click(sender As Object, e As EventArgs) Handles tsbBoughtEquips.Click, cmdPurchaseEquips.Click
        CatalogCardView.BoughtEquips_Show(Me, _CardSourceValue)
    End Sub

    Private Sub cmdEditAdditinalInfoCaptions_Click(sender As Object, e As EventArgs) Handles cmdEditAdditinalInfoCaptions.Click
        CatalogCardView.AdditionalInfoCaptions_Edit(Me)
    End Sub

    Private Sub cboMaker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMaker.SelectedIndexChanged
        If _IsLoaded Then CatalogCardView.Model_Load(Me)
    End Sub

    Private Sub Controls_Refresh(sender As Object, e As EventArgs) Handles chkEndOfSales.CheckedChanged, chkEndOfSupport.CheckedChanged, dtpDateOfSalesEnd.ValueChanged, dtpDateOfSupportEnd.ValueChanged, optMainte.CheckedChanged, nudPeriodicCheckA.ValueChanged
        If _IsLoaded Then CatalogCardView.Controls_Refresh(Me)
    End Sub

    Private Sub nudPeriodicCheckB_ValueChanged(sender As Object, e As EventArgs) Handles nudPeriodicCheckB.ValueChanged, nudInterval0.ValueChanged
        If _IsLoaded Then CatalogCardView.PeriodicCheckB_Sync(Me, CType(sender, NumericUpDown))
    End Sub

    Private Sub cmdInterval_Add_Click(sender As Object, e As EventArgs) Handles cmdInterval_Add.Click
        CatalogCardView.IntervalRow_Add(Me, 12, -99)
    End Sub

    ''' <summary>行0 は削除できないので点検しない (間隔0) にします。</summary>
    Private Sub cmdInterval_Delete0_Click(sender As Object, e As EventArgs) Handles cmdInterval_Delete0.Click
        nudInterval0.Value = 0
    End Sub

    Private Sub ATFAddNew_Click(sender As Object, e As EventArgs) Handles tsbATFAddNew.Click, tsmiATFAdd.Click, cmiATFAdd.Click
        If CatalogCardView.AttachedFile_Add(_CardSourceValue) Then AttachedFile_Load()
    End Sub

    Private Sub ATFOpen_Click(sender As Object, e As EventArgs) Handles tsbATFOpen.Click, tsmiATFOpen.Click, cmiATFOpen.Click
        If CatalogCardView.AttachedFile_Open(lvDocuments) Then AttachedFile_Load()
    End Sub

    Private Sub ATFOpenByApp_Click(sender As Object, e As EventArgs) Handles tsbATFOpenByApp.Click, tsmiATFOpenByApp.Click, cmiATFOpenByApp.Click
        AttachedFile_OpenByApp(lvDocuments)
    End Sub

    Private Sub ATFDelete_Click(sender As Object, e As EventArgs) Handles tsbATFDelete.Click, tsmiATFDelete.Click, cmiATFDelete.Click
        If AttachedFile_DeleteSelected(lvDocuments) Then AttachedFile_Load()
    End Sub

    Private Sub lvDocuments_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvDocuments.SelectedIndexChanged
        _IsExist_ListItem = (lvDocuments.SelectedItems.Count > 0)
        AttachedFile_ButtonsEnable()
    End Sub

End Class
