<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDailyCheckCard
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblEquipNoCaption = New System.Windows.Forms.Label()
        Me.lblEquipNo = New System.Windows.Forms.Label()
        Me.lblEquipNameCaption = New System.Windows.Forms.Label()
        Me.lblEquipName = New System.Windows.Forms.Label()
        Me.lblStatusCaption = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblDateCaption = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.lblDivisionCaption = New System.Windows.Forms.Label()
        Me.cboDivision = New System.Windows.Forms.ComboBox()
        Me.lblEvaluationCaption = New System.Windows.Forms.Label()
        Me.optOK = New System.Windows.Forms.RadioButton()
        Me.optNG = New System.Windows.Forms.RadioButton()
        Me.lblUserCaption = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.lblMemoCaption = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnPrintLabel = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblEquipNoCaption
        '
        Me.lblEquipNoCaption.Location = New System.Drawing.Point(16, 19)
        Me.lblEquipNoCaption.Name = "lblEquipNoCaption"
        Me.lblEquipNoCaption.Size = New System.Drawing.Size(96, 18)
        Me.lblEquipNoCaption.TabIndex = 0
        Me.lblEquipNoCaption.Text = "管理No"
        '
        'lblEquipNo
        '
        Me.lblEquipNo.Location = New System.Drawing.Point(120, 16)
        Me.lblEquipNo.Name = "lblEquipNo"
        Me.lblEquipNo.Size = New System.Drawing.Size(300, 18)
        Me.lblEquipNo.TabIndex = 1
        Me.lblEquipNo.Text = ""
        '
        'lblEquipNameCaption
        '
        Me.lblEquipNameCaption.Location = New System.Drawing.Point(16, 51)
        Me.lblEquipNameCaption.Name = "lblEquipNameCaption"
        Me.lblEquipNameCaption.Size = New System.Drawing.Size(96, 18)
        Me.lblEquipNameCaption.TabIndex = 2
        Me.lblEquipNameCaption.Text = "機器名称"
        '
        'lblEquipName
        '
        Me.lblEquipName.Location = New System.Drawing.Point(120, 48)
        Me.lblEquipName.Name = "lblEquipName"
        Me.lblEquipName.Size = New System.Drawing.Size(300, 18)
        Me.lblEquipName.TabIndex = 3
        Me.lblEquipName.Text = ""
        '
        'lblStatusCaption
        '
        Me.lblStatusCaption.Location = New System.Drawing.Point(16, 83)
        Me.lblStatusCaption.Name = "lblStatusCaption"
        Me.lblStatusCaption.Size = New System.Drawing.Size(96, 18)
        Me.lblStatusCaption.TabIndex = 4
        Me.lblStatusCaption.Text = "ステータス"
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(120, 80)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(300, 18)
        Me.lblStatus.TabIndex = 5
        Me.lblStatus.Text = ""
        '
        'lblDateCaption
        '
        Me.lblDateCaption.Location = New System.Drawing.Point(16, 115)
        Me.lblDateCaption.Name = "lblDateCaption"
        Me.lblDateCaption.Size = New System.Drawing.Size(96, 18)
        Me.lblDateCaption.TabIndex = 6
        Me.lblDateCaption.Text = "点検日時"
        '
        'dtpDate
        '
        Me.dtpDate.Location = New System.Drawing.Point(120, 112)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(180, 24)
        Me.dtpDate.TabIndex = 7
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.CustomFormat = "yyyy/MM/dd HH:mm"
        '
        'lblDivisionCaption
        '
        Me.lblDivisionCaption.Location = New System.Drawing.Point(16, 147)
        Me.lblDivisionCaption.Name = "lblDivisionCaption"
        Me.lblDivisionCaption.Size = New System.Drawing.Size(96, 18)
        Me.lblDivisionCaption.TabIndex = 8
        Me.lblDivisionCaption.Text = "点検区分"
        '
        'cboDivision
        '
        Me.cboDivision.Location = New System.Drawing.Point(120, 144)
        Me.cboDivision.Name = "cboDivision"
        Me.cboDivision.Size = New System.Drawing.Size(200, 24)
        Me.cboDivision.TabIndex = 9
        Me.cboDivision.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblEvaluationCaption
        '
        Me.lblEvaluationCaption.Location = New System.Drawing.Point(16, 179)
        Me.lblEvaluationCaption.Name = "lblEvaluationCaption"
        Me.lblEvaluationCaption.Size = New System.Drawing.Size(96, 18)
        Me.lblEvaluationCaption.TabIndex = 10
        Me.lblEvaluationCaption.Text = "点検結果"
        '
        'optOK
        '
        Me.optOK.Location = New System.Drawing.Point(120, 176)
        Me.optOK.Name = "optOK"
        Me.optOK.Size = New System.Drawing.Size(60, 24)
        Me.optOK.TabIndex = 11
        Me.optOK.Text = "良"
        '
        'optNG
        '
        Me.optNG.Location = New System.Drawing.Point(190, 176)
        Me.optNG.Name = "optNG"
        Me.optNG.Size = New System.Drawing.Size(60, 24)
        Me.optNG.TabIndex = 12
        Me.optNG.Text = "否"
        '
        'lblUserCaption
        '
        Me.lblUserCaption.Location = New System.Drawing.Point(16, 211)
        Me.lblUserCaption.Name = "lblUserCaption"
        Me.lblUserCaption.Size = New System.Drawing.Size(96, 18)
        Me.lblUserCaption.TabIndex = 13
        Me.lblUserCaption.Text = "点検者"
        '
        'lblUserName
        '
        Me.lblUserName.Location = New System.Drawing.Point(120, 208)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(300, 18)
        Me.lblUserName.TabIndex = 14
        Me.lblUserName.Text = ""
        '
        'lblMemoCaption
        '
        Me.lblMemoCaption.Location = New System.Drawing.Point(16, 243)
        Me.lblMemoCaption.Name = "lblMemoCaption"
        Me.lblMemoCaption.Size = New System.Drawing.Size(96, 18)
        Me.lblMemoCaption.TabIndex = 15
        Me.lblMemoCaption.Text = "備考"
        '
        'txtMemo
        '
        Me.txtMemo.Location = New System.Drawing.Point(120, 240)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(300, 60)
        Me.txtMemo.TabIndex = 16
        Me.txtMemo.Multiline = True
        Me.txtMemo.MaxLength = 256
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(120, 318)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 28)
        Me.btnSave.TabIndex = 17
        Me.btnSave.Text = "保存"
        '
        'btnPrintLabel
        '
        Me.btnPrintLabel.Location = New System.Drawing.Point(224, 318)
        Me.btnPrintLabel.Name = "btnPrintLabel"
        Me.btnPrintLabel.Size = New System.Drawing.Size(96, 28)
        Me.btnPrintLabel.TabIndex = 18
        Me.btnPrintLabel.Text = "ラベル印刷"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(328, 318)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(96, 28)
        Me.btnClose.TabIndex = 19
        Me.btnClose.Text = "閉じる"
        '
        'frmDailyCheckCard
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(440, 362)
        Me.Controls.Add(Me.lblEquipNoCaption)
        Me.Controls.Add(Me.lblEquipNo)
        Me.Controls.Add(Me.lblEquipNameCaption)
        Me.Controls.Add(Me.lblEquipName)
        Me.Controls.Add(Me.lblStatusCaption)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblDateCaption)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.lblDivisionCaption)
        Me.Controls.Add(Me.cboDivision)
        Me.Controls.Add(Me.lblEvaluationCaption)
        Me.Controls.Add(Me.optOK)
        Me.Controls.Add(Me.optNG)
        Me.Controls.Add(Me.lblUserCaption)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.lblMemoCaption)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnPrintLabel)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDailyCheckCard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "日常点検カード - MEister LE"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblEquipNoCaption As System.Windows.Forms.Label
    Friend WithEvents lblEquipNo As System.Windows.Forms.Label
    Friend WithEvents lblEquipNameCaption As System.Windows.Forms.Label
    Friend WithEvents lblEquipName As System.Windows.Forms.Label
    Friend WithEvents lblStatusCaption As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblDateCaption As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDivisionCaption As System.Windows.Forms.Label
    Friend WithEvents cboDivision As System.Windows.Forms.ComboBox
    Friend WithEvents lblEvaluationCaption As System.Windows.Forms.Label
    Friend WithEvents optOK As System.Windows.Forms.RadioButton
    Friend WithEvents optNG As System.Windows.Forms.RadioButton
    Friend WithEvents lblUserCaption As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents lblMemoCaption As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnPrintLabel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
