Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions

''' <summary>
''' 機器カタログの入力画面 (frmCatalogCard と、同じ項目を持つ旧画面 frmCatalogEntry) の共通処理。
''' 項目はコントロール名で引きます。
''' </summary>
Module CatalogCardView

    Private Function C(Of T As Control)(f As Form, name As String) As T
        Return DirectCast(f.Controls.Find(name, True)(0), T)
    End Function

    Private Sub Combo_Select(cbo As ComboBox, value As Object)
        cbo.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cbo, value)
    End Sub

    Private Function SelectedCode(cbo As ComboBox, empty As Object) As Object
        Return If(cbo.SelectedIndex >= 0, cbo.SelectedValue, empty)
    End Function

    Private Function Price(t As String) As Double
        Return Val(t.Replace("\", "").Replace("¥", "").Replace(",", ""))
    End Function

    Private Sub Nud_Set(nud As NumericUpDown, value As Decimal)
        nud.Value = Math.Min(nud.Maximum, Math.Max(nud.Minimum, value))
    End Sub

    Public Sub ComboBoxes_Load(f As Form)
        ADO.GetMaster2Combo(C(Of ComboBox)(f, "cboCategory"), マスタテーブル.品目, False, False, False, -1L, False)
        ADO.GetMaster2Combo(C(Of ComboBox)(f, "cboCategorySub1"), マスタテーブル.品目, False, False, True, -1L, True)
        ADO.GetMaster2Combo(C(Of ComboBox)(f, "cboCategorySub2"), マスタテーブル.品目, False, False, True, -1L, True)
        ADO.GetMaster2Combo(C(Of ComboBox)(f, "cboMaker"), マスタテーブル.メーカー)
        ADO.GetMaster2Combo(C(Of ComboBox)(f, "cboSupplier"), マスタテーブル.仕入先)
        ADO.GetMaster2Combo(C(Of ComboBox)(f, "cboClassDiv"), マスタテーブル.生起区分)
        ADO.GetMaster2Combo(C(Of ComboBox)(f, "cboEXMainteDiv"), マスタテーブル.外部依頼区分)
        ADO.GetMaster2Combo(C(Of ComboBox)(f, "cboDescription0"), マスタテーブル.定点検次回予定メモ, False, True)
    End Sub

    ''' <summary>選ばれているメーカの型式を型式コンボに読み込みます。</summary>
    Public Sub Model_Load(f As Form)
        Dim maker As ComboBox = C(Of ComboBox)(f, "cboMaker")
        ADO.GetMaster2Combo(C(Of ComboBox)(f, "cboModelNo"), マスタテーブル.モデル, False, False, False, If(maker.SelectedIndex >= 0, CLng(maker.SelectedValue), -1L))
    End Sub

    ''' <summary>カタログの内容を画面に表示します。</summary>
    Public Sub Card_Show(f As Form, cs As MECatalog)
        With cs
            f.Text = If(.AddNew, "機器カタログの新規登録", "機器カタログ [" & .CatalogNo.ToString & "] " & .CatalogName) & " - MEister LE"
            C(Of TextBox)(f, "txtEquipName").Text = .CatalogName
            Combo_Select(C(Of ComboBox)(f, "cboMaker"), .MakerCode)
            Model_Load(f)
            Combo_Select(C(Of ComboBox)(f, "cboModelNo"), .ModelCode)
            Combo_Select(C(Of ComboBox)(f, "cboSupplier"), .PurchaceCode)
            Combo_Select(C(Of ComboBox)(f, "cboCategory"), .CategoryCode)
            Combo_Select(C(Of ComboBox)(f, "cboCategorySub1"), .CategoryCodeSub1)
            Combo_Select(C(Of ComboBox)(f, "cboCategorySub2"), .CategoryCodeSub2)
            Combo_Select(C(Of ComboBox)(f, "cboClassDiv"), .ClassDivCode)
            Combo_Select(C(Of ComboBox)(f, "cboEXMainteDiv"), .ExMainteDivCode)
            C(Of TextBox)(f, "txtApprovalNo").Text = .ApprovalNo
            C(Of TextBox)(f, "txtFixedPrice").Text = Format(.FixedPrice, "\\#,##0")
            Nud_Set(C(Of NumericUpDown)(f, "nudLife"), .Life)
            Dim dtp As DateTimePicker = C(Of DateTimePicker)(f, "dtpDateOfSalesBeginning")
            If .DateOfSalesBeginning > dtp.MinDate Then dtp.Value = .DateOfSalesBeginning
            C(Of CheckBox)(f, "chkEndOfSales").Checked = .EndOfSales
            If .EndOfSales Then C(Of DateTimePicker)(f, "dtpDateOfSalesEnd").Value = .DateOfSalesEnd
            C(Of CheckBox)(f, "chkEndOfSupport").Checked = .EndOfSupport
            If .EndOfSupport Then C(Of DateTimePicker)(f, "dtpDateOfSupportEnd").Value = .DateOfSupportEnd
            Nud_Set(C(Of NumericUpDown)(f, "nudPeriodicCheckA"), .PeriodicCheckA)
            Nud_Set(C(Of NumericUpDown)(f, "nudPeriodicCheckB"), .PeriodicCheckB)
            Nud_Set(C(Of NumericUpDown)(f, "nudInterval0"), .PeriodicCheckB)
            C(Of RadioButton)(f, "optMainte").Checked = .MainteContract
            C(Of RadioButton)(f, "optMainte_None").Checked = Not .MainteContract
            Nud_Set(C(Of NumericUpDown)(f, "nudContract"), .ContractInterval)
            C(Of TextBox)(f, "txtContractCost").Text = Format(.ContractCost, "\\#,##0")
            C(Of TextBox)(f, "txtCapacitance").Text = .Capacitance
            C(Of TextBox)(f, "txtMemo").Text = .Memo
            Dim ai As typAddtionalInfo = .AdditionalInfo
            Dim values As String() = {ai.AdditionalInfoValue1, ai.AdditionalInfoValue2, ai.AdditionalInfoValue3, ai.AdditionalInfoValue4, ai.AdditionalInfoValue5,
                                      ai.AdditionalInfoValue6, ai.AdditionalInfoValue7, ai.AdditionalInfoValue8, ai.AdditionalInfoValue9, ai.AdditionalInfoValue10}
            For i As Integer = 1 To 10
                C(Of TextBox)(f, "txtAdditinalInfoValue" & i).Text = values(i - 1)
            Next
            C(Of CheckBox)(f, "chkPurchaseRecord").Checked = .Purchased
            C(Of Control)(f, "cmdPurchaseEquips").Enabled = .Purchased
        End With
        AdditionalInfoCaptions_Load(f)
        Intervals_Load(f, cs)
        Controls_Refresh(f)
    End Sub

    Public Sub AdditionalInfoCaptions_Load(f As Form)
        ADO.GetAdditionalInfoCaption()
        With Additionalinfo
            Dim captions As String() = {.AdditionalInfoCaption1, .AdditionalInfoCaption2, .AdditionalInfoCaption3, .AdditionalInfoCaption4, .AdditionalInfoCaption5,
                                        .AdditionalInfoCaption6, .AdditionalInfoCaption7, .AdditionalInfoCaption8, .AdditionalInfoCaption9, .AdditionalInfoCaption10}
            For i As Integer = 1 To 10
                C(Of Label)(f, "lblAdditinalInfoCaption" & i).Text = captions(i - 1)
            Next
        End With
    End Sub

    ''' <summary>販売・サポート終了、保守契約、点検間隔の表示をチェックと値に合わせます。</summary>
    Public Sub Controls_Refresh(f As Form)
        Dim sales As Boolean = C(Of CheckBox)(f, "chkEndOfSales").Checked
        Dim support As Boolean = C(Of CheckBox)(f, "chkEndOfSupport").Checked
        C(Of DateTimePicker)(f, "dtpDateOfSalesEnd").Enabled = sales
        C(Of Label)(f, "lblEndOfSales").Visible = sales AndAlso C(Of DateTimePicker)(f, "dtpDateOfSalesEnd").Value.Date <= Today
        C(Of DateTimePicker)(f, "dtpDateOfSupportEnd").Enabled = support
        C(Of Label)(f, "lblSupportEnd").Visible = support AndAlso C(Of DateTimePicker)(f, "dtpDateOfSupportEnd").Value.Date <= Today
        Dim mainte As Boolean = C(Of RadioButton)(f, "optMainte").Checked
        C(Of NumericUpDown)(f, "nudContract").Enabled = mainte
        C(Of TextBox)(f, "txtContractCost").Enabled = mainte
        C(Of Label)(f, "lblPeriodicCheckA").Visible = (C(Of NumericUpDown)(f, "nudPeriodicCheckA").Value = 0)
        C(Of Label)(f, "lblPeriodicCheckB").Visible = (C(Of NumericUpDown)(f, "nudPeriodicCheckB").Value = 0)
    End Sub

    ''' <summary>一定期間毎点検 (月) と間隔の行0 は同じ値です: 変えられた方の値をもう一方に移します。</summary>
    Public Sub PeriodicCheckB_Sync(f As Form, changed As NumericUpDown)
        For Each n As String In {"nudPeriodicCheckB", "nudInterval0"}
            Dim nud As NumericUpDown = C(Of NumericUpDown)(f, n)
            If nud.Value <> changed.Value Then Nud_Set(nud, changed.Value)
        Next
        Controls_Refresh(f)
    End Sub

    ''' <summary>行0 は一定期間毎点検。2行目以降はこのカタログの定期点検間隔 (メモ付き)。</summary>
    Private Sub Intervals_Load(f As Form, cs As MECatalog)
        Dim parent As Panel = C(Of Panel)(f, "pnlIntervalParent")
        For Each pnl As Panel In parent.Controls.OfType(Of Panel).Where(Function(p) p.Tag IsNot Nothing).ToArray
            parent.Controls.Remove(pnl)
        Next
        If cs.AddNew Then Exit Sub
        For Each r As DataRow In ADO.GetPeriodicCheckIntervals_ByCatalogCode(cs.CatalogNo).Rows
            If CInt(r("MemoID")) <> 1 Then IntervalRow_Add(f, CInt(r("PeriodicCheckInterval")), CInt(r("MemoID")))
        Next
    End Sub

    ''' <summary>行0 と同じ並びの点検間隔の行を加えます。</summary>
    Public Sub IntervalRow_Add(f As Form, interval As Integer, memoID As Integer)
        Dim parent As Panel = C(Of Panel)(f, "pnlIntervalParent")
        Dim row0 As Panel = C(Of Panel)(f, "pnlInterval0")
        Dim index As Integer = parent.Controls.OfType(Of Panel).Count(Function(p) p.Tag IsNot Nothing) + 1
        Dim nud0 As NumericUpDown = C(Of NumericUpDown)(f, "nudInterval0")
        Dim del0 As Button = C(Of Button)(f, "cmdInterval_Delete0")
        Dim pnl As New Panel With {.Size = row0.Size, .Tag = index, .Location = New Point(row0.Left, row0.Top + row0.Height * index)}
        Dim nud As New NumericUpDown With {.Bounds = nud0.Bounds, .Maximum = nud0.Maximum, .Value = interval}
        Dim cbo As New ComboBox With {.Bounds = C(Of ComboBox)(f, "cboDescription0").Bounds, .DropDownStyle = ComboBoxStyle.DropDownList}
        Dim del As New Button With {.Bounds = del0.Bounds, .Text = del0.Text}
        AddHandler del.Click, Sub() parent.Controls.Remove(pnl)
        pnl.Controls.AddRange(New Control() {nud, cbo, del})
        parent.Controls.Add(pnl)
        ADO.GetMaster2Combo(cbo, マスタテーブル.定点検次回予定メモ, False, True)
        Combo_Select(cbo, memoID)
        If cbo.SelectedIndex < 0 AndAlso cbo.Items.Count > 0 Then cbo.SelectedIndex = 0
    End Sub

    ''' <summary>保存する定期点検間隔 (ADO.UpdatePeriodicCheckInterval の列順: ID, EquipNo, CatalogCode, 間隔, MemoID, 前回, 次回)。</summary>
    Public Function Intervals_Get(f As Form, cs As MECatalog) As DataTable
        Dim dt As New DataTable
        For Each col As String In {"IntervalID", "EquipNo", "CatalogCode", "PeriodicCheckInterval", "MemoID", "DateOfLastChecked", "DateOfNextCheck"}
            dt.Columns.Add(col)
        Next
        For Each pnl As Panel In C(Of Panel)(f, "pnlIntervalParent").Controls.OfType(Of Panel).Where(Function(p) p.Tag IsNot Nothing)
            Dim cbo As ComboBox = pnl.Controls.OfType(Of ComboBox).First
            If cbo.SelectedIndex < 0 Then Continue For
            dt.Rows.Add(DBNull.Value, DBNull.Value, cs.CatalogNo, CInt(pnl.Controls.OfType(Of NumericUpDown).First.Value), CInt(cbo.SelectedValue), DBNull.Value, DBNull.Value)
        Next
        Return dt
    End Function

    Private Function Input_Check(f As Form) As Boolean
        Dim msg As String = ""
        Dim ctl As Control = Nothing
        If C(Of TextBox)(f, "txtEquipName").Text.Trim = "" Then
            msg = "機器名称を入力してください。" : ctl = C(Of Control)(f, "txtEquipName")
        ElseIf C(Of ComboBox)(f, "cboMaker").SelectedIndex < 0 Then
            msg = "メーカを選択してください。" : ctl = C(Of Control)(f, "cboMaker")
        ElseIf C(Of ComboBox)(f, "cboCategory").SelectedIndex < 0 Then
            msg = "カテゴリを選択してください。" : ctl = C(Of Control)(f, "cboCategory")
        End If
        If msg = "" Then Return True
        MessageBox.Show(msg, "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ctl.Select()
        Return False
    End Function

    ''' <summary>画面の内容を cs に移して ADO.UpdateCatalog で保存し、点検間隔も保存します。正常なら True。</summary>
    Public Function Card_Save(f As Form, cs As MECatalog) As Boolean
        If Not Input_Check(f) Then Return False
        With cs
            If .AddNew Then .CatalogNo = CInt(ADO.GetNewKey(enmマスタ.カタログ, ""))
            .CatalogName = C(Of TextBox)(f, "txtEquipName").Text.Trim
            .MakerCode = CInt(C(Of ComboBox)(f, "cboMaker").SelectedValue)
            .MakerName = C(Of ComboBox)(f, "cboMaker").Text
            .ModelCode = CStr(SelectedCode(C(Of ComboBox)(f, "cboModelNo"), (-1).ToString))
            .ModelName = C(Of ComboBox)(f, "cboModelNo").Text
            .PurchaceCode = CInt(SelectedCode(C(Of ComboBox)(f, "cboSupplier"), -1))
            .PurchaceName = C(Of ComboBox)(f, "cboSupplier").Text
            .CategoryCode = CStr(C(Of ComboBox)(f, "cboCategory").SelectedValue)
            .CategoryName = C(Of ComboBox)(f, "cboCategory").Text
            .CategoryCodeSub1 = CStr(SelectedCode(C(Of ComboBox)(f, "cboCategorySub1"), (-99).ToString))
            .CategoryCodeSub2 = CStr(SelectedCode(C(Of ComboBox)(f, "cboCategorySub2"), (-99).ToString))
            .ClassDivCode = CInt(SelectedCode(C(Of ComboBox)(f, "cboClassDiv"), -1))
            .ExMainteDivCode = CInt(SelectedCode(C(Of ComboBox)(f, "cboEXMainteDiv"), -1))
            .ApprovalNo = C(Of TextBox)(f, "txtApprovalNo").Text
            .FixedPrice = Price(C(Of TextBox)(f, "txtFixedPrice").Text)
            .Life = CLng(C(Of NumericUpDown)(f, "nudLife").Value)
            .DateOfSalesBeginning = C(Of DateTimePicker)(f, "dtpDateOfSalesBeginning").Value.Date
            .EndOfSales = C(Of CheckBox)(f, "chkEndOfSales").Checked
            .DateOfSalesEnd = C(Of DateTimePicker)(f, "dtpDateOfSalesEnd").Value.Date
            .EndOfSupport = C(Of CheckBox)(f, "chkEndOfSupport").Checked
            .DateOfSupportEnd = C(Of DateTimePicker)(f, "dtpDateOfSupportEnd").Value.Date
            .PeriodicCheckA = CLng(C(Of NumericUpDown)(f, "nudPeriodicCheckA").Value)
            .PeriodicCheckB = CLng(C(Of NumericUpDown)(f, "nudPeriodicCheckB").Value)
            .MainteContract = C(Of RadioButton)(f, "optMainte").Checked
            .ContractInterval = CLng(C(Of NumericUpDown)(f, "nudContract").Value)
            .ContractCost = Price(C(Of TextBox)(f, "txtContractCost").Text)
            .Capacitance = C(Of TextBox)(f, "txtCapacitance").Text
            .Memo = C(Of TextBox)(f, "txtMemo").Text
            If .AddNew Then .DateOfRegistration = Now
            .DateOfUpdate = Now
            Dim v As New List(Of String)
            For i As Integer = 1 To 10
                v.Add(C(Of TextBox)(f, "txtAdditinalInfoValue" & i).Text)
            Next
            Dim ai As typAddtionalInfo = .AdditionalInfo
            ai.AdditionalInfoValue1 = v(0) : ai.AdditionalInfoValue2 = v(1) : ai.AdditionalInfoValue3 = v(2) : ai.AdditionalInfoValue4 = v(3) : ai.AdditionalInfoValue5 = v(4)
            ai.AdditionalInfoValue6 = v(5) : ai.AdditionalInfoValue7 = v(6) : ai.AdditionalInfoValue8 = v(7) : ai.AdditionalInfoValue9 = v(8) : ai.AdditionalInfoValue10 = v(9)
            .AdditionalInfo = ai
            If ADO.UpdateCatalog(cs) <> 0 Then
                MessageBox.Show("機器カタログ情報の保存に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Dim dt As DataTable = Intervals_Get(f, cs)
            If dt.Rows.Count > 0 Then
                ADO.UpdatePeriodicCheckInterval(dt, .AddNew)
            ElseIf Not .AddNew Then
                ADO.DeletePeriodicCheckInterval_ByCatalogCode(.CatalogNo)
            End If
            .AddNew = False
        End With
        Return True
    End Function

    ''' <summary>確認とデータ操作用パスワードの後、カタログを削除します。削除したら True。</summary>
    Public Function Card_Delete(cs As MECatalog) As Boolean
        If cs.AddNew Then Return False
        If MessageBox.Show("カタログNo：" & cs.CatalogNo.ToString & vbCrLf & vbCrLf & "このカタログ情報を削除しますか？" & vbCrLf & "（※元には戻すことはできません。）",
                           "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return False
        If Not EnterPassword("データ操作用パスワードを入力してください。", Nothing, False, False) Then Return False
        If ADO.DeleteMaster(cs.CatalogNo, enmマスタ.カタログ) < 0 Then
            MessageBox.Show("削除できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        ADO.DeletePeriodicCheckInterval_ByCatalogCode(cs.CatalogNo)
        Return True
    End Function

    ''' <summary>保存した上で、このカタログから登録された機器の情報をカタログの内容で更新します。更新したら True。</summary>
    Public Function EquipsUpdate(f As Form, cs As MECatalog) As Boolean
        If MessageBox.Show("このカタログから登録された " & cs.EquipsCount.ToString & " 台の機器情報を、カタログの内容で更新します。" & vbCrLf & vbCrLf & "よろしいですか？",
                           "関連機器情報の一括更新", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> DialogResult.OK Then Return False
        If Not Card_Save(f, cs) Then Return False
        Dim u As New UpdateFields_MEquipment
        With u
            .ApprovalNo = True : .Capacitance = True : .Name = True : .Category = True : .CategorySub1 = True : .CategorySub2 = True
            .ClassDiv = True : .ContractCost = True : .ExMainteDiv = True : .FixedPrice = True : .Life = True : .MainteContract = True
            .Maker = True : .Model = True : .PeriodicCheckA = True : .PeriodicCheckB = True : .Pict = True : .Purchace = True
            .AdditionalInfo1 = True : .AdditionalInfo2 = True : .AdditionalInfo3 = True : .AdditionalInfo4 = True : .AdditionalInfo5 = True
            .AdditionalInfo6 = True : .AdditionalInfo7 = True : .AdditionalInfo8 = True : .AdditionalInfo9 = True : .AdditionalInfo10 = True
        End With
        ADO.CorrespondedEquips_UpdateByCatalog(cs, u, Intervals_Get(f, cs))
        MessageBox.Show("関連機器情報を更新しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return True
    End Function

    ''' <summary>このカタログから登録された機器の一覧。</summary>
    Public Sub BoughtEquips_Show(f As Form, cs As MECatalog)
        Using l As New frmEquipList_GridView_CatalogRelay
            l.CatalogNo = cs.CatalogNo
            l.MakerName = C(Of ComboBox)(f, "cboMaker").Text
            l.CatalogName = C(Of TextBox)(f, "txtEquipName").Text
            l.ShowDialog()
        End Using
    End Sub

    Public Sub AdditionalInfoCaptions_Edit(f As Form)
        Using d As New frmSetGeneralItemCaption
            If d.ShowDialog() = DialogResult.OK Then AdditionalInfoCaptions_Load(f)
        End Using
    End Sub

    Public Sub AttachedFile_Load(f As Form, cs As MECatalog)
        Dim lv As ListView = C(Of ListView)(f, "lvDocuments")
        lv.Items.Clear()
        If cs.AddNew Then Exit Sub
        Dim sp As New SchParams_AttachedFileList
        sp.Init()
        sp.RelatedData = RelationalMode.Catalog
        sp.CatalogCode = cs.CatalogNo
        AttachedFiles.FileList_ListView_Load(lv, sp)
    End Sub

    ''' <summary>このカタログにドキュメントを添付します。添付したら True。</summary>
    Public Function AttachedFile_Add(cs As MECatalog) As Boolean
        If cs.AddNew Then Return False
        Dim af As New AttachedFile
        af.Init()
        af.IsAddNew = True
        af.RelatedData = RelationalMode.Catalog
        af.CatalogCode = cs.CatalogNo
        Return AttachedFiles.FileListCard_AddNew(af) = DialogResult.OK
    End Function

    ''' <summary>選ばれたドキュメントの登録情報を開きます。変更したら True。</summary>
    Public Function AttachedFile_Open(lv As ListView) As Boolean
        If lv.SelectedItems.Count = 0 Then Return False
        Return AttachedFiles.FileListCard_ShowCard(AttachedFile_SelectedID(lv)) = DialogResult.OK
    End Function

End Module
