Imports GlobalDefinitions.Definitions

''' <summary>
''' 日常点検カード。新規の点検は点検履歴とステータスの変更を記録し、履歴から開いた点検は点検履歴を更新する。
''' 廃棄カードは、この画面の区分・保存・ラベルを置き換えて使う。
''' </summary>
Public Class frmDailyCheckCard

    ''' <summary>
    ''' 保存するまでは Cancel、保存した後は OK。
    ''' </summary>
    Private _dlgRet As DialogResult = DialogResult.Cancel

    ''' <summary>
    ''' CardSource must be set before the form is shown. Load reads it, the Card_ members read and
    ''' write it, and btnSave copies the edited values back into it before saving.
    ''' </summary>
    Public Property CardSource As StatusCard

    Public Sub New()
        InitializeComponent()
        MEisterLite.Classes.UiUtil.InitializeForm(Me)
    End Sub

#Region "カードごとの区分・保存・ラベル"
    ''' <summary>
    ''' Load fills cboDivision from this master table. A card that overrides it gets its division
    ''' list from a different table.
    ''' </summary>
    Protected Overridable ReadOnly Property Card_Master As マスタテーブル
        Get
            Return マスタテーブル.スタンバイ区分
        End Get
    End Property

    ''' <summary>
    ''' 区分コンボボックスのコード。
    ''' </summary>
    Protected Overridable Property Card_Code As Integer
        Get
            Return CardSource.StandbyDivisionCode
        End Get
        Set(value As Integer)
            CardSource.StandbyDivisionCode = value
        End Set
    End Property

    ''' <summary>
    ''' Load uses this to show the status change. The target is appended to the status label only
    ''' for a new check whose after-status differs from the equipment's current status.
    ''' </summary>
    Protected Overridable ReadOnly Property Card_StatusAfter As enmステータス
        Get
            Return CardSource.StatusCode_After
        End Get
    End Property

    ''' <summary>
    ''' 保存する。0 以下は失敗。
    ''' </summary>
    Protected Overridable Function Card_Save() As Long
        With CardSource
            ' A check opened from history already has a row, so it is updated in place by
            ' HistoryID. A new check goes through UpdateStatus with the before and after status.
            ' btnSave treats any return of 0 or less as failure.
            If Not .IsAddNew Then Return ADO.UpdateHistory(.HistoryID, CardSource, enm履歴一覧.準備履歴)
            ' 見直し → 通常運用 はステータスを変え、同じステータスのままなら点検履歴だけを追加する。
            Return ADO.UpdateStatus(.EquipCode, .StatusCode_Before, .StatusCode_After, .DateOfStart, .StandbyDivisionCode, -1,
                                    .EquipInfo.管理部署コード, .EquipInfo.管理部署名, .EquipInfo.配備部署コード, .EquipInfo.配備部署名,
                                    -1, "", .UserCode, .Memo, enm履歴一覧.日常点検, .Evaluation)
        End With
    End Function

    ''' <summary>
    ''' 新規に保存した履歴の ID。
    ''' </summary>
    Protected Overridable Function Card_NewID() As Long
        ' btnSave calls this only right after a new check has been saved successfully. It
        ' therefore takes the latest daily check ID to be the row just written.
        Return ADO.GetLastDailyCheckID()
    End Function

    Protected Overridable Sub Card_PrintLabel()
        ' Every label field comes from CardSource. HistoryID must be real here, which holds
        ' because the print button is enabled only for an existing or just-saved check.
        Dim lbl As New DailyCheckLabel
        lbl.Init()
        With CardSource
            lbl.HistoryId = .HistoryID
            lbl.CategoryCode = .EquipInfo.カテゴリコード
            lbl.EquipNo = .EquipCode
            lbl.DateOfChecked = .DateOfStart
            lbl.DailyCheckDivision = .StandbyDivisionName
            lbl.OperatorName = .UserName
        End With
        ReportPrint.Report_LabelPrint(enm印刷帳票.日常点検情報ラベル, lbl, False)
    End Sub
#End Region

    Private Sub frmDailyCheckCard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ADO.GetMaster2Combo(cboDivision, Card_Master)
        With CardSource
            lblEquipNo.Text = .EquipCode
            lblEquipName.Text = .EquipInfo.機器名称
            lblStatus.Text = Common.GetStatusName(.EquipInfo.ステータス)
            ' For example, if the current status is A and the after-status is B, the label reads
            ' "A → B". When the two are equal, only A is shown.
            If .IsAddNew AndAlso Card_StatusAfter <> .EquipInfo.ステータス Then lblStatus.Text &= " → " & Common.GetStatusName(Card_StatusAfter)
            ' A start date at or below the picker minimum means no date is set, so the picker
            ' keeps its default value.
            If .DateOfStart > DateTimePicker.MinimumDateTime Then dtpDate.Value = .DateOfStart
            ' コード列は smallint: Mono の ComboBox は SelectedValue を Equals で探すので Short で渡す。
            cboDivision.SelectedValue = CShort(Card_Code)
            ' When Evaluation is None, neither option is checked, and saving writes None back.
            optOK.Checked = (.Evaluation = enmEvaluation.OK)
            optNG.Checked = (.Evaluation = enmEvaluation.NG)
            lblUserName.Text = .UserName
            txtMemo.Text = .Memo
            ' A new check has no HistoryID yet, so label printing stays off until a save succeeds.
            btnPrintLabel.Enabled = Not .IsAddNew
        End With
    End Sub

    Private Sub frmDailyCheckCard_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' _dlgRet is copied on every close. The caller therefore sees OK if any save succeeded,
        ' even when the user leaves with the Close button.
        Me.DialogResult = _dlgRet
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' A missing or negative SelectedValue counts as "no division chosen". The save stops
        ' before anything is written to CardSource.
        If IsNothing(cboDivision.SelectedValue) OrElse CInt(cboDivision.SelectedValue) < 0 Then
            MessageBox.Show(lblDivisionCaption.Text & "を選択してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim ret As Long
        With CardSource
            .DateOfStart = dtpDate.Value
            ' The value goes through Card_Code, so it lands in whichever CardSource field the card
            ' maps its division to.
            Card_Code = CInt(cboDivision.SelectedValue)
            ' If neither option is checked, the evaluation is saved as None.
            .Evaluation = If(optOK.Checked, enmEvaluation.OK, If(optNG.Checked, enmEvaluation.NG, enmEvaluation.None))
            .Memo = txtMemo.Text
            Cursor.Current = Cursors.WaitCursor
            ret = Card_Save()
            Cursor.Current = Cursors.Default
        End With

        ' Card_Save returns 0 or less on failure. The form then stays open with the edited values
        ' still in CardSource, and _dlgRet is unchanged.
        If ret <= 0 Then
            MessageBox.Show("保存できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' 保存したカードはこのまま開いておき、ラベルを印刷できるようにする。
        If CardSource.IsAddNew Then
            ' The new row's ID is fetched and IsAddNew is cleared. A second Save then updates this
            ' row through UpdateHistory instead of adding another one.
            CardSource.HistoryID = Card_NewID()
            CardSource.IsAddNew = False
        End If
        btnPrintLabel.Enabled = True
        _dlgRet = DialogResult.OK
    End Sub

    Private Sub btnPrintLabel_Click(sender As Object, e As EventArgs) Handles btnPrintLabel.Click
        Card_PrintLabel()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
