<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPartsMainte
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.lblPartsCode = New System.Windows.Forms.Label()
        Me.txtPartsCode = New System.Windows.Forms.TextBox()
        Me.lblPartsName = New System.Windows.Forms.Label()
        Me.txtPartsName = New System.Windows.Forms.TextBox()
        Me.lblSpec = New System.Windows.Forms.Label()
        Me.txtSpec = New System.Windows.Forms.TextBox()
        Me.lblMaker = New System.Windows.Forms.Label()
        Me.cboMaker = New System.Windows.Forms.ComboBox()
        Me.lblSupplier = New System.Windows.Forms.Label()
        Me.cboSupplier = New System.Windows.Forms.ComboBox()
        Me.lblMemo = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.lblPartsCode.Location = New System.Drawing.Point(12, 15)
        Me.lblPartsCode.Size = New System.Drawing.Size(110, 20)
        Me.lblPartsCode.Text = "部品コード"
        Me.txtPartsCode.Location = New System.Drawing.Point(128, 12)
        Me.txtPartsCode.Name = "txtPartsCode"
        Me.txtPartsCode.Size = New System.Drawing.Size(260, 19)
        Me.lblPartsName.Location = New System.Drawing.Point(12, 42)
        Me.lblPartsName.Size = New System.Drawing.Size(110, 20)
        Me.lblPartsName.Text = "部品名"
        Me.txtPartsName.Location = New System.Drawing.Point(128, 39)
        Me.txtPartsName.Name = "txtPartsName"
        Me.txtPartsName.Size = New System.Drawing.Size(260, 19)
        Me.lblSpec.Location = New System.Drawing.Point(12, 69)
        Me.lblSpec.Size = New System.Drawing.Size(110, 20)
        Me.lblSpec.Text = "規格"
        Me.txtSpec.Location = New System.Drawing.Point(128, 66)
        Me.txtSpec.Name = "txtSpec"
        Me.txtSpec.Size = New System.Drawing.Size(260, 19)
        Me.lblMaker.Location = New System.Drawing.Point(12, 96)
        Me.lblMaker.Size = New System.Drawing.Size(110, 20)
        Me.lblMaker.Text = "メーカ"
        Me.cboMaker.Location = New System.Drawing.Point(128, 93)
        Me.cboMaker.Name = "cboMaker"
        Me.cboMaker.Size = New System.Drawing.Size(260, 19)
        Me.cboMaker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lblSupplier.Location = New System.Drawing.Point(12, 123)
        Me.lblSupplier.Size = New System.Drawing.Size(110, 20)
        Me.lblSupplier.Text = "仕入先"
        Me.cboSupplier.Location = New System.Drawing.Point(128, 120)
        Me.cboSupplier.Name = "cboSupplier"
        Me.cboSupplier.Size = New System.Drawing.Size(260, 19)
        Me.cboSupplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lblMemo.Location = New System.Drawing.Point(12, 150)
        Me.lblMemo.Size = New System.Drawing.Size(110, 20)
        Me.lblMemo.Text = "備考"
        Me.txtMemo.Location = New System.Drawing.Point(128, 147)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(260, 60)
        Me.txtMemo.Multiline = True
        Me.cmdOK.Location = New System.Drawing.Point(226, 219)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 25)
        Me.cmdOK.Text = "OK"
        Me.cmdCancel.Location = New System.Drawing.Point(307, 219)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 25)
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AcceptButton = Me.cmdOK
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(400, 256)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblPartsCode, Me.txtPartsCode, Me.lblPartsName, Me.txtPartsName, Me.lblSpec, Me.txtSpec, Me.lblMaker, Me.cboMaker, Me.lblSupplier, Me.cboSupplier, Me.lblMemo, Me.txtMemo, Me.cmdOK, Me.cmdCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPartsMainte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "部品の登録 - MEister LE"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblPartsCode As System.Windows.Forms.Label
    Friend WithEvents txtPartsCode As System.Windows.Forms.TextBox
    Friend WithEvents lblPartsName As System.Windows.Forms.Label
    Friend WithEvents txtPartsName As System.Windows.Forms.TextBox
    Friend WithEvents lblSpec As System.Windows.Forms.Label
    Friend WithEvents txtSpec As System.Windows.Forms.TextBox
    Friend WithEvents lblMaker As System.Windows.Forms.Label
    Friend WithEvents cboMaker As System.Windows.Forms.ComboBox
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents cboSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
