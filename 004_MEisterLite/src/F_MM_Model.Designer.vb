<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_MM_Model
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.lblMaker = New System.Windows.Forms.Label()
        Me.cboMaker = New System.Windows.Forms.ComboBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblCheckAfterReturn = New System.Windows.Forms.Label()
        Me.chkCheckAfterReturn = New System.Windows.Forms.CheckBox()
        Me.lblMemo = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.lblCode.Location = New System.Drawing.Point(12, 15)
        Me.lblCode.Size = New System.Drawing.Size(110, 20)
        Me.lblCode.Text = "型式コード"
        Me.txtCode.Location = New System.Drawing.Point(128, 12)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(260, 19)
        Me.lblMaker.Location = New System.Drawing.Point(12, 42)
        Me.lblMaker.Size = New System.Drawing.Size(110, 20)
        Me.lblMaker.Text = "メーカ"
        Me.cboMaker.Location = New System.Drawing.Point(128, 39)
        Me.cboMaker.Name = "cboMaker"
        Me.cboMaker.Size = New System.Drawing.Size(260, 19)
        Me.cboMaker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lblName.Location = New System.Drawing.Point(12, 69)
        Me.lblName.Size = New System.Drawing.Size(110, 20)
        Me.lblName.Text = "型式名"
        Me.txtName.Location = New System.Drawing.Point(128, 66)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(260, 19)
        Me.lblCheckAfterReturn.Location = New System.Drawing.Point(12, 96)
        Me.lblCheckAfterReturn.Size = New System.Drawing.Size(110, 20)
        Me.lblCheckAfterReturn.Text = "返却後点検"
        Me.chkCheckAfterReturn.Location = New System.Drawing.Point(128, 93)
        Me.chkCheckAfterReturn.Name = "chkCheckAfterReturn"
        Me.chkCheckAfterReturn.Size = New System.Drawing.Size(260, 19)
        Me.lblMemo.Location = New System.Drawing.Point(12, 123)
        Me.lblMemo.Size = New System.Drawing.Size(110, 20)
        Me.lblMemo.Text = "備考"
        Me.txtMemo.Location = New System.Drawing.Point(128, 120)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(260, 60)
        Me.txtMemo.Multiline = True
        Me.cmdOK.Location = New System.Drawing.Point(226, 192)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 25)
        Me.cmdOK.Text = "OK"
        Me.cmdCancel.Location = New System.Drawing.Point(307, 192)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 25)
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AcceptButton = Me.cmdOK
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(400, 229)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblCode, Me.txtCode, Me.lblMaker, Me.cboMaker, Me.lblName, Me.txtName, Me.lblCheckAfterReturn, Me.chkCheckAfterReturn, Me.lblMemo, Me.txtMemo, Me.cmdOK, Me.cmdCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_MM_Model"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "型式 - MEister LE"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents lblMaker As System.Windows.Forms.Label
    Friend WithEvents cboMaker As System.Windows.Forms.ComboBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblCheckAfterReturn As System.Windows.Forms.Label
    Friend WithEvents chkCheckAfterReturn As System.Windows.Forms.CheckBox
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
