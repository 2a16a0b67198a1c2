Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions

''' <summary>
''' 機器カードのコードビハインド（読込・保存・削除・取消・カタログ・添付ファイル・履歴・復活・汎用項目）
''' </summary>
Partial Public Class frmEquipCard

    ''' <summary>
    ''' _dlgRet stays Cancel until a save or revival succeeds (OK) or the equipment is deleted
    ''' (Abort). FormClosed copies it to DialogResult.
    ''' </summary>
    Private _dlgRet As DialogResult = Windows.Forms.DialogResult.Cancel

    Public Sub New()
        InitializeComponent()
        MEisterLite.Classes.UiUtil.InitializeForm(Me)
    End Sub

#Region "Properties"
    ''' <summary>
    ''' 機器台帳情報を保持しているオブジェクト（IsAddNew で新規登録）
    ''' </summary>
    Public Property EquipSource() As MEMachine
        Get
            Return _EquipSource
        End Get
        Set(ByVal value As MEMachine)
            _EquipSource = value
        End Set
    End Property

    ''' <summary>
    ''' カタログから情報を読み込んだ新規登録なら True（保存時にカタログの添付ファイルも登録）
    ''' </summary>
    Public Property AddNewFromCatalog() As Boolean
        Get
            Return _AddNewFromCatalog
        End Get
        Set(ByVal value As Boolean)
            _AddNewFromCatalog = value
        End Set
    End Property
#End Region

#Region "Form_Methods"
    Private Sub frmEquipCard_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The combo boxes must be filled before Card_Load, because Combo_Select can only select
        ' values already in the lists.
        ComboBoxes_Load()
        Card_Load()
        ' _IsLoaded becomes True only after the whole card is shown, so the change handlers ignore
        ' the values set during loading.
        _IsLoaded = True
    End Sub

    Private Sub frmEquipCard_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.DialogResult = _dlgRet
    End Sub

    Private Sub ComboBoxes_Load()
        ' The three category combos read the same item master. The different option arguments
        ' produce the main list and the two sub-category lists.
        ADO.GetMaster2Combo(cboCategory, マスタテーブル.品目, False, False, False, -1L, False)
        ADO.GetMaster2Combo(cboCategorySub1, マスタテーブル.品目, False, False, False, -1L, True)
        ADO.GetMaster2Combo(cboCategorySub2, マスタテーブル.品目, False, False, True, -1L, True)
        ADO.GetMaster2Combo(cboMaker, マスタテーブル.メーカー)
        ADO.GetMaster2Combo(cboPurchace, マスタテーブル.仕入先)
        ADO.GetMaster2Combo(cboArticles, マスタテーブル.物品分類)
        ADO.GetMaster2Combo(cboClassDiv, マスタテーブル.生起区分)
        ADO.GetMaster2Combo(cboEXMainteDiv, マスタテーブル.外部依頼区分)
        ADO.GetMaster2Combo(cboPost_Management, マスタテーブル.部署)
        ADO.GetMaster2Combo(cboMainteUser, マスタテーブル.ユーザー)
        ADO.GetMaster2Combo(cboAsset, マスタテーブル.機能区分)
        ' This combo belongs to row 0 of the periodic check intervals. Added rows fill their own
        ' combos in IntervalRow_Add.
        ADO.GetMaster2Combo(cboDescription0, マスタテーブル.定点検次回予定メモ, False, True)
        _IsComboBoxes_Loaded = True
    End Sub

    Private Sub Combo_Select(ByVal cbo As ComboBox, ByVal value As Object)
        ' The value is turned into a list index. The result depends on what
        ' GetSelectIndexFromSelectedValue returns when the value is not in the list.
        cbo.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cbo, value)
    End Sub

    ''' <summary>
    ''' 機器台帳情報を各コントロールへ表示
    ''' </summary>
    Private Sub Card_Load()
        ' Card_Load is also called by Undo and Reborn. Clearing the flag first stops the maker,
        ' model, department and interval handlers from reacting while the fields are refilled.
        _IsLoaded = False
        ' Only interval row panels added by IntervalRow_Add carry a Tag, so row 0 and the other
        ' children are kept. The loop runs backwards because RemoveAt shifts the indexes of later
        ' controls.
        For i As Integer = pnlIntervalParent.Controls.Count - 1 To 0 Step -1
            If Not IsNothing(pnlIntervalParent.Controls(i).Tag) Then pnlIntervalParent.Controls.RemoveAt(i)
        Next
        ' The counter is reset so re-added rows are numbered and positioned again from row 1.
        _IntervalIndex = 0
        With _EquipSource
            If .IsAddNew Then
                Me.Text = "機器カード (新規登録) - MEister LE"
            Else
                Me.Text = "機器カード (" & .管理No & ") - MEister LE"
            End If
            txtEquipCode.Text = .管理No
            ' The management No is the equipment's key. It can be typed only for a new equipment
            ' and is locked afterwards.
            txtEquipCode.ReadOnly = Not .IsAddNew
            txtEquipName.Text = .機器名称
            Combo_Select(cboCategory, .カテゴリコード)
            Combo_Select(cboCategorySub1, .サブカテゴリコード1)
            Combo_Select(cboCategorySub2, .サブカテゴリコード2)
            Combo_Select(cboMaker, .メーカーコード)
            ' The model list is filtered by maker. It must be reloaded after the maker is selected
            ' and before the model is selected.
            Model_Load()
            Combo_Select(cboModel, .型式コード)
            Combo_Select(cboPurchace, .仕入先コード)
            txtLotNo.Text = .製造No
            txtJanCode.Text = .JANコード
            txtHPKanriNo.Text = .院内備品番号
            Combo_Select(cboArticles, .品目分類コード)
            txtCapacitance.Text = .電気容量
            txtApprovalNo.Text = .医療用承認番号
            ' A catalog code of 0 or less shows as an empty box. Card_Save turns an empty box back
            ' into 0 through Val.
            txtCatalogCode.Text = If(.カタログコード > 0, .カタログコード.ToString, "")
            Combo_Select(cboClassDiv, .クラス分類コード)
            Combo_Select(cboEXMainteDiv, .特定保守管理区分コード)
            Combo_Select(cboPost_Management, .管理部署コード)
            Combo_Select(cboMainteUser, .メンテナンス担当者コード)
            '定期点検A
            nudOperationTotal.Value = Math.Min(nudOperationTotal.Maximum, .現運転時間)
            nudLastCheckA.Value = Math.Min(nudLastCheckA.Maximum, .前回点検時運転時間)
            nudCheckCycleA.Value = Math.Min(nudCheckCycleA.Maximum, .n時間運転毎点検)
            '定期点検B
            nudInterval0.Value = Math.Min(nudInterval0.Maximum, .nヶ月毎点検)
            ' A Date compared with Nothing is checked against Date.MinValue, so a date that was
            ' never set shows as an empty label.
            lblLastChecked0.Text = If(.前回定期点検実施日 = Nothing, "", Format(.前回定期点検実施日, "yyyy/MM/dd HH:mm:ss"))
            '購入・償却
            chkDateOfPurchace_Unknown.Checked = Not IsDate(.購入年月日) OrElse CDate(.購入年月日) <= #1/1/1900#
            If Not chkDateOfPurchace_Unknown.Checked Then dtpPurchace.Value = CDate(.購入年月日)
            txtBuyer.Text = .購入者
            txtPurchacePrice.Text = Format(.購入価格, "#,##0")
            txtFixedPrice.Text = Format(.定価, "#,##0")
            lblPassedYears.Text = .経過年数.ToString
            optRequestDocExistF_ON.Checked = .購入依頼書存在フラグ
            optRequestDocExistF_OFF.Checked = Not .購入依頼書存在フラグ
            ' When the stored request date is not a date, the picker keeps its current value.
            If IsDate(.購入依頼年月日) Then dtpRequest.Value = CDate(.購入依頼年月日)
            txtRequestNo.Text = .購入依頼No
            optExRequestDocExistF_ON.Checked = .稟議書存在フラグ
            optExRequestDocExistF_OFF.Checked = Not .稟議書存在フラグ
            If IsDate(.稟議書年月日) Then dtpExRequest.Value = CDate(.稟議書年月日)
            txtExRequestNo.Text = .稟議書No
            '資産
            Combo_Select(cboAsset, .資産区分コード)
            nudLife.Value = Math.Min(nudLife.Maximum, .耐用年数)
            ' A rental limit at or below the picker minimum means none is set, so the picker is
            ' left unchanged.
            If .レンタル期限 > dtpRentalLimit.MinDate Then dtpRentalLimit.Value = .レンタル期限
            '保守
            optYearlyMainte_ON.Checked = .年間保守契約有無
            optYearlyMainte_OFF.Checked = Not .年間保守契約有無
            txtMaintenanceCost.Text = Format(.年間保守費用, "#,##0")
            lblTotalMaintenanceCost.Text = Format(.保守費用累計, "#,##0")
            '廃棄
            chkAbondon.Checked = .廃棄済フラグ
            If IsDate(.廃棄年月日) Then dtpAbondon.Value = CDate(.廃棄年月日)
            optManifestoExistF_ON.Checked = .マニフェスト存在フラグ
            optManifestoExistF_OFF.Checked = Not .マニフェスト存在フラグ
            txtManifestoNo.Text = .マニフェストNo
            ' Revival is offered only for discarded equipment.
            btnReborn.Visible = .廃棄済フラグ
            '汎用項目
            AdditionalInfoCaptions_Load()
            txtAdditinalInfoValue1.Text = .汎用項目.AdditionalInfoValue1
            txtAdditinalInfoValue2.Text = .汎用項目.AdditionalInfoValue2
            txtAdditinalInfoValue3.Text = .汎用項目.AdditionalInfoValue3
            txtAdditinalInfoValue4.Text = .汎用項目.AdditionalInfoValue4
            txtAdditinalInfoValue5.Text = .汎用項目.AdditionalInfoValue5
            txtAdditinalInfoValue6.Text = .汎用項目.AdditionalInfoValue6
            txtAdditinalInfoValue7.Text = .汎用項目.AdditionalInfoValue7
            txtAdditinalInfoValue8.Text = .汎用項目.AdditionalInfoValue8
            txtAdditinalInfoValue9.Text = .汎用項目.AdditionalInfoValue9
            txtAdditinalInfoValue10.Text = .汎用項目.AdditionalInfoValue10
            txtMemo.Text = .備考
            chkCheckAfterReturn.Checked = .返却後点検
            'ステータス
            lblStatusName.Text = .ステータス名
            ' Date.MinValue means the status has no start date, and the label stays empty.
            lblDateOfStatusStart.Text = If(.ステータス開始日 = DateTime.MinValue, "", Format(.ステータス開始日, "yyyy/MM/dd HH:mm"))
            ' A new equipment has no status history yet and does not exist in the database, so
            ' status actions and delete are disabled.
            gbxStatus.Enabled = Not .IsAddNew
            btnDelete.Enabled = Not .IsAddNew
            miDelete.Enabled = Not .IsAddNew
            '点検アラート
            If Not .IsAddNew Then
                ' Both calls fill arrays and alert fields on _EquipSource, which the following
                ' lines read. They run only for a saved equipment.
                .PeriodicCheckBIntervals_Get()
                .PeriodicCheckAlerts_Get()
                ' An overdue alert makes TimerA blink the A alert label. "Due soon" and "due
                ' today" both make TimerB blink the B label.
                _IsCheckAlert_Past = (.定期点検アラート = enm点検アラート.期限超過)
                _IsCheckAlert_Soon = (.定期点検アラート = enm点検アラート.期限間近 Or .定期点検アラート = enm点検アラート.本日)
                ' Element 0 of the interval arrays belongs to the fixed row 0 controls. Its next
                ' date is shown only when it is after the picker minimum.
                If .nヶ月毎点検次回予定日(0) > dtpNextCheck0.MinDate Then dtpNextCheck0.Value = .nヶ月毎点検次回予定日(0)
                ' The loop starts at 1 because row 0 is already on the form. For example, three
                ' interval IDs add rows 1 and 2.
                For i As Integer = 1 To .定期点検区分ID.Length - 1
                    IntervalRow_Add(.nヶ月毎点検間隔(i), .定期点検区分ID(i), .nヶ月毎点検次回予定日(i))
                Next
                ' Line breaks are replaced with spaces so the warning fits on one status bar line.
                sbpMessage.Text = .定期点検警告メッセージ.Replace(vbCrLf, " ")
            Else
                sbpMessage.Text = ""
            End If
        End With
        NextCheckA_Show()
        ' The timers and labels start from the alert flags. For a new equipment, the flags keep
        ' whatever values they had before, because only the saved-equipment branch sets them.
        TimerA.Enabled = _IsCheckAlert_Past
        TimerB.Enabled = _IsCheckAlert_Soon
        lblNextCheckAlertA.Visible = _IsCheckAlert_Past
        lblNextCheckAlertB.Visible = _IsCheckAlert_Soon
        ' The attachment lists are loaded last because they read the management No from
        ' txtEquipCode and the catalog code from _EquipSource.
        AttachedFile_Load()
        _IsLoaded = True
    End Sub

    Private Sub AdditionalInfoCaptions_Load()
        ' This call refreshes the shared Additionalinfo captions, which are then read into the
        ' labels.
        ADO.GetAdditionalInfoCaption()
        With Additionalinfo
            lblAdditinalInfoCaption1.Text = .AdditionalInfoCaption1
            lblAdditinalInfoCaption2.Text = .AdditionalInfoCaption2
            lblAdditinalInfoCaption3.Text = .AdditionalInfoCaption3
            lblAdditinalInfoCaption4.Text = .AdditionalInfoCaption4
            lblAdditinalInfoCaption5.Text = .AdditionalInfoCaption5
            lblAdditinalInfoCaption6.Text = .AdditionalInfoCaption6
            lblAdditinalInfoCaption7.Text = .AdditionalInfoCaption7
            lblAdditinalInfoCaption8.Text = .AdditionalInfoCaption8
            lblAdditinalInfoCaption9.Text = .AdditionalInfoCaption9
            lblAdditinalInfoCaption10.Text = .AdditionalInfoCaption10
        End With
    End Sub

    Private Sub Model_Load()
        ' With no maker selected, -1 is passed as the filter for the model list.
        Dim maker As Long = If(cboMaker.SelectedIndex >= 0, CLng(cboMaker.SelectedValue), -1L)
        ADO.GetMaster2Combo(cboModel, マスタテーブル.モデル, False, False, False, maker)
    End Sub

    Private Sub NextCheckA_Show()
        ' A cycle of 0 means there is no operating-hour check. Otherwise the next check is last
        ' plus cycle; for example, 1,000 plus 500 shows "1,500".
        lblNoCheckA.Visible = (nudCheckCycleA.Value = 0)
        lblNextCheckA.Text = If(nudCheckCycleA.Value = 0, "", Format(nudLastCheckA.Value + nudCheckCycleA.Value, "#,##0"))
    End Sub

    ''' <summary>
    ''' 入力項目のチェック。誤りがあればメッセージを表示して False
    ''' </summary>
    Private Function Input_Check() As Boolean
        ' The checks run in order, and only the first failure is reported, with focus moved to
        ' that control.
        Dim msg As String = ""
        Dim ctl As Control = Nothing
        If txtEquipCode.Text.Trim = "" Then
            msg = "管理Noを入力してください。" : ctl = txtEquipCode
        ElseIf _EquipSource.IsAddNew AndAlso Equip.IsExist(txtEquipCode.Text.Trim) Then
            msg = "この管理Noは既に使用されています。" : ctl = txtEquipCode
        ElseIf txtEquipName.Text.Trim = "" Then
            msg = "機器名称を入力してください。" : ctl = txtEquipName
        ElseIf cboCategory.SelectedIndex < 0 OrElse CStr(cboCategory.SelectedValue) = "-99" Then
            msg = "カテゴリを選択してください。" : ctl = cboCategory
        ElseIf cboCategorySub1.SelectedIndex < 0 OrElse CStr(cboCategorySub1.SelectedValue) = "-99" Then
            msg = "サブカテゴリを選択してください。" : ctl = cboCategorySub1
        ElseIf cboMaker.SelectedIndex < 0 OrElse CLng(cboMaker.SelectedValue) < 0 Then
            msg = "メーカーを選択してください。" : ctl = cboMaker
        ElseIf cboPost_Management.SelectedIndex < 0 OrElse CInt(cboPost_Management.SelectedValue) < 0 Then
            msg = "管理部署を選択してください。" : ctl = cboPost_Management
        ElseIf txtPurchacePrice.Text <> "" AndAlso Not IsNumeric(txtPurchacePrice.Text.Replace(",", "")) Then
            msg = "購入価格を正しく入力してください。" : ctl = txtPurchacePrice
        ElseIf txtFixedPrice.Text <> "" AndAlso Not IsNumeric(txtFixedPrice.Text.Replace(",", "")) Then
            msg = "定価を正しく入力してください。" : ctl = txtFixedPrice
        End If
        If msg = "" Then Return True
        MessageBox.Show(msg, "入力項目のチェック", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ctl.Focus()
        Return False
    End Function

    ''' <summary>
    ''' 入力値を機器台帳情報へ反映して保存（機器・汎用項目・定期点検間隔）
    ''' </summary>
    Private Sub Card_Save()
        ' On failed validation nothing is copied into _EquipSource, so Undo still restores the
        ' last loaded values.
        If Not Input_Check() Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        With _EquipSource
            .管理No = txtEquipCode.Text.Trim
            .機器名称 = txtEquipName.Text.Trim
            .カテゴリコード = CStr(cboCategory.SelectedValue)
            .カテゴリ名 = cboCategory.Text
            ' An unselected optional combo is saved as a default code: an empty string here, 0 or
            ' -99 for the others below. The combo's text is saved as the name.
            .サブカテゴリコード1 = If(cboCategorySub1.SelectedIndex >= 0, CStr(cboCategorySub1.SelectedValue), "")
            .サブカテゴリ名1 = cboCategorySub1.Text
            .サブカテゴリコード2 = If(cboCategorySub2.SelectedIndex >= 0, CStr(cboCategorySub2.SelectedValue), "")
            .サブカテゴリ名2 = cboCategorySub2.Text
            .メーカーコード = CLng(cboMaker.SelectedValue)
            .メーカー名 = cboMaker.Text
            .型式コード = If(cboModel.SelectedIndex >= 0, CLng(cboModel.SelectedValue), 0L)
            .型式 = cboModel.Text
            .仕入先コード = If(cboPurchace.SelectedIndex >= 0, CShort(cboPurchace.SelectedValue), CShort(-99))
            .仕入先名 = cboPurchace.Text
            .製造No = txtLotNo.Text
            .JANコード = txtJanCode.Text
            .院内備品番号 = txtHPKanriNo.Text
            .品目分類コード = If(cboArticles.SelectedIndex >= 0, CInt(cboArticles.SelectedValue), 0)
            .電気容量 = txtCapacitance.Text
            .医療用承認番号 = txtApprovalNo.Text
            ' Val reads the leading number and gives 0 for an empty box, which means "no catalog".
            .カタログコード = CInt(Val(txtCatalogCode.Text))
            .クラス分類コード = If(cboClassDiv.SelectedIndex >= 0, CInt(cboClassDiv.SelectedValue), 0)
            .クラス分類名 = cboClassDiv.Text
            .特定保守管理区分コード = If(cboEXMainteDiv.SelectedIndex >= 0, CInt(cboEXMainteDiv.SelectedValue), 0)
            .特定保守管理区分名 = cboEXMainteDiv.Text
            .管理部署コード = CInt(cboPost_Management.SelectedValue)
            .管理部署名 = cboPost_Management.Text
            ' For a new equipment, the deployment department starts equal to the management
            ' department. For an existing one, cboPost_Management_SelectedIndexChanged keeps it up
            ' to date.
            If .IsAddNew Then
                .配備部署コード = .管理部署コード
                .配備部署名 = .管理部署名
            End If
            .メンテナンス担当者コード = If(cboMainteUser.SelectedIndex >= 0, CInt(cboMainteUser.SelectedValue), -99)
            .メンテナンス担当者名 = cboMainteUser.Text
            .現運転時間 = CLng(nudOperationTotal.Value)
            .前回点検時運転時間 = CLng(nudLastCheckA.Value)
            .n時間運転毎点検 = CLng(nudCheckCycleA.Value)
            .nヶ月毎点検 = CLng(nudInterval0.Value)
            ' "1900/01/01" is the marker for an unknown purchase date, which Card_Load reads back
            ' as unknown.
            .購入年月日 = If(chkDateOfPurchace_Unknown.Checked, "1900/01/01", Format(dtpPurchace.Value, "yyyy/MM/dd"))
            .購入者 = txtBuyer.Text
            .購入価格 = Price(txtPurchacePrice.Text)
            .定価 = Price(txtFixedPrice.Text)
            .購入依頼書存在フラグ = optRequestDocExistF_ON.Checked
            .購入依頼年月日 = Format(dtpRequest.Value, "yyyy/MM/dd")
            .購入依頼No = txtRequestNo.Text
            .稟議書存在フラグ = optExRequestDocExistF_ON.Checked
            .稟議書年月日 = Format(dtpExRequest.Value, "yyyy/MM/dd")
            .稟議書No = txtExRequestNo.Text
            .資産区分コード = If(cboAsset.SelectedIndex >= 0, CInt(cboAsset.SelectedValue), 0)
            .資産区分名称 = cboAsset.Text
            .耐用年数 = CInt(nudLife.Value)
            .年間保守契約有無 = optYearlyMainte_ON.Checked
            .年間保守費用 = Price(txtMaintenanceCost.Text)
            .廃棄済フラグ = chkAbondon.Checked
            ' The discard date is cleared when the equipment is not marked as discarded.
            .廃棄年月日 = If(chkAbondon.Checked, Format(dtpAbondon.Value, "yyyy/MM/dd"), "")
            .マニフェスト存在フラグ = optManifestoExistF_ON.Checked
            .マニフェストNo = txtManifestoNo.Text
            .備考 = txtMemo.Text
        End With

        ' 0 means the equipment was saved. The extra items, intervals and catalog attachments are
        ' written only after this, keyed by the saved management No.
        Dim ret As Integer = ADO.UpdateEquip(_EquipSource, enm貸出記録の状態遷移.Noop)
        If ret = 0 Then
            Dim ai As typAddtionalInfo
            ai.EquipNo = _EquipSource.管理No
            ai.AdditionalInfoValue1 = txtAdditinalInfoValue1.Text
            ai.AdditionalInfoValue2 = txtAdditinalInfoValue2.Text
            ai.AdditionalInfoValue3 = txtAdditinalInfoValue3.Text
            ai.AdditionalInfoValue4 = txtAdditinalInfoValue4.Text
            ai.AdditionalInfoValue5 = txtAdditinalInfoValue5.Text
            ai.AdditionalInfoValue6 = txtAdditinalInfoValue6.Text
            ai.AdditionalInfoValue7 = txtAdditinalInfoValue7.Text
            ai.AdditionalInfoValue8 = txtAdditinalInfoValue8.Text
            ai.AdditionalInfoValue9 = txtAdditinalInfoValue9.Text
            ai.AdditionalInfoValue10 = txtAdditinalInfoValue10.Text
            ' A failure here only shows a message. Because ret is 0, the form still closes with
            ' OK.
            If ADO.SetAdditionalInfoValue(ai) <> 0 Then
                MessageBox.Show("汎用項目の登録に失敗しました。", "登録時エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' IsAddNew is passed along with the interval table, so UpdatePeriodicCheckInterval is
            ' told whether this equipment has just been added.
            If ADO.UpdatePeriodicCheckInterval(Intervals_Get(), _EquipSource.IsAddNew) <> 0 Then
                MessageBox.Show("定期点検間隔の登録に失敗しました。", "登録時エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Catalog attachments are copied only for a new equipment whose data was taken from a
            ' catalog with a positive code.
            If _AddNewFromCatalog AndAlso _EquipSource.IsAddNew AndAlso _EquipSource.カタログコード > 0 Then
                AttachedFiles.CatalogAttachedFile_Read2Equipment(_EquipSource.カタログコード, _EquipSource.管理No)
            End If
        End If
        Cursor.Current = Cursors.Default
        ' When the equipment save fails, the form stays open and _dlgRet is unchanged.
        If ret <> 0 Then
            MessageBox.Show("機器情報の保存に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        _IsSaved = True
        _dlgRet = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' 定期点検間隔（ADO.UpdatePeriodicCheckInterval の列順：ID, EquipNo, CatalogCode, 間隔, MemoID, 前回, 次回）
    ''' </summary>
    Private Function Intervals_Get() As DataTable
        ' The column order matters: it must match what UpdatePeriodicCheckInterval expects.
        Dim dt As New DataTable
        dt.Columns.Add("IntervalID", GetType(Integer))
        dt.Columns.Add("EquipNo", GetType(String))
        dt.Columns.Add("CatalogCode", GetType(Integer))
        dt.Columns.Add("PeriodicCheckInterval", GetType(Integer))
        dt.Columns.Add("MemoID", GetType(Integer))
        dt.Columns.Add("DateOfLastChecked", GetType(Date))
        dt.Columns.Add("DateOfNextCheck", GetType(Date))
        For Each pnl As Control In pnlIntervalParent.Controls
            ' AndAlso binds tighter than OrElse. Row 0 is therefore kept even though it has no
            ' Tag, and other untagged panels and all non-panels are skipped.
            If Not TypeOf pnl Is Panel OrElse IsNothing(pnl.Tag) AndAlso pnl IsNot pnlInterval0 Then Continue For
            Dim nud As NumericUpDown = Nothing
            Dim cbo As ComboBox = Nothing
            Dim dtp As DateTimePicker = Nothing
            ' Each row panel holds one NumericUpDown, one ComboBox and one DateTimePicker. The
            ' loop picks them out by type.
            For Each c As Control In pnl.Controls
                If TypeOf c Is NumericUpDown Then nud = CType(c, NumericUpDown)
                If TypeOf c Is ComboBox Then cbo = CType(c, ComboBox)
                If TypeOf c Is DateTimePicker Then dtp = CType(c, DateTimePicker)
            Next
            ' Row 0 always uses memo ID 1. Other rows use 1 when nothing is selected in their
            ' combo.
            Dim memoID As Integer = If(pnl Is pnlInterval0, 1, If(cbo.SelectedIndex >= 0, CInt(cbo.SelectedValue), 1))
            ' Interval ID, catalog code and last-check date are sent as DBNull. The next-check
            ' date is trimmed to the day.
            dt.Rows.Add(DBNull.Value, _EquipSource.管理No, DBNull.Value, CInt(nud.Value), memoID, DBNull.Value, dtp.Value.Date)
        Next
        Return dt
    End Function
#End Region

#Region "Dialogs"
    Private Sub Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click, miSave.Click
        Card_Save()
    End Sub

    Private Sub Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click, miDelete.Click
        ' Abort tells the caller that the equipment was deleted, not saved.
        If Equip.Equip_Delete(_EquipSource.管理No) = Windows.Forms.DialogResult.OK Then
            _dlgRet = Windows.Forms.DialogResult.Abort
            Me.Close()
        End If
    End Sub

    Private Sub Undo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUndo.Click, miUndo.Click
        ' Undo shows _EquipSource again and discards unsaved edits in the controls.
        Card_Load()
    End Sub

    Private Sub SpellCheck_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSpellCheck.Click, miSpellCheck.Click
        ' This runs the same checks as Save but does not save.
        If Input_Check() Then MessageBox.Show("入力項目に誤りはありません。", "入力項目のチェック", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub miClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miClose.Click
        Me.Close()
    End Sub

    Private Sub Karte_Print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Print_Karte2.Click, miPrint_Karte.Click, Preview_Karte2.Click, miPreview_Karte.Click, btnPrint_Karte.Click, btnPreview_Karte.Click
        ' The sender decides preview versus print. Only the two buttons request the detailed form.
        Dim preview As Boolean = (sender Is Preview_Karte2 OrElse sender Is miPreview_Karte OrElse sender Is btnPreview_Karte)
        Dim detail As Boolean = (sender Is btnPrint_Karte OrElse sender Is btnPreview_Karte)
        ' Me.Modal is passed so the report knows whether this card is open as a dialog.
        ReportPrint.Report_Print(enm印刷帳票.機器カルテ, _EquipSource, preview, Me.Modal, detail)
    End Sub

    Private Sub Label_Print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint_Label.Click, miPrintBarcode.Click, miPreviewBarcode.Click
        ' The label is previewed only for miPreviewBarcode. The other two senders print directly.
        ReportPrint.Report_LabelPrint(enm印刷帳票.機器ラベル, New List(Of String) From {_EquipSource.管理No}, sender Is miPreviewBarcode)
    End Sub

    ''' <summary>
    ''' 機器カタログを選んでその情報を読み込む
    ''' </summary>
    Private Sub Catalog_Import_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSchCatalog.Click, miImportCatalog.Click, btnAddNewFromCatalog.Click
        Using f As New frmCatalogList2
            ' If the catalog dialog is cancelled, no field is changed and the catalog flag stays
            ' as it was.
            If f.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            With f.SelectedItem
                txtCatalogCode.Text = .CatalogNo.ToString
                ' The catalog name fills the equipment name only when the name is empty, so a
                ' typed name is kept.
                If txtEquipName.Text = "" Then txtEquipName.Text = .CatalogName
                Combo_Select(cboCategory, .CategoryCode)
                Combo_Select(cboCategorySub1, .CategoryCodeSub1)
                Combo_Select(cboCategorySub2, .CategoryCodeSub2)
                Combo_Select(cboMaker, .MakerCode)
                Model_Load()
                Combo_Select(cboModel, .ModelCode)
                Combo_Select(cboPurchace, .PurchaceCode)
                ' The literal "<NULL>" means the catalog has no approval number, so the existing
                ' text is kept.
                If .ApprovalNo <> "<NULL>" Then txtApprovalNo.Text = .ApprovalNo
            End With
        End Using
        ' Card_Save uses this flag, together with IsAddNew and a positive catalog code, to copy
        ' the catalog's attachments.
        _AddNewFromCatalog = True
    End Sub

    ''' <summary>
    ''' 廃棄済ラベル：この機器の最後のステータス履歴（廃棄）から印刷
    ''' </summary>
    Private Sub btnAbandonLabel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAbandonLabel.Click
        Dim sc As New StatusCard
        sc.Init()
        ' The most recent status-change history row for this equipment is read into sc. The label
        ' takes its date, reason and operator from that row.
        ADO.GetData2Class(ADO.GetLastHistoryID(_EquipSource.管理No, enm履歴一覧.状態変更履歴), sc, クラス名.StatusHistory, Nothing)
        Dim lbl As New AbandonmentLabel
        lbl.Init()
        lbl.HistoryId = sc.HistoryID
        lbl.CategoryCode = _EquipSource.カテゴリコード
        lbl.EquipNo = _EquipSource.管理No
        lbl.DateOfAbandoned = sc.DateOfStart
        lbl.AbandonmentReason = sc.AbandonmentReasonName
        lbl.OperatorName = sc.UserName
        ReportPrint.Report_LabelPrint(enm印刷帳票.廃棄情報ラベル, lbl, False)
    End Sub

    ''' <summary>
    ''' この機器のカタログコードの機器カタログを開く
    ''' </summary>
    Private Sub miShowCatalog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miShowCatalog.Click
        Dim cat As New MECatalog
        ' A result below 1 means no catalog row was found. An empty code box becomes 0 through
        ' Val.
        If ADO.GetData2Class(CInt(Val(txtCatalogCode.Text)), cat, クラス名.カタログ, Nothing) < 1 Then
            MessageBox.Show("この機器の機器カタログはありません。", "機器カタログの参照", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Using f As New frmCatalogCard
            f.CardSource = cat
            f.ShowDialog()
        End Using
    End Sub

    Private Sub miSchPict_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miSchPict.Click
        ShowInfo.PictureViewer_ShowDialog(_EquipSource.機器画像パス)
    End Sub

    Private Sub History_Periodic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdHistory_Periodic.Click, miBrowsePeriodicHistory.Click
        Dim p As New SchParams_PeriodicHistory
        p.Init()
        p.管理No = _EquipSource.管理No
        History.PeriodicHistory_Show(p)
    End Sub

    Private Sub History_Repair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdHistory_Repair.Click, miBrowseRepairHistory.Click
        Dim p As New SchMainteHistoryParams
        p.Init()
        p.EquipCode = _EquipSource.管理No
        History.RepairHistory_Show(p)
    End Sub

    Private Sub miBrowseStatusHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miBrowseStatusHistory.Click
        Dim p As New SchStatusHistoryParams
        p.Init()
        p.EquipCode = _EquipSource.管理No
        History.StatusHistory_Show(p)
    End Sub

    Private Sub History_Standby_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdHistory_Standby.Click, miBrowseStandbyHistory.Click
        Dim p As New SchParams_StandbyHistory
        p.Init()
        p.EquipNo = _EquipSource.管理No
        History.StandbyHistory_Show(p)
    End Sub

    Private Sub btnReborn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReborn.Click
        ' 0 means the revival succeeded. The record is reread from the database and shown again,
        ' and OK is returned when the card closes.
        If StatusChange.RebornEquipment(_EquipSource.管理No) = 0 Then
            ADO.GetData2Class(_EquipSource.管理No, _EquipSource, クラス名.機器情報, Nothing)
            Card_Load()
            _dlgRet = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub cmdEditAdditinalInfoCaptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdEditAdditinalInfoCaptions.Click
        Using f As New frmSetGeneralItemCaption
            ' The captions are reloaded only when the caption editor reports OK.
            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then AdditionalInfoCaptions_Load()
        End Using
    End Sub

    ''' <summary>
    ''' コンボボックスの右クリック［新規追加］：マスタに追加してその項目を選択
    ''' </summary>
    Private Sub cmiAddNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmiAddNew.Click
        ' SourceControl is the control the context menu was opened on. A non-combo source does
        ' nothing.
        Dim cbo As ComboBox = TryCast(cmnuComboBox.SourceControl, ComboBox)
        If IsNothing(cbo) Then Exit Sub
        Dim master As enmマスタ
        ' Select Case True runs the first branch that matches. Combos without a master here, such
        ' as the maintenance user, exit without adding anything.
        Select Case True
            Case cbo Is cboCategory : master = enmマスタ.カテゴリマスタ
            Case cbo Is cboCategorySub1, cbo Is cboCategorySub2 : master = enmマスタ.サブカテゴリマスタ
            Case cbo Is cboMaker : master = enmマスタ.メーカマスタ
            Case cbo Is cboPurchace : master = enmマスタ.業者マスタ
            Case cbo Is cboModel : master = enmマスタ.型式マスタ
            Case cbo Is cboPost_Management : master = enmマスタ.部署マスタ
            Case cbo Is cboArticles : master = enmマスタ.品目分類
            Case cbo Is cboAsset : master = enmマスタ.資産区分
            Case cbo Is cboClassDiv : master = enmマスタ.クラス分類
            Case cbo Is cboEXMainteDiv : master = enmマスタ.特定保守区分
            Case Else : Exit Sub
        End Select
        Dim id As Object = Nothing
        ' The current maker is passed so a new model can be registered under it. It is -1 when no
        ' maker is selected.
        Dim maker As Long = If(cboMaker.SelectedIndex >= 0, CLng(cboMaker.SelectedValue), -1L)
        If MasterMainte.AddNew_ShowDialog(master, id, maker) <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' ComboBoxes_Load refills every combo and loses the current selections, so those that
        ' affect saving or the model list are saved first.
        Dim keep As Object() = {cboCategory.SelectedValue, cboCategorySub1.SelectedValue, cboCategorySub2.SelectedValue, cboMaker.SelectedValue, cboModel.SelectedValue, cboPurchace.SelectedValue}
        ComboBoxes_Load()
        Combo_Select(cboCategory, keep(0)) : Combo_Select(cboCategorySub1, keep(1)) : Combo_Select(cboCategorySub2, keep(2))
        ' The model list is rebuilt after the maker is restored, because it is filtered by maker.
        Combo_Select(cboMaker, keep(3)) : Model_Load() : Combo_Select(cboModel, keep(4)) : Combo_Select(cboPurchace, keep(5))
        ' Finally the new master item is selected in the combo the menu came from. This replaces
        ' the value just restored for it.
        Combo_Select(cbo, id)
    End Sub
#End Region

#Region "Components"
    Private Sub cboMaker_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMaker.SelectedIndexChanged
        ' During Card_Load, _IsLoaded is False. Card_Load calls Model_Load itself, so it is not
        ' done twice.
        If _IsLoaded Then Model_Load()
    End Sub

    ''' <summary>
    ''' 型式を選んだら、その型式が返却後点検を要するかを表示
    ''' </summary>
    Private Sub cboModel_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboModel.SelectedIndexChanged
        ' This happens only on a user change after loading. The model's setting then replaces the
        ' value read from the record.
        If _IsLoaded AndAlso cboModel.SelectedIndex >= 0 Then chkCheckAfterReturn.Checked = ADO.IsNeededCheckAfterReturn(CLng(cboModel.SelectedValue))
    End Sub

    ''' <summary>
    ''' 使用中（貸出中）でない機器は、選んだ管理部署に配備する
    ''' </summary>
    Private Sub cboPost_Management_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboPost_Management.SelectedIndexChanged
        ' Equipment that is in use keeps its current deployment department when the management
        ' department changes.
        If Not _IsLoaded OrElse _EquipSource.ステータス = enmステータス.使用中 OrElse cboPost_Management.SelectedIndex < 0 Then Exit Sub
        _EquipSource.配備部署コード = CInt(cboPost_Management.SelectedValue)
        _EquipSource.配備部署名 = cboPost_Management.Text
    End Sub

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerA.Tick, TimerB.Tick
        ' Each tick toggles its label's visibility, so the label blinks while its timer is
        ' enabled.
        If sender Is TimerA Then
            lblNextCheckAlertA.Visible = Not lblNextCheckAlertA.Visible
        Else
            lblNextCheckAlertB.Visible = Not lblNextCheckAlertB.Visible
        End If
    End Sub

    Private Sub chkAbondon_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAbondon.CheckedChanged
        dtpAbondon.Enabled = chkAbondon.Checked
        ' The manifest group, like the discard date, can be edited only when the equipment is
        ' marked as discarded.
        GroupBox4.Enabled = chkAbondon.Checked
    End Sub

    Private Sub chkDateOfPurchace_Unknown_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkDateOfPurchace_Unknown.CheckedChanged
        dtpPurchace.Enabled = Not chkDateOfPurchace_Unknown.Checked
    End Sub

    Private Sub nudCheckCycleA_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudCheckCycleA.ValueChanged
        NextCheckA_Show()
    End Sub

    ''' <summary>
    ''' 点検間隔を変えたら次回点検予定日を前回点検日（未実施なら購入日）＋間隔にする
    ''' </summary>
    Private Sub nudInterval0_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudInterval0.ValueChanged
        If Not _IsLoaded Then Exit Sub
        ' The base date is the last periodic check. With no check yet it is the purchase date, or
        ' today when the purchase date is unknown. An interval of 6 puts the next check six months
        ' later.
        Dim baseDate As Date = If(_EquipSource.前回定期点検実施日 = Nothing, If(chkDateOfPurchace_Unknown.Checked, Today, dtpPurchace.Value), _EquipSource.前回定期点検実施日)
        dtpNextCheck0.Value = DateAdd(DateInterval.Month, CDbl(nudInterval0.Value), baseDate)
    End Sub

    Private Sub DocExist_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optExRequestDocExistF_ON.CheckedChanged, optRequestDocExistF_ON.CheckedChanged, optManifestoExistF_ON.CheckedChanged, optYearlyMainte_ON.CheckedChanged
        ' This handles only the ON options. It recomputes every enabled state from their Checked
        ' values, so one handler serves all four groups.
        dtpExRequest.Enabled = optExRequestDocExistF_ON.Checked
        txtExRequestNo.Enabled = optExRequestDocExistF_ON.Checked
        dtpRequest.Enabled = optRequestDocExistF_ON.Checked
        txtRequestNo.Enabled = optRequestDocExistF_ON.Checked
        txtManifestoNo.Enabled = optManifestoExistF_ON.Checked
        txtMaintenanceCost.Enabled = optYearlyMainte_ON.Checked
    End Sub

    ''' <summary>
    ''' 定期点検間隔の行を追加（行0と同じ並びのコントロール）
    ''' </summary>
    Private Sub cmdInterval_Add_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInterval_Add.Click
        ' A new row defaults to a 12-month interval, memo -99 (nothing selected) and a next check
        ' one year from today.
        IntervalRow_Add(12, -99, DateAdd(DateInterval.Month, 12, Today))
    End Sub

    Private Sub IntervalRow_Add(ByVal interval As Integer, ByVal memoID As Integer, ByVal nextDate As Date)
        ' The index is incremented first, so the first added row gets 1 and sits one panel height
        ' below row 0.
        _IntervalIndex += 1
        ' The Tag marks the panel as an added row: Card_Load removes it and Intervals_Get includes
        ' it.
        Dim pnl As New Panel With {.Size = pnlInterval0.Size, .Tag = _IntervalIndex,
                                   .Location = New Point(pnlInterval0.Left, pnlInterval0.Top + pnlInterval0.Height * _IntervalIndex)}
        Dim nud As New NumericUpDown With {.Bounds = nudInterval0.Bounds, .Maximum = nudInterval0.Maximum, .Value = interval}
        Dim cbo As New ComboBox With {.Bounds = cboDescription0.Bounds, .DropDownStyle = ComboBoxStyle.DropDownList}
        ' A next date at or below the picker minimum is replaced with today.
        Dim dtp As New DateTimePicker With {.Bounds = dtpNextCheck0.Bounds, .Format = dtpNextCheck0.Format, .CustomFormat = dtpNextCheck0.CustomFormat, .Value = If(nextDate > dtpNextCheck0.MinDate, nextDate, Today)}
        Dim del As New Button With {.Bounds = cmdInterval_Delete0.Bounds, .Text = cmdInterval_Delete0.Text}
        ' The delete button of an added row is handled by CatalogCardView.IntervalRow_Delete, not
        ' by this form.
        AddHandler del.Click, AddressOf CatalogCardView.IntervalRow_Delete
        pnl.Controls.AddRange(New Control() {nud, cbo, dtp, del,
                              New Label With {.Bounds = lblDescriptionA0.Bounds, .Text = lblDescriptionA0.Text},
                              New Label With {.Bounds = lblDescriptionB0.Bounds, .Text = lblDescriptionB0.Text}})
        pnlIntervalParent.Controls.Add(pnl)
        ' The memo list is filled after the panel is added, then the given memo ID is selected.
        ADO.GetMaster2Combo(cbo, マスタテーブル.定点検次回予定メモ, False, True)
        Combo_Select(cbo, memoID)
    End Sub

    ''' <summary>
    ''' 行0（院内点検）は削除できないので点検しない（間隔0）にする
    ''' </summary>
    Private Sub cmdInterval_Delete0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInterval_Delete0.Click
        ' Row 0 cannot be removed, so "delete" sets its interval to 0, meaning no in-house check.
        nudInterval0.Value = 0
    End Sub
#End Region

#Region "Modules"
    ''' <summary>
    ''' 添付ファイル：lvDocuments2 は機器の、lvDocuments は機器カタログの関連ドキュメント
    ''' </summary>
    Private Sub AttachedFile_Load()
        ' A fresh comparer is created on each load, so the equipment list starts unsorted until a
        ' column is clicked.
        _listViewItemSorter = New ListViewItemComparer
        Dim sp As New SchParams_AttachedFileList
        sp.Init()
        sp.RelatedData = RelationalMode.機器
        sp.EquipNo = txtEquipCode.Text.Trim
        lvDocuments2.Items.Clear()
        ' A new equipment with no management No yet gets an empty equipment attachment list.
        If sp.EquipNo <> "" Then AttachedFiles.FileList_ListView_Load(lvDocuments2, sp)
        lvDocuments2.ListViewItemSorter = _listViewItemSorter
        lvDocuments.Items.Clear()
        ' Catalog documents are listed only when _EquipSource has a positive catalog code. A code
        ' typed but not yet saved is not used.
        If _EquipSource.カタログコード > 0 Then
            Dim spc As New SchParams_AttachedFileList
            spc.Init()
            spc.RelatedData = RelationalMode.Catalog
            spc.CatalogCode = _EquipSource.カタログコード
            AttachedFiles.FileList_ListView_Load(lvDocuments, spc)
        End If
        ' Both lists were just cleared, so their selection flags are reset and the buttons
        ' disabled.
        _IsExist_ListItem = False
        _IsExist_ListItem2 = False
        AttachedFile_ButtonsEnable()
    End Sub

    Private Sub AttachedFile_ButtonsEnable()
        ' The open, open-with-app and delete actions for equipment files depend on a selection in
        ' lvDocuments2. Catalog files can only be opened, and only through the context menu.
        btnATFOpen.Enabled = _IsExist_ListItem2
        btnATFOpenByApp.Enabled = _IsExist_ListItem2
        btnATFDelete.Enabled = _IsExist_ListItem2
        miATFOpen2.Enabled = _IsExist_ListItem2
        miATFOpenByApp2.Enabled = _IsExist_ListItem2
        miATFDelete2.Enabled = _IsExist_ListItem2
        cmiATFOpen2.Enabled = _IsExist_ListItem2
        cmiATFOpenByApp2.Enabled = _IsExist_ListItem2
        cmiATFDelete2.Enabled = _IsExist_ListItem2
        cmiOpen.Enabled = _IsExist_ListItem
        cmiOpenByApp.Enabled = _IsExist_ListItem
    End Sub

    Private Sub ATFAddNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnATFAddNew.Click, miATFAdd3.Click, cmiATFAdd3.Click
        Dim af As New AttachedFile
        af.Init()
        af.IsAddNew = True
        af.RelatedData = RelationalMode.機器
        af.EquipNo = txtEquipCode.Text.Trim
        If AttachedFiles.FileListCard_AddNew(af) = Windows.Forms.DialogResult.OK Then AttachedFile_Load()
    End Sub

    Private Sub ATFOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnATFOpen.Click, miATFOpen2.Click, cmiATFOpen2.Click, cmiOpen.Click
        ' cmiOpen opens from the catalog list. Every other sender opens from the equipment list.
        Dim lv As ListView = If(sender Is cmiOpen, lvDocuments, lvDocuments2)
        If lv.SelectedItems.Count = 0 Then Exit Sub
        If AttachedFiles.FileListCard_ShowCard(AttachedFiles.AttachedFile_SelectedID(lv)) = Windows.Forms.DialogResult.OK Then AttachedFile_Load()
    End Sub

    Private Sub ATFOpenByApp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnATFOpenByApp.Click, miATFOpenByApp2.Click, cmiATFOpenByApp2.Click, lvDocuments2.DoubleClick, cmiOpenByApp.Click, lvDocuments.DoubleClick
        AttachedFiles.AttachedFile_OpenByApp(If(sender Is cmiOpenByApp OrElse sender Is lvDocuments, lvDocuments, lvDocuments2))
    End Sub

    Private Sub ATFDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnATFDelete.Click, miATFDelete2.Click, cmiATFDelete2.Click
        ' Only files attached to the equipment can be deleted here. Catalog files are read-only on
        ' this card.
        If AttachedFiles.AttachedFile_DeleteSelected(lvDocuments2) Then AttachedFile_Load()
    End Sub

    Private Sub cmiRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmiRefresh.Click
        AttachedFile_Load()
    End Sub

    ''' <summary>
    ''' MouseDown also refreshes the flags, so a click on empty space that clears the selection
    ''' updates the buttons.
    ''' </summary>
    Private Sub lvDocuments_Selection(ByVal sender As Object, ByVal e As EventArgs) Handles lvDocuments.SelectedIndexChanged, lvDocuments.MouseDown, lvDocuments2.SelectedIndexChanged, lvDocuments2.MouseDown
        _IsExist_ListItem = lvDocuments.SelectedItems.Count > 0
        _IsExist_ListItem2 = lvDocuments2.SelectedItems.Count > 0
        AttachedFile_ButtonsEnable()
    End Sub

    Private Sub lvDocuments2_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lvDocuments2.ColumnClick
        ' The comparer sorts by the clicked column. Only the equipment list is sortable.
        _listViewItemSorter.Column = e.Column
        lvDocuments2.Sort()
    End Sub

    Private Sub ListView_ViewMode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmiListView_Tiling.Click, cmiListView_Icon.Click, cmiListView_List.Click, cmiListView_Detail.Click, cmiTiling.Click, cmiLargeIcon.Click, cmiList.Click, cmiDetail.Click
        ' The cmiTiling group of items switches the equipment list. The cmiListView_ items switch
        ' the catalog list.
        Dim lv As ListView = If(sender Is cmiTiling OrElse sender Is cmiLargeIcon OrElse sender Is cmiList OrElse sender Is cmiDetail, lvDocuments2, lvDocuments)
        If sender Is cmiListView_Tiling OrElse sender Is cmiTiling Then
            lv.View = View.Tile
        ElseIf sender Is cmiListView_Icon OrElse sender Is cmiLargeIcon Then
            lv.View = View.LargeIcon
        ElseIf sender Is cmiListView_List OrElse sender Is cmiList Then
            lv.View = View.List
        Else
            lv.View = View.Details
        End If
    End Sub
#End Region

End Class
