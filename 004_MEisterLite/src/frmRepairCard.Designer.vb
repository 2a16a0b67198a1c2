Partial Class frmRepairCard
	Inherits System.Windows.Forms.Form

	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'修正するには、Windows フォーム デザイナを使用してください。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRepairCard))
		Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
		Me.miFile = New System.Windows.Forms.ToolStripMenuItem()
		Me.miSave = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.miPrint = New System.Windows.Forms.ToolStripMenuItem()
		Me.miPreview = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.miClose = New System.Windows.Forms.ToolStripMenuItem()
		Me.miEdit = New System.Windows.Forms.ToolStripMenuItem()
		Me.miEditInfo = New System.Windows.Forms.ToolStripMenuItem()
		Me.miDelete = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
		Me.miAttachedFile = New System.Windows.Forms.ToolStripMenuItem()
		Me.miATFAdd = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
		Me.miATFOpenByApp = New System.Windows.Forms.ToolStripMenuItem()
		Me.miATFOpen = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
		Me.miATFDelete = New System.Windows.Forms.ToolStripMenuItem()
		Me.miView = New System.Windows.Forms.ToolStripMenuItem()
		Me.miPartsMaster = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
		Me.tsbSave = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
		Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
		Me.tsbPreview = New System.Windows.Forms.ToolStripButton()
		Me.tsbDelete = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
		Me.tsbATFAddNew = New System.Windows.Forms.ToolStripButton()
		Me.tsbATFOpenByApp = New System.Windows.Forms.ToolStripButton()
		Me.tsbATFOpen = New System.Windows.Forms.ToolStripButton()
		Me.tsbATFDelete = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
		Me.tsbLabel = New System.Windows.Forms.ToolStripButton()
		Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
		Me.sbpInfo = New System.Windows.Forms.ToolStripStatusLabel()
		Me.sbpDateOfRegister = New System.Windows.Forms.ToolStripStatusLabel()
		Me.sbpDateOfUpdate = New System.Windows.Forms.ToolStripStatusLabel()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cboResult = New System.Windows.Forms.ComboBox()
		Me.cboAbondonmentReason = New System.Windows.Forms.ComboBox()
		Me.cmdGetStartDate = New System.Windows.Forms.Button()
		Me.cmdGetEndDate = New System.Windows.Forms.Button()
		Me.cboUser = New System.Windows.Forms.ComboBox()
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.imgListView = New System.Windows.Forms.ImageList(Me.components)
		Me.imgPartsMaster_L = New System.Windows.Forms.ImageList(Me.components)
		Me.imgPartsMaster = New System.Windows.Forms.ImageList(Me.components)
		Me.imgStatusBarPanel = New System.Windows.Forms.ImageList(Me.components)
		Me.img16 = New System.Windows.Forms.ImageList(Me.components)
		Me.pnlEquipInfo = New System.Windows.Forms.Panel()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.lblEquipCode = New System.Windows.Forms.Label()
		Me.lblEquipName = New System.Windows.Forms.Label()
		Me.lblCategoryName = New System.Windows.Forms.Label()
		Me.lblModelName = New System.Windows.Forms.Label()
		Me.lblLotNo = New System.Windows.Forms.Label()
		Me.lblPurchaceDate = New System.Windows.Forms.Label()
		Me.lblAbondonDate = New System.Windows.Forms.Label()
		Me.lblPurchacePrice = New System.Windows.Forms.Label()
		Me.lblFixedPrice = New System.Windows.Forms.Label()
		Me.lblYearyMainteCost = New System.Windows.Forms.Label()
		Me.chkYearyMainte = New System.Windows.Forms.CheckBox()
		Me.Label43 = New System.Windows.Forms.Label()
		Me.Label85 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label36 = New System.Windows.Forms.Label()
		Me.Label37 = New System.Windows.Forms.Label()
		Me.Label19 = New System.Windows.Forms.Label()
		Me.Label81 = New System.Windows.Forms.Label()
		Me.Label84 = New System.Windows.Forms.Label()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.Label38 = New System.Windows.Forms.Label()
		Me.lvDocuments = New System.Windows.Forms.ListView()
		Me.cmnuListView = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.cmiATFAdd = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
		Me.cmiATFOpenByApp = New System.Windows.Forms.ToolStripMenuItem()
		Me.cmiATFOpen = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
		Me.表示VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.tsmiLargeIcon = New System.Windows.Forms.ToolStripMenuItem()
		Me.tsmiSmallIcon = New System.Windows.Forms.ToolStripMenuItem()
		Me.tsmiList = New System.Windows.Forms.ToolStripMenuItem()
		Me.tsmiDetails = New System.Windows.Forms.ToolStripMenuItem()
		Me.tsmiTile = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
		Me.cmiATFDelete = New System.Windows.Forms.ToolStripMenuItem()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.txtNeededCost = New System.Windows.Forms.TextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label35 = New System.Windows.Forms.Label()
		Me.lblPartsCost = New System.Windows.Forms.Label()
		Me.Label32 = New System.Windows.Forms.Label()
		Me.Label41 = New System.Windows.Forms.Label()
		Me.lblID = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.txtMemo = New System.Windows.Forms.TextBox()
		Me.txtStartDate = New System.Windows.Forms.TextBox()
		Me.txtMainteHours = New System.Windows.Forms.TextBox()
		Me.txtEndDate = New System.Windows.Forms.TextBox()
		Me.txtMakerEstimated = New System.Windows.Forms.TextBox()
		Me.txtMakerNeededCost = New System.Windows.Forms.TextBox()
		Me.cboMainte = New System.Windows.Forms.ComboBox()
		Me.chkAbondon = New System.Windows.Forms.CheckBox()
		Me.chkFinish = New System.Windows.Forms.CheckBox()
		Me.chkMakerRepair = New System.Windows.Forms.CheckBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label60 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label25 = New System.Windows.Forms.Label()
		Me.cboSource = New System.Windows.Forms.ComboBox()
		Me.Label29 = New System.Windows.Forms.Label()
		Me.Label17 = New System.Windows.Forms.Label()
		Me.Label23 = New System.Windows.Forms.Label()
		Me.Label22 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.Label28 = New System.Windows.Forms.Label()
		Me.lblMainteDays = New System.Windows.Forms.Label()
		Me.lblAmountDays = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label26 = New System.Windows.Forms.Label()
		Me.Label24 = New System.Windows.Forms.Label()
		Me.lblAmountHours = New System.Windows.Forms.Label()
		Me.Label27 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.lblBalance = New System.Windows.Forms.Label()
		Me.Label31 = New System.Windows.Forms.Label()
		Me.Label33 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.lblAmountCosts = New System.Windows.Forms.Label()
		Me.Label30 = New System.Windows.Forms.Label()
		Me.Label92 = New System.Windows.Forms.Label()
		Me.Label70 = New System.Windows.Forms.Label()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.Label34 = New System.Windows.Forms.Label()
		Me.Label45 = New System.Windows.Forms.Label()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.GroupBox3 = New System.Windows.Forms.GroupBox()
		Me.lvParts_Used = New System.Windows.Forms.ListView()
		Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.cmiTiling = New System.Windows.Forms.ToolStripMenuItem()
		Me.cmiLIco = New System.Windows.Forms.ToolStripMenuItem()
		Me.cmiSIco = New System.Windows.Forms.ToolStripMenuItem()
		Me.cmiList = New System.Windows.Forms.ToolStripMenuItem()
		Me.cmiDetail = New System.Windows.Forms.ToolStripMenuItem()
		Me.cmiSeparator = New System.Windows.Forms.ToolStripSeparator()
		Me.cmiDelItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.cmiDelAll = New System.Windows.Forms.ToolStripMenuItem()
		Me.lblPartsCountZ = New System.Windows.Forms.Label()
		Me.Label48 = New System.Windows.Forms.Label()
		Me.Label47 = New System.Windows.Forms.Label()
		Me.Label42 = New System.Windows.Forms.Label()
		Me.lblPartsCount = New System.Windows.Forms.Label()
		Me.Panel3 = New System.Windows.Forms.Panel()
		Me.cmdLVParts_List = New System.Windows.Forms.Button()
		Me.cmdLVParts_LICO = New System.Windows.Forms.Button()
		Me.cmdLVParts_SICO = New System.Windows.Forms.Button()
		Me.cmdLVParts_Detail = New System.Windows.Forms.Button()
		Me.cmdShowMParts = New System.Windows.Forms.Button()
		Me.Label55 = New System.Windows.Forms.Label()
		Me.lblPartsCostZ = New System.Windows.Forms.Label()
		Me.Label49 = New System.Windows.Forms.Label()
		Me.Label54 = New System.Windows.Forms.Label()
		Me.imgParts48 = New System.Windows.Forms.ImageList(Me.components)
		Me.Label11 = New System.Windows.Forms.Label()
		Me.nudStartHour = New System.Windows.Forms.NumericUpDown()
		Me.Label39 = New System.Windows.Forms.Label()
		Me.nudStartMinute = New System.Windows.Forms.NumericUpDown()
		Me.cmdSetStartTime = New System.Windows.Forms.Button()
		Me.Label40 = New System.Windows.Forms.Label()
		Me.nudEndHour = New System.Windows.Forms.NumericUpDown()
		Me.Label44 = New System.Windows.Forms.Label()
		Me.nudEndMinute = New System.Windows.Forms.NumericUpDown()
		Me.cmdSetEndTime = New System.Windows.Forms.Button()
		Me.cmdGetNow_CheckStart = New System.Windows.Forms.Button()
		Me.cmdGetNow_CheckEnd = New System.Windows.Forms.Button()
		Me.MenuStrip1.SuspendLayout()
		Me.ToolStrip1.SuspendLayout()
		Me.StatusStrip1.SuspendLayout()
		Me.pnlEquipInfo.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.cmnuListView.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.ContextMenuStrip1.SuspendLayout()
		Me.Panel3.SuspendLayout()
		CType(Me.nudStartHour, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nudStartMinute, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nudEndHour, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nudEndMinute, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'MenuStrip1
		'
		Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFile, Me.miEdit, Me.miView})
		Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip1.Name = "MenuStrip1"
		Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 3, 0, 3)
		Me.MenuStrip1.Size = New System.Drawing.Size(1138, 25)
		Me.MenuStrip1.TabIndex = 2
		Me.MenuStrip1.Text = "MenuStrip1"
		'
		'miFile
		'
		Me.miFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miSave, Me.ToolStripSeparator1, Me.miPrint, Me.miPreview, Me.ToolStripSeparator2, Me.miClose})
		Me.miFile.Name = "miFile"
		Me.miFile.Size = New System.Drawing.Size(67, 19)
		Me.miFile.Text = "ファイル(&F)"
		'
		'miSave
		'
		Me.miSave.Name = "miSave"
		Me.miSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
		Me.miSave.Size = New System.Drawing.Size(221, 22)
		Me.miSave.Text = "保存(&S)"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(218, 6)
		'
		'miPrint
		'
		Me.miPrint.Name = "miPrint"
		Me.miPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
		Me.miPrint.Size = New System.Drawing.Size(221, 22)
		Me.miPrint.Text = "印刷(&P)"
		'
		'miPreview
		'
		Me.miPreview.Name = "miPreview"
		Me.miPreview.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
		Me.miPreview.Size = New System.Drawing.Size(221, 22)
		Me.miPreview.Text = "印刷プレビュー..."
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(218, 6)
		'
		'miClose
		'
		Me.miClose.Name = "miClose"
		Me.miClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
		Me.miClose.Size = New System.Drawing.Size(221, 22)
		Me.miClose.Text = "閉じる(&X)"
		'
		'miEdit
		'
		Me.miEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miEditInfo, Me.miDelete, Me.ToolStripSeparator3, Me.miAttachedFile})
		Me.miEdit.Name = "miEdit"
		Me.miEdit.Size = New System.Drawing.Size(57, 19)
		Me.miEdit.Text = "編集(&E)"
		'
		'miEditInfo
		'
		Me.miEditInfo.Name = "miEditInfo"
		Me.miEditInfo.Size = New System.Drawing.Size(167, 22)
		Me.miEditInfo.Text = "機器情報を編集"
		Me.miEditInfo.Visible = False
		'
		'miDelete
		'
		Me.miDelete.Name = "miDelete"
		Me.miDelete.Size = New System.Drawing.Size(167, 22)
		Me.miDelete.Text = "このデータを削除(&D)"
		'
		'ToolStripSeparator3
		'
		Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
		Me.ToolStripSeparator3.Size = New System.Drawing.Size(164, 6)
		'
		'miAttachedFile
		'
		Me.miAttachedFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miATFAdd, Me.ToolStripSeparator4, Me.miATFOpenByApp, Me.miATFOpen, Me.ToolStripSeparator5, Me.miATFDelete})
		Me.miAttachedFile.Name = "miAttachedFile"
		Me.miAttachedFile.Size = New System.Drawing.Size(167, 22)
		Me.miAttachedFile.Text = "添付ファイル"
		'
		'miATFAdd
		'
		Me.miATFAdd.Name = "miATFAdd"
		Me.miATFAdd.Size = New System.Drawing.Size(200, 22)
		Me.miATFAdd.Text = "新規追加"
		'
		'ToolStripSeparator4
		'
		Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
		Me.ToolStripSeparator4.Size = New System.Drawing.Size(197, 6)
		'
		'miATFOpenByApp
		'
		Me.miATFOpenByApp.Name = "miATFOpenByApp"
		Me.miATFOpenByApp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
		Me.miATFOpenByApp.Size = New System.Drawing.Size(200, 22)
		Me.miATFOpenByApp.Text = "開く(&O)..."
		'
		'miATFOpen
		'
		Me.miATFOpen.Name = "miATFOpen"
		Me.miATFOpen.ShortcutKeys = System.Windows.Forms.Keys.F12
		Me.miATFOpen.Size = New System.Drawing.Size(200, 22)
		Me.miATFOpen.Text = "登録情報を開く(&A)..."
		'
		'ToolStripSeparator5
		'
		Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
		Me.ToolStripSeparator5.Size = New System.Drawing.Size(197, 6)
		'
		'miATFDelete
		'
		Me.miATFDelete.Name = "miATFDelete"
		Me.miATFDelete.Size = New System.Drawing.Size(200, 22)
		Me.miATFDelete.Text = "削除(&X)"
		'
		'miView
		'
		Me.miView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miPartsMaster})
		Me.miView.Name = "miView"
		Me.miView.Size = New System.Drawing.Size(58, 19)
		Me.miView.Text = "表示(&V)"
		Me.miView.Visible = False
		'
		'miPartsMaster
		'
		Me.miPartsMaster.Name = "miPartsMaster"
		Me.miPartsMaster.Size = New System.Drawing.Size(174, 22)
		Me.miPartsMaster.Text = "部品マスタの表示(&P)"
		'
		'ToolStrip1
		'
		Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.ToolStripSeparator6, Me.tsbPrint, Me.tsbPreview, Me.tsbDelete, Me.ToolStripSeparator7, Me.tsbATFAddNew, Me.tsbATFOpenByApp, Me.tsbATFOpen, Me.tsbATFDelete, Me.ToolStripSeparator8, Me.tsbLabel})
		Me.ToolStrip1.Location = New System.Drawing.Point(0, 25)
		Me.ToolStrip1.Name = "ToolStrip1"
		Me.ToolStrip1.Size = New System.Drawing.Size(1138, 25)
		Me.ToolStrip1.TabIndex = 5
		Me.ToolStrip1.Text = "ToolStrip1"
		'
		'tsbSave
		'
		Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.tsbSave.Image = My.Resources.Resources.saveHS
		Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.tsbSave.Name = "tsbSave"
		Me.tsbSave.Size = New System.Drawing.Size(23, 22)
		Me.tsbSave.Text = "保存"
		'
		'ToolStripSeparator6
		'
		Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
		Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
		'
		'tsbPrint
		'
		Me.tsbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.tsbPrint.Image = My.Resources.Resources.PrintHS
		Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.tsbPrint.Name = "tsbPrint"
		Me.tsbPrint.Size = New System.Drawing.Size(23, 22)
		Me.tsbPrint.Text = "印刷"
		'
		'tsbPreview
		'
		Me.tsbPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.tsbPreview.Image = My.Resources.Resources.PrintPreviewHS
		Me.tsbPreview.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.tsbPreview.Name = "tsbPreview"
		Me.tsbPreview.Size = New System.Drawing.Size(23, 22)
		Me.tsbPreview.Text = "印刷プレビュー..."
		'
		'tsbDelete
		'
		Me.tsbDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.tsbDelete.Image = My.Resources.Resources.delete1
		Me.tsbDelete.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.tsbDelete.Name = "tsbDelete"
		Me.tsbDelete.Size = New System.Drawing.Size(23, 22)
		Me.tsbDelete.Text = "このデータを削除"
		'
		'ToolStripSeparator7
		'
		Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
		Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
		'
		'tsbATFAddNew
		'
		Me.tsbATFAddNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.tsbATFAddNew.Image = My.Resources.Resources.AttachmentHS
		Me.tsbATFAddNew.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.tsbATFAddNew.Name = "tsbATFAddNew"
		Me.tsbATFAddNew.Size = New System.Drawing.Size(23, 22)
		Me.tsbATFAddNew.Text = "添付ファイルの追加"
		'
		'tsbATFOpenByApp
		'
		Me.tsbATFOpenByApp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.tsbATFOpenByApp.Image = My.Resources.Resources.FullScreenHS
		Me.tsbATFOpenByApp.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.tsbATFOpenByApp.Name = "tsbATFOpenByApp"
		Me.tsbATFOpenByApp.Size = New System.Drawing.Size(23, 22)
		Me.tsbATFOpenByApp.Text = "添付ファイルを関連アプリケーションから開く..."
		'
		'tsbATFOpen
		'
		Me.tsbATFOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.tsbATFOpen.Image = My.Resources.Resources.Properties
		Me.tsbATFOpen.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.tsbATFOpen.Name = "tsbATFOpen"
		Me.tsbATFOpen.Size = New System.Drawing.Size(23, 22)
		Me.tsbATFOpen.Text = "添付ファイルカードを開く..."
		'
		'tsbATFDelete
		'
		Me.tsbATFDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.tsbATFDelete.Image = My.Resources.Resources.FileDelete16
		Me.tsbATFDelete.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.tsbATFDelete.Name = "tsbATFDelete"
		Me.tsbATFDelete.Size = New System.Drawing.Size(23, 22)
		Me.tsbATFDelete.Text = "添付ファイルの削除"
		'
		'ToolStripSeparator8
		'
		Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
		Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
		'
		'tsbLabel
		'
		Me.tsbLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.tsbLabel.Image = My.Resources.Resources.BarCodeHS
		Me.tsbLabel.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.tsbLabel.Name = "tsbLabel"
		Me.tsbLabel.Size = New System.Drawing.Size(23, 22)
		Me.tsbLabel.Text = "定期点検済ラベルを印刷する..."
		'
		'StatusStrip1
		'
		Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sbpInfo, Me.sbpDateOfRegister, Me.sbpDateOfUpdate})
		Me.StatusStrip1.Location = New System.Drawing.Point(0, 589)
		Me.StatusStrip1.Name = "StatusStrip1"
		Me.StatusStrip1.Size = New System.Drawing.Size(1138, 24)
		Me.StatusStrip1.SizingGrip = False
		Me.StatusStrip1.TabIndex = 6
		Me.StatusStrip1.Text = "StatusStrip1"
		'
		'sbpInfo
		'
		Me.sbpInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.sbpInfo.Name = "sbpInfo"
		Me.sbpInfo.Size = New System.Drawing.Size(877, 19)
		Me.sbpInfo.Spring = True
		Me.sbpInfo.Text = "ToolStripStatusLabel1"
		Me.sbpInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'sbpDateOfRegister
		'
		Me.sbpDateOfRegister.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
		Me.sbpDateOfRegister.Name = "sbpDateOfRegister"
		Me.sbpDateOfRegister.Size = New System.Drawing.Size(123, 19)
		Me.sbpDateOfRegister.Text = "ToolStripStatusLabel1"
		'
		'sbpDateOfUpdate
		'
		Me.sbpDateOfUpdate.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
		Me.sbpDateOfUpdate.Name = "sbpDateOfUpdate"
		Me.sbpDateOfUpdate.Size = New System.Drawing.Size(123, 19)
		Me.sbpDateOfUpdate.Text = "ToolStripStatusLabel1"
		'
		'cboResult
		'
		Me.cboResult.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboResult.DropDownWidth = 200
		Me.cboResult.Enabled = False
		Me.cboResult.Location = New System.Drawing.Point(312, 128)
		Me.cboResult.Name = "cboResult"
		Me.cboResult.Size = New System.Drawing.Size(288, 26)
		Me.cboResult.TabIndex = 85
		Me.ToolTip1.SetToolTip(Me.cboResult, "対応結果")
		'
		'cboAbondonmentReason
		'
		Me.cboAbondonmentReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboAbondonmentReason.DropDownWidth = 200
		Me.cboAbondonmentReason.Enabled = False
		Me.cboAbondonmentReason.Location = New System.Drawing.Point(312, 160)
		Me.cboAbondonmentReason.Name = "cboAbondonmentReason"
		Me.cboAbondonmentReason.Size = New System.Drawing.Size(288, 26)
		Me.cboAbondonmentReason.TabIndex = 88
		Me.ToolTip1.SetToolTip(Me.cboAbondonmentReason, "廃棄理由")
		Me.cboAbondonmentReason.Visible = False
		'
		'cmdGetStartDate
		'
		Me.cmdGetStartDate.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetStartDate.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmdGetStartDate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmdGetStartDate.Font = New System.Drawing.Font("MS UI Gothic", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdGetStartDate.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.cmdGetStartDate.Location = New System.Drawing.Point(424, 192)
		Me.cmdGetStartDate.Name = "cmdGetStartDate"
		Me.cmdGetStartDate.Size = New System.Drawing.Size(25, 25)
		Me.cmdGetStartDate.TabIndex = 92
		Me.cmdGetStartDate.Text = "●"
		Me.ToolTip1.SetToolTip(Me.cmdGetStartDate, "日付を選択できます...")
		Me.cmdGetStartDate.UseVisualStyleBackColor = False
		'
		'cmdGetEndDate
		'
		Me.cmdGetEndDate.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetEndDate.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmdGetEndDate.Enabled = False
		Me.cmdGetEndDate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmdGetEndDate.Font = New System.Drawing.Font("MS UI Gothic", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdGetEndDate.Location = New System.Drawing.Point(424, 224)
		Me.cmdGetEndDate.Name = "cmdGetEndDate"
		Me.cmdGetEndDate.Size = New System.Drawing.Size(25, 25)
		Me.cmdGetEndDate.TabIndex = 95
		Me.cmdGetEndDate.Text = "●"
		Me.ToolTip1.SetToolTip(Me.cmdGetEndDate, "日付を選択できます...")
		Me.cmdGetEndDate.UseVisualStyleBackColor = False
		'
		'cboUser
		'
		Me.cboUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboUser.Location = New System.Drawing.Point(312, 344)
		Me.cboUser.Name = "cboUser"
		Me.cboUser.Size = New System.Drawing.Size(112, 26)
		Me.cboUser.TabIndex = 78
		Me.ToolTip1.SetToolTip(Me.cboUser, "ユーザ")
		'
		'ImageList1
		'
		Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
		Me.ImageList1.Images.SetKeyName(0, "")
		Me.ImageList1.Images.SetKeyName(1, "")
		Me.ImageList1.Images.SetKeyName(2, "")
		'
		'imgListView
		'
		Me.imgListView.ImageStream = CType(resources.GetObject("imgListView.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imgListView.TransparentColor = System.Drawing.Color.Transparent
		Me.imgListView.Images.SetKeyName(0, "")
		Me.imgListView.Images.SetKeyName(1, "")
		Me.imgListView.Images.SetKeyName(2, "")
		Me.imgListView.Images.SetKeyName(3, "")
		'
		'imgPartsMaster_L
		'
		Me.imgPartsMaster_L.ImageStream = CType(resources.GetObject("imgPartsMaster_L.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imgPartsMaster_L.TransparentColor = System.Drawing.Color.Transparent
		Me.imgPartsMaster_L.Images.SetKeyName(0, "")
		Me.imgPartsMaster_L.Images.SetKeyName(1, "")
		Me.imgPartsMaster_L.Images.SetKeyName(2, "")
		'
		'imgPartsMaster
		'
		Me.imgPartsMaster.ImageStream = CType(resources.GetObject("imgPartsMaster.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imgPartsMaster.TransparentColor = System.Drawing.Color.Transparent
		Me.imgPartsMaster.Images.SetKeyName(0, "")
		Me.imgPartsMaster.Images.SetKeyName(1, "")
		Me.imgPartsMaster.Images.SetKeyName(2, "")
		'
		'imgStatusBarPanel
		'
		Me.imgStatusBarPanel.ImageStream = CType(resources.GetObject("imgStatusBarPanel.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imgStatusBarPanel.TransparentColor = System.Drawing.Color.Transparent
		Me.imgStatusBarPanel.Images.SetKeyName(0, "")
		Me.imgStatusBarPanel.Images.SetKeyName(1, "")
		Me.imgStatusBarPanel.Images.SetKeyName(2, "")
		Me.imgStatusBarPanel.Images.SetKeyName(3, "")
		Me.imgStatusBarPanel.Images.SetKeyName(4, "")
		Me.imgStatusBarPanel.Images.SetKeyName(5, "")
		Me.imgStatusBarPanel.Images.SetKeyName(6, "")
		Me.imgStatusBarPanel.Images.SetKeyName(7, "")
		Me.imgStatusBarPanel.Images.SetKeyName(8, "")
		'
		'img16
		'
		Me.img16.ImageStream = CType(resources.GetObject("img16.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.img16.TransparentColor = System.Drawing.Color.Transparent
		Me.img16.Images.SetKeyName(0, "")
		Me.img16.Images.SetKeyName(1, "")
		'
		'pnlEquipInfo
		'
		Me.pnlEquipInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.pnlEquipInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pnlEquipInfo.Controls.Add(Me.Panel1)
		Me.pnlEquipInfo.Dock = System.Windows.Forms.DockStyle.Left
		Me.pnlEquipInfo.Location = New System.Drawing.Point(0, 50)
		Me.pnlEquipInfo.Name = "pnlEquipInfo"
		Me.pnlEquipInfo.Size = New System.Drawing.Size(200, 539)
		Me.pnlEquipInfo.TabIndex = 7
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.White
		Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel1.Controls.Add(Me.lblEquipCode)
		Me.Panel1.Controls.Add(Me.lblEquipName)
		Me.Panel1.Controls.Add(Me.lblCategoryName)
		Me.Panel1.Controls.Add(Me.lblModelName)
		Me.Panel1.Controls.Add(Me.lblLotNo)
		Me.Panel1.Controls.Add(Me.lblPurchaceDate)
		Me.Panel1.Controls.Add(Me.lblAbondonDate)
		Me.Panel1.Controls.Add(Me.lblPurchacePrice)
		Me.Panel1.Controls.Add(Me.lblFixedPrice)
		Me.Panel1.Controls.Add(Me.lblYearyMainteCost)
		Me.Panel1.Controls.Add(Me.chkYearyMainte)
		Me.Panel1.Controls.Add(Me.Label43)
		Me.Panel1.Controls.Add(Me.Label85)
		Me.Panel1.Controls.Add(Me.Label2)
		Me.Panel1.Controls.Add(Me.Label36)
		Me.Panel1.Controls.Add(Me.Label37)
		Me.Panel1.Controls.Add(Me.Label19)
		Me.Panel1.Controls.Add(Me.Label81)
		Me.Panel1.Controls.Add(Me.Label84)
		Me.Panel1.Controls.Add(Me.Label21)
		Me.Panel1.Controls.Add(Me.Label38)
		Me.Panel1.Location = New System.Drawing.Point(8, 8)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(180, 504)
		Me.Panel1.TabIndex = 22
		'
		'lblEquipCode
		'
		Me.lblEquipCode.BackColor = System.Drawing.SystemColors.Info
		Me.lblEquipCode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblEquipCode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEquipCode.Location = New System.Drawing.Point(8, 24)
		Me.lblEquipCode.Name = "lblEquipCode"
		Me.lblEquipCode.Size = New System.Drawing.Size(164, 24)
		Me.lblEquipCode.TabIndex = 1
		Me.lblEquipCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblEquipName
		'
		Me.lblEquipName.BackColor = System.Drawing.SystemColors.Info
		Me.lblEquipName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblEquipName.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblEquipName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEquipName.Location = New System.Drawing.Point(8, 72)
		Me.lblEquipName.Name = "lblEquipName"
		Me.lblEquipName.Size = New System.Drawing.Size(164, 24)
		Me.lblEquipName.TabIndex = 3
		Me.lblEquipName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblCategoryName
		'
		Me.lblCategoryName.BackColor = System.Drawing.SystemColors.Info
		Me.lblCategoryName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCategoryName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCategoryName.Location = New System.Drawing.Point(8, 120)
		Me.lblCategoryName.Name = "lblCategoryName"
		Me.lblCategoryName.Size = New System.Drawing.Size(164, 24)
		Me.lblCategoryName.TabIndex = 5
		Me.lblCategoryName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblModelName
		'
		Me.lblModelName.BackColor = System.Drawing.SystemColors.Info
		Me.lblModelName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblModelName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblModelName.Location = New System.Drawing.Point(8, 168)
		Me.lblModelName.Name = "lblModelName"
		Me.lblModelName.Size = New System.Drawing.Size(164, 24)
		Me.lblModelName.TabIndex = 7
		Me.lblModelName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblLotNo
		'
		Me.lblLotNo.BackColor = System.Drawing.SystemColors.Info
		Me.lblLotNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblLotNo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLotNo.Location = New System.Drawing.Point(8, 216)
		Me.lblLotNo.Name = "lblLotNo"
		Me.lblLotNo.Size = New System.Drawing.Size(164, 24)
		Me.lblLotNo.TabIndex = 9
		Me.lblLotNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblPurchaceDate
		'
		Me.lblPurchaceDate.BackColor = System.Drawing.SystemColors.Info
		Me.lblPurchaceDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblPurchaceDate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPurchaceDate.Location = New System.Drawing.Point(8, 264)
		Me.lblPurchaceDate.Name = "lblPurchaceDate"
		Me.lblPurchaceDate.Size = New System.Drawing.Size(164, 24)
		Me.lblPurchaceDate.TabIndex = 11
		Me.lblPurchaceDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblAbondonDate
		'
		Me.lblAbondonDate.BackColor = System.Drawing.SystemColors.Info
		Me.lblAbondonDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAbondonDate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAbondonDate.Location = New System.Drawing.Point(8, 312)
		Me.lblAbondonDate.Name = "lblAbondonDate"
		Me.lblAbondonDate.Size = New System.Drawing.Size(164, 24)
		Me.lblAbondonDate.TabIndex = 13
		Me.lblAbondonDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblPurchacePrice
		'
		Me.lblPurchacePrice.BackColor = System.Drawing.SystemColors.Info
		Me.lblPurchacePrice.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblPurchacePrice.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPurchacePrice.Location = New System.Drawing.Point(8, 360)
		Me.lblPurchacePrice.Name = "lblPurchacePrice"
		Me.lblPurchacePrice.Size = New System.Drawing.Size(164, 24)
		Me.lblPurchacePrice.TabIndex = 15
		Me.lblPurchacePrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblFixedPrice
		'
		Me.lblFixedPrice.BackColor = System.Drawing.SystemColors.Info
		Me.lblFixedPrice.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblFixedPrice.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFixedPrice.Location = New System.Drawing.Point(8, 408)
		Me.lblFixedPrice.Name = "lblFixedPrice"
		Me.lblFixedPrice.Size = New System.Drawing.Size(164, 24)
		Me.lblFixedPrice.TabIndex = 17
		Me.lblFixedPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblYearyMainteCost
		'
		Me.lblYearyMainteCost.BackColor = System.Drawing.SystemColors.Info
		Me.lblYearyMainteCost.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblYearyMainteCost.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblYearyMainteCost.Location = New System.Drawing.Point(88, 464)
		Me.lblYearyMainteCost.Name = "lblYearyMainteCost"
		Me.lblYearyMainteCost.Size = New System.Drawing.Size(84, 24)
		Me.lblYearyMainteCost.TabIndex = 21
		Me.lblYearyMainteCost.Text = "\999,999,999"
		Me.lblYearyMainteCost.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'chkYearyMainte
		'
		Me.chkYearyMainte.AutoSize = True
		Me.chkYearyMainte.Enabled = False
		Me.chkYearyMainte.Location = New System.Drawing.Point(8, 440)
		Me.chkYearyMainte.Name = "chkYearyMainte"
		Me.chkYearyMainte.Size = New System.Drawing.Size(123, 22)
		Me.chkYearyMainte.TabIndex = 18
		Me.chkYearyMainte.Text = "年間保守契約あり"
		'
		'Label43
		'
		Me.Label43.AutoSize = True
		Me.Label43.BackColor = System.Drawing.Color.Transparent
		Me.Label43.ForeColor = System.Drawing.Color.Black
		Me.Label43.Location = New System.Drawing.Point(8, 464)
		Me.Label43.Name = "Label43"
		Me.Label43.Size = New System.Drawing.Size(80, 18)
		Me.Label43.TabIndex = 20
		Me.Label43.Text = "年間保守費用"
		Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label85
		'
		Me.Label85.AutoSize = True
		Me.Label85.BackColor = System.Drawing.Color.Transparent
		Me.Label85.ForeColor = System.Drawing.Color.Black
		Me.Label85.Location = New System.Drawing.Point(8, 8)
		Me.Label85.Name = "Label85"
		Me.Label85.Size = New System.Drawing.Size(53, 18)
		Me.Label85.TabIndex = 0
		Me.Label85.Text = "管理No:"
		Me.Label85.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Location = New System.Drawing.Point(8, 56)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(61, 18)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "機器名称:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'Label36
		'
		Me.Label36.AutoSize = True
		Me.Label36.BackColor = System.Drawing.Color.Transparent
		Me.Label36.ForeColor = System.Drawing.Color.Black
		Me.Label36.Location = New System.Drawing.Point(8, 104)
		Me.Label36.Name = "Label36"
		Me.Label36.Size = New System.Drawing.Size(61, 18)
		Me.Label36.TabIndex = 4
		Me.Label36.Text = "カテゴリ:"
		Me.Label36.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'Label37
		'
		Me.Label37.AutoSize = True
		Me.Label37.BackColor = System.Drawing.Color.Transparent
		Me.Label37.ForeColor = System.Drawing.Color.Black
		Me.Label37.Location = New System.Drawing.Point(8, 152)
		Me.Label37.Name = "Label37"
		Me.Label37.Size = New System.Drawing.Size(37, 18)
		Me.Label37.TabIndex = 6
		Me.Label37.Text = "型式:"
		Me.Label37.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.BackColor = System.Drawing.Color.Transparent
		Me.Label19.ForeColor = System.Drawing.Color.Black
		Me.Label19.Location = New System.Drawing.Point(8, 200)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(133, 18)
		Me.Label19.TabIndex = 8
		Me.Label19.Text = "製造番号／ロット番号:"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'Label81
		'
		Me.Label81.AutoSize = True
		Me.Label81.BackColor = System.Drawing.Color.Transparent
		Me.Label81.ForeColor = System.Drawing.Color.Black
		Me.Label81.Location = New System.Drawing.Point(8, 248)
		Me.Label81.Name = "Label81"
		Me.Label81.Size = New System.Drawing.Size(73, 18)
		Me.Label81.TabIndex = 10
		Me.Label81.Text = "購入年月日:"
		Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label84
		'
		Me.Label84.AutoSize = True
		Me.Label84.BackColor = System.Drawing.Color.Transparent
		Me.Label84.ForeColor = System.Drawing.Color.Black
		Me.Label84.Location = New System.Drawing.Point(8, 296)
		Me.Label84.Name = "Label84"
		Me.Label84.Size = New System.Drawing.Size(73, 18)
		Me.Label84.TabIndex = 12
		Me.Label84.Text = "廃棄年月日:"
		Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.BackColor = System.Drawing.Color.Transparent
		Me.Label21.ForeColor = System.Drawing.Color.Black
		Me.Label21.Location = New System.Drawing.Point(8, 344)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(61, 18)
		Me.Label21.TabIndex = 14
		Me.Label21.Text = "購入価格:"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label38
		'
		Me.Label38.AutoSize = True
		Me.Label38.BackColor = System.Drawing.Color.Transparent
		Me.Label38.ForeColor = System.Drawing.Color.Black
		Me.Label38.Location = New System.Drawing.Point(8, 392)
		Me.Label38.Name = "Label38"
		Me.Label38.Size = New System.Drawing.Size(37, 18)
		Me.Label38.TabIndex = 16
		Me.Label38.Text = "定価:"
		Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lvDocuments
		'
		Me.lvDocuments.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.lvDocuments.ContextMenuStrip = Me.cmnuListView
		Me.lvDocuments.HideSelection = False
		Me.lvDocuments.Location = New System.Drawing.Point(200, 480)
		Me.lvDocuments.Name = "lvDocuments"
		Me.lvDocuments.Size = New System.Drawing.Size(552, 104)
		Me.lvDocuments.TabIndex = 132
		Me.lvDocuments.UseCompatibleStateImageBehavior = False
		'
		'cmnuListView
		'
		Me.cmnuListView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiATFAdd, Me.ToolStripSeparator9, Me.cmiATFOpenByApp, Me.cmiATFOpen, Me.ToolStripSeparator10, Me.表示VToolStripMenuItem, Me.ToolStripSeparator11, Me.cmiATFDelete})
		Me.cmnuListView.Name = "cmnuListView"
		Me.cmnuListView.Size = New System.Drawing.Size(201, 132)
		'
		'cmiATFAdd
		'
		Me.cmiATFAdd.Name = "cmiATFAdd"
		Me.cmiATFAdd.Size = New System.Drawing.Size(200, 22)
		Me.cmiATFAdd.Text = "新規追加..."
		'
		'ToolStripSeparator9
		'
		Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
		Me.ToolStripSeparator9.Size = New System.Drawing.Size(197, 6)
		'
		'cmiATFOpenByApp
		'
		Me.cmiATFOpenByApp.Name = "cmiATFOpenByApp"
		Me.cmiATFOpenByApp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
		Me.cmiATFOpenByApp.Size = New System.Drawing.Size(200, 22)
		Me.cmiATFOpenByApp.Text = "開く(&O)..."
		'
		'cmiATFOpen
		'
		Me.cmiATFOpen.Name = "cmiATFOpen"
		Me.cmiATFOpen.ShortcutKeys = System.Windows.Forms.Keys.F12
		Me.cmiATFOpen.Size = New System.Drawing.Size(200, 22)
		Me.cmiATFOpen.Text = "登録情報を開く(&A)..."
		'
		'ToolStripSeparator10
		'
		Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
		Me.ToolStripSeparator10.Size = New System.Drawing.Size(197, 6)
		'
		'表示VToolStripMenuItem
		'
		Me.表示VToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLargeIcon, Me.tsmiSmallIcon, Me.tsmiList, Me.tsmiDetails, Me.tsmiTile})
		Me.表示VToolStripMenuItem.Name = "表示VToolStripMenuItem"
		Me.表示VToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
		Me.表示VToolStripMenuItem.Text = "表示(&V)"
		'
		'tsmiLargeIcon
		'
		Me.tsmiLargeIcon.Name = "tsmiLargeIcon"
		Me.tsmiLargeIcon.Size = New System.Drawing.Size(153, 22)
		Me.tsmiLargeIcon.Text = "大きいアイコン(&I)"
		'
		'tsmiSmallIcon
		'
		Me.tsmiSmallIcon.Name = "tsmiSmallIcon"
		Me.tsmiSmallIcon.Size = New System.Drawing.Size(153, 22)
		Me.tsmiSmallIcon.Text = "小さいアイコン(&S)"
		'
		'tsmiList
		'
		Me.tsmiList.Name = "tsmiList"
		Me.tsmiList.Size = New System.Drawing.Size(153, 22)
		Me.tsmiList.Text = "一覧表示(&L)"
		'
		'tsmiDetails
		'
		Me.tsmiDetails.Name = "tsmiDetails"
		Me.tsmiDetails.Size = New System.Drawing.Size(153, 22)
		Me.tsmiDetails.Text = "詳細表示(&D)"
		'
		'tsmiTile
		'
		Me.tsmiTile.Name = "tsmiTile"
		Me.tsmiTile.Size = New System.Drawing.Size(153, 22)
		Me.tsmiTile.Text = "並べて表示(&T)"
		'
		'ToolStripSeparator11
		'
		Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
		Me.ToolStripSeparator11.Size = New System.Drawing.Size(197, 6)
		'
		'cmiATFDelete
		'
		Me.cmiATFDelete.Name = "cmiATFDelete"
		Me.cmiATFDelete.Size = New System.Drawing.Size(200, 22)
		Me.cmiATFDelete.Text = "削除(&X)"
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
		Me.GroupBox1.Controls.Add(Me.txtNeededCost)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Controls.Add(Me.Label35)
		Me.GroupBox1.Controls.Add(Me.lblPartsCost)
		Me.GroupBox1.Controls.Add(Me.Label32)
		Me.GroupBox1.Controls.Add(Me.Label41)
		Me.GroupBox1.Location = New System.Drawing.Point(632, 190)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(208, 82)
		Me.GroupBox1.TabIndex = 131
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "自家修理費用"
		'
		'txtNeededCost
		'
		Me.txtNeededCost.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtNeededCost.Location = New System.Drawing.Point(120, 48)
		Me.txtNeededCost.Name = "txtNeededCost"
		Me.txtNeededCost.Size = New System.Drawing.Size(56, 25)
		Me.txtNeededCost.TabIndex = 39
		Me.txtNeededCost.Text = "0"
		Me.txtNeededCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Location = New System.Drawing.Point(32, 48)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(49, 18)
		Me.Label5.TabIndex = 38
		Me.Label5.Text = "その他:"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label35
		'
		Me.Label35.AutoSize = True
		Me.Label35.BackColor = System.Drawing.Color.Transparent
		Me.Label35.Location = New System.Drawing.Point(32, 24)
		Me.Label35.Name = "Label35"
		Me.Label35.Size = New System.Drawing.Size(61, 18)
		Me.Label35.TabIndex = 38
		Me.Label35.Text = "使用部品:"
		Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblPartsCost
		'
		Me.lblPartsCost.BackColor = System.Drawing.SystemColors.Info
		Me.lblPartsCost.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblPartsCost.ForeColor = System.Drawing.SystemColors.InfoText
		Me.lblPartsCost.Location = New System.Drawing.Point(120, 16)
		Me.lblPartsCost.Name = "lblPartsCost"
		Me.lblPartsCost.Size = New System.Drawing.Size(56, 25)
		Me.lblPartsCost.TabIndex = 38
		Me.lblPartsCost.Text = "0"
		Me.lblPartsCost.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label32
		'
		Me.Label32.BackColor = System.Drawing.Color.Transparent
		Me.Label32.Location = New System.Drawing.Point(184, 56)
		Me.Label32.Name = "Label32"
		Me.Label32.Size = New System.Drawing.Size(16, 23)
		Me.Label32.TabIndex = 40
		Me.Label32.Text = "円"
		Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label41
		'
		Me.Label41.BackColor = System.Drawing.Color.Transparent
		Me.Label41.Location = New System.Drawing.Point(184, 24)
		Me.Label41.Name = "Label41"
		Me.Label41.Size = New System.Drawing.Size(16, 23)
		Me.Label41.TabIndex = 40
		Me.Label41.Text = "円"
		Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblID
		'
		Me.lblID.BackColor = System.Drawing.SystemColors.Info
		Me.lblID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblID.Location = New System.Drawing.Point(312, 64)
		Me.lblID.Name = "lblID"
		Me.lblID.Size = New System.Drawing.Size(72, 19)
		Me.lblID.TabIndex = 130
		Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(224, 64)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(51, 18)
		Me.Label1.TabIndex = 129
		Me.Label1.Text = "履歴ID:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtMemo
		'
		Me.txtMemo.AcceptsReturn = True
		Me.txtMemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtMemo.Location = New System.Drawing.Point(200, 392)
		Me.txtMemo.Multiline = True
		Me.txtMemo.Name = "txtMemo"
		Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.txtMemo.Size = New System.Drawing.Size(552, 64)
		Me.txtMemo.TabIndex = 128
		'
		'txtStartDate
		'
		Me.txtStartDate.Location = New System.Drawing.Point(352, 192)
		Me.txtStartDate.Name = "txtStartDate"
		Me.txtStartDate.Size = New System.Drawing.Size(72, 25)
		Me.txtStartDate.TabIndex = 91
		'
		'txtMainteHours
		'
		Me.txtMainteHours.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtMainteHours.Location = New System.Drawing.Point(312, 288)
		Me.txtMainteHours.Name = "txtMainteHours"
		Me.txtMainteHours.Size = New System.Drawing.Size(56, 25)
		Me.txtMainteHours.TabIndex = 103
		Me.txtMainteHours.Text = "0"
		Me.txtMainteHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtEndDate
		'
		Me.txtEndDate.Enabled = False
		Me.txtEndDate.Location = New System.Drawing.Point(352, 224)
		Me.txtEndDate.Name = "txtEndDate"
		Me.txtEndDate.Size = New System.Drawing.Size(72, 25)
		Me.txtEndDate.TabIndex = 94
		'
		'txtMakerEstimated
		'
		Me.txtMakerEstimated.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtMakerEstimated.Location = New System.Drawing.Point(752, 166)
		Me.txtMakerEstimated.Name = "txtMakerEstimated"
		Me.txtMakerEstimated.Size = New System.Drawing.Size(56, 25)
		Me.txtMakerEstimated.TabIndex = 113
		Me.txtMakerEstimated.Text = "0"
		Me.txtMakerEstimated.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtMakerNeededCost
		'
		Me.txtMakerNeededCost.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtMakerNeededCost.Location = New System.Drawing.Point(752, 312)
		Me.txtMakerNeededCost.Name = "txtMakerNeededCost"
		Me.txtMakerNeededCost.Size = New System.Drawing.Size(56, 25)
		Me.txtMakerNeededCost.TabIndex = 114
		Me.txtMakerNeededCost.Text = "0"
		Me.txtMakerNeededCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cboMainte
		'
		Me.cboMainte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboMainte.DropDownWidth = 136
		Me.cboMainte.Location = New System.Drawing.Point(712, 96)
		Me.cboMainte.Name = "cboMainte"
		Me.cboMainte.Size = New System.Drawing.Size(170, 26)
		Me.cboMainte.TabIndex = 82
		'
		'chkAbondon
		'
		Me.chkAbondon.AutoSize = True
		Me.chkAbondon.BackColor = System.Drawing.Color.Transparent
		Me.chkAbondon.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkAbondon.Location = New System.Drawing.Point(224, 160)
		Me.chkAbondon.Name = "chkAbondon"
		Me.chkAbondon.Size = New System.Drawing.Size(80, 22)
		Me.chkAbondon.TabIndex = 87
		Me.chkAbondon.Text = "廃棄済:　"
		Me.chkAbondon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkAbondon.UseVisualStyleBackColor = False
		Me.chkAbondon.Visible = False
		'
		'chkFinish
		'
		Me.chkFinish.AutoSize = True
		Me.chkFinish.BackColor = System.Drawing.Color.Transparent
		Me.chkFinish.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkFinish.Location = New System.Drawing.Point(224, 128)
		Me.chkFinish.Name = "chkFinish"
		Me.chkFinish.Size = New System.Drawing.Size(80, 22)
		Me.chkFinish.TabIndex = 84
		Me.chkFinish.Text = "対応完了:"
		Me.chkFinish.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkFinish.UseVisualStyleBackColor = False
		'
		'chkMakerRepair
		'
		Me.chkMakerRepair.AutoSize = True
		Me.chkMakerRepair.BackColor = System.Drawing.Color.Transparent
		Me.chkMakerRepair.Location = New System.Drawing.Point(712, 128)
		Me.chkMakerRepair.Name = "chkMakerRepair"
		Me.chkMakerRepair.Size = New System.Drawing.Size(99, 22)
		Me.chkMakerRepair.TabIndex = 83
		Me.chkMakerRepair.Text = "メーカー修理"
		Me.chkMakerRepair.UseVisualStyleBackColor = False
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Location = New System.Drawing.Point(624, 126)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(61, 18)
		Me.Label7.TabIndex = 86
		Me.Label7.Text = "対応結果:"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomRight
		Me.Label7.Visible = False
		'
		'Label60
		'
		Me.Label60.AutoSize = True
		Me.Label60.BackColor = System.Drawing.Color.Transparent
		Me.Label60.Location = New System.Drawing.Point(624, 150)
		Me.Label60.Name = "Label60"
		Me.Label60.Size = New System.Drawing.Size(61, 18)
		Me.Label60.TabIndex = 89
		Me.Label60.Text = "廃棄理由:"
		Me.Label60.TextAlign = System.Drawing.ContentAlignment.BottomRight
		Me.Label60.Visible = False
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Location = New System.Drawing.Point(224, 96)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(61, 18)
		Me.Label4.TabIndex = 79
		Me.Label4.Text = "発生原因:"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label25
		'
		Me.Label25.AutoSize = True
		Me.Label25.BackColor = System.Drawing.Color.Transparent
		Me.Label25.Location = New System.Drawing.Point(624, 96)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(61, 18)
		Me.Label25.TabIndex = 81
		Me.Label25.Text = "対応区分:"
		Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'cboSource
		'
		Me.cboSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSource.DropDownWidth = 136
		Me.cboSource.Location = New System.Drawing.Point(312, 96)
		Me.cboSource.Name = "cboSource"
		Me.cboSource.Size = New System.Drawing.Size(288, 26)
		Me.cboSource.TabIndex = 80
		'
		'Label29
		'
		Me.Label29.AutoSize = True
		Me.Label29.BackColor = System.Drawing.Color.Transparent
		Me.Label29.Location = New System.Drawing.Point(376, 296)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(32, 18)
		Me.Label29.TabIndex = 104
		Me.Label29.Text = "時間"
		Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.Color.Transparent
		Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label17.Location = New System.Drawing.Point(232, 252)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(369, 1)
		Me.Label17.TabIndex = 97
		'
		'Label23
		'
		Me.Label23.AutoSize = True
		Me.Label23.BackColor = System.Drawing.Color.Transparent
		Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label23.Location = New System.Drawing.Point(224, 256)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(16, 16)
		Me.Label23.TabIndex = 98
		Me.Label23.Text = "="
		Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label22
		'
		Me.Label22.AutoSize = True
		Me.Label22.BackColor = System.Drawing.Color.Transparent
		Me.Label22.Location = New System.Drawing.Point(248, 192)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(49, 18)
		Me.Label22.TabIndex = 90
		Me.Label22.Text = "開始日:"
		Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.Location = New System.Drawing.Point(248, 288)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(61, 18)
		Me.Label8.TabIndex = 102
		Me.Label8.Text = "所要時間:"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.BackColor = System.Drawing.Color.Transparent
		Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label16.Location = New System.Drawing.Point(224, 224)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(24, 16)
		Me.Label16.TabIndex = 96
		Me.Label16.Text = "-）"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.Color.Transparent
		Me.Label10.Location = New System.Drawing.Point(248, 224)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(49, 18)
		Me.Label10.TabIndex = 93
		Me.Label10.Text = "終了日:"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.BackColor = System.Drawing.Color.Transparent
		Me.Label18.Location = New System.Drawing.Point(248, 256)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(61, 18)
		Me.Label18.TabIndex = 99
		Me.Label18.Text = "所要日数:"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label28
		'
		Me.Label28.AutoSize = True
		Me.Label28.BackColor = System.Drawing.Color.Transparent
		Me.Label28.Location = New System.Drawing.Point(376, 264)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(20, 18)
		Me.Label28.TabIndex = 101
		Me.Label28.Text = "日"
		Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblMainteDays
		'
		Me.lblMainteDays.BackColor = System.Drawing.SystemColors.Info
		Me.lblMainteDays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblMainteDays.Location = New System.Drawing.Point(312, 256)
		Me.lblMainteDays.Name = "lblMainteDays"
		Me.lblMainteDays.Size = New System.Drawing.Size(56, 24)
		Me.lblMainteDays.TabIndex = 100
		Me.lblMainteDays.Text = "0"
		Me.lblMainteDays.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'lblAmountDays
		'
		Me.lblAmountDays.BackColor = System.Drawing.SystemColors.Info
		Me.lblAmountDays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAmountDays.Location = New System.Drawing.Point(488, 64)
		Me.lblAmountDays.Name = "lblAmountDays"
		Me.lblAmountDays.Size = New System.Drawing.Size(56, 24)
		Me.lblAmountDays.TabIndex = 106
		Me.lblAmountDays.Text = "0"
		Me.lblAmountDays.TextAlign = System.Drawing.ContentAlignment.BottomRight
		Me.lblAmountDays.Visible = False
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Location = New System.Drawing.Point(392, 64)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(97, 18)
		Me.Label9.TabIndex = 105
		Me.Label9.Text = "累計ダウン日数:"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label9.Visible = False
		'
		'Label26
		'
		Me.Label26.AutoSize = True
		Me.Label26.BackColor = System.Drawing.Color.Transparent
		Me.Label26.Location = New System.Drawing.Point(552, 72)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(20, 18)
		Me.Label26.TabIndex = 107
		Me.Label26.Text = "日"
		Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label26.Visible = False
		'
		'Label24
		'
		Me.Label24.AutoSize = True
		Me.Label24.BackColor = System.Drawing.Color.Transparent
		Me.Label24.Location = New System.Drawing.Point(568, 64)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(85, 18)
		Me.Label24.TabIndex = 108
		Me.Label24.Text = "累計保守時間:"
		Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label24.Visible = False
		'
		'lblAmountHours
		'
		Me.lblAmountHours.BackColor = System.Drawing.SystemColors.Info
		Me.lblAmountHours.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAmountHours.Location = New System.Drawing.Point(664, 64)
		Me.lblAmountHours.Name = "lblAmountHours"
		Me.lblAmountHours.Size = New System.Drawing.Size(56, 24)
		Me.lblAmountHours.TabIndex = 109
		Me.lblAmountHours.Text = "0"
		Me.lblAmountHours.TextAlign = System.Drawing.ContentAlignment.BottomRight
		Me.lblAmountHours.Visible = False
		'
		'Label27
		'
		Me.Label27.AutoSize = True
		Me.Label27.BackColor = System.Drawing.Color.Transparent
		Me.Label27.Location = New System.Drawing.Point(728, 72)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(32, 18)
		Me.Label27.TabIndex = 110
		Me.Label27.Text = "時間"
		Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label27.Visible = False
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label3.Location = New System.Drawing.Point(616, 272)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(224, 1)
		Me.Label3.TabIndex = 118
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.Color.Transparent
		Me.Label12.Location = New System.Drawing.Point(624, 166)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(109, 18)
		Me.Label12.TabIndex = 111
		Me.Label12.Text = "メーカー見積金額:"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.Color.Transparent
		Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label15.Location = New System.Drawing.Point(608, 280)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(16, 16)
		Me.Label15.TabIndex = 119
		Me.Label15.Text = "="
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.BackColor = System.Drawing.Color.Transparent
		Me.Label13.Location = New System.Drawing.Point(624, 280)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(37, 18)
		Me.Label13.TabIndex = 120
		Me.Label13.Text = "差額:"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblBalance
		'
		Me.lblBalance.BackColor = System.Drawing.SystemColors.Info
		Me.lblBalance.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblBalance.Location = New System.Drawing.Point(752, 280)
		Me.lblBalance.Name = "lblBalance"
		Me.lblBalance.Size = New System.Drawing.Size(56, 25)
		Me.lblBalance.TabIndex = 121
		Me.lblBalance.Text = "0"
		Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'Label31
		'
		Me.Label31.AutoSize = True
		Me.Label31.BackColor = System.Drawing.Color.Transparent
		Me.Label31.Location = New System.Drawing.Point(816, 288)
		Me.Label31.Name = "Label31"
		Me.Label31.Size = New System.Drawing.Size(20, 18)
		Me.Label31.TabIndex = 122
		Me.Label31.Text = "円"
		Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label33
		'
		Me.Label33.BackColor = System.Drawing.Color.Transparent
		Me.Label33.Location = New System.Drawing.Point(808, 166)
		Me.Label33.Name = "Label33"
		Me.Label33.Size = New System.Drawing.Size(16, 23)
		Me.Label33.TabIndex = 115
		Me.Label33.Text = "円"
		Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Location = New System.Drawing.Point(624, 352)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(85, 18)
		Me.Label6.TabIndex = 123
		Me.Label6.Text = "累計保守費用:"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label6.Visible = False
		'
		'lblAmountCosts
		'
		Me.lblAmountCosts.BackColor = System.Drawing.SystemColors.Info
		Me.lblAmountCosts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAmountCosts.Location = New System.Drawing.Point(752, 344)
		Me.lblAmountCosts.Name = "lblAmountCosts"
		Me.lblAmountCosts.Size = New System.Drawing.Size(56, 25)
		Me.lblAmountCosts.TabIndex = 124
		Me.lblAmountCosts.Text = "0"
		Me.lblAmountCosts.TextAlign = System.Drawing.ContentAlignment.BottomRight
		Me.lblAmountCosts.Visible = False
		'
		'Label30
		'
		Me.Label30.AutoSize = True
		Me.Label30.BackColor = System.Drawing.Color.Transparent
		Me.Label30.Location = New System.Drawing.Point(816, 352)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(20, 18)
		Me.Label30.TabIndex = 125
		Me.Label30.Text = "円"
		Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label30.Visible = False
		'
		'Label92
		'
		Me.Label92.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label92.AutoSize = True
		Me.Label92.BackColor = System.Drawing.Color.Transparent
		Me.Label92.Location = New System.Drawing.Point(216, 376)
		Me.Label92.Name = "Label92"
		Me.Label92.Size = New System.Drawing.Size(37, 18)
		Me.Label92.TabIndex = 126
		Me.Label92.Text = "備考:"
		Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label70
		'
		Me.Label70.AutoSize = True
		Me.Label70.BackColor = System.Drawing.Color.Transparent
		Me.Label70.Location = New System.Drawing.Point(216, 344)
		Me.Label70.Name = "Label70"
		Me.Label70.Size = New System.Drawing.Size(49, 18)
		Me.Label70.TabIndex = 77
		Me.Label70.Text = "登録者:"
		Me.Label70.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.BackColor = System.Drawing.Color.Transparent
		Me.Label20.Location = New System.Drawing.Point(816, 320)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(20, 18)
		Me.Label20.TabIndex = 116
		Me.Label20.Text = "円"
		Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label34
		'
		Me.Label34.AutoSize = True
		Me.Label34.BackColor = System.Drawing.Color.Transparent
		Me.Label34.Location = New System.Drawing.Point(624, 312)
		Me.Label34.Name = "Label34"
		Me.Label34.Size = New System.Drawing.Size(109, 18)
		Me.Label34.TabIndex = 112
		Me.Label34.Text = "メーカー修理金額:"
		Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label45
		'
		Me.Label45.AutoSize = True
		Me.Label45.BackColor = System.Drawing.Color.Transparent
		Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label45.Location = New System.Drawing.Point(608, 250)
		Me.Label45.Name = "Label45"
		Me.Label45.Size = New System.Drawing.Size(24, 16)
		Me.Label45.TabIndex = 117
		Me.Label45.Text = "-）"
		Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label14
		'
		Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.Color.Transparent
		Me.Label14.Location = New System.Drawing.Point(216, 464)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(85, 18)
		Me.Label14.TabIndex = 127
		Me.Label14.Text = "添付ファイル:"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox3
		'
		Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
		Me.GroupBox3.Controls.Add(Me.lvParts_Used)
		Me.GroupBox3.Controls.Add(Me.lblPartsCountZ)
		Me.GroupBox3.Controls.Add(Me.Label48)
		Me.GroupBox3.Controls.Add(Me.Label47)
		Me.GroupBox3.Controls.Add(Me.Label42)
		Me.GroupBox3.Controls.Add(Me.lblPartsCount)
		Me.GroupBox3.Controls.Add(Me.Panel3)
		Me.GroupBox3.Controls.Add(Me.cmdShowMParts)
		Me.GroupBox3.Controls.Add(Me.Label55)
		Me.GroupBox3.Controls.Add(Me.lblPartsCostZ)
		Me.GroupBox3.Controls.Add(Me.Label49)
		Me.GroupBox3.Controls.Add(Me.Label54)
		Me.GroupBox3.Location = New System.Drawing.Point(888, 64)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(240, 512)
		Me.GroupBox3.TabIndex = 133
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = "自家修理使用部品"
		'
		'lvParts_Used
		'
		Me.lvParts_Used.AllowColumnReorder = True
		Me.lvParts_Used.AllowDrop = True
		Me.lvParts_Used.ContextMenuStrip = Me.ContextMenuStrip1
		Me.lvParts_Used.FullRowSelect = True
		Me.lvParts_Used.GridLines = True
		Me.lvParts_Used.HideSelection = False
		Me.lvParts_Used.Location = New System.Drawing.Point(8, 56)
		Me.lvParts_Used.MultiSelect = False
		Me.lvParts_Used.Name = "lvParts_Used"
		Me.lvParts_Used.Size = New System.Drawing.Size(224, 376)
		Me.lvParts_Used.TabIndex = 47
		Me.lvParts_Used.UseCompatibleStateImageBehavior = False
		Me.lvParts_Used.View = System.Windows.Forms.View.Tile
		'
		'ContextMenuStrip1
		'
		Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiTiling, Me.cmiLIco, Me.cmiSIco, Me.cmiList, Me.cmiDetail, Me.cmiSeparator, Me.cmiDelItem, Me.cmiDelAll})
		Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
		Me.ContextMenuStrip1.Size = New System.Drawing.Size(197, 164)
		'
		'cmiTiling
		'
		Me.cmiTiling.Checked = True
		Me.cmiTiling.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cmiTiling.Name = "cmiTiling"
		Me.cmiTiling.Size = New System.Drawing.Size(196, 22)
		Me.cmiTiling.Text = "並べて表示"
		'
		'cmiLIco
		'
		Me.cmiLIco.Name = "cmiLIco"
		Me.cmiLIco.Size = New System.Drawing.Size(196, 22)
		Me.cmiLIco.Text = "大きいアイコン"
		'
		'cmiSIco
		'
		Me.cmiSIco.Name = "cmiSIco"
		Me.cmiSIco.Size = New System.Drawing.Size(196, 22)
		Me.cmiSIco.Text = "小さいアイコン"
		'
		'cmiList
		'
		Me.cmiList.Name = "cmiList"
		Me.cmiList.Size = New System.Drawing.Size(196, 22)
		Me.cmiList.Text = "一覧"
		'
		'cmiDetail
		'
		Me.cmiDetail.Name = "cmiDetail"
		Me.cmiDetail.Size = New System.Drawing.Size(196, 22)
		Me.cmiDetail.Text = "詳細表示"
		'
		'cmiSeparator
		'
		Me.cmiSeparator.Name = "cmiSeparator"
		Me.cmiSeparator.Size = New System.Drawing.Size(193, 6)
		'
		'cmiDelItem
		'
		Me.cmiDelItem.Name = "cmiDelItem"
		Me.cmiDelItem.Size = New System.Drawing.Size(196, 22)
		Me.cmiDelItem.Text = "この部品をリストから削除"
		'
		'cmiDelAll
		'
		Me.cmiDelAll.Name = "cmiDelAll"
		Me.cmiDelAll.Size = New System.Drawing.Size(196, 22)
		Me.cmiDelAll.Text = "リストから部品を全て削除"
		'
		'lblPartsCountZ
		'
		Me.lblPartsCountZ.BackColor = System.Drawing.SystemColors.Info
		Me.lblPartsCountZ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblPartsCountZ.Location = New System.Drawing.Point(128, 448)
		Me.lblPartsCountZ.Name = "lblPartsCountZ"
		Me.lblPartsCountZ.Size = New System.Drawing.Size(72, 25)
		Me.lblPartsCountZ.TabIndex = 6
		Me.lblPartsCountZ.Text = "0"
		Me.lblPartsCountZ.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'Label48
		'
		Me.Label48.AutoSize = True
		Me.Label48.Location = New System.Drawing.Point(40, 448)
		Me.Label48.Name = "Label48"
		Me.Label48.Size = New System.Drawing.Size(61, 18)
		Me.Label48.TabIndex = 5
		Me.Label48.Text = "部品点数:"
		Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label47
		'
		Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label47.Location = New System.Drawing.Point(9, 440)
		Me.Label47.Name = "Label47"
		Me.Label47.Size = New System.Drawing.Size(223, 2)
		Me.Label47.TabIndex = 4
		Me.Label47.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'Label42
		'
		Me.Label42.Location = New System.Drawing.Point(208, 32)
		Me.Label42.Name = "Label42"
		Me.Label42.Size = New System.Drawing.Size(16, 16)
		Me.Label42.TabIndex = 2
		Me.Label42.Text = "件"
		Me.Label42.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'lblPartsCount
		'
		Me.lblPartsCount.Location = New System.Drawing.Point(136, 32)
		Me.lblPartsCount.Name = "lblPartsCount"
		Me.lblPartsCount.Size = New System.Drawing.Size(64, 16)
		Me.lblPartsCount.TabIndex = 1
		Me.lblPartsCount.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'Panel3
		'
		Me.Panel3.Controls.Add(Me.cmdLVParts_List)
		Me.Panel3.Controls.Add(Me.cmdLVParts_LICO)
		Me.Panel3.Controls.Add(Me.cmdLVParts_SICO)
		Me.Panel3.Controls.Add(Me.cmdLVParts_Detail)
		Me.Panel3.Location = New System.Drawing.Point(88, 0)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(96, 24)
		Me.Panel3.TabIndex = 46
		Me.Panel3.Visible = False
		'
		'cmdLVParts_List
		'
		Me.cmdLVParts_List.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLVParts_List.BackgroundImage = CType(resources.GetObject("cmdLVParts_List.BackgroundImage"), System.Drawing.Image)
		Me.cmdLVParts_List.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmdLVParts_List.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmdLVParts_List.ImageIndex = 0
		Me.cmdLVParts_List.ImageList = Me.imgListView
		Me.cmdLVParts_List.Location = New System.Drawing.Point(48, 0)
		Me.cmdLVParts_List.Name = "cmdLVParts_List"
		Me.cmdLVParts_List.Size = New System.Drawing.Size(24, 24)
		Me.cmdLVParts_List.TabIndex = 2
		Me.cmdLVParts_List.UseVisualStyleBackColor = False
		'
		'cmdLVParts_LICO
		'
		Me.cmdLVParts_LICO.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLVParts_LICO.BackgroundImage = CType(resources.GetObject("cmdLVParts_LICO.BackgroundImage"), System.Drawing.Image)
		Me.cmdLVParts_LICO.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmdLVParts_LICO.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmdLVParts_LICO.ImageIndex = 1
		Me.cmdLVParts_LICO.ImageList = Me.imgListView
		Me.cmdLVParts_LICO.Location = New System.Drawing.Point(0, 0)
		Me.cmdLVParts_LICO.Name = "cmdLVParts_LICO"
		Me.cmdLVParts_LICO.Size = New System.Drawing.Size(24, 24)
		Me.cmdLVParts_LICO.TabIndex = 0
		Me.cmdLVParts_LICO.UseVisualStyleBackColor = False
		'
		'cmdLVParts_SICO
		'
		Me.cmdLVParts_SICO.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLVParts_SICO.BackgroundImage = CType(resources.GetObject("cmdLVParts_SICO.BackgroundImage"), System.Drawing.Image)
		Me.cmdLVParts_SICO.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmdLVParts_SICO.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmdLVParts_SICO.ImageIndex = 2
		Me.cmdLVParts_SICO.ImageList = Me.imgListView
		Me.cmdLVParts_SICO.Location = New System.Drawing.Point(24, 0)
		Me.cmdLVParts_SICO.Name = "cmdLVParts_SICO"
		Me.cmdLVParts_SICO.Size = New System.Drawing.Size(24, 24)
		Me.cmdLVParts_SICO.TabIndex = 1
		Me.cmdLVParts_SICO.UseVisualStyleBackColor = False
		'
		'cmdLVParts_Detail
		'
		Me.cmdLVParts_Detail.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLVParts_Detail.BackgroundImage = CType(resources.GetObject("cmdLVParts_Detail.BackgroundImage"), System.Drawing.Image)
		Me.cmdLVParts_Detail.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmdLVParts_Detail.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmdLVParts_Detail.ImageIndex = 3
		Me.cmdLVParts_Detail.ImageList = Me.imgListView
		Me.cmdLVParts_Detail.Location = New System.Drawing.Point(72, 0)
		Me.cmdLVParts_Detail.Name = "cmdLVParts_Detail"
		Me.cmdLVParts_Detail.Size = New System.Drawing.Size(24, 24)
		Me.cmdLVParts_Detail.TabIndex = 3
		Me.cmdLVParts_Detail.UseVisualStyleBackColor = False
		'
		'cmdShowMParts
		'
		Me.cmdShowMParts.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmdShowMParts.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmdShowMParts.Location = New System.Drawing.Point(8, 24)
		Me.cmdShowMParts.Name = "cmdShowMParts"
		Me.cmdShowMParts.Size = New System.Drawing.Size(96, 24)
		Me.cmdShowMParts.TabIndex = 0
		Me.cmdShowMParts.Text = "部品の追加..."
		'
		'Label55
		'
		Me.Label55.AutoSize = True
		Me.Label55.Location = New System.Drawing.Point(40, 472)
		Me.Label55.Name = "Label55"
		Me.Label55.Size = New System.Drawing.Size(85, 18)
		Me.Label55.TabIndex = 8
		Me.Label55.Text = "合計部品金額:"
		Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblPartsCostZ
		'
		Me.lblPartsCostZ.BackColor = System.Drawing.SystemColors.Info
		Me.lblPartsCostZ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblPartsCostZ.Location = New System.Drawing.Point(128, 480)
		Me.lblPartsCostZ.Name = "lblPartsCostZ"
		Me.lblPartsCostZ.Size = New System.Drawing.Size(72, 25)
		Me.lblPartsCostZ.TabIndex = 9
		Me.lblPartsCostZ.Text = "0"
		Me.lblPartsCostZ.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'Label49
		'
		Me.Label49.AutoSize = True
		Me.Label49.Location = New System.Drawing.Point(208, 448)
		Me.Label49.Name = "Label49"
		Me.Label49.Size = New System.Drawing.Size(20, 18)
		Me.Label49.TabIndex = 7
		Me.Label49.Text = "点"
		Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label54
		'
		Me.Label54.AutoSize = True
		Me.Label54.Location = New System.Drawing.Point(208, 480)
		Me.Label54.Name = "Label54"
		Me.Label54.Size = New System.Drawing.Size(20, 18)
		Me.Label54.TabIndex = 10
		Me.Label54.Text = "円"
		Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'imgParts48
		'
		Me.imgParts48.ImageStream = CType(resources.GetObject("imgParts48.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imgParts48.TransparentColor = System.Drawing.Color.Transparent
		Me.imgParts48.Images.SetKeyName(0, "Gear48_32_24_16.ico")
		Me.imgParts48.Images.SetKeyName(1, "")
		Me.imgParts48.Images.SetKeyName(2, "")
		Me.imgParts48.Images.SetKeyName(3, "")
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.Color.Transparent
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(488, 200)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(20, 18)
		Me.Label11.TabIndex = 135
		Me.Label11.Text = "時"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'nudStartHour
		'
		Me.nudStartHour.Location = New System.Drawing.Point(448, 192)
		Me.nudStartHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
		Me.nudStartHour.Name = "nudStartHour"
		Me.nudStartHour.Size = New System.Drawing.Size(40, 25)
		Me.nudStartHour.TabIndex = 134
		Me.nudStartHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label39
		'
		Me.Label39.AutoSize = True
		Me.Label39.BackColor = System.Drawing.Color.Transparent
		Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label39.Location = New System.Drawing.Point(552, 200)
		Me.Label39.Name = "Label39"
		Me.Label39.Size = New System.Drawing.Size(20, 18)
		Me.Label39.TabIndex = 137
		Me.Label39.Text = "分"
		Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'nudStartMinute
		'
		Me.nudStartMinute.Location = New System.Drawing.Point(512, 192)
		Me.nudStartMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
		Me.nudStartMinute.Name = "nudStartMinute"
		Me.nudStartMinute.Size = New System.Drawing.Size(40, 25)
		Me.nudStartMinute.TabIndex = 136
		Me.nudStartMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmdSetStartTime
		'
		Me.cmdSetStartTime.BackgroundImage = CType(resources.GetObject("cmdSetStartTime.BackgroundImage"), System.Drawing.Image)
		Me.cmdSetStartTime.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmdSetStartTime.Image = CType(resources.GetObject("cmdSetStartTime.Image"), System.Drawing.Image)
		Me.cmdSetStartTime.Location = New System.Drawing.Point(576, 192)
		Me.cmdSetStartTime.Name = "cmdSetStartTime"
		Me.cmdSetStartTime.Size = New System.Drawing.Size(25, 25)
		Me.cmdSetStartTime.TabIndex = 138
		Me.ToolTip1.SetToolTip(Me.cmdSetStartTime, "点検開始年月日 に現在の時分を設定します。")
		'
		'Label40
		'
		Me.Label40.AutoSize = True
		Me.Label40.BackColor = System.Drawing.Color.Transparent
		Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label40.Location = New System.Drawing.Point(488, 232)
		Me.Label40.Name = "Label40"
		Me.Label40.Size = New System.Drawing.Size(20, 18)
		Me.Label40.TabIndex = 140
		Me.Label40.Text = "時"
		Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'nudEndHour
		'
		Me.nudEndHour.Enabled = False
		Me.nudEndHour.Location = New System.Drawing.Point(448, 224)
		Me.nudEndHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
		Me.nudEndHour.Name = "nudEndHour"
		Me.nudEndHour.Size = New System.Drawing.Size(40, 25)
		Me.nudEndHour.TabIndex = 139
		Me.nudEndHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label44
		'
		Me.Label44.AutoSize = True
		Me.Label44.BackColor = System.Drawing.Color.Transparent
		Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label44.Location = New System.Drawing.Point(552, 232)
		Me.Label44.Name = "Label44"
		Me.Label44.Size = New System.Drawing.Size(20, 18)
		Me.Label44.TabIndex = 142
		Me.Label44.Text = "分"
		Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'nudEndMinute
		'
		Me.nudEndMinute.Enabled = False
		Me.nudEndMinute.Location = New System.Drawing.Point(512, 224)
		Me.nudEndMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
		Me.nudEndMinute.Name = "nudEndMinute"
		Me.nudEndMinute.Size = New System.Drawing.Size(40, 25)
		Me.nudEndMinute.TabIndex = 141
		Me.nudEndMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmdSetEndTime
		'
		Me.cmdSetEndTime.BackgroundImage = CType(resources.GetObject("cmdSetEndTime.BackgroundImage"), System.Drawing.Image)
		Me.cmdSetEndTime.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmdSetEndTime.Enabled = False
		Me.cmdSetEndTime.Image = CType(resources.GetObject("cmdSetEndTime.Image"), System.Drawing.Image)
		Me.cmdSetEndTime.Location = New System.Drawing.Point(576, 224)
		Me.cmdSetEndTime.Name = "cmdSetEndTime"
		Me.cmdSetEndTime.Size = New System.Drawing.Size(25, 25)
		Me.cmdSetEndTime.TabIndex = 143
		Me.ToolTip1.SetToolTip(Me.cmdSetEndTime, "点検終了年月日 に現在の時分を設定します。")
		'
		'cmdGetNow_CheckStart
		'
		Me.cmdGetNow_CheckStart.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetNow_CheckStart.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmdGetNow_CheckStart.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdGetNow_CheckStart.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdGetNow_CheckStart.Location = New System.Drawing.Point(320, 192)
		Me.cmdGetNow_CheckStart.Name = "cmdGetNow_CheckStart"
		Me.cmdGetNow_CheckStart.Size = New System.Drawing.Size(32, 25)
		Me.cmdGetNow_CheckStart.TabIndex = 144
		Me.cmdGetNow_CheckStart.Text = "Now"
		Me.ToolTip1.SetToolTip(Me.cmdGetNow_CheckStart, "点検開始年月日 に現在の年月日時分を設定します。")
		Me.cmdGetNow_CheckStart.UseVisualStyleBackColor = False
		'
		'cmdGetNow_CheckEnd
		'
		Me.cmdGetNow_CheckEnd.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetNow_CheckEnd.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmdGetNow_CheckEnd.Enabled = False
		Me.cmdGetNow_CheckEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdGetNow_CheckEnd.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdGetNow_CheckEnd.Location = New System.Drawing.Point(320, 224)
		Me.cmdGetNow_CheckEnd.Name = "cmdGetNow_CheckEnd"
		Me.cmdGetNow_CheckEnd.Size = New System.Drawing.Size(32, 25)
		Me.cmdGetNow_CheckEnd.TabIndex = 145
		Me.cmdGetNow_CheckEnd.Text = "Now"
		Me.ToolTip1.SetToolTip(Me.cmdGetNow_CheckEnd, "点検終了年月日 に現在の年月日時分を設定します。")
		Me.cmdGetNow_CheckEnd.UseVisualStyleBackColor = False
		'
		'frmRepairCard
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackgroundImage = My.Resources.Resources.yellowborder
		Me.ClientSize = New System.Drawing.Size(1138, 613)
		Me.Controls.Add(Me.cmdGetNow_CheckEnd)
		Me.Controls.Add(Me.cmdGetNow_CheckStart)
		Me.Controls.Add(Me.Label40)
		Me.Controls.Add(Me.nudEndHour)
		Me.Controls.Add(Me.Label44)
		Me.Controls.Add(Me.nudEndMinute)
		Me.Controls.Add(Me.cmdSetEndTime)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.nudStartHour)
		Me.Controls.Add(Me.Label39)
		Me.Controls.Add(Me.nudStartMinute)
		Me.Controls.Add(Me.cmdSetStartTime)
		Me.Controls.Add(Me.GroupBox3)
		Me.Controls.Add(Me.lvDocuments)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.lblID)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.txtMemo)
		Me.Controls.Add(Me.txtStartDate)
		Me.Controls.Add(Me.txtMainteHours)
		Me.Controls.Add(Me.txtEndDate)
		Me.Controls.Add(Me.txtMakerEstimated)
		Me.Controls.Add(Me.txtMakerNeededCost)
		Me.Controls.Add(Me.cboMainte)
		Me.Controls.Add(Me.chkAbondon)
		Me.Controls.Add(Me.chkFinish)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label60)
		Me.Controls.Add(Me.cboResult)
		Me.Controls.Add(Me.cboAbondonmentReason)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label25)
		Me.Controls.Add(Me.cboSource)
		Me.Controls.Add(Me.Label29)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.Label23)
		Me.Controls.Add(Me.Label22)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label18)
		Me.Controls.Add(Me.cmdGetStartDate)
		Me.Controls.Add(Me.cmdGetEndDate)
		Me.Controls.Add(Me.Label28)
		Me.Controls.Add(Me.lblMainteDays)
		Me.Controls.Add(Me.lblAmountDays)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label26)
		Me.Controls.Add(Me.Label24)
		Me.Controls.Add(Me.lblAmountHours)
		Me.Controls.Add(Me.Label27)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.lblBalance)
		Me.Controls.Add(Me.Label33)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.lblAmountCosts)
		Me.Controls.Add(Me.Label92)
		Me.Controls.Add(Me.cboUser)
		Me.Controls.Add(Me.Label70)
		Me.Controls.Add(Me.Label34)
		Me.Controls.Add(Me.Label45)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.pnlEquipInfo)
		Me.Controls.Add(Me.StatusStrip1)
		Me.Controls.Add(Me.ToolStrip1)
		Me.Controls.Add(Me.MenuStrip1)
		Me.Controls.Add(Me.chkMakerRepair)
		Me.Controls.Add(Me.Label20)
		Me.Controls.Add(Me.Label30)
		Me.Controls.Add(Me.Label31)
		Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.MaximizeBox = False
		Me.Name = "frmRepairCard"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "MEister Lite ::ME機器管理システム:: 修理カード"
		Me.MenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.PerformLayout()
		Me.ToolStrip1.ResumeLayout(False)
		Me.ToolStrip1.PerformLayout()
		Me.StatusStrip1.ResumeLayout(False)
		Me.StatusStrip1.PerformLayout()
		Me.pnlEquipInfo.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.cmnuListView.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		Me.ContextMenuStrip1.ResumeLayout(False)
		Me.Panel3.ResumeLayout(False)
		CType(Me.nudStartHour, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nudStartMinute, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nudEndHour, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nudEndMinute, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

End Class
