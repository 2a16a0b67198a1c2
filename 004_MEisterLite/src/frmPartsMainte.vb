Imports GlobalDefinitions.Definitions

''' <summary>
''' 部品の登録カード (ADO.SchPartsByNameAndModel が該当なしのとき、マスタの一覧の編集で開きます)。
''' 登録すると、ある部品なら ADO.UpdateMaster で更新、なければ ADO.SetParts2Master で部品マスタに追加し、DialogResult.Yes で閉じます。
''' </summary>
Public Class frmPartsMainte

    ''' <summary>
    ''' Must be set before the form loads, because Load reads it without a Nothing check. OK writes
    ''' the edits back into this same object, so the caller sees them after the dialog closes.
    ''' </summary>
    Public Property CardSource As PartsInfo

    Public Sub New()
        InitializeComponent()
        Classes.UiUtil.InitializeForm(Me)
        ' Both combos are filled in the constructor, before Load runs, so the code lookups in Load
        ' can find their entries.
        ADO.GetMaster2Combo(cboMaker, マスタテーブル.M_メーカ, False, False, True)
        ADO.GetMaster2Combo(cboSupplier, マスタテーブル.M_仕入先, False, False, True)
    End Sub

    Private Sub frmPartsMainte_Load(sender As Object, e As EventArgs) Handles Me.Load
        With CardSource
            txtPartsCode.Text = .部品コード.ToString
            txtPartsName.Text = .部品名
            txtSpec.Text = .規格
            txtMemo.Text = .備考
            cboMaker.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cboMaker, .メーカコード)
            cboSupplier.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cboSupplier, .仕入先コード)
        End With
        txtPartsCode.ReadOnly = True
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If txtPartsName.Text.Trim = "" Then
            MessageBox.Show("部品名を入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        With CardSource
            .部品名 = txtPartsName.Text.Trim
            .規格 = txtSpec.Text
            .備考 = txtMemo.Text
            ' With no selection, the card keeps its previous maker and supplier codes instead of
            ' clearing them.
            If cboMaker.SelectedIndex >= 0 Then .メーカコード = CInt(cboMaker.SelectedValue)
            If cboSupplier.SelectedIndex >= 0 Then .仕入先コード = CInt(cboSupplier.SelectedValue)
        End With
        ' AndAlso makes this update-or-insert. SetParts2Master runs only when UpdateMaster reports
        ' fewer than one row, and the error shows only when both report fewer than one.
        If ADO.UpdateMaster(CardSource, enmマスタ.PartsInfo) < 1 AndAlso ADO.SetParts2Master(CardSource) < 1 Then
            MessageBox.Show("部品を登録できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Success closes with Yes, not OK, so callers must test for Yes.
        DialogResult = DialogResult.Yes
    End Sub

End Class
