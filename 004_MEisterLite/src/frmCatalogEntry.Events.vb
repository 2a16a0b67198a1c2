''' <summary>
''' 旧形式の機器カタログ入力画面 (MainMenu / ToolBar) のイベント処理。新規カタログを入力します。
''' 画面の処理は frmCatalogCard と同じで、共通の処理は CatalogCardView。
''' </summary>
Partial Public Class frmCatalogEntry

    ''' <summary>
    ''' Mutes the change handlers while Card_Load writes the controls; it is set True at the end of
    ''' Card_Load.
    ''' </summary>
    Private _IsLoaded As Boolean

    Private Sub frmCatalogEntry_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Without a catalog passed in, a fresh MECatalog is created and initialised so the form
        ' has something to show.
        If _CardSourceValue Is Nothing Then
            _CardSourceValue = New MECatalog
            _CardSourceValue.Init()
        End If
        Card_Load()
    End Sub

    Private Sub Card_Load()
        _IsLoaded = False
        Card_Show()
        With _CardSourceValue
            lblEquipsCount.Text = .EquipsCount.ToString
            sbpInfo.Text = If(.AddNew, "新規", "カタログNo: " & .CatalogNo.ToString)
            ' Unset dates leave the status panels blank.
            sbpDateOfRegister.Text = If(.DateOfRegistration = Nothing, "", "登録日: " & Format(.DateOfRegistration, "yyyy/MM/dd"))
            sbpDateOfUpdate.Text = If(.DateOfUpdate = Nothing, "", "更新日: " & Format(.DateOfUpdate, "yyyy/MM/dd"))
            ' Delete needs a saved catalog; the purchase-dependent buttons follow Purchased.
            btnDelete.Enabled = Not .AddNew : miDelete.Enabled = Not .AddNew
            btnEquipsUpdate.Enabled = .Purchased
            btnBoughtEquips.Enabled = .Purchased
            ' A missing picture file leaves the image empty instead of failing to load.
            pctCatalog.ImageLocation = If(IO.File.Exists(.PictPath), .PictPath, Nothing)
        End With
        ' The timers start only for warning labels that Card_Refresh made visible; their Tick
        ' makes the label blink.
        Timer1.Enabled = lblEndOfSales.Visible
        Timer2.Enabled = lblSupportEnd.Visible
        AttachedFile_Load()
        _IsLoaded = True
    End Sub

    ''' <summary>カタログの内容を画面に表示します。</summary>
    Private Sub Card_Show()
        With _CardSourceValue
            Text = If(.AddNew, "機器カタログの新規登録", "機器カタログ [" & .CatalogNo.ToString & "] " & .CatalogName) & " - MEister LE"
            txtEquipName.Text = .CatalogName
            ' Maker before models before model: Model_Load needs the selected maker, and the maker
            ' handler is muted during loading.
            Combo_Select(cboMaker, .MakerCode)
            CatalogCardView.Model_Load(cboMaker, cboModelNo)
            Combo_Select(cboModelNo, .ModelCode)
            Combo_Select(cboSupplier, .PurchaceCode)
            Combo_Select(cboCategory, .CategoryCode)
            Combo_Select(cboCategorySub1, .CategoryCodeSub1)
            Combo_Select(cboCategorySub2, .CategoryCodeSub2)
            Combo_Select(cboClassDiv, .ClassDivCode)
            Combo_Select(cboEXMainteDiv, .ExMainteDivCode)
            txtApprovalNo.Text = .ApprovalNo
            ' The format shows a literal backslash and grouped digits, e.g. 50000 as \50,000.
            txtFixedPrice.Text = Format(.FixedPrice, "\\#,##0")
            Nud_Set(nudLife, .Life)
            ' Values at or before MinDate are not assigned, because a DateTimePicker rejects them
            ' with an exception.
            If .DateOfSalesBeginning > dtpDateOfSalesBeginning.MinDate Then dtpDateOfSalesBeginning.Value = .DateOfSalesBeginning
            chkEndOfSales.Checked = .EndOfSales
            ' End dates are written only when their flag is on.
            If .EndOfSales Then dtpDateOfSalesEnd.Value = .DateOfSalesEnd
            chkEndOfSupport.Checked = .EndOfSupport
            If .EndOfSupport Then dtpDateOfSupportEnd.Value = .DateOfSupportEnd
            Nud_Set(nudPeriodicCheckA, .PeriodicCheckA)
            Nud_Set(nudPeriodicCheckB, .PeriodicCheckB)
            ' Row 0 of the interval list starts with the same value as 一定期間毎点検;
            ' PeriodicCheckB_Sync keeps them together later.
            Nud_Set(nudInterval0, .PeriodicCheckB)
            optMainte.Checked = .MainteContract
            optMainte_None.Checked = Not .MainteContract
            Nud_Set(nudContract, .ContractInterval)
            txtContractCost.Text = Format(.ContractCost, "\\#,##0")
            txtCapacitance.Text = .Capacitance
            txtMemo.Text = .Memo
            ' The ten boxes are handed over in order 1 to 10.
            CatalogCardView.AdditionalInfoValues_Show(AdditionalInfoValueBoxes(), .AdditionalInfo)
            chkPurchaseRecord.Checked = .Purchased
            cmdPurchaseEquips.Enabled = .Purchased
        End With
        AdditionalInfoCaptions_Load()
        CatalogCardView.Intervals_Load(nudInterval0, cboDescription0, cmdInterval_Delete0, _CardSourceValue)
        ' Card_Refresh runs last because the change handlers that normally call it are muted here.
        Card_Refresh()
    End Sub

    Private Function AdditionalInfoValueBoxes() As TextBox()
        Return New TextBox() {txtAdditinalInfoValue1, txtAdditinalInfoValue2, txtAdditinalInfoValue3, txtAdditinalInfoValue4, txtAdditinalInfoValue5,
                              txtAdditinalInfoValue6, txtAdditinalInfoValue7, txtAdditinalInfoValue8, txtAdditinalInfoValue9, txtAdditinalInfoValue10}
    End Function

    Private Sub AdditionalInfoCaptions_Load()
        CatalogCardView.AdditionalInfoCaptions_Load(New Label() {lblAdditinalInfoCaption1, lblAdditinalInfoCaption2, lblAdditinalInfoCaption3, lblAdditinalInfoCaption4, lblAdditinalInfoCaption5,
                                                                 lblAdditinalInfoCaption6, lblAdditinalInfoCaption7, lblAdditinalInfoCaption8, lblAdditinalInfoCaption9, lblAdditinalInfoCaption10})
    End Sub

    ''' <summary>販売・サポート終了、保守契約、点検間隔の表示をチェックと値に合わせます。</summary>
    Private Sub Card_Refresh()
        dtpDateOfSalesEnd.Enabled = chkEndOfSales.Checked
        ' Shown only with the flag on and an end date of today or earlier; an end date in the
        ' future leaves it hidden and, in Controls_Refresh, its timer off.
        lblEndOfSales.Visible = chkEndOfSales.Checked AndAlso dtpDateOfSalesEnd.Value.Date <= Today
        dtpDateOfSupportEnd.Enabled = chkEndOfSupport.Checked
        lblSupportEnd.Visible = chkEndOfSupport.Checked AndAlso dtpDateOfSupportEnd.Value.Date <= Today
        nudContract.Enabled = optMainte.Checked
        txtContractCost.Enabled = optMainte.Checked
        ' Zero is the 点検しない value that the row 0 delete button sets.
        lblPeriodicCheckA.Visible = (nudPeriodicCheckA.Value = 0)
        lblPeriodicCheckB.Visible = (nudPeriodicCheckB.Value = 0)
    End Sub

    ''' <summary>一定期間毎点検 (月) と間隔の行0 は同じ値です: 変えられた方の値をもう一方に移します。</summary>
    Private Sub PeriodicCheckB_Sync(changed As NumericUpDown)
        ' The comparisons end the echo: when Nud_Set on the other box calls back through its
        ' ValueChanged, both values already match.
        If nudPeriodicCheckB.Value <> changed.Value Then Nud_Set(nudPeriodicCheckB, changed.Value)
        If nudInterval0.Value <> changed.Value Then Nud_Set(nudInterval0, changed.Value)
        Card_Refresh()
    End Sub

    ''' <summary>画面の内容を EdittedCardSource に移して保存します。正常なら True。</summary>
    Private Function Card_Save() As Boolean
        EdittedCardSource = _CardSourceValue
        ' Nothing is written when the name, maker or category check fails; the CInt on the maker
        ' below follows this check.
        If Not CatalogCardView.Input_Check(txtEquipName, cboMaker, cboCategory) Then Return False
        With EdittedCardSource
            .CatalogName = txtEquipName.Text.Trim
            .MakerCode = CInt(cboMaker.SelectedValue)
            .MakerName = cboMaker.Text
            ' Text codes fall back to "-1" and "-99" and numeric ones to -1, given as
            ' SelectedCode's second argument.
            .ModelCode = CStr(SelectedCode(cboModelNo, (-1).ToString))
            .ModelName = cboModelNo.Text
            .PurchaceCode = CInt(SelectedCode(cboSupplier, -1))
            .PurchaceName = cboSupplier.Text
            .CategoryCode = CStr(cboCategory.SelectedValue)
            .CategoryName = cboCategory.Text
            .CategoryCodeSub1 = CStr(SelectedCode(cboCategorySub1, (-99).ToString))
            .CategoryCodeSub2 = CStr(SelectedCode(cboCategorySub2, (-99).ToString))
            .ClassDivCode = CInt(SelectedCode(cboClassDiv, -1))
            .ExMainteDivCode = CInt(SelectedCode(cboEXMainteDiv, -1))
            .ApprovalNo = txtApprovalNo.Text
            .FixedPrice = Price(txtFixedPrice.Text)
            .Life = CLng(nudLife.Value)
            .DateOfSalesBeginning = dtpDateOfSalesBeginning.Value.Date
            .EndOfSales = chkEndOfSales.Checked
            .DateOfSalesEnd = dtpDateOfSalesEnd.Value.Date
            .EndOfSupport = chkEndOfSupport.Checked
            .DateOfSupportEnd = dtpDateOfSupportEnd.Value.Date
            .PeriodicCheckA = CLng(nudPeriodicCheckA.Value)
            .PeriodicCheckB = CLng(nudPeriodicCheckB.Value)
            .MainteContract = optMainte.Checked
            .ContractInterval = CLng(nudContract.Value)
            .ContractCost = Price(txtContractCost.Text)
            .Capacitance = txtCapacitance.Text
            .Memo = txtMemo.Text
            ' The existing AdditionalInfo is passed in with the boxes and replaced by the result.
            .AdditionalInfo = CatalogCardView.AdditionalInfoValues_Get(AdditionalInfoValueBoxes(), .AdditionalInfo)
        End With
        ' The interval rows travel as their panel, pnlIntervalParent.
        Return CatalogCardView.Catalog_Save(EdittedCardSource, pnlIntervalParent)
    End Function

    Private Sub EquipsUpdate()
        ' Confirmation comes first; only a confirmed and successful save leads to the bulk update
        ' with the saved values.
        If CatalogCardView.EquipsUpdate_Confirm(_CardSourceValue) AndAlso Card_Save() Then
            CatalogCardView.EquipsUpdate(EdittedCardSource, pnlIntervalParent)
            DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub ComboBoxes_Load()
        CatalogCardView.ComboBoxes_Load(cboCategory, cboCategorySub1, cboCategorySub2, cboMaker, cboSupplier, cboClassDiv, cboEXMainteDiv, cboDescription0)
        _IsComboBoxes_Loaded = True
    End Sub

    Private Sub AttachedFile_Load()
        CatalogCardView.AttachedFile_Load(lvDocuments, _CardSourceValue)
        ' A reloaded list has no selection, so the open and delete entries start disabled.
        _IsExist_ListItem = False
        AttachedFile_ButtonsEnable()
    End Sub

    Private Sub AttachedFile_ButtonsEnable()
        ' The menu and context entries copy the toolbar button's state; adding files needs a saved
        ' catalog.
        btnATFAddNew.Enabled = Not _CardSourceValue.AddNew : miATFAdd.Enabled = btnATFAddNew.Enabled : cmiATFAdd.Enabled = btnATFAddNew.Enabled
        btnATFOpen.Enabled = _IsExist_ListItem : btnATFOpenByApp.Enabled = _IsExist_ListItem : btnATFDelete.Enabled = _IsExist_ListItem
        miATFOpen.Enabled = _IsExist_ListItem : miATFOpenByApp.Enabled = _IsExist_ListItem : miATFDelete.Enabled = _IsExist_ListItem
        cmiATFOpen.Enabled = _IsExist_ListItem : cmiATFOpenByApp.Enabled = _IsExist_ListItem : cmiATFDelete.Enabled = _IsExist_ListItem
    End Sub

#Region "メニュー・ツールバー"
    Private Sub Data_Save() Handles miSave.Click
        ' OK closes the dialog-shown form; a failed check or save leaves it open.
        If Card_Save() Then DialogResult = DialogResult.OK
    End Sub

    Private Sub Data_Delete() Handles miDelete.Click
        If CatalogCardView.Card_Delete(_CardSourceValue) Then DialogResult = DialogResult.OK
    End Sub

    Private Sub miClose_Click(sender As Object, e As EventArgs) Handles miClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' The ToolBar raises one event for all its buttons, so the clicked button is matched by
    ''' identity.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(sender As Object, e As ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Select Case True
            Case e.Button Is btnSave : Data_Save()
            Case e.Button Is btnDelete : Data_Delete()
            ' Undo redisplays _CardSourceValue over the controls, replacing any input not yet
            ' saved.
            Case e.Button Is btnUndo : Card_Load()
            Case e.Button Is btnEquipsUpdate : EquipsUpdate()
            Case e.Button Is btnBoughtEquips : CatalogCardView.BoughtEquips_Show(_CardSourceValue, cboMaker.Text, txtEquipName.Text)
            ' The toolbar's own sender and e are forwarded; the attachment handlers do not read
            ' them.
            Case e.Button Is btnATFAddNew : ATFAddNew_Click(sender, e)
            Case e.Button Is btnATFOpenByApp : ATFOpenByApp_Click(sender, e)
            Case e.Button Is btnATFOpen : ATFOpen_Click(sender, e)
            Case e.Button Is btnATFDelete : ATFDelete_Click(sender, e)
        End Select
    End Sub

    Private Sub cmdPurchaseEquips_Click(sender As Object, e As EventArgs) Handles cmdPurchaseEquips.Click
        CatalogCardView.BoughtEquips_Show(_CardSourceValue, cboMaker.Text, txtEquipName.Text)
    End Sub

    Private Sub cmdEditAdditinalInfoCaptions_Click(sender As Object, e As EventArgs) Handles cmdEditAdditinalInfoCaptions.Click
        If CatalogCardView.AdditionalInfoCaptions_Edit() Then AdditionalInfoCaptions_Load()
    End Sub

    ''' <summary>コンボボックスの右クリック［新規追加］: マスタに追加して、その項目を選びます。</summary>
    Private Sub cmiAddNew_Click(sender As Object, e As EventArgs) Handles cmiAddNew.Click
        ' Only a ComboBox that opened the context menu continues.
        Dim cbo As ComboBox = TryCast(cmnuComboBox.SourceControl, ComboBox)
        If cbo Is Nothing Then Exit Sub
        Dim master As GlobalDefinitions.Definitions.enmマスタ
        ' The first matching identity test wins; the two sub-category combos share one master.
        Select Case True
            Case cbo Is cboCategory : master = GlobalDefinitions.Definitions.enmマスタ.カテゴリマスタ
            Case cbo Is cboCategorySub1, cbo Is cboCategorySub2 : master = GlobalDefinitions.Definitions.enmマスタ.サブカテゴリマスタ
            Case cbo Is cboMaker : master = GlobalDefinitions.Definitions.enmマスタ.メーカマスタ
            Case cbo Is cboSupplier : master = GlobalDefinitions.Definitions.enmマスタ.業者マスタ
            Case cbo Is cboModelNo : master = GlobalDefinitions.Definitions.enmマスタ.型式マスタ
            Case cbo Is cboClassDiv : master = GlobalDefinitions.Definitions.enmマスタ.クラス分類
            Case cbo Is cboEXMainteDiv : master = GlobalDefinitions.Definitions.enmマスタ.特定保守区分
            Case Else : Exit Sub
        End Select
        Dim id As Object = Nothing
        ' The add dialog returns the new id by reference; the selected maker's value, or -1, is
        ' passed too.
        If MasterMainte.AddNew_ShowDialog(master, id, If(cboMaker.SelectedIndex >= 0, CLng(cboMaker.SelectedValue), -1L)) <> DialogResult.OK Then Exit Sub
        ' Only the models depend on the maker; other masters reload every combo list.
        If cbo Is cboModelNo Then CatalogCardView.Model_Load(cboMaker, cboModelNo) Else ComboBoxes_Load()
        ' Selects the newly added entry by its id.
        cbo.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cbo, id)
    End Sub
#End Region

#Region "コントロール"
    Private Sub cboMaker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMaker.SelectedIndexChanged
        ' Skipped while loading, since Card_Show loads the models itself.
        If _IsLoaded Then CatalogCardView.Model_Load(cboMaker, cboModelNo)
    End Sub

    Private Sub Controls_Refresh(sender As Object, e As EventArgs) Handles chkEndOfSales.CheckedChanged, chkEndOfSupport.CheckedChanged, dtpDateOfSalesEnd.ValueChanged, dtpDateOfSupportEnd.ValueChanged, optMainte.CheckedChanged, nudPeriodicCheckA.ValueChanged
        ' Ignores changes made during Card_Load.
        If Not _IsLoaded Then Exit Sub
        Card_Refresh()
        ' The timers follow the recomputed labels; Card_Refresh resets Visible first, so a label
        ' caught hidden mid-blink is corrected before its timer is set.
        Timer1.Enabled = lblEndOfSales.Visible
        Timer2.Enabled = lblSupportEnd.Visible
    End Sub

    ''' <summary>販売終了・サポート終了の表示を点滅させます。</summary>
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick, Timer2.Tick
        ' Timer1 blinks the sales-end label, and any other sender blinks the support-end label.
        Dim lbl As Label = If(sender Is Timer1, lblEndOfSales, lblSupportEnd)
        ' Each tick flips visibility, so the blink rate is set by the timer's Interval.
        lbl.Visible = Not lbl.Visible
    End Sub

    Private Sub nudPeriodicCheckB_ValueChanged(sender As Object, e As EventArgs) Handles nudPeriodicCheckB.ValueChanged, nudInterval0.ValueChanged
        ' The changed box, taken from sender, is the one whose value is copied.
        If _IsLoaded Then PeriodicCheckB_Sync(CType(sender, NumericUpDown))
    End Sub

    Private Sub cmdInterval_Add_Click(sender As Object, e As EventArgs) Handles cmdInterval_Add.Click
        CatalogCardView.IntervalRow_Add(nudInterval0, cboDescription0, cmdInterval_Delete0, 12, -99)
    End Sub

    Private Sub cmdInterval_Delete0_Click(sender As Object, e As EventArgs) Handles cmdInterval_Delete0.Click
        ' Setting zero raises ValueChanged; after loading, the sync copies it to nudPeriodicCheckB
        ' and shows lblPeriodicCheckB.
        nudInterval0.Value = 0
    End Sub

    ''' <summary>機器画像のファイルを選びます。</summary>
    Private Sub cmdSelPict_Click(sender As Object, e As EventArgs) Handles cmdSelPict.Click, lblImage.Click
        Using d As New OpenFileDialog With {.Filter = "画像ファイル|*.bmp;*.jpg;*.jpeg;*.png;*.gif|全てのファイル(*.*)|*.*"}
            If d.ShowDialog() <> DialogResult.OK Then Exit Sub
            ' The chosen path goes straight into _CardSourceValue, before any save; cancelling the
            ' dialog changes nothing.
            _CardSourceValue.PictPath = d.FileName
            pctCatalog.ImageLocation = d.FileName
        End Using
    End Sub

    Private Sub pctCatalog_Click(sender As Object, e As EventArgs) Handles pctCatalog.Click
        ' Opens the viewer only when the stored file still exists.
        If IO.File.Exists(_CardSourceValue.PictPath) Then ShowInfo.PictureViewer_ShowDialog(_CardSourceValue.PictPath)
    End Sub
#End Region

#Region "添付ファイル"
    ''' <summary>
    ''' The toolbar button reaches here through ToolBar1_ButtonClick rather than through a Handles
    ''' clause.
    ''' </summary>
    Private Sub ATFAddNew_Click(sender As Object, e As EventArgs) Handles miATFAdd.Click, cmiATFAdd.Click
        If CatalogCardView.AttachedFile_Add(_CardSourceValue) Then AttachedFile_Load()
    End Sub

    Private Sub ATFOpen_Click(sender As Object, e As EventArgs) Handles miATFOpen.Click, cmiATFOpen.Click
        ' True means the list may have changed, so it is reloaded.
        If CatalogCardView.AttachedFile_Open(lvDocuments) Then AttachedFile_Load()
    End Sub

    Private Sub ATFOpenByApp_Click(sender As Object, e As EventArgs) Handles miATFOpenByApp.Click, cmiATFOpenByApp.Click, lvDocuments.DoubleClick
        ' Double-clicking the list also runs this.
        AttachedFile_OpenByApp(lvDocuments)
    End Sub

    Private Sub ATFDelete_Click(sender As Object, e As EventArgs) Handles miATFDelete.Click, cmiATFDelete.Click
        ' A successful delete reloads the list and clears the selection.
        If AttachedFile_DeleteSelected(lvDocuments) Then AttachedFile_Load()
    End Sub

    Private Sub lvDocuments_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvDocuments.SelectedIndexChanged
        ' Any selection enables the open and delete entries.
        _IsExist_ListItem = (lvDocuments.SelectedItems.Count > 0)
        AttachedFile_ButtonsEnable()
    End Sub
#End Region

End Class
