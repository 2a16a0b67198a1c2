<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMM_Post2
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.lblPostCode = New System.Windows.Forms.Label()
        Me.txtPostCode = New System.Windows.Forms.TextBox()
        Me.lblPostName = New System.Windows.Forms.Label()
        Me.txtPostName = New System.Windows.Forms.TextBox()
        Me.lblPhoneNo = New System.Windows.Forms.Label()
        Me.txtPhoneNo = New System.Windows.Forms.TextBox()
        Me.lblMemo = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.lblPostCode.Location = New System.Drawing.Point(12, 15)
        Me.lblPostCode.Size = New System.Drawing.Size(110, 20)
        Me.lblPostCode.Text = "部署コード"
        Me.txtPostCode.Location = New System.Drawing.Point(128, 12)
        Me.txtPostCode.Name = "txtPostCode"
        Me.txtPostCode.Size = New System.Drawing.Size(260, 19)
        Me.lblPostName.Location = New System.Drawing.Point(12, 42)
        Me.lblPostName.Size = New System.Drawing.Size(110, 20)
        Me.lblPostName.Text = "部署名"
        Me.txtPostName.Location = New System.Drawing.Point(128, 39)
        Me.txtPostName.Name = "txtPostName"
        Me.txtPostName.Size = New System.Drawing.Size(260, 19)
        Me.lblPhoneNo.Location = New System.Drawing.Point(12, 69)
        Me.lblPhoneNo.Size = New System.Drawing.Size(110, 20)
        Me.lblPhoneNo.Text = "電話番号"
        Me.txtPhoneNo.Location = New System.Drawing.Point(128, 66)
        Me.txtPhoneNo.Name = "txtPhoneNo"
        Me.txtPhoneNo.Size = New System.Drawing.Size(260, 19)
        Me.lblMemo.Location = New System.Drawing.Point(12, 96)
        Me.lblMemo.Size = New System.Drawing.Size(110, 20)
        Me.lblMemo.Text = "備考"
        Me.txtMemo.Location = New System.Drawing.Point(128, 93)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(260, 60)
        Me.txtMemo.Multiline = True
        Me.cmdOK.Location = New System.Drawing.Point(226, 165)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 25)
        Me.cmdOK.Text = "OK"
        Me.cmdCancel.Location = New System.Drawing.Point(307, 165)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 25)
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AcceptButton = Me.cmdOK
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(400, 202)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblPostCode, Me.txtPostCode, Me.lblPostName, Me.txtPostName, Me.lblPhoneNo, Me.txtPhoneNo, Me.lblMemo, Me.txtMemo, Me.cmdOK, Me.cmdCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMM_Post2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "部署 - MEister LE"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblPostCode As System.Windows.Forms.Label
    Friend WithEvents txtPostCode As System.Windows.Forms.TextBox
    Friend WithEvents lblPostName As System.Windows.Forms.Label
    Friend WithEvents txtPostName As System.Windows.Forms.TextBox
    Friend WithEvents lblPhoneNo As System.Windows.Forms.Label
    Friend WithEvents txtPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
