Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions

''' <summary>型式の追加・編集カード。OK で ADO.UpdateMaster により保存します。</summary>
Public Class F_MM_Model

    ''' <summary>
    ''' CardSource must be set before the form is shown. Load reads it without a null check, and OK
    ''' writes the edits back into the same object, which is how the caller gets them.
    ''' </summary>
    Public Property CardSource As ModelCard

    Public Sub New()
        InitializeComponent()
        Classes.UiUtil.InitializeForm(Me)
        ' The maker list is filled in the constructor, so it is ready when Load selects
        ' CardSource.MakerCode in it.
        ADO.GetMaster2Combo(cboMaker, マスタテーブル.M_メーカ)
    End Sub

    Private Sub F_MM_Model_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtCode.Text = CardSource.ModelCode
        txtName.Text = CardSource.ModelName
        chkCheckAfterReturn.Checked = CardSource.CheckAfterReturn
        txtMemo.Text = CardSource.Memo
        cboMaker.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cboMaker, CardSource.MakerCode)
        txtCode.ReadOnly = True
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' If the check fails, DialogResult stays unset and the dialog remains open.
        If txtName.Text.Trim = "" OrElse cboMaker.SelectedIndex < 0 Then
            MessageBox.Show("メーカと型式名を入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        CardSource.MakerCode = CLng(cboMaker.SelectedValue)
        CardSource.ModelName = txtName.Text.Trim
        CardSource.CheckAfterReturn = chkCheckAfterReturn.Checked
        CardSource.Memo = txtMemo.Text
        ' A negative result counts as a failure. By then, however, CardSource already holds the
        ' edited values.
        If ADO.UpdateMaster(CardSource, enmマスタ.From機種マスタ) < 0 Then
            MessageBox.Show("保存できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        DialogResult = DialogResult.OK
    End Sub

End Class
