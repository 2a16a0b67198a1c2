<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPropertyWindow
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPropertyWindow))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.cmdMovePost = New System.Windows.Forms.Button()
        Me.cmdRentReturn = New System.Windows.Forms.Button()
        Me.cmdChangeStatus_Abandon = New System.Windows.Forms.Button()
        Me.cmdChangeStatus_Repair = New System.Windows.Forms.Button()
        Me.cmdChangeStatus_Check = New System.Windows.Forms.Button()
        Me.cmdChangeStatus_DailyCheck = New System.Windows.Forms.Button()
        Me.cmdShowEquipInfo = New System.Windows.Forms.Button()
        Me.cmdShowRepairHistory = New System.Windows.Forms.Button()
        Me.cmdShowRentHistory = New System.Windows.Forms.Button()
        Me.cmdShowStatusHistory = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.pctIcon = New System.Windows.Forms.PictureBox()
        Me.lblObjectType = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblHistoryCaption = New System.Windows.Forms.Label()
        Me.lblStatusCaption = New System.Windows.Forms.Label()
        Me.LineHistory = New System.Windows.Forms.Label()
        Me.LineStatus = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblContents = New System.Windows.Forms.Label()
        Me.cmdShowDailyCheckHistory = New System.Windows.Forms.Button()
        Me.cmdShowMainteHistory = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.pctIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(408, 352)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtName)
        Me.TabPage1.Controls.Add(Me.cmdMovePost)
        Me.TabPage1.Controls.Add(Me.cmdRentReturn)
        Me.TabPage1.Controls.Add(Me.cmdChangeStatus_Abandon)
        Me.TabPage1.Controls.Add(Me.cmdChangeStatus_Repair)
        Me.TabPage1.Controls.Add(Me.cmdChangeStatus_Check)
        Me.TabPage1.Controls.Add(Me.cmdChangeStatus_DailyCheck)
        Me.TabPage1.Controls.Add(Me.cmdShowEquipInfo)
        Me.TabPage1.Controls.Add(Me.cmdShowRepairHistory)
        Me.TabPage1.Controls.Add(Me.cmdShowRentHistory)
        Me.TabPage1.Controls.Add(Me.cmdShowStatusHistory)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Line1)
        Me.TabPage1.Controls.Add(Me.pctIcon)
        Me.TabPage1.Controls.Add(Me.lblObjectType)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.lblAddress)
        Me.TabPage1.Controls.Add(Me.lblHistoryCaption)
        Me.TabPage1.Controls.Add(Me.lblStatusCaption)
        Me.TabPage1.Controls.Add(Me.LineHistory)
        Me.TabPage1.Controls.Add(Me.LineStatus)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.lblContents)
        Me.TabPage1.Controls.Add(Me.cmdShowDailyCheckHistory)
        Me.TabPage1.Controls.Add(Me.cmdShowMainteHistory)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(400, 326)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "全般"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(98, 19)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(286, 19)
        Me.txtName.TabIndex = 0
        Me.txtName.Text = "TextBox1"
        '
        'cmdMovePost
        '
        Me.cmdMovePost.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMovePost.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdMovePost.Location = New System.Drawing.Point(304, 160)
        Me.cmdMovePost.Name = "cmdMovePost"
        Me.cmdMovePost.Size = New System.Drawing.Size(88, 21)
        Me.cmdMovePost.TabIndex = 15
        Me.cmdMovePost.Text = "転棟"
        Me.cmdMovePost.Visible = False
        '
        'cmdRentReturn
        '
        Me.cmdRentReturn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRentReturn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdRentReturn.Location = New System.Drawing.Point(304, 136)
        Me.cmdRentReturn.Name = "cmdRentReturn"
        Me.cmdRentReturn.Size = New System.Drawing.Size(88, 21)
        Me.cmdRentReturn.TabIndex = 14
        Me.cmdRentReturn.Text = "貸出・返却"
        Me.cmdRentReturn.Visible = False
        '
        'cmdChangeStatus_Abandon
        '
        Me.cmdChangeStatus_Abandon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdChangeStatus_Abandon.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdChangeStatus_Abandon.Location = New System.Drawing.Point(304, 200)
        Me.cmdChangeStatus_Abandon.Name = "cmdChangeStatus_Abandon"
        Me.cmdChangeStatus_Abandon.Size = New System.Drawing.Size(88, 21)
        Me.cmdChangeStatus_Abandon.TabIndex = 16
        Me.cmdChangeStatus_Abandon.Text = "廃棄"
        '
        'cmdChangeStatus_Repair
        '
        Me.cmdChangeStatus_Repair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdChangeStatus_Repair.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdChangeStatus_Repair.Location = New System.Drawing.Point(208, 200)
        Me.cmdChangeStatus_Repair.Name = "cmdChangeStatus_Repair"
        Me.cmdChangeStatus_Repair.Size = New System.Drawing.Size(88, 21)
        Me.cmdChangeStatus_Repair.TabIndex = 13
        Me.cmdChangeStatus_Repair.Text = "修理"
        '
        'cmdChangeStatus_Check
        '
        Me.cmdChangeStatus_Check.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdChangeStatus_Check.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdChangeStatus_Check.Location = New System.Drawing.Point(112, 200)
        Me.cmdChangeStatus_Check.Name = "cmdChangeStatus_Check"
        Me.cmdChangeStatus_Check.Size = New System.Drawing.Size(88, 21)
        Me.cmdChangeStatus_Check.TabIndex = 12
        Me.cmdChangeStatus_Check.Text = "定期点検"
        '
        'cmdChangeStatus_DailyCheck
        '
        Me.cmdChangeStatus_DailyCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdChangeStatus_DailyCheck.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdChangeStatus_DailyCheck.Location = New System.Drawing.Point(16, 200)
        Me.cmdChangeStatus_DailyCheck.Name = "cmdChangeStatus_DailyCheck"
        Me.cmdChangeStatus_DailyCheck.Size = New System.Drawing.Size(88, 21)
        Me.cmdChangeStatus_DailyCheck.TabIndex = 11
        Me.cmdChangeStatus_DailyCheck.Text = "日常点検"
        '
        'cmdShowEquipInfo
        '
        Me.cmdShowEquipInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdShowEquipInfo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdShowEquipInfo.Location = New System.Drawing.Point(16, 152)
        Me.cmdShowEquipInfo.Name = "cmdShowEquipInfo"
        Me.cmdShowEquipInfo.Size = New System.Drawing.Size(88, 21)
        Me.cmdShowEquipInfo.TabIndex = 8
        Me.cmdShowEquipInfo.Text = "機器情報..."
        '
        'cmdShowRepairHistory
        '
        Me.cmdShowRepairHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdShowRepairHistory.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdShowRepairHistory.Location = New System.Drawing.Point(208, 272)
        Me.cmdShowRepairHistory.Name = "cmdShowRepairHistory"
        Me.cmdShowRepairHistory.Size = New System.Drawing.Size(88, 21)
        Me.cmdShowRepairHistory.TabIndex = 22
        Me.cmdShowRepairHistory.Text = "修理履歴..."
        '
        'cmdShowRentHistory
        '
        Me.cmdShowRentHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdShowRentHistory.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdShowRentHistory.Location = New System.Drawing.Point(200, 240)
        Me.cmdShowRentHistory.Name = "cmdShowRentHistory"
        Me.cmdShowRentHistory.Size = New System.Drawing.Size(88, 21)
        Me.cmdShowRentHistory.TabIndex = 23
        Me.cmdShowRentHistory.Text = "貸出履歴..."
        Me.cmdShowRentHistory.Visible = False
        '
        'cmdShowStatusHistory
        '
        Me.cmdShowStatusHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdShowStatusHistory.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdShowStatusHistory.Location = New System.Drawing.Point(104, 240)
        Me.cmdShowStatusHistory.Name = "cmdShowStatusHistory"
        Me.cmdShowStatusHistory.Size = New System.Drawing.Size(88, 21)
        Me.cmdShowStatusHistory.TabIndex = 19
        Me.cmdShowStatusHistory.Text = "ステータス履歴..."
        Me.cmdShowStatusHistory.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(10, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "種類:"
        '
        'Line1
        '
        Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line1.Location = New System.Drawing.Point(12, 49)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(372, 2)
        Me.Line1.TabIndex = 1
        '
        'pctIcon
        '
        Me.pctIcon.Location = New System.Drawing.Point(16, 12)
        Me.pctIcon.Name = "pctIcon"
        Me.pctIcon.Size = New System.Drawing.Size(32, 32)
        Me.pctIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctIcon.TabIndex = 0
        Me.pctIcon.TabStop = False
        '
        'lblObjectType
        '
        Me.lblObjectType.BackColor = System.Drawing.Color.Transparent
        Me.lblObjectType.Location = New System.Drawing.Point(96, 58)
        Me.lblObjectType.Name = "lblObjectType"
        Me.lblObjectType.Size = New System.Drawing.Size(288, 23)
        Me.lblObjectType.TabIndex = 3
        Me.lblObjectType.Text = "フォルダ"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(10, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 23)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "場所:"
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.Location = New System.Drawing.Point(96, 82)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(288, 23)
        Me.lblAddress.TabIndex = 5
        Me.lblAddress.Text = "F:\MyData\Visual Studio Projects\ME機器管理システム\bin"
        '
        'lblHistoryCaption
        '
        Me.lblHistoryCaption.AutoSize = True
        Me.lblHistoryCaption.BackColor = System.Drawing.Color.Transparent
        Me.lblHistoryCaption.Location = New System.Drawing.Point(8, 256)
        Me.lblHistoryCaption.Name = "lblHistoryCaption"
        Me.lblHistoryCaption.Size = New System.Drawing.Size(77, 12)
        Me.lblHistoryCaption.TabIndex = 17
        Me.lblHistoryCaption.Text = "各種履歴情報"
        '
        'lblStatusCaption
        '
        Me.lblStatusCaption.AutoSize = True
        Me.lblStatusCaption.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusCaption.Location = New System.Drawing.Point(8, 184)
        Me.lblStatusCaption.Name = "lblStatusCaption"
        Me.lblStatusCaption.Size = New System.Drawing.Size(84, 12)
        Me.lblStatusCaption.TabIndex = 9
        Me.lblStatusCaption.Text = "ステータスの変更"
        '
        'LineHistory
        '
        Me.LineHistory.BackColor = System.Drawing.Color.Transparent
        Me.LineHistory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineHistory.Location = New System.Drawing.Point(96, 260)
        Me.LineHistory.Name = "LineHistory"
        Me.LineHistory.Size = New System.Drawing.Size(288, 2)
        Me.LineHistory.TabIndex = 18
        '
        'LineStatus
        '
        Me.LineStatus.BackColor = System.Drawing.Color.Transparent
        Me.LineStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineStatus.Location = New System.Drawing.Point(96, 188)
        Me.LineStatus.Name = "LineStatus"
        Me.LineStatus.Size = New System.Drawing.Size(288, 2)
        Me.LineStatus.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(10, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 23)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "内容:"
        '
        'lblContents
        '
        Me.lblContents.BackColor = System.Drawing.Color.Transparent
        Me.lblContents.Location = New System.Drawing.Point(96, 128)
        Me.lblContents.Name = "lblContents"
        Me.lblContents.Size = New System.Drawing.Size(288, 23)
        Me.lblContents.TabIndex = 7
        Me.lblContents.Text = "フォルダ数: 3"
        '
        'cmdShowDailyCheckHistory
        '
        Me.cmdShowDailyCheckHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdShowDailyCheckHistory.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdShowDailyCheckHistory.Location = New System.Drawing.Point(16, 272)
        Me.cmdShowDailyCheckHistory.Name = "cmdShowDailyCheckHistory"
        Me.cmdShowDailyCheckHistory.Size = New System.Drawing.Size(88, 21)
        Me.cmdShowDailyCheckHistory.TabIndex = 20
        Me.cmdShowDailyCheckHistory.Text = "日常点検履歴..."
        '
        'cmdShowMainteHistory
        '
        Me.cmdShowMainteHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdShowMainteHistory.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdShowMainteHistory.Location = New System.Drawing.Point(112, 272)
        Me.cmdShowMainteHistory.Name = "cmdShowMainteHistory"
        Me.cmdShowMainteHistory.Size = New System.Drawing.Size(88, 21)
        Me.cmdShowMainteHistory.TabIndex = 21
        Me.cmdShowMainteHistory.Text = "定期点検履歴..."
        '
        'cmdOK
        '
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOK.Location = New System.Drawing.Point(328, 364)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(88, 21)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "OK"
        '
        'imgIcon
        '
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "")
        Me.imgIcon.Images.SetKeyName(1, "")
        Me.imgIcon.Images.SetKeyName(2, "")
        Me.imgIcon.Images.SetKeyName(3, "")
        '
        'frmPropertyWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(421, 391)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPropertyWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "プロパティ"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.pctIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents cmdMovePost As System.Windows.Forms.Button
    Friend WithEvents cmdRentReturn As System.Windows.Forms.Button
    Friend WithEvents cmdChangeStatus_Abandon As System.Windows.Forms.Button
    Friend WithEvents cmdChangeStatus_Repair As System.Windows.Forms.Button
    Friend WithEvents cmdChangeStatus_Check As System.Windows.Forms.Button
    Friend WithEvents cmdChangeStatus_DailyCheck As System.Windows.Forms.Button
    Friend WithEvents cmdShowEquipInfo As System.Windows.Forms.Button
    Friend WithEvents cmdShowRepairHistory As System.Windows.Forms.Button
    Friend WithEvents cmdShowRentHistory As System.Windows.Forms.Button
    Friend WithEvents cmdShowStatusHistory As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents pctIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblObjectType As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblHistoryCaption As System.Windows.Forms.Label
    Friend WithEvents lblStatusCaption As System.Windows.Forms.Label
    Friend WithEvents LineHistory As System.Windows.Forms.Label
    Friend WithEvents LineStatus As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblContents As System.Windows.Forms.Label
    Friend WithEvents cmdShowDailyCheckHistory As System.Windows.Forms.Button
    Friend WithEvents cmdShowMainteHistory As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents imgIcon As System.Windows.Forms.ImageList

End Class
