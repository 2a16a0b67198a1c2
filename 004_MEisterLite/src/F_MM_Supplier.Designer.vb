<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_MM_Supplier
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.lblSupplierCode = New System.Windows.Forms.Label()
        Me.txtSupplierCode = New System.Windows.Forms.TextBox()
        Me.lblSupplierName = New System.Windows.Forms.Label()
        Me.txtSupplierName = New System.Windows.Forms.TextBox()
        Me.lblSupplierKana = New System.Windows.Forms.Label()
        Me.txtSupplierKana = New System.Windows.Forms.TextBox()
        Me.lblZIPCode = New System.Windows.Forms.Label()
        Me.txtZIPCode = New System.Windows.Forms.TextBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.lblPhoneNo = New System.Windows.Forms.Label()
        Me.txtPhoneNo = New System.Windows.Forms.TextBox()
        Me.lblFAXNo = New System.Windows.Forms.Label()
        Me.txtFAXNo = New System.Windows.Forms.TextBox()
        Me.lblClerk = New System.Windows.Forms.Label()
        Me.txtClerk = New System.Windows.Forms.TextBox()
        Me.lblMail = New System.Windows.Forms.Label()
        Me.txtMail = New System.Windows.Forms.TextBox()
        Me.lblURL = New System.Windows.Forms.Label()
        Me.txtURL = New System.Windows.Forms.TextBox()
        Me.lblMemo = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.lblSupplierCode.Location = New System.Drawing.Point(12, 15)
        Me.lblSupplierCode.Size = New System.Drawing.Size(110, 20)
        Me.lblSupplierCode.Text = "仕入先コード"
        Me.txtSupplierCode.Location = New System.Drawing.Point(128, 12)
        Me.txtSupplierCode.Name = "txtSupplierCode"
        Me.txtSupplierCode.Size = New System.Drawing.Size(260, 19)
        Me.lblSupplierName.Location = New System.Drawing.Point(12, 42)
        Me.lblSupplierName.Size = New System.Drawing.Size(110, 20)
        Me.lblSupplierName.Text = "仕入先名"
        Me.txtSupplierName.Location = New System.Drawing.Point(128, 39)
        Me.txtSupplierName.Name = "txtSupplierName"
        Me.txtSupplierName.Size = New System.Drawing.Size(260, 19)
        Me.lblSupplierKana.Location = New System.Drawing.Point(12, 69)
        Me.lblSupplierKana.Size = New System.Drawing.Size(110, 20)
        Me.lblSupplierKana.Text = "仕入先カナ名"
        Me.txtSupplierKana.Location = New System.Drawing.Point(128, 66)
        Me.txtSupplierKana.Name = "txtSupplierKana"
        Me.txtSupplierKana.Size = New System.Drawing.Size(260, 19)
        Me.lblZIPCode.Location = New System.Drawing.Point(12, 96)
        Me.lblZIPCode.Size = New System.Drawing.Size(110, 20)
        Me.lblZIPCode.Text = "郵便番号"
        Me.txtZIPCode.Location = New System.Drawing.Point(128, 93)
        Me.txtZIPCode.Name = "txtZIPCode"
        Me.txtZIPCode.Size = New System.Drawing.Size(260, 19)
        Me.lblAddress.Location = New System.Drawing.Point(12, 123)
        Me.lblAddress.Size = New System.Drawing.Size(110, 20)
        Me.lblAddress.Text = "住所"
        Me.txtAddress.Location = New System.Drawing.Point(128, 120)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(260, 19)
        Me.lblPhoneNo.Location = New System.Drawing.Point(12, 150)
        Me.lblPhoneNo.Size = New System.Drawing.Size(110, 20)
        Me.lblPhoneNo.Text = "電話番号"
        Me.txtPhoneNo.Location = New System.Drawing.Point(128, 147)
        Me.txtPhoneNo.Name = "txtPhoneNo"
        Me.txtPhoneNo.Size = New System.Drawing.Size(260, 19)
        Me.lblFAXNo.Location = New System.Drawing.Point(12, 177)
        Me.lblFAXNo.Size = New System.Drawing.Size(110, 20)
        Me.lblFAXNo.Text = "FAX番号"
        Me.txtFAXNo.Location = New System.Drawing.Point(128, 174)
        Me.txtFAXNo.Name = "txtFAXNo"
        Me.txtFAXNo.Size = New System.Drawing.Size(260, 19)
        Me.lblClerk.Location = New System.Drawing.Point(12, 204)
        Me.lblClerk.Size = New System.Drawing.Size(110, 20)
        Me.lblClerk.Text = "担当者名"
        Me.txtClerk.Location = New System.Drawing.Point(128, 201)
        Me.txtClerk.Name = "txtClerk"
        Me.txtClerk.Size = New System.Drawing.Size(260, 19)
        Me.lblMail.Location = New System.Drawing.Point(12, 231)
        Me.lblMail.Size = New System.Drawing.Size(110, 20)
        Me.lblMail.Text = "メールアドレス"
        Me.txtMail.Location = New System.Drawing.Point(128, 228)
        Me.txtMail.Name = "txtMail"
        Me.txtMail.Size = New System.Drawing.Size(260, 19)
        Me.lblURL.Location = New System.Drawing.Point(12, 258)
        Me.lblURL.Size = New System.Drawing.Size(110, 20)
        Me.lblURL.Text = "ホームページ"
        Me.txtURL.Location = New System.Drawing.Point(128, 255)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(260, 19)
        Me.lblMemo.Location = New System.Drawing.Point(12, 285)
        Me.lblMemo.Size = New System.Drawing.Size(110, 20)
        Me.lblMemo.Text = "コメント"
        Me.txtMemo.Location = New System.Drawing.Point(128, 282)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(260, 60)
        Me.txtMemo.Multiline = True
        Me.cmdOK.Location = New System.Drawing.Point(226, 354)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 25)
        Me.cmdOK.Text = "OK"
        Me.cmdCancel.Location = New System.Drawing.Point(307, 354)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 25)
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AcceptButton = Me.cmdOK
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(400, 391)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblSupplierCode, Me.txtSupplierCode, Me.lblSupplierName, Me.txtSupplierName, Me.lblSupplierKana, Me.txtSupplierKana, Me.lblZIPCode, Me.txtZIPCode, Me.lblAddress, Me.txtAddress, Me.lblPhoneNo, Me.txtPhoneNo, Me.lblFAXNo, Me.txtFAXNo, Me.lblClerk, Me.txtClerk, Me.lblMail, Me.txtMail, Me.lblURL, Me.txtURL, Me.lblMemo, Me.txtMemo, Me.cmdOK, Me.cmdCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_MM_Supplier"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "仕入先 - MEister LE"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblSupplierCode As System.Windows.Forms.Label
    Friend WithEvents txtSupplierCode As System.Windows.Forms.TextBox
    Friend WithEvents lblSupplierName As System.Windows.Forms.Label
    Friend WithEvents txtSupplierName As System.Windows.Forms.TextBox
    Friend WithEvents lblSupplierKana As System.Windows.Forms.Label
    Friend WithEvents txtSupplierKana As System.Windows.Forms.TextBox
    Friend WithEvents lblZIPCode As System.Windows.Forms.Label
    Friend WithEvents txtZIPCode As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblPhoneNo As System.Windows.Forms.Label
    Friend WithEvents txtPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents lblFAXNo As System.Windows.Forms.Label
    Friend WithEvents txtFAXNo As System.Windows.Forms.TextBox
    Friend WithEvents lblClerk As System.Windows.Forms.Label
    Friend WithEvents txtClerk As System.Windows.Forms.TextBox
    Friend WithEvents lblMail As System.Windows.Forms.Label
    Friend WithEvents txtMail As System.Windows.Forms.TextBox
    Friend WithEvents lblURL As System.Windows.Forms.Label
    Friend WithEvents txtURL As System.Windows.Forms.TextBox
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
