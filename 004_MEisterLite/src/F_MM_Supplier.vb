Imports GlobalDefinitions

''' <summary>仕入先の追加・編集カード。OK で ADO.UpdateMaster により保存します。</summary>
Public Class F_MM_Supplier

    ''' <summary>
    ''' The caller must set CardSource before showing the form. On OK, the same object receives the
    ''' edits.
    ''' </summary>
    Public Property CardSource As SupplierCard

    Public Sub New()
        InitializeComponent()
        Classes.UiUtil.InitializeForm(Me)
    End Sub

    Private Sub F_MM_Supplier_Load(sender As Object, e As EventArgs) Handles Me.Load
        With CardSource
            ' The code is shown read-only and is never copied back, so the record keeps the code
            ' it was opened with.
            txtSupplierCode.Text = .SupplierCode.ToString
            txtSupplierName.Text = .SupplierName
            txtSupplierKana.Text = .SupplierKana
            txtZIPCode.Text = .ZIPCode
            txtAddress.Text = .Address
            txtPhoneNo.Text = .PhoneNo
            txtFAXNo.Text = .FAXNo
            txtClerk.Text = .Clerk
            txtMail.Text = .Mail
            txtURL.Text = .URL
            txtMemo.Text = .Memo
        End With
        txtSupplierCode.ReadOnly = True
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Only the name is required and trimmed. Every other field is stored exactly as typed.
        If txtSupplierName.Text.Trim = "" Then
            MessageBox.Show("仕入先名を入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        With CardSource
            .SupplierName = txtSupplierName.Text.Trim
            .SupplierKana = txtSupplierKana.Text
            .ZIPCode = txtZIPCode.Text
            .Address = txtAddress.Text
            .PhoneNo = txtPhoneNo.Text
            .FAXNo = txtFAXNo.Text
            .Clerk = txtClerk.Text
            .Mail = txtMail.Text
            .URL = txtURL.Text
            .Memo = txtMemo.Text
        End With
        ' If saving fails the form stays open, but CardSource already holds the new values even if
        ' the dialog then closes without OK.
        If ADO.UpdateMaster(CardSource, Definitions.enmマスタ.SupplierInfo) < 0 Then
            MessageBox.Show("保存できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Setting DialogResult closes the modal form and makes ShowDialog return OK.
        DialogResult = DialogResult.OK
    End Sub

End Class
