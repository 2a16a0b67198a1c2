Imports GlobalDefinitions

''' <summary>部署の追加・編集カード。OK で ADO.UpdateMaster により保存します。</summary>
Public Class frmMM_Post2

    Public Property CardSource As PostCard

    Public Sub New()
        InitializeComponent()
        Classes.UiUtil.InitializeForm(Me)
    End Sub

    Private Sub frmMM_Post2_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The post code is shown but locked, and cmdOK does not write it back.
        txtPostCode.Text = CardSource.PostCode.ToString
        txtPostName.Text = CardSource.PostName
        txtPhoneNo.Text = CardSource.PhoneNo
        txtMemo.Text = CardSource.Memo
        txtPostCode.ReadOnly = True
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If txtPostName.Text.Trim = "" Then
            MessageBox.Show("部署名を入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Only the name is required and trimmed; the phone number and memo are saved as typed.
        CardSource.PostName = txtPostName.Text.Trim
        CardSource.PhoneNo = txtPhoneNo.Text
        CardSource.Memo = txtMemo.Text
        ' CardSource is updated before UpdateMaster, so after a negative (failed) return it
        ' already holds the edits and the dialog stays open.
        If ADO.UpdateMaster(CardSource, Definitions.enmマスタ.PostInfo) < 0 Then
            MessageBox.Show("保存できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        DialogResult = DialogResult.OK
    End Sub

End Class
