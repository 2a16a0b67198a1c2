<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainMenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMenu))
        Me.ctxBiohazardingF = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiBiohazardingF = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsmiFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLogOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOperation = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiShowDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiDailyCheckEntry = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDailyCheckHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiPeriodicCheckEntry = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPeriodicCheckHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiRepairEntry = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRepairHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiAbandonEntry = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiReborn = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiEquipList = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSchedule_Yearly = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCheckAlert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiSystemMaintenance = New System.Windows.Forms.ToolStripMenuItem()
        Me.その他ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAuthorize = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.操作マニュアルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tsslblLoginUserName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslblAuthority = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslblInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnReborn = New System.Windows.Forms.Button()
        Me.btnPeriodicCheckEntry = New System.Windows.Forms.Button()
        Me.btnRepairHistory = New System.Windows.Forms.Button()
        Me.btnPeriodicCheckHistory = New System.Windows.Forms.Button()
        Me.btnDailyCheckHistory = New System.Windows.Forms.Button()
        Me.btnDailyCheckEntry = New System.Windows.Forms.Button()
        Me.btnRepairEntry = New System.Windows.Forms.Button()
        Me.btnAbandonEntry = New System.Windows.Forms.Button()
        Me.btnRefreshCombo = New System.Windows.Forms.Button()
        Me.btnShowDetail = New System.Windows.Forms.Button()
        Me.btnSystemMaintenance = New System.Windows.Forms.Button()
        Me.btnEquipList = New System.Windows.Forms.Button()
        Me.btnSchedule_Yearly = New System.Windows.Forms.Button()
        Me.btnCheckAlert = New System.Windows.Forms.Button()
        Me.tlpTools = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlEquipInfo = New System.Windows.Forms.Panel()
        Me.tlpEquip = New System.Windows.Forms.TableLayoutPanel()
        Me.lblAbandonCaption = New System.Windows.Forms.Label()
        Me.lblDailyCaption = New System.Windows.Forms.Label()
        Me.lblPeriodicCaption = New System.Windows.Forms.Label()
        Me.lblRepairCaption = New System.Windows.Forms.Label()
        Me.pnlEquipInfo_Top = New System.Windows.Forms.Panel()
        Me.pctBioHazarding = New System.Windows.Forms.PictureBox()
        Me.lblSupplierName = New System.Windows.Forms.Label()
        Me.lblLot = New System.Windows.Forms.Label()
        Me.lblModel = New System.Windows.Forms.Label()
        Me.lblMakerName = New System.Windows.Forms.Label()
        Me.lblEquipName = New System.Windows.Forms.Label()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.lblManagementPost = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblAlert = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.mcboEquipNo = New AldaDex.Win.Controls.MultiColumnComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.WebサイトToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxBiohazardingF.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.tlpTools.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlEquipInfo.SuspendLayout()
        Me.tlpEquip.SuspendLayout()
        Me.pnlEquipInfo_Top.SuspendLayout()
        CType(Me.pctBioHazarding, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ctxBiohazardingF
        '
        Me.ctxBiohazardingF.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBiohazardingF})
        Me.ctxBiohazardingF.Name = "ContextMenuStrip1"
        Me.ctxBiohazardingF.Size = New System.Drawing.Size(192, 26)
        '
        'tsmiBiohazardingF
        '
        Me.tsmiBiohazardingF.Name = "tsmiBiohazardingF"
        Me.tsmiBiohazardingF.Size = New System.Drawing.Size(191, 22)
        Me.tsmiBiohazardingF.Text = "感染症フラグを取り下げる"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFile, Me.tsmiOperation, Me.tsmiTools, Me.その他ToolStripMenuItem, Me.tsmiHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsmiFile
        '
        Me.tsmiFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLogOff, Me.ToolStripSeparator5, Me.tsmiQuit})
        Me.tsmiFile.Name = "tsmiFile"
        Me.tsmiFile.Size = New System.Drawing.Size(66, 20)
        Me.tsmiFile.Text = "ファイル(&F)"
        '
        'tsmiLogOff
        '
        Me.tsmiLogOff.Image = Global.MEisterLite.My.Resources.Resources.Vista16x16Users
        Me.tsmiLogOff.Name = "tsmiLogOff"
        Me.tsmiLogOff.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.tsmiLogOff.Size = New System.Drawing.Size(164, 22)
        Me.tsmiLogOff.Text = "ログオフ"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(161, 6)
        '
        'tsmiQuit
        '
        Me.tsmiQuit.Image = Global.MEisterLite.My.Resources.Resources.BreakpointHS
        Me.tsmiQuit.Name = "tsmiQuit"
        Me.tsmiQuit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.tsmiQuit.Size = New System.Drawing.Size(164, 22)
        Me.tsmiQuit.Text = "終了(&X)"
        '
        'tsmiOperation
        '
        Me.tsmiOperation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiShowDetail, Me.ToolStripSeparator7, Me.tsmiDailyCheckEntry, Me.tsmiDailyCheckHistory, Me.ToolStripSeparator1, Me.tsmiPeriodicCheckEntry, Me.tsmiPeriodicCheckHistory, Me.ToolStripSeparator2, Me.tsmiRepairEntry, Me.tsmiRepairHistory, Me.ToolStripSeparator3, Me.tsmiAbandonEntry, Me.tsmiReborn})
        Me.tsmiOperation.Name = "tsmiOperation"
        Me.tsmiOperation.Size = New System.Drawing.Size(57, 20)
        Me.tsmiOperation.Text = "操作(&O)"
        '
        'tsmiShowDetail
        '
        Me.tsmiShowDetail.Image = Global.MEisterLite.My.Resources.Resources.Vista16x16Detail
        Me.tsmiShowDetail.Name = "tsmiShowDetail"
        Me.tsmiShowDetail.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.tsmiShowDetail.Size = New System.Drawing.Size(200, 22)
        Me.tsmiShowDetail.Text = "詳細情報の表示..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(197, 6)
        '
        'tsmiDailyCheckEntry
        '
        Me.tsmiDailyCheckEntry.Image = Global.MEisterLite.My.Resources.Resources.Vista16x16Check_Document
        Me.tsmiDailyCheckEntry.Name = "tsmiDailyCheckEntry"
        Me.tsmiDailyCheckEntry.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.tsmiDailyCheckEntry.Size = New System.Drawing.Size(200, 22)
        Me.tsmiDailyCheckEntry.Text = "日常点検の登録"
        '
        'tsmiDailyCheckHistory
        '
        Me.tsmiDailyCheckHistory.Image = Global.MEisterLite.My.Resources.Resources.Vista16x16Folder_Check
        Me.tsmiDailyCheckHistory.Name = "tsmiDailyCheckHistory"
        Me.tsmiDailyCheckHistory.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.tsmiDailyCheckHistory.Size = New System.Drawing.Size(200, 22)
        Me.tsmiDailyCheckHistory.Text = "日常点検履歴"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(197, 6)
        '
        'tsmiPeriodicCheckEntry
        '
        Me.tsmiPeriodicCheckEntry.Image = Global.MEisterLite.My.Resources.Resources.Vista16x16Periodic_Document2
        Me.tsmiPeriodicCheckEntry.Name = "tsmiPeriodicCheckEntry"
        Me.tsmiPeriodicCheckEntry.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.tsmiPeriodicCheckEntry.Size = New System.Drawing.Size(200, 22)
        Me.tsmiPeriodicCheckEntry.Text = "定期点検の登録"
        '
        'tsmiPeriodicCheckHistory
        '
        Me.tsmiPeriodicCheckHistory.Image = Global.MEisterLite.My.Resources.Resources.Vista16x16Folder_Periodic
        Me.tsmiPeriodicCheckHistory.Name = "tsmiPeriodicCheckHistory"
        Me.tsmiPeriodicCheckHistory.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.tsmiPeriodicCheckHistory.Size = New System.Drawing.Size(200, 22)
        Me.tsmiPeriodicCheckHistory.Text = "定期点検履歴"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(197, 6)
        '
        'tsmiRepairEntry
        '
        Me.tsmiRepairEntry.Image = Global.MEisterLite.My.Resources.Resources.Vista16x16Repair_Document
        Me.tsmiRepairEntry.Name = "tsmiRepairEntry"
        Me.tsmiRepairEntry.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.tsmiRepairEntry.Size = New System.Drawing.Size(200, 22)
        Me.tsmiRepairEntry.Text = "修理の登録"
        '
        'tsmiRepairHistory
        '
        Me.tsmiRepairHistory.Image = Global.MEisterLite.My.Resources.Resources.Vista16x16Folder_Repair
        Me.tsmiRepairHistory.Name = "tsmiRepairHistory"
        Me.tsmiRepairHistory.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.tsmiRepairHistory.Size = New System.Drawing.Size(200, 22)
        Me.tsmiRepairHistory.Text = "修理履歴"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(197, 6)
        '
        'tsmiAbandonEntry
        '
        Me.tsmiAbandonEntry.Image = Global.MEisterLite.My.Resources.Resources._17廃棄済1
        Me.tsmiAbandonEntry.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmiAbandonEntry.Name = "tsmiAbandonEntry"
        Me.tsmiAbandonEntry.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.tsmiAbandonEntry.Size = New System.Drawing.Size(200, 22)
        Me.tsmiAbandonEntry.Text = "機器の廃棄"
        '
        'tsmiReborn
        '
        Me.tsmiReborn.Image = Global.MEisterLite.My.Resources.Resources.Recycle16x16
        Me.tsmiReborn.Name = "tsmiReborn"
        Me.tsmiReborn.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.tsmiReborn.Size = New System.Drawing.Size(200, 22)
        Me.tsmiReborn.Text = "廃棄機器の復活"
        '
        'tsmiTools
        '
        Me.tsmiTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.tsmiEquipList, Me.tsmiSchedule_Yearly, Me.tsmiCheckAlert, Me.ToolStripSeparator6, Me.tsmiSystemMaintenance})
        Me.tsmiTools.Name = "tsmiTools"
        Me.tsmiTools.Size = New System.Drawing.Size(61, 20)
        Me.tsmiTools.Text = "ツール(&T)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(181, 6)
        '
        'tsmiEquipList
        '
        Me.tsmiEquipList.Image = Global.MEisterLite.My.Resources.Resources.Vista16x16Folder_stuffed_
        Me.tsmiEquipList.Name = "tsmiEquipList"
        Me.tsmiEquipList.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
        Me.tsmiEquipList.Size = New System.Drawing.Size(184, 22)
        Me.tsmiEquipList.Text = "機器台帳"
        '
        'tsmiSchedule_Yearly
        '
        Me.tsmiSchedule_Yearly.Image = Global.MEisterLite.My.Resources.Resources.MaintePlan16x16_2
        Me.tsmiSchedule_Yearly.Name = "tsmiSchedule_Yearly"
        Me.tsmiSchedule_Yearly.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.tsmiSchedule_Yearly.Size = New System.Drawing.Size(184, 22)
        Me.tsmiSchedule_Yearly.Text = "年間保守計画表..."
        '
        'tsmiCheckAlert
        '
        Me.tsmiCheckAlert.Image = Global.MEisterLite.My.Resources.Resources.Vista16x16alert
        Me.tsmiCheckAlert.Name = "tsmiCheckAlert"
        Me.tsmiCheckAlert.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.tsmiCheckAlert.Size = New System.Drawing.Size(184, 22)
        Me.tsmiCheckAlert.Text = "アラートの確認"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(181, 6)
        '
        'tsmiSystemMaintenance
        '
        Me.tsmiSystemMaintenance.Image = Global.MEisterLite.My.Resources.Resources.Vista16x16Gear
        Me.tsmiSystemMaintenance.Name = "tsmiSystemMaintenance"
        Me.tsmiSystemMaintenance.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.tsmiSystemMaintenance.Size = New System.Drawing.Size(184, 22)
        Me.tsmiSystemMaintenance.Text = "ツール"
        '
        'その他ToolStripMenuItem
        '
        Me.その他ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAuthorize})
        Me.その他ToolStripMenuItem.Name = "その他ToolStripMenuItem"
        Me.その他ToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.その他ToolStripMenuItem.Text = "その他"
        '
        'tsmiAuthorize
        '
        Me.tsmiAuthorize.Image = Global.MEisterLite.My.Resources.Resources.Key16x16
        Me.tsmiAuthorize.Name = "tsmiAuthorize"
        Me.tsmiAuthorize.Size = New System.Drawing.Size(145, 22)
        Me.tsmiAuthorize.Text = "ライセンス認証..."
        '
        'tsmiHelp
        '
        Me.tsmiHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.操作マニュアルToolStripMenuItem, Me.バージョン情報ToolStripMenuItem, Me.WebサイトToolStripMenuItem})
        Me.tsmiHelp.Name = "tsmiHelp"
        Me.tsmiHelp.Size = New System.Drawing.Size(62, 20)
        Me.tsmiHelp.Text = "ヘルプ(&H)"
        '
        '操作マニュアルToolStripMenuItem
        '
        Me.操作マニュアルToolStripMenuItem.Image = Global.MEisterLite.My.Resources.Resources.HelpFile1
        Me.操作マニュアルToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.操作マニュアルToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.操作マニュアルToolStripMenuItem.Name = "操作マニュアルToolStripMenuItem"
        Me.操作マニュアルToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.操作マニュアルToolStripMenuItem.Text = "操作マニュアル"
        '
        'バージョン情報ToolStripMenuItem
        '
        Me.バージョン情報ToolStripMenuItem.Image = Global.MEisterLite.My.Resources.Resources.infoBubble
        Me.バージョン情報ToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
        Me.バージョン情報ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslblLoginUserName, Me.tsslblAuthority, Me.tsslblInfo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 709)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsslblLoginUserName
        '
        Me.tsslblLoginUserName.AutoToolTip = True
        Me.tsslblLoginUserName.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsslblLoginUserName.Name = "tsslblLoginUserName"
        Me.tsslblLoginUserName.Size = New System.Drawing.Size(121, 17)
        Me.tsslblLoginUserName.Text = "ToolStripStatusLabel1"
        Me.tsslblLoginUserName.ToolTipText = "現在このシステムを利用しているユーザ"
        '
        'tsslblAuthority
        '
        Me.tsslblAuthority.AutoToolTip = True
        Me.tsslblAuthority.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsslblAuthority.Name = "tsslblAuthority"
        Me.tsslblAuthority.Size = New System.Drawing.Size(121, 17)
        Me.tsslblAuthority.Text = "ToolStripStatusLabel1"
        Me.tsslblAuthority.ToolTipText = "実行権限"
        '
        'tsslblInfo
        '
        Me.tsslblInfo.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsslblInfo.Name = "tsslblInfo"
        Me.tsslblInfo.Size = New System.Drawing.Size(751, 17)
        Me.tsslblInfo.Spring = True
        Me.tsslblInfo.Text = "ToolStripStatusLabel1"
        Me.tsslblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnReborn
        '
        Me.btnReborn.BackColor = System.Drawing.SystemColors.Control
        Me.btnReborn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReborn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReborn.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnReborn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnReborn.Image = Global.MEisterLite.My.Resources.Resources.Recycle96x96
        Me.btnReborn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReborn.Location = New System.Drawing.Point(756, 186)
        Me.btnReborn.Name = "btnReborn"
        Me.btnReborn.Size = New System.Drawing.Size(245, 125)
        Me.btnReborn.TabIndex = 11
        Me.btnReborn.Text = "　　廃棄機器" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　の復活"
        Me.ToolTip1.SetToolTip(Me.btnReborn, "(Shift+F4)")
        Me.btnReborn.UseVisualStyleBackColor = True
        Me.btnReborn.Visible = False
        '
        'btnPeriodicCheckEntry
        '
        Me.btnPeriodicCheckEntry.BackColor = System.Drawing.SystemColors.Control
        Me.btnPeriodicCheckEntry.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPeriodicCheckEntry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPeriodicCheckEntry.Font = New System.Drawing.Font("メイリオ", 32.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPeriodicCheckEntry.ForeColor = System.Drawing.Color.Green
        Me.btnPeriodicCheckEntry.Image = Global.MEisterLite.My.Resources.Resources.Vista96x96Periodic_Document2
        Me.btnPeriodicCheckEntry.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPeriodicCheckEntry.Location = New System.Drawing.Point(254, 55)
        Me.btnPeriodicCheckEntry.Name = "btnPeriodicCheckEntry"
        Me.btnPeriodicCheckEntry.Size = New System.Drawing.Size(245, 125)
        Me.btnPeriodicCheckEntry.TabIndex = 4
        Me.btnPeriodicCheckEntry.Text = "　登録"
        Me.ToolTip1.SetToolTip(Me.btnPeriodicCheckEntry, "(F2)")
        Me.btnPeriodicCheckEntry.UseVisualStyleBackColor = True
        '
        'btnRepairHistory
        '
        Me.btnRepairHistory.BackColor = System.Drawing.SystemColors.Control
        Me.btnRepairHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRepairHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRepairHistory.Font = New System.Drawing.Font("メイリオ", 32.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRepairHistory.ForeColor = System.Drawing.Color.Red
        Me.btnRepairHistory.Image = Global.MEisterLite.My.Resources.Resources.Vista96x96Folder_Repair
        Me.btnRepairHistory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRepairHistory.Location = New System.Drawing.Point(505, 186)
        Me.btnRepairHistory.Name = "btnRepairHistory"
        Me.btnRepairHistory.Size = New System.Drawing.Size(245, 125)
        Me.btnRepairHistory.TabIndex = 8
        Me.btnRepairHistory.Text = "　履歴"
        Me.ToolTip1.SetToolTip(Me.btnRepairHistory, "(Shift+F3)")
        Me.btnRepairHistory.UseVisualStyleBackColor = True
        '
        'btnPeriodicCheckHistory
        '
        Me.btnPeriodicCheckHistory.BackColor = System.Drawing.SystemColors.Control
        Me.btnPeriodicCheckHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPeriodicCheckHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPeriodicCheckHistory.Font = New System.Drawing.Font("メイリオ", 32.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPeriodicCheckHistory.ForeColor = System.Drawing.Color.Green
        Me.btnPeriodicCheckHistory.Image = Global.MEisterLite.My.Resources.Resources.Vista96x96Folder_Periodic
        Me.btnPeriodicCheckHistory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPeriodicCheckHistory.Location = New System.Drawing.Point(254, 186)
        Me.btnPeriodicCheckHistory.Name = "btnPeriodicCheckHistory"
        Me.btnPeriodicCheckHistory.Size = New System.Drawing.Size(245, 125)
        Me.btnPeriodicCheckHistory.TabIndex = 5
        Me.btnPeriodicCheckHistory.Text = "　履歴"
        Me.ToolTip1.SetToolTip(Me.btnPeriodicCheckHistory, "(Shift+F2)")
        Me.btnPeriodicCheckHistory.UseVisualStyleBackColor = True
        '
        'btnDailyCheckHistory
        '
        Me.btnDailyCheckHistory.BackColor = System.Drawing.SystemColors.Control
        Me.btnDailyCheckHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDailyCheckHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDailyCheckHistory.Font = New System.Drawing.Font("メイリオ", 32.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDailyCheckHistory.ForeColor = System.Drawing.Color.Olive
        Me.btnDailyCheckHistory.Image = Global.MEisterLite.My.Resources.Resources.Vista96x96Folder_Check
        Me.btnDailyCheckHistory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDailyCheckHistory.Location = New System.Drawing.Point(3, 186)
        Me.btnDailyCheckHistory.Name = "btnDailyCheckHistory"
        Me.btnDailyCheckHistory.Size = New System.Drawing.Size(245, 125)
        Me.btnDailyCheckHistory.TabIndex = 2
        Me.btnDailyCheckHistory.Text = "　履歴"
        Me.ToolTip1.SetToolTip(Me.btnDailyCheckHistory, "(Shift+F1)")
        Me.btnDailyCheckHistory.UseVisualStyleBackColor = True
        '
        'btnDailyCheckEntry
        '
        Me.btnDailyCheckEntry.BackColor = System.Drawing.SystemColors.Control
        Me.btnDailyCheckEntry.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDailyCheckEntry.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDailyCheckEntry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDailyCheckEntry.Font = New System.Drawing.Font("メイリオ", 32.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDailyCheckEntry.ForeColor = System.Drawing.Color.Olive
        Me.btnDailyCheckEntry.Image = Global.MEisterLite.My.Resources.Resources.Vista96x96Check_Document
        Me.btnDailyCheckEntry.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDailyCheckEntry.Location = New System.Drawing.Point(3, 55)
        Me.btnDailyCheckEntry.Name = "btnDailyCheckEntry"
        Me.btnDailyCheckEntry.Size = New System.Drawing.Size(245, 125)
        Me.btnDailyCheckEntry.TabIndex = 1
        Me.btnDailyCheckEntry.Text = "　登録"
        Me.ToolTip1.SetToolTip(Me.btnDailyCheckEntry, "(F1)")
        Me.btnDailyCheckEntry.UseVisualStyleBackColor = True
        '
        'btnRepairEntry
        '
        Me.btnRepairEntry.BackColor = System.Drawing.SystemColors.Control
        Me.btnRepairEntry.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRepairEntry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRepairEntry.Font = New System.Drawing.Font("メイリオ", 32.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRepairEntry.ForeColor = System.Drawing.Color.Red
        Me.btnRepairEntry.Image = Global.MEisterLite.My.Resources.Resources.Vista96x96Repair_Document
        Me.btnRepairEntry.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRepairEntry.Location = New System.Drawing.Point(505, 55)
        Me.btnRepairEntry.Name = "btnRepairEntry"
        Me.btnRepairEntry.Size = New System.Drawing.Size(245, 125)
        Me.btnRepairEntry.TabIndex = 7
        Me.btnRepairEntry.Text = "　登録"
        Me.ToolTip1.SetToolTip(Me.btnRepairEntry, "(F3)")
        Me.btnRepairEntry.UseVisualStyleBackColor = True
        '
        'btnAbandonEntry
        '
        Me.btnAbandonEntry.BackColor = System.Drawing.SystemColors.Control
        Me.btnAbandonEntry.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAbandonEntry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAbandonEntry.Font = New System.Drawing.Font("メイリオ", 32.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAbandonEntry.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAbandonEntry.Image = Global.MEisterLite.My.Resources.Resources.Vista96x96Equip_Document
        Me.btnAbandonEntry.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAbandonEntry.Location = New System.Drawing.Point(756, 55)
        Me.btnAbandonEntry.Name = "btnAbandonEntry"
        Me.btnAbandonEntry.Size = New System.Drawing.Size(245, 125)
        Me.btnAbandonEntry.TabIndex = 10
        Me.btnAbandonEntry.Text = "　廃棄"
        Me.ToolTip1.SetToolTip(Me.btnAbandonEntry, "(F4)")
        Me.btnAbandonEntry.UseVisualStyleBackColor = True
        '
        'btnRefreshCombo
        '
        Me.btnRefreshCombo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshCombo.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRefreshCombo.Image = Global.MEisterLite.My.Resources.Resources.Refresh16x16
        Me.btnRefreshCombo.Location = New System.Drawing.Point(240, 29)
        Me.btnRefreshCombo.Name = "btnRefreshCombo"
        Me.btnRefreshCombo.Size = New System.Drawing.Size(32, 32)
        Me.btnRefreshCombo.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnRefreshCombo, "管理Noの一覧を更新")
        Me.btnRefreshCombo.UseVisualStyleBackColor = True
        '
        'btnShowDetail
        '
        Me.btnShowDetail.BackColor = System.Drawing.SystemColors.Control
        Me.btnShowDetail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShowDetail.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnShowDetail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnShowDetail.Image = Global.MEisterLite.My.Resources.Resources.Vista24x24Detail
        Me.btnShowDetail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnShowDetail.Location = New System.Drawing.Point(16, 144)
        Me.btnShowDetail.Name = "btnShowDetail"
        Me.btnShowDetail.Size = New System.Drawing.Size(144, 48)
        Me.btnShowDetail.TabIndex = 20
        Me.btnShowDetail.Text = "詳細情報"
        Me.ToolTip1.SetToolTip(Me.btnShowDetail, "(F12)")
        Me.btnShowDetail.UseVisualStyleBackColor = True
        '
        'btnSystemMaintenance
        '
        Me.btnSystemMaintenance.BackColor = System.Drawing.SystemColors.Control
        Me.btnSystemMaintenance.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSystemMaintenance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSystemMaintenance.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSystemMaintenance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSystemMaintenance.Image = Global.MEisterLite.My.Resources.Resources.Vista48x48Gear
        Me.btnSystemMaintenance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSystemMaintenance.Location = New System.Drawing.Point(759, 42)
        Me.btnSystemMaintenance.Name = "btnSystemMaintenance"
        Me.btnSystemMaintenance.Size = New System.Drawing.Size(246, 122)
        Me.btnSystemMaintenance.TabIndex = 4
        Me.btnSystemMaintenance.Text = "　ツール"
        Me.ToolTip1.SetToolTip(Me.btnSystemMaintenance, "(Ctrl+T)")
        Me.btnSystemMaintenance.UseVisualStyleBackColor = True
        '
        'btnEquipList
        '
        Me.btnEquipList.BackColor = System.Drawing.SystemColors.Control
        Me.btnEquipList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEquipList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEquipList.Font = New System.Drawing.Font("メイリオ", 32.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEquipList.ForeColor = System.Drawing.Color.Blue
        Me.btnEquipList.Image = Global.MEisterLite.My.Resources.Resources.Vista128x128Folder_stuffed_
        Me.btnEquipList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEquipList.Location = New System.Drawing.Point(3, 42)
        Me.btnEquipList.Name = "btnEquipList"
        Me.btnEquipList.Size = New System.Drawing.Size(246, 122)
        Me.btnEquipList.TabIndex = 1
        Me.btnEquipList.Text = "　台帳"
        Me.ToolTip1.SetToolTip(Me.btnEquipList, "(Shift+F12)")
        Me.btnEquipList.UseVisualStyleBackColor = True
        '
        'btnSchedule_Yearly
        '
        Me.btnSchedule_Yearly.BackColor = System.Drawing.SystemColors.Control
        Me.btnSchedule_Yearly.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSchedule_Yearly.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSchedule_Yearly.Font = New System.Drawing.Font("メイリオ", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSchedule_Yearly.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSchedule_Yearly.Image = Global.MEisterLite.My.Resources.Resources.MaintePlan96x96_2
        Me.btnSchedule_Yearly.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSchedule_Yearly.Location = New System.Drawing.Point(255, 42)
        Me.btnSchedule_Yearly.Name = "btnSchedule_Yearly"
        Me.btnSchedule_Yearly.Size = New System.Drawing.Size(246, 122)
        Me.btnSchedule_Yearly.TabIndex = 2
        Me.btnSchedule_Yearly.Text = "　　　年間保守" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　計画表"
        Me.ToolTip1.SetToolTip(Me.btnSchedule_Yearly, "(F10)")
        Me.btnSchedule_Yearly.UseVisualStyleBackColor = True
        '
        'btnCheckAlert
        '
        Me.btnCheckAlert.BackColor = System.Drawing.SystemColors.Control
        Me.btnCheckAlert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCheckAlert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCheckAlert.Font = New System.Drawing.Font("メイリオ", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCheckAlert.Image = Global.MEisterLite.My.Resources.Resources.Warning
        Me.btnCheckAlert.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCheckAlert.Location = New System.Drawing.Point(507, 42)
        Me.btnCheckAlert.Name = "btnCheckAlert"
        Me.btnCheckAlert.Size = New System.Drawing.Size(246, 122)
        Me.btnCheckAlert.TabIndex = 3
        Me.btnCheckAlert.Text = "　　アラートの確認"
        Me.ToolTip1.SetToolTip(Me.btnCheckAlert, "(F11)")
        Me.btnCheckAlert.UseVisualStyleBackColor = True
        '
        'tlpTools
        '
        Me.tlpTools.BackColor = System.Drawing.SystemColors.Control
        Me.tlpTools.ColumnCount = 4
        Me.tlpTools.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpTools.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpTools.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpTools.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpTools.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpTools.Controls.Add(Me.btnSystemMaintenance, 3, 1)
        Me.tlpTools.Controls.Add(Me.btnEquipList, 0, 1)
        Me.tlpTools.Controls.Add(Me.btnSchedule_Yearly, 1, 1)
        Me.tlpTools.Controls.Add(Me.Panel3, 0, 0)
        Me.tlpTools.Controls.Add(Me.btnCheckAlert, 2, 1)
        Me.tlpTools.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpTools.Location = New System.Drawing.Point(0, 542)
        Me.tlpTools.Name = "tlpTools"
        Me.tlpTools.RowCount = 2
        Me.tlpTools.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.tlpTools.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 128.0!))
        Me.tlpTools.Size = New System.Drawing.Size(1008, 167)
        Me.tlpTools.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.tlpTools.SetColumnSpan(Me.Panel3, 4)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1002, 33)
        Me.Panel3.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(1002, 24)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ツール"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'pnlEquipInfo
        '
        Me.pnlEquipInfo.BackColor = System.Drawing.SystemColors.Control
        Me.pnlEquipInfo.BackgroundImage = Global.MEisterLite.My.Resources.Resources.whiteborder
        Me.pnlEquipInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlEquipInfo.Controls.Add(Me.tlpEquip)
        Me.pnlEquipInfo.Controls.Add(Me.pnlEquipInfo_Top)
        Me.pnlEquipInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEquipInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.pnlEquipInfo.Location = New System.Drawing.Point(0, 24)
        Me.pnlEquipInfo.Name = "pnlEquipInfo"
        Me.pnlEquipInfo.Size = New System.Drawing.Size(1008, 518)
        Me.pnlEquipInfo.TabIndex = 1
        '
        'tlpEquip
        '
        Me.tlpEquip.BackColor = System.Drawing.Color.Transparent
        Me.tlpEquip.ColumnCount = 4
        Me.tlpEquip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpEquip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpEquip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpEquip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpEquip.Controls.Add(Me.btnReborn, 3, 2)
        Me.tlpEquip.Controls.Add(Me.lblAbandonCaption, 3, 0)
        Me.tlpEquip.Controls.Add(Me.lblDailyCaption, 0, 0)
        Me.tlpEquip.Controls.Add(Me.lblPeriodicCaption, 1, 0)
        Me.tlpEquip.Controls.Add(Me.btnPeriodicCheckEntry, 1, 1)
        Me.tlpEquip.Controls.Add(Me.btnRepairHistory, 2, 2)
        Me.tlpEquip.Controls.Add(Me.btnPeriodicCheckHistory, 1, 2)
        Me.tlpEquip.Controls.Add(Me.btnDailyCheckHistory, 0, 2)
        Me.tlpEquip.Controls.Add(Me.btnDailyCheckEntry, 0, 1)
        Me.tlpEquip.Controls.Add(Me.lblRepairCaption, 2, 0)
        Me.tlpEquip.Controls.Add(Me.btnRepairEntry, 2, 1)
        Me.tlpEquip.Controls.Add(Me.btnAbandonEntry, 3, 1)
        Me.tlpEquip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpEquip.Location = New System.Drawing.Point(0, 200)
        Me.tlpEquip.Name = "tlpEquip"
        Me.tlpEquip.RowCount = 3
        Me.tlpEquip.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.tlpEquip.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpEquip.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpEquip.Size = New System.Drawing.Size(1004, 314)
        Me.tlpEquip.TabIndex = 1
        '
        'lblAbandonCaption
        '
        Me.lblAbandonCaption.BackColor = System.Drawing.Color.Silver
        Me.lblAbandonCaption.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblAbandonCaption.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAbandonCaption.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAbandonCaption.Location = New System.Drawing.Point(756, 12)
        Me.lblAbandonCaption.Name = "lblAbandonCaption"
        Me.lblAbandonCaption.Size = New System.Drawing.Size(245, 40)
        Me.lblAbandonCaption.TabIndex = 9
        Me.lblAbandonCaption.Text = "廃棄"
        Me.lblAbandonCaption.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblDailyCaption
        '
        Me.lblDailyCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.lblDailyCaption.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblDailyCaption.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDailyCaption.ForeColor = System.Drawing.Color.White
        Me.lblDailyCaption.Location = New System.Drawing.Point(3, 12)
        Me.lblDailyCaption.Name = "lblDailyCaption"
        Me.lblDailyCaption.Size = New System.Drawing.Size(245, 40)
        Me.lblDailyCaption.TabIndex = 0
        Me.lblDailyCaption.Text = "日常点検"
        Me.lblDailyCaption.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblPeriodicCaption
        '
        Me.lblPeriodicCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.lblPeriodicCaption.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblPeriodicCaption.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPeriodicCaption.ForeColor = System.Drawing.Color.White
        Me.lblPeriodicCaption.Location = New System.Drawing.Point(254, 12)
        Me.lblPeriodicCaption.Name = "lblPeriodicCaption"
        Me.lblPeriodicCaption.Size = New System.Drawing.Size(245, 40)
        Me.lblPeriodicCaption.TabIndex = 3
        Me.lblPeriodicCaption.Text = "定期点検"
        Me.lblPeriodicCaption.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblRepairCaption
        '
        Me.lblRepairCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.lblRepairCaption.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRepairCaption.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRepairCaption.ForeColor = System.Drawing.Color.White
        Me.lblRepairCaption.Location = New System.Drawing.Point(505, 12)
        Me.lblRepairCaption.Name = "lblRepairCaption"
        Me.lblRepairCaption.Size = New System.Drawing.Size(245, 40)
        Me.lblRepairCaption.TabIndex = 6
        Me.lblRepairCaption.Text = "修理"
        Me.lblRepairCaption.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'pnlEquipInfo_Top
        '
        Me.pnlEquipInfo_Top.BackColor = System.Drawing.Color.Transparent
        Me.pnlEquipInfo_Top.Controls.Add(Me.pctBioHazarding)
        Me.pnlEquipInfo_Top.Controls.Add(Me.btnRefreshCombo)
        Me.pnlEquipInfo_Top.Controls.Add(Me.lblSupplierName)
        Me.pnlEquipInfo_Top.Controls.Add(Me.lblLot)
        Me.pnlEquipInfo_Top.Controls.Add(Me.lblModel)
        Me.pnlEquipInfo_Top.Controls.Add(Me.lblMakerName)
        Me.pnlEquipInfo_Top.Controls.Add(Me.lblEquipName)
        Me.pnlEquipInfo_Top.Controls.Add(Me.lblCategory)
        Me.pnlEquipInfo_Top.Controls.Add(Me.lblManagementPost)
        Me.pnlEquipInfo_Top.Controls.Add(Me.lblStatus)
        Me.pnlEquipInfo_Top.Controls.Add(Me.Label1)
        Me.pnlEquipInfo_Top.Controls.Add(Me.btnShowDetail)
        Me.pnlEquipInfo_Top.Controls.Add(Me.lblAlert)
        Me.pnlEquipInfo_Top.Controls.Add(Me.Label2)
        Me.pnlEquipInfo_Top.Controls.Add(Me.mcboEquipNo)
        Me.pnlEquipInfo_Top.Controls.Add(Me.Label7)
        Me.pnlEquipInfo_Top.Controls.Add(Me.Label13)
        Me.pnlEquipInfo_Top.Controls.Add(Me.Label15)
        Me.pnlEquipInfo_Top.Controls.Add(Me.Label5)
        Me.pnlEquipInfo_Top.Controls.Add(Me.Label14)
        Me.pnlEquipInfo_Top.Controls.Add(Me.Label3)
        Me.pnlEquipInfo_Top.Controls.Add(Me.Label11)
        Me.pnlEquipInfo_Top.Controls.Add(Me.Label9)
        Me.pnlEquipInfo_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEquipInfo_Top.Location = New System.Drawing.Point(0, 0)
        Me.pnlEquipInfo_Top.Name = "pnlEquipInfo_Top"
        Me.pnlEquipInfo_Top.Size = New System.Drawing.Size(1004, 200)
        Me.pnlEquipInfo_Top.TabIndex = 0
        '
        'pctBioHazarding
        '
        Me.pctBioHazarding.BackColor = System.Drawing.Color.Transparent
        Me.pctBioHazarding.ContextMenuStrip = Me.ctxBiohazardingF
        Me.pctBioHazarding.Image = CType(resources.GetObject("pctBioHazarding.Image"), System.Drawing.Image)
        Me.pctBioHazarding.Location = New System.Drawing.Point(112, 64)
        Me.pctBioHazarding.Name = "pctBioHazarding"
        Me.pctBioHazarding.Size = New System.Drawing.Size(24, 24)
        Me.pctBioHazarding.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctBioHazarding.TabIndex = 89
        Me.pctBioHazarding.TabStop = False
        '
        'lblSupplierName
        '
        Me.lblSupplierName.BackColor = System.Drawing.SystemColors.Info
        Me.lblSupplierName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSupplierName.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSupplierName.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblSupplierName.Location = New System.Drawing.Point(608, 158)
        Me.lblSupplierName.Name = "lblSupplierName"
        Me.lblSupplierName.Size = New System.Drawing.Size(384, 24)
        Me.lblSupplierName.TabIndex = 18
        Me.lblSupplierName.Text = "株式会社サンプル医科"
        Me.lblSupplierName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLot
        '
        Me.lblLot.BackColor = System.Drawing.SystemColors.Info
        Me.lblLot.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLot.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLot.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblLot.Location = New System.Drawing.Point(608, 134)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(384, 24)
        Me.lblLot.TabIndex = 16
        Me.lblLot.Text = "X12345"
        Me.lblLot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblModel
        '
        Me.lblModel.BackColor = System.Drawing.SystemColors.Info
        Me.lblModel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblModel.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblModel.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblModel.Location = New System.Drawing.Point(608, 110)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(384, 24)
        Me.lblModel.TabIndex = 14
        Me.lblModel.Text = "TE-161S"
        Me.lblModel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMakerName
        '
        Me.lblMakerName.BackColor = System.Drawing.SystemColors.Info
        Me.lblMakerName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMakerName.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMakerName.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblMakerName.Location = New System.Drawing.Point(608, 86)
        Me.lblMakerName.Name = "lblMakerName"
        Me.lblMakerName.Size = New System.Drawing.Size(384, 24)
        Me.lblMakerName.TabIndex = 12
        Me.lblMakerName.Text = "テルモ株式会社"
        Me.lblMakerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEquipName
        '
        Me.lblEquipName.BackColor = System.Drawing.SystemColors.Info
        Me.lblEquipName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEquipName.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEquipName.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblEquipName.Location = New System.Drawing.Point(608, 62)
        Me.lblEquipName.Name = "lblEquipName"
        Me.lblEquipName.Size = New System.Drawing.Size(384, 24)
        Me.lblEquipName.TabIndex = 10
        Me.lblEquipName.Text = "テルフュージョン輸液ポンプ"
        Me.lblEquipName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCategory
        '
        Me.lblCategory.BackColor = System.Drawing.SystemColors.Info
        Me.lblCategory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCategory.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCategory.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblCategory.Location = New System.Drawing.Point(136, 112)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(320, 24)
        Me.lblCategory.TabIndex = 8
        Me.lblCategory.Text = "Ａ病棟"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblManagementPost
        '
        Me.lblManagementPost.BackColor = System.Drawing.SystemColors.Info
        Me.lblManagementPost.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblManagementPost.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblManagementPost.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblManagementPost.Location = New System.Drawing.Point(136, 88)
        Me.lblManagementPost.Name = "lblManagementPost"
        Me.lblManagementPost.Size = New System.Drawing.Size(320, 24)
        Me.lblManagementPost.TabIndex = 6
        Me.lblManagementPost.Text = "Ａ病棟"
        Me.lblManagementPost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.SystemColors.Info
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblStatus.Location = New System.Drawing.Point(136, 64)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(320, 24)
        Me.lblStatus.TabIndex = 4
        Me.lblStatus.Text = "待機中"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1004, 23)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "機器情報"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAlert
        '
        Me.lblAlert.Font = New System.Drawing.Font("メイリオ", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAlert.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblAlert.Image = Global.MEisterLite.My.Resources.Resources.Warning
        Me.lblAlert.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAlert.Location = New System.Drawing.Point(176, 144)
        Me.lblAlert.Name = "lblAlert"
        Me.lblAlert.Size = New System.Drawing.Size(216, 48)
        Me.lblAlert.TabIndex = 19
        Me.lblAlert.Text = "点検時期超過"
        Me.lblAlert.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "管理No:"
        '
        'mcboEquipNo
        '
        Me.mcboEquipNo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.mcboEquipNo.FieldsWidth = Nothing
        Me.mcboEquipNo.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mcboEquipNo.Location = New System.Drawing.Point(136, 30)
        Me.mcboEquipNo.Name = "mcboEquipNo"
        Me.mcboEquipNo.Size = New System.Drawing.Size(100, 32)
        Me.mcboEquipNo.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(472, 134)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(134, 24)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "製造No／LotNo:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 62)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 24)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "ステータス:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(16, 86)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 24)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "管理部署:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(472, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 24)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "型式:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 110)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 24)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "カテゴリ:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(472, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 24)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "機器名称:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(472, 158)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 24)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "仕入先:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(472, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 24)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "メーカ:"
        '
        'WebサイトToolStripMenuItem
        '
        Me.WebサイトToolStripMenuItem.Name = "WebサイトToolStripMenuItem"
        Me.WebサイトToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.WebサイトToolStripMenuItem.Text = "Webサイト..."
        '
        'frmMainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 731)
        Me.Controls.Add(Me.pnlEquipInfo)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.tlpTools)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMainMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MEister Lite ::ME機器管理システム:: メインメニュー"
        Me.ctxBiohazardingF.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.tlpTools.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnlEquipInfo.ResumeLayout(False)
        Me.tlpEquip.ResumeLayout(False)
        Me.pnlEquipInfo_Top.ResumeLayout(False)
        Me.pnlEquipInfo_Top.PerformLayout()
        CType(Me.pctBioHazarding, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnDailyCheckEntry As System.Windows.Forms.Button
    Friend WithEvents btnPeriodicCheckEntry As System.Windows.Forms.Button
    Friend WithEvents btnRepairEntry As System.Windows.Forms.Button
    Friend WithEvents btnAbandonEntry As System.Windows.Forms.Button
    Friend WithEvents btnEquipList As System.Windows.Forms.Button
    Friend WithEvents pnlEquipInfo As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblEquipName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents mcboEquipNo As AldaDex.Win.Controls.MultiColumnComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents lblSupplierName As System.Windows.Forms.Label
    Friend WithEvents lblMakerName As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblManagementPost As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnShowDetail As System.Windows.Forms.Button
    Friend WithEvents tlpTools As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblDailyCaption As System.Windows.Forms.Label
    Friend WithEvents lblPeriodicCaption As System.Windows.Forms.Label
    Friend WithEvents lblRepairCaption As System.Windows.Forms.Label
    Friend WithEvents btnDailyCheckHistory As System.Windows.Forms.Button
    Friend WithEvents btnPeriodicCheckHistory As System.Windows.Forms.Button
    Friend WithEvents btnRepairHistory As System.Windows.Forms.Button
    Friend WithEvents lblCategory As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblAlert As System.Windows.Forms.Label
    Friend WithEvents pctBioHazarding As PictureBox
    Friend WithEvents ctxBiohazardingF As ContextMenuStrip
    Friend WithEvents tsmiBiohazardingF As ToolStripMenuItem
    Friend WithEvents Label4 As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents tsmiFile As ToolStripMenuItem
    Friend WithEvents tsmiQuit As ToolStripMenuItem
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents tsslblInfo As ToolStripStatusLabel
    Friend WithEvents tsmiOperation As ToolStripMenuItem
    Friend WithEvents tsmiDailyCheckEntry As ToolStripMenuItem
    Friend WithEvents tsmiDailyCheckHistory As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tsmiPeriodicCheckEntry As ToolStripMenuItem
    Friend WithEvents tsmiPeriodicCheckHistory As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents tsmiRepairEntry As ToolStripMenuItem
    Friend WithEvents tsmiRepairHistory As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents tsmiEquipList As ToolStripMenuItem
    Friend WithEvents tsmiAbandonEntry As ToolStripMenuItem
    Friend WithEvents tsmiSystemMaintenance As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents btnSchedule_Yearly As Button
    Friend WithEvents btnReborn As Button
    Friend WithEvents lblAbandonCaption As Label
    Friend WithEvents tsslblLoginUserName As ToolStripStatusLabel
    Friend WithEvents tsmiLogOff As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents pnlEquipInfo_Top As Panel
    Friend WithEvents tlpEquip As TableLayoutPanel
    Friend WithEvents btnSystemMaintenance As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents tsslblAuthority As ToolStripStatusLabel
    Friend WithEvents tsmiReborn As ToolStripMenuItem
    Friend WithEvents tsmiSchedule_Yearly As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents tsmiShowDetail As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btnCheckAlert As Button
    Friend WithEvents tsmiCheckAlert As ToolStripMenuItem
    Friend WithEvents btnRefreshCombo As Button
    Friend WithEvents その他ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tsmiAuthorize As ToolStripMenuItem
    Friend WithEvents tsmiTools As ToolStripMenuItem
    Friend WithEvents tsmiHelp As ToolStripMenuItem
    Friend WithEvents 操作マニュアルToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents バージョン情報ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WebサイトToolStripMenuItem As ToolStripMenuItem
End Class
