<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMM_User
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.lblUserCode = New System.Windows.Forms.Label()
        Me.txtUserCode = New System.Windows.Forms.TextBox()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.lblLoginID = New System.Windows.Forms.Label()
        Me.txtLoginID = New System.Windows.Forms.TextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.lblAuthority = New System.Windows.Forms.Label()
        Me.cboAuthority = New System.Windows.Forms.ComboBox()
        Me.lblPost = New System.Windows.Forms.Label()
        Me.cboPost = New System.Windows.Forms.ComboBox()
        Me.lblMemo = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.chkDisabled = New System.Windows.Forms.CheckBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.lblUserCode.Location = New System.Drawing.Point(12, 15)
        Me.lblUserCode.Size = New System.Drawing.Size(110, 20)
        Me.lblUserCode.Text = "ユーザコード"
        Me.txtUserCode.Location = New System.Drawing.Point(128, 12)
        Me.txtUserCode.Name = "txtUserCode"
        Me.txtUserCode.Size = New System.Drawing.Size(260, 19)
        Me.lblUserName.Location = New System.Drawing.Point(12, 42)
        Me.lblUserName.Size = New System.Drawing.Size(110, 20)
        Me.lblUserName.Text = "ユーザ名"
        Me.txtUserName.Location = New System.Drawing.Point(128, 39)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(260, 19)
        Me.lblLoginID.Location = New System.Drawing.Point(12, 69)
        Me.lblLoginID.Size = New System.Drawing.Size(110, 20)
        Me.lblLoginID.Text = "ログイン名"
        Me.txtLoginID.Location = New System.Drawing.Point(128, 66)
        Me.txtLoginID.Name = "txtLoginID"
        Me.txtLoginID.Size = New System.Drawing.Size(260, 19)
        Me.lblPassword.Location = New System.Drawing.Point(12, 96)
        Me.lblPassword.Size = New System.Drawing.Size(110, 20)
        Me.lblPassword.Text = "パスワード"
        Me.txtPassword.Location = New System.Drawing.Point(128, 93)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(260, 19)
        Me.txtPassword.UseSystemPasswordChar = True
        Me.lblAuthority.Location = New System.Drawing.Point(12, 123)
        Me.lblAuthority.Size = New System.Drawing.Size(110, 20)
        Me.lblAuthority.Text = "権限"
        Me.cboAuthority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAuthority.Location = New System.Drawing.Point(128, 120)
        Me.cboAuthority.Name = "cboAuthority"
        Me.cboAuthority.Size = New System.Drawing.Size(260, 20)
        Me.lblPost.Location = New System.Drawing.Point(12, 150)
        Me.lblPost.Size = New System.Drawing.Size(110, 20)
        Me.lblPost.Text = "部署"
        Me.cboPost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPost.Location = New System.Drawing.Point(128, 147)
        Me.cboPost.Name = "cboPost"
        Me.cboPost.Size = New System.Drawing.Size(260, 20)
        Me.lblMemo.Location = New System.Drawing.Point(12, 177)
        Me.lblMemo.Size = New System.Drawing.Size(110, 20)
        Me.lblMemo.Text = "備考"
        Me.txtMemo.Location = New System.Drawing.Point(128, 174)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(260, 60)
        Me.txtMemo.Multiline = True
        Me.chkDisabled.Location = New System.Drawing.Point(128, 240)
        Me.chkDisabled.Name = "chkDisabled"
        Me.chkDisabled.Size = New System.Drawing.Size(260, 20)
        Me.chkDisabled.Text = "使用停止"
        Me.cmdOK.Location = New System.Drawing.Point(226, 270)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 25)
        Me.cmdOK.Text = "OK"
        Me.cmdCancel.Location = New System.Drawing.Point(307, 270)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 25)
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AcceptButton = Me.cmdOK
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(400, 307)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblUserCode, Me.txtUserCode, Me.lblUserName, Me.txtUserName, Me.lblLoginID, Me.txtLoginID, Me.lblPassword, Me.txtPassword, Me.lblAuthority, Me.cboAuthority, Me.lblPost, Me.cboPost, Me.lblMemo, Me.txtMemo, Me.chkDisabled, Me.cmdOK, Me.cmdCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMM_User"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ユーザ - MEister LE"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblUserCode As System.Windows.Forms.Label
    Friend WithEvents txtUserCode As System.Windows.Forms.TextBox
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents lblLoginID As System.Windows.Forms.Label
    Friend WithEvents txtLoginID As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblAuthority As System.Windows.Forms.Label
    Friend WithEvents cboAuthority As System.Windows.Forms.ComboBox
    Friend WithEvents lblPost As System.Windows.Forms.Label
    Friend WithEvents cboPost As System.Windows.Forms.ComboBox
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents chkDisabled As System.Windows.Forms.CheckBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
