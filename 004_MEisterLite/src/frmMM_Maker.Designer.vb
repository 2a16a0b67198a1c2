<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMM_Maker
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.lblMakerCode = New System.Windows.Forms.Label()
        Me.txtMakerCode = New System.Windows.Forms.TextBox()
        Me.lblMakerName = New System.Windows.Forms.Label()
        Me.txtMakerName = New System.Windows.Forms.TextBox()
        Me.lblMakerKana = New System.Windows.Forms.Label()
        Me.txtMakerKana = New System.Windows.Forms.TextBox()
        Me.lblZIPCode = New System.Windows.Forms.Label()
        Me.txtZIPCode = New System.Windows.Forms.TextBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.lblPhoneNo = New System.Windows.Forms.Label()
        Me.txtPhoneNo = New System.Windows.Forms.TextBox()
        Me.lblFAXNo = New System.Windows.Forms.Label()
        Me.txtFAXNo = New System.Windows.Forms.TextBox()
        Me.lblPersonInCharge = New System.Windows.Forms.Label()
        Me.txtPersonInCharge = New System.Windows.Forms.TextBox()
        Me.lblMail = New System.Windows.Forms.Label()
        Me.txtMail = New System.Windows.Forms.TextBox()
        Me.lblURL = New System.Windows.Forms.Label()
        Me.txtURL = New System.Windows.Forms.TextBox()
        Me.lblMemo = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.lblMakerCode.Location = New System.Drawing.Point(12, 15)
        Me.lblMakerCode.Size = New System.Drawing.Size(110, 20)
        Me.lblMakerCode.Text = "メーカコード"
        Me.txtMakerCode.Location = New System.Drawing.Point(128, 12)
        Me.txtMakerCode.Name = "txtMakerCode"
        Me.txtMakerCode.Size = New System.Drawing.Size(260, 19)
        Me.lblMakerName.Location = New System.Drawing.Point(12, 42)
        Me.lblMakerName.Size = New System.Drawing.Size(110, 20)
        Me.lblMakerName.Text = "メーカ名"
        Me.txtMakerName.Location = New System.Drawing.Point(128, 39)
        Me.txtMakerName.Name = "txtMakerName"
        Me.txtMakerName.Size = New System.Drawing.Size(260, 19)
        Me.lblMakerKana.Location = New System.Drawing.Point(12, 69)
        Me.lblMakerKana.Size = New System.Drawing.Size(110, 20)
        Me.lblMakerKana.Text = "カナメーカ名"
        Me.txtMakerKana.Location = New System.Drawing.Point(128, 66)
        Me.txtMakerKana.Name = "txtMakerKana"
        Me.txtMakerKana.Size = New System.Drawing.Size(260, 19)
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
        Me.lblPersonInCharge.Location = New System.Drawing.Point(12, 204)
        Me.lblPersonInCharge.Size = New System.Drawing.Size(110, 20)
        Me.lblPersonInCharge.Text = "担当者名"
        Me.txtPersonInCharge.Location = New System.Drawing.Point(128, 201)
        Me.txtPersonInCharge.Name = "txtPersonInCharge"
        Me.txtPersonInCharge.Size = New System.Drawing.Size(260, 19)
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
        Me.lblMemo.Text = "備考"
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
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblMakerCode, Me.txtMakerCode, Me.lblMakerName, Me.txtMakerName, Me.lblMakerKana, Me.txtMakerKana, Me.lblZIPCode, Me.txtZIPCode, Me.lblAddress, Me.txtAddress, Me.lblPhoneNo, Me.txtPhoneNo, Me.lblFAXNo, Me.txtFAXNo, Me.lblPersonInCharge, Me.txtPersonInCharge, Me.lblMail, Me.txtMail, Me.lblURL, Me.txtURL, Me.lblMemo, Me.txtMemo, Me.cmdOK, Me.cmdCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMM_Maker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "メーカ - MEister LE"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblMakerCode As System.Windows.Forms.Label
    Friend WithEvents txtMakerCode As System.Windows.Forms.TextBox
    Friend WithEvents lblMakerName As System.Windows.Forms.Label
    Friend WithEvents txtMakerName As System.Windows.Forms.TextBox
    Friend WithEvents lblMakerKana As System.Windows.Forms.Label
    Friend WithEvents txtMakerKana As System.Windows.Forms.TextBox
    Friend WithEvents lblZIPCode As System.Windows.Forms.Label
    Friend WithEvents txtZIPCode As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblPhoneNo As System.Windows.Forms.Label
    Friend WithEvents txtPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents lblFAXNo As System.Windows.Forms.Label
    Friend WithEvents txtFAXNo As System.Windows.Forms.TextBox
    Friend WithEvents lblPersonInCharge As System.Windows.Forms.Label
    Friend WithEvents txtPersonInCharge As System.Windows.Forms.TextBox
    Friend WithEvents lblMail As System.Windows.Forms.Label
    Friend WithEvents txtMail As System.Windows.Forms.TextBox
    Friend WithEvents lblURL As System.Windows.Forms.Label
    Friend WithEvents txtURL As System.Windows.Forms.TextBox
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
