<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnvironment
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.pgSettings = New System.Windows.Forms.PropertyGrid()
        Me.grpGlobal = New System.Windows.Forms.GroupBox()
        Me.lblDeletePassword = New System.Windows.Forms.Label()
        Me.txtDeletePassword = New System.Windows.Forms.TextBox()
        Me.chkEquipNo_Auto = New System.Windows.Forms.CheckBox()
        Me.lblEquipNo_Last = New System.Windows.Forms.Label()
        Me.txtEquipNo_Last = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.grpGlobal.SuspendLayout()
        Me.SuspendLayout()
        '
        'pgSettings
        '
        Me.pgSettings.Location = New System.Drawing.Point(12, 12)
        Me.pgSettings.Name = "pgSettings"
        Me.pgSettings.Size = New System.Drawing.Size(460, 330)
        '
        'grpGlobal
        '
        Me.grpGlobal.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblDeletePassword, Me.txtDeletePassword, Me.chkEquipNo_Auto, Me.lblEquipNo_Last, Me.txtEquipNo_Last})
        Me.grpGlobal.Location = New System.Drawing.Point(12, 350)
        Me.grpGlobal.Name = "grpGlobal"
        Me.grpGlobal.Size = New System.Drawing.Size(460, 80)
        Me.grpGlobal.Text = "全体設定"
        '
        'lblDeletePassword
        '
        Me.lblDeletePassword.Location = New System.Drawing.Point(10, 22)
        Me.lblDeletePassword.Size = New System.Drawing.Size(110, 20)
        Me.lblDeletePassword.Text = "操作用パスワード"
        '
        'txtDeletePassword
        '
        Me.txtDeletePassword.Location = New System.Drawing.Point(125, 20)
        Me.txtDeletePassword.Name = "txtDeletePassword"
        Me.txtDeletePassword.PasswordChar = "*"c
        Me.txtDeletePassword.Size = New System.Drawing.Size(120, 19)
        '
        'chkEquipNo_Auto
        '
        Me.chkEquipNo_Auto.Location = New System.Drawing.Point(10, 48)
        Me.chkEquipNo_Auto.Name = "chkEquipNo_Auto"
        Me.chkEquipNo_Auto.Size = New System.Drawing.Size(140, 20)
        Me.chkEquipNo_Auto.Text = "管理Noの自動採番"
        '
        'lblEquipNo_Last
        '
        Me.lblEquipNo_Last.Location = New System.Drawing.Point(160, 50)
        Me.lblEquipNo_Last.Size = New System.Drawing.Size(130, 20)
        Me.lblEquipNo_Last.Text = "最終登録済管理No"
        '
        'txtEquipNo_Last
        '
        Me.txtEquipNo_Last.Location = New System.Drawing.Point(295, 48)
        Me.txtEquipNo_Last.Name = "txtEquipNo_Last"
        Me.txtEquipNo_Last.Size = New System.Drawing.Size(100, 19)
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(316, 440)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 25)
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(397, 440)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 25)
        Me.cmdCancel.Text = "キャンセル"
        '
        'frmEnvironment
        '
        Me.AcceptButton = Me.cmdOK
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(484, 477)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pgSettings, Me.grpGlobal, Me.cmdOK, Me.cmdCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEnvironment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "環境設定 - MEister LE"
        Me.grpGlobal.ResumeLayout(False)
        Me.grpGlobal.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pgSettings As System.Windows.Forms.PropertyGrid
    Friend WithEvents grpGlobal As System.Windows.Forms.GroupBox
    Friend WithEvents lblDeletePassword As System.Windows.Forms.Label
    Friend WithEvents txtDeletePassword As System.Windows.Forms.TextBox
    Friend WithEvents chkEquipNo_Auto As System.Windows.Forms.CheckBox
    Friend WithEvents lblEquipNo_Last As System.Windows.Forms.Label
    Friend WithEvents txtEquipNo_Last As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
