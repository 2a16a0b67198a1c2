Imports GlobalDefinitions

''' <summary>ユーザの追加・編集カード。OK で ADO.UpdateMaster により保存します (パスワードは UserCard が暗号化)。</summary>
Public Class frmMM_User

    Public Property CardSource As UserCard

    Public Sub New()
        InitializeComponent()
        Classes.UiUtil.InitializeForm(Me)
    End Sub

    Private Sub frmMM_User_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Both combos are filled before the index lookups below, so those lookups can find the
        ' stored codes.
        ADO.GetMaster2Combo(cboAuthority, マスタテーブル.ユーザー権限)
        ADO.GetMaster2Combo(cboPost, マスタテーブル.部署, False, True, True)
        With CardSource
            txtUserCode.Text = .UserCode.ToString
            txtUserName.Text = .UserName
            txtLoginID.Text = .LoginID
            ' The password is shown here in decoded form and is written back below through
            ' DecodedPassword.
            txtPassword.Text = .DecodedPassword
            ' A negative index from GetSelectIndexFromSelectedValue, meaning no match, is clamped
            ' to 0, so the first combo entry is selected.
            cboAuthority.SelectedIndex = Math.Max(0, Common.GetSelectIndexFromSelectedValue(cboAuthority, .AuthorityCode))
            cboPost.SelectedIndex = Math.Max(0, Common.GetSelectIndexFromSelectedValue(cboPost, .PostCode))
            txtMemo.Text = .Memo
            chkDisabled.Checked = .Disabled
        End With
        txtUserCode.ReadOnly = True
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' An authority value below 0 counts as not chosen; the post is not checked, so whatever
        ' value is selected is stored.
        If txtUserName.Text.Trim = "" OrElse txtLoginID.Text.Trim = "" OrElse CInt(cboAuthority.SelectedValue) < 0 Then
            MessageBox.Show("ユーザ名、ログイン名と権限を入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        With CardSource
            .UserName = txtUserName.Text.Trim
            .LoginID = txtLoginID.Text.Trim
            ' The password is saved untrimmed and may be empty.
            .DecodedPassword = txtPassword.Text
            .AuthorityCode = CInt(cboAuthority.SelectedValue)
            .PostCode = CInt(cboPost.SelectedValue)
            .Memo = txtMemo.Text
            .Disabled = chkDisabled.Checked
        End With
        If ADO.UpdateMaster(CardSource, Definitions.enmマスタ.User) < 0 Then
            MessageBox.Show("保存できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        DialogResult = DialogResult.OK
    End Sub

End Class
