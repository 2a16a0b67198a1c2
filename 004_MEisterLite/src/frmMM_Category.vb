Imports GlobalDefinitions

''' <summary>サブカテゴリの追加・編集カード (MasterMainte.AddNew_ShowDialog)。OK で ADO.UpdateMaster により保存します。</summary>
Public Class frmMM_Category

    Public Property CardSource As CategoryCard

    Public Sub New()
        InitializeComponent()
        Classes.UiUtil.InitializeForm(Me)
    End Sub

    Private Sub frmMM_Category_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtCode.Text = CardSource.CategoryCode
        txtName.Text = CardSource.CategoryName
        txtMemo.Text = CardSource.Memo
        ' A code can be typed only for a new entry; an existing entry keeps its code.
        txtCode.ReadOnly = Not CardSource.IsAddNew
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Code and name are both required; the memo may be empty and is saved untrimmed.
        If txtCode.Text.Trim = "" OrElse txtName.Text.Trim = "" Then
            MessageBox.Show("サブカテゴリコードとサブカテゴリ名を入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        CardSource.CategoryCode = txtCode.Text.Trim
        CardSource.CategoryName = txtName.Text.Trim
        CardSource.Memo = txtMemo.Text
        If ADO.UpdateMaster(CardSource, Definitions.enmマスタ.SubCategory) < 0 Then
            MessageBox.Show("保存できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Setting DialogResult closes the modal dialog; on a failed save it stays open with the
        ' entered values.
        DialogResult = DialogResult.OK
    End Sub

End Class
