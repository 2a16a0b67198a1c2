Partial Class frmCatalogCard
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCatalogCard))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsimiFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttachedFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiATFAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiATFOpenByApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiATFOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiATFDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbEquipsUpdate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbBoughtEquips = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbATFAddNew = New System.Windows.Forms.ToolStripButton()
        Me.tsbATFOpenByApp = New System.Windows.Forms.ToolStripButton()
        Me.tsbATFOpen = New System.Windows.Forms.ToolStripButton()
        Me.tsbATFDelete = New System.Windows.Forms.ToolStripButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmiATFAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiATFOpenByApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiATFOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiATFDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.sbpInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sbpDateOfRegister = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sbpDateOfUpdate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.lvDocuments = New System.Windows.Forms.ListView()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pnlTabs = New System.Windows.Forms.Panel()
        Me.tabInfos = New System.Windows.Forms.TabControl()
        Me.tbpSalesInfo = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmdPurchaseEquips = New System.Windows.Forms.Button()
        Me.chkPurchaseRecord = New System.Windows.Forms.CheckBox()
        Me.lblEquipsCount = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nudLife = New System.Windows.Forms.NumericUpDown()
        Me.dtpDateOfSalesBeginning = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtFixedPrice = New System.Windows.Forms.TextBox()
        Me.chkEndOfSales = New System.Windows.Forms.CheckBox()
        Me.chkEndOfSupport = New System.Windows.Forms.CheckBox()
        Me.pnlEndOfSales = New System.Windows.Forms.Panel()
        Me.lblEndOfSales = New System.Windows.Forms.Label()
        Me.dtpDateOfSalesEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlEndOfSupport = New System.Windows.Forms.Panel()
        Me.lblSupportEnd = New System.Windows.Forms.Label()
        Me.dtpDateOfSupportEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbpPeriodicCheck = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnlIntervalParent = New System.Windows.Forms.Panel()
        Me.pnlInterval0 = New System.Windows.Forms.Panel()
        Me.cmdInterval_Delete0 = New System.Windows.Forms.Button()
        Me.nudInterval0 = New System.Windows.Forms.NumericUpDown()
        Me.line0 = New System.Windows.Forms.Label()
        Me.lblDescriptionA0 = New System.Windows.Forms.Label()
        Me.cboDescription0 = New System.Windows.Forms.ComboBox()
        Me.lblDescriptionB0 = New System.Windows.Forms.Label()
        Me.cmdInterval_Add = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.nudPeriodicCheckB = New System.Windows.Forms.NumericUpDown()
        Me.lblPeriodicCheckB = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.nudPeriodicCheckA = New System.Windows.Forms.NumericUpDown()
        Me.lblPeriodicCheckA = New System.Windows.Forms.Label()
        Me.tbpMainteInfo = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.optMainte = New System.Windows.Forms.RadioButton()
        Me.optMainte_None = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtContractCost = New System.Windows.Forms.TextBox()
        Me.nudContract = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbpOtherInfo = New System.Windows.Forms.TabPage()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtCapacitance = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cboEXMainteDiv = New System.Windows.Forms.ComboBox()
        Me.lblEXMainteDivInfo = New System.Windows.Forms.Label()
        Me.lblClassDivInfo = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cboClassDiv = New System.Windows.Forms.ComboBox()
        Me.tbpOption = New System.Windows.Forms.TabPage()
        Me.cmdEditAdditinalInfoCaptions = New System.Windows.Forms.Button()
        Me.txtAdditinalInfoValue10 = New System.Windows.Forms.TextBox()
        Me.txtAdditinalInfoValue5 = New System.Windows.Forms.TextBox()
        Me.lblAdditinalInfoCaption10 = New System.Windows.Forms.Label()
        Me.txtAdditinalInfoValue9 = New System.Windows.Forms.TextBox()
        Me.lblAdditinalInfoCaption5 = New System.Windows.Forms.Label()
        Me.lblAdditinalInfoCaption9 = New System.Windows.Forms.Label()
        Me.txtAdditinalInfoValue4 = New System.Windows.Forms.TextBox()
        Me.txtAdditinalInfoValue8 = New System.Windows.Forms.TextBox()
        Me.lblAdditinalInfoCaption4 = New System.Windows.Forms.Label()
        Me.lblAdditinalInfoCaption8 = New System.Windows.Forms.Label()
        Me.txtAdditinalInfoValue3 = New System.Windows.Forms.TextBox()
        Me.txtAdditinalInfoValue7 = New System.Windows.Forms.TextBox()
        Me.lblAdditinalInfoCaption3 = New System.Windows.Forms.Label()
        Me.lblAdditinalInfoCaption7 = New System.Windows.Forms.Label()
        Me.txtAdditinalInfoValue2 = New System.Windows.Forms.TextBox()
        Me.txtAdditinalInfoValue6 = New System.Windows.Forms.TextBox()
        Me.lblAdditinalInfoCaption2 = New System.Windows.Forms.Label()
        Me.lblAdditinalInfoCaption6 = New System.Windows.Forms.Label()
        Me.txtAdditinalInfoValue1 = New System.Windows.Forms.TextBox()
        Me.lblAdditinalInfoCaption1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cboCategorySub1 = New System.Windows.Forms.ComboBox()
        Me.cboCategorySub2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEquipName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtApprovalNo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.cboMaker = New System.Windows.Forms.ComboBox()
        Me.cboSupplier = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboModelNo = New System.Windows.Forms.ComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmnuComboBox = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmiAddNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiComboSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.pnlTabs.SuspendLayout()
        Me.tabInfos.SuspendLayout()
        Me.tbpSalesInfo.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.nudLife, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEndOfSales.SuspendLayout()
        Me.pnlEndOfSupport.SuspendLayout()
        Me.tbpPeriodicCheck.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlIntervalParent.SuspendLayout()
        Me.pnlInterval0.SuspendLayout()
        CType(Me.nudInterval0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.nudPeriodicCheckB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPeriodicCheckA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpMainteInfo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudContract, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpOtherInfo.SuspendLayout()
        Me.tbpOption.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.cmnuComboBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsimiFile, Me.tsmiEdit})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(722, 26)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsimiFile
        '
        Me.tsimiFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSave, Me.tsmiDelete, Me.ToolStripSeparator1, Me.tsmiClose})
        Me.tsimiFile.Name = "tsimiFile"
        Me.tsimiFile.Size = New System.Drawing.Size(85, 22)
        Me.tsimiFile.Text = "ファイル(&F)"
        '
        'tsmiSave
        '
        Me.tsmiSave.Name = "tsmiSave"
        Me.tsmiSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.tsmiSave.Size = New System.Drawing.Size(181, 22)
        Me.tsmiSave.Text = "保存(&S)"
        '
        'tsmiDelete
        '
        Me.tsmiDelete.Name = "tsmiDelete"
        Me.tsmiDelete.Size = New System.Drawing.Size(181, 22)
        Me.tsmiDelete.Text = "削除(&D)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(178, 6)
        '
        'tsmiClose
        '
        Me.tsmiClose.Name = "tsmiClose"
        Me.tsmiClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.tsmiClose.Size = New System.Drawing.Size(181, 22)
        Me.tsmiClose.Text = "閉じる(&X)"
        '
        'tsmiEdit
        '
        Me.tsmiEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAttachedFile})
        Me.tsmiEdit.Name = "tsmiEdit"
        Me.tsmiEdit.Size = New System.Drawing.Size(61, 22)
        Me.tsmiEdit.Text = "編集(&E)"
        '
        'tsmiAttachedFile
        '
        Me.tsmiAttachedFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiATFAdd, Me.tsmiATFOpenByApp, Me.tsmiATFOpen, Me.ToolStripSeparator2, Me.tsmiATFDelete})
        Me.tsmiAttachedFile.Name = "tsmiAttachedFile"
        Me.tsmiAttachedFile.Size = New System.Drawing.Size(148, 22)
        Me.tsmiAttachedFile.Text = "添付ファイル"
        '
        'tsmiATFAdd
        '
        Me.tsmiATFAdd.Name = "tsmiATFAdd"
        Me.tsmiATFAdd.Size = New System.Drawing.Size(219, 22)
        Me.tsmiATFAdd.Text = "新規追加..."
        '
        'tsmiATFOpenByApp
        '
        Me.tsmiATFOpenByApp.Name = "tsmiATFOpenByApp"
        Me.tsmiATFOpenByApp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.tsmiATFOpenByApp.Size = New System.Drawing.Size(219, 22)
        Me.tsmiATFOpenByApp.Text = "開く(&O)"
        '
        'tsmiATFOpen
        '
        Me.tsmiATFOpen.Name = "tsmiATFOpen"
        Me.tsmiATFOpen.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.tsmiATFOpen.Size = New System.Drawing.Size(219, 22)
        Me.tsmiATFOpen.Text = "登録情報を開く(&A)..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(216, 6)
        '
        'tsmiATFDelete
        '
        Me.tsmiATFDelete.Name = "tsmiATFDelete"
        Me.tsmiATFDelete.Size = New System.Drawing.Size(219, 22)
        Me.tsmiATFDelete.Text = "削除(&X)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.tsbDelete, Me.ToolStripSeparator3, Me.tsbEquipsUpdate, Me.ToolStripSeparator4, Me.tsbBoughtEquips, Me.ToolStripSeparator5, Me.tsbATFAddNew, Me.tsbATFOpenByApp, Me.tsbATFOpen, Me.tsbATFDelete})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(722, 25)
        Me.ToolStrip1.TabIndex = 1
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
        'tsbDelete
        '
        Me.tsbDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDelete.Image = My.Resources.Resources.delete1
        Me.tsbDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.Size = New System.Drawing.Size(23, 22)
        Me.tsbDelete.Text = "削除"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsbEquipsUpdate
        '
        Me.tsbEquipsUpdate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEquipsUpdate.Image = My.Resources.Resources.Floppy2_16
        Me.tsbEquipsUpdate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEquipsUpdate.Name = "tsbEquipsUpdate"
        Me.tsbEquipsUpdate.Size = New System.Drawing.Size(23, 22)
        Me.tsbEquipsUpdate.Text = "関連機器情報の一括更新..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tsbBoughtEquips
        '
        Me.tsbBoughtEquips.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBoughtEquips.Image = My.Resources.Resources.Vista16x16Folder_browsing
        Me.tsbBoughtEquips.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBoughtEquips.Name = "tsbBoughtEquips"
        Me.tsbBoughtEquips.Size = New System.Drawing.Size(23, 22)
        Me.tsbBoughtEquips.Text = "購入機器一覧"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'tsbATFAddNew
        '
        Me.tsbATFAddNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbATFAddNew.Image = My.Resources.Resources.AttachmentHS
        Me.tsbATFAddNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbATFAddNew.Name = "tsbATFAddNew"
        Me.tsbATFAddNew.Size = New System.Drawing.Size(23, 22)
        Me.tsbATFAddNew.Text = "添付ファイルの追加..."
        '
        'tsbATFOpenByApp
        '
        Me.tsbATFOpenByApp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbATFOpenByApp.Image = My.Resources.Resources.FullScreenHS
        Me.tsbATFOpenByApp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbATFOpenByApp.Name = "tsbATFOpenByApp"
        Me.tsbATFOpenByApp.Size = New System.Drawing.Size(23, 22)
        Me.tsbATFOpenByApp.Text = "添付ファイルを開く..."
        '
        'tsbATFOpen
        '
        Me.tsbATFOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbATFOpen.Image = My.Resources.Resources.Properties
        Me.tsbATFOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbATFOpen.Name = "tsbATFOpen"
        Me.tsbATFOpen.Size = New System.Drawing.Size(23, 22)
        Me.tsbATFOpen.Text = "添付ファイルの登録情報を開く..."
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
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiATFAdd, Me.ToolStripSeparator6, Me.cmiATFOpenByApp, Me.cmiATFOpen, Me.ToolStripSeparator7, Me.cmiATFDelete})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(220, 104)
        '
        'cmiATFAdd
        '
        Me.cmiATFAdd.Name = "cmiATFAdd"
        Me.cmiATFAdd.Size = New System.Drawing.Size(219, 22)
        Me.cmiATFAdd.Text = "新規追加..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(216, 6)
        '
        'cmiATFOpenByApp
        '
        Me.cmiATFOpenByApp.Name = "cmiATFOpenByApp"
        Me.cmiATFOpenByApp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.cmiATFOpenByApp.Size = New System.Drawing.Size(219, 22)
        Me.cmiATFOpenByApp.Text = "開く(&O)..."
        '
        'cmiATFOpen
        '
        Me.cmiATFOpen.Name = "cmiATFOpen"
        Me.cmiATFOpen.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.cmiATFOpen.Size = New System.Drawing.Size(219, 22)
        Me.cmiATFOpen.Text = "登録情報を開く(&A)..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(216, 6)
        '
        'cmiATFDelete
        '
        Me.cmiATFDelete.Name = "cmiATFDelete"
        Me.cmiATFDelete.Size = New System.Drawing.Size(219, 22)
        Me.cmiATFDelete.Text = "削除(&X)"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sbpInfo, Me.sbpDateOfRegister, Me.sbpDateOfUpdate})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 601)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(722, 27)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'sbpInfo
        '
        Me.sbpInfo.Name = "sbpInfo"
        Me.sbpInfo.Size = New System.Drawing.Size(76, 22)
        Me.sbpInfo.Text = "<新規登録>"
        Me.sbpInfo.ToolTipText = "カタログNo"
        '
        'sbpDateOfRegister
        '
        Me.sbpDateOfRegister.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.sbpDateOfRegister.Name = "sbpDateOfRegister"
        Me.sbpDateOfRegister.Size = New System.Drawing.Size(140, 22)
        Me.sbpDateOfRegister.Text = "ToolStripStatusLabel1"
        Me.sbpDateOfRegister.ToolTipText = "データ登録日"
        '
        'sbpDateOfUpdate
        '
        Me.sbpDateOfUpdate.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.sbpDateOfUpdate.Name = "sbpDateOfUpdate"
        Me.sbpDateOfUpdate.Size = New System.Drawing.Size(140, 22)
        Me.sbpDateOfUpdate.Text = "ToolStripStatusLabel1"
        Me.sbpDateOfUpdate.ToolTipText = "データ更新日"
        '
        'img16
        '
        Me.img16.ImageStream = CType(resources.GetObject("img16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img16.TransparentColor = System.Drawing.Color.Transparent
        Me.img16.Images.SetKeyName(0, "")
        Me.img16.Images.SetKeyName(1, "")
        '
        'lvDocuments
        '
        Me.lvDocuments.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lvDocuments.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lvDocuments.Location = New System.Drawing.Point(0, 529)
        Me.lvDocuments.Name = "lvDocuments"
        Me.lvDocuments.Size = New System.Drawing.Size(722, 72)
        Me.lvDocuments.TabIndex = 92
        Me.lvDocuments.UseCompatibleStateImageBehavior = False
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label54.Location = New System.Drawing.Point(0, 513)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(722, 16)
        Me.Label54.TabIndex = 93
        Me.Label54.Text = "添付ファイル"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.AcceptsTab = True
        Me.txtMemo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMemo.Location = New System.Drawing.Point(0, 465)
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMemo.Size = New System.Drawing.Size(722, 48)
        Me.txtMemo.TabIndex = 94
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label18.Location = New System.Drawing.Point(0, 449)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(722, 16)
        Me.Label18.TabIndex = 95
        Me.Label18.Text = "備考"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'pnlTabs
        '
        Me.pnlTabs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlTabs.Controls.Add(Me.tabInfos)
        Me.pnlTabs.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlTabs.Location = New System.Drawing.Point(0, 278)
        Me.pnlTabs.Name = "pnlTabs"
        Me.pnlTabs.Size = New System.Drawing.Size(722, 171)
        Me.pnlTabs.TabIndex = 96
        '
        'tabInfos
        '
        Me.tabInfos.Controls.Add(Me.tbpSalesInfo)
        Me.tabInfos.Controls.Add(Me.tbpPeriodicCheck)
        Me.tabInfos.Controls.Add(Me.tbpMainteInfo)
        Me.tabInfos.Controls.Add(Me.tbpOtherInfo)
        Me.tabInfos.Controls.Add(Me.tbpOption)
        Me.tabInfos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabInfos.Location = New System.Drawing.Point(0, 0)
        Me.tabInfos.Name = "tabInfos"
        Me.tabInfos.SelectedIndex = 0
        Me.tabInfos.Size = New System.Drawing.Size(718, 167)
        Me.tabInfos.TabIndex = 0
        '
        'tbpSalesInfo
        '
        Me.tbpSalesInfo.Controls.Add(Me.GroupBox4)
        Me.tbpSalesInfo.Controls.Add(Me.Label7)
        Me.tbpSalesInfo.Controls.Add(Me.Label5)
        Me.tbpSalesInfo.Controls.Add(Me.Label6)
        Me.tbpSalesInfo.Controls.Add(Me.nudLife)
        Me.tbpSalesInfo.Controls.Add(Me.dtpDateOfSalesBeginning)
        Me.tbpSalesInfo.Controls.Add(Me.Label13)
        Me.tbpSalesInfo.Controls.Add(Me.txtFixedPrice)
        Me.tbpSalesInfo.Controls.Add(Me.chkEndOfSales)
        Me.tbpSalesInfo.Controls.Add(Me.chkEndOfSupport)
        Me.tbpSalesInfo.Controls.Add(Me.pnlEndOfSales)
        Me.tbpSalesInfo.Controls.Add(Me.pnlEndOfSupport)
        Me.tbpSalesInfo.Location = New System.Drawing.Point(4, 27)
        Me.tbpSalesInfo.Name = "tbpSalesInfo"
        Me.tbpSalesInfo.Size = New System.Drawing.Size(710, 136)
        Me.tbpSalesInfo.TabIndex = 0
        Me.tbpSalesInfo.Text = "販売情報"
        Me.tbpSalesInfo.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.cmdPurchaseEquips)
        Me.GroupBox4.Controls.Add(Me.chkPurchaseRecord)
        Me.GroupBox4.Controls.Add(Me.lblEquipsCount)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Location = New System.Drawing.Point(520, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(184, 88)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "購入情報"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 18)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "購入台数"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmdPurchaseEquips
        '
        Me.cmdPurchaseEquips.BackgroundImage = CType(resources.GetObject("cmdPurchaseEquips.BackgroundImage"), System.Drawing.Image)
        Me.cmdPurchaseEquips.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPurchaseEquips.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPurchaseEquips.Image = CType(resources.GetObject("cmdPurchaseEquips.Image"), System.Drawing.Image)
        Me.cmdPurchaseEquips.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPurchaseEquips.Location = New System.Drawing.Point(72, 56)
        Me.cmdPurchaseEquips.Name = "cmdPurchaseEquips"
        Me.cmdPurchaseEquips.Size = New System.Drawing.Size(104, 26)
        Me.cmdPurchaseEquips.TabIndex = 1
        Me.cmdPurchaseEquips.Text = "購入機器一覧"
        Me.cmdPurchaseEquips.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkPurchaseRecord
        '
        Me.chkPurchaseRecord.AutoSize = True
        Me.chkPurchaseRecord.Location = New System.Drawing.Point(40, 24)
        Me.chkPurchaseRecord.Name = "chkPurchaseRecord"
        Me.chkPurchaseRecord.Size = New System.Drawing.Size(99, 22)
        Me.chkPurchaseRecord.TabIndex = 0
        Me.chkPurchaseRecord.Text = "購入記録あり"
        '
        'lblEquipsCount
        '
        Me.lblEquipsCount.BackColor = System.Drawing.SystemColors.Info
        Me.lblEquipsCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEquipsCount.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblEquipsCount.Location = New System.Drawing.Point(8, 64)
        Me.lblEquipsCount.Name = "lblEquipsCount"
        Me.lblEquipsCount.Size = New System.Drawing.Size(48, 16)
        Me.lblEquipsCount.TabIndex = 6
        Me.lblEquipsCount.Text = "販売開始日"
        Me.lblEquipsCount.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(56, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 16)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "台"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(176, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 18)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "年"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 18)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "定価:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 18)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "耐用年数:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'nudLife
        '
        Me.nudLife.Location = New System.Drawing.Point(88, 48)
        Me.nudLife.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudLife.Name = "nudLife"
        Me.nudLife.Size = New System.Drawing.Size(88, 25)
        Me.nudLife.TabIndex = 3
        Me.nudLife.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpDateOfSalesBeginning
        '
        Me.dtpDateOfSalesBeginning.Location = New System.Drawing.Point(88, 80)
        Me.dtpDateOfSalesBeginning.Name = "dtpDateOfSalesBeginning"
        Me.dtpDateOfSalesBeginning.Size = New System.Drawing.Size(112, 25)
        Me.dtpDateOfSalesBeginning.TabIndex = 6
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 18)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "販売開始日:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtFixedPrice
        '
        Me.txtFixedPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFixedPrice.Location = New System.Drawing.Point(88, 16)
        Me.txtFixedPrice.Name = "txtFixedPrice"
        Me.txtFixedPrice.Size = New System.Drawing.Size(88, 25)
        Me.txtFixedPrice.TabIndex = 1
        Me.txtFixedPrice.Text = "TextBox1"
        Me.txtFixedPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkEndOfSales
        '
        Me.chkEndOfSales.AutoSize = True
        Me.chkEndOfSales.Location = New System.Drawing.Point(208, 8)
        Me.chkEndOfSales.Name = "chkEndOfSales"
        Me.chkEndOfSales.Size = New System.Drawing.Size(75, 22)
        Me.chkEndOfSales.TabIndex = 7
        Me.chkEndOfSales.Text = "販売終了"
        '
        'chkEndOfSupport
        '
        Me.chkEndOfSupport.AutoSize = True
        Me.chkEndOfSupport.Location = New System.Drawing.Point(208, 72)
        Me.chkEndOfSupport.Name = "chkEndOfSupport"
        Me.chkEndOfSupport.Size = New System.Drawing.Size(99, 22)
        Me.chkEndOfSupport.TabIndex = 9
        Me.chkEndOfSupport.Text = "サポート終了"
        '
        'pnlEndOfSales
        '
        Me.pnlEndOfSales.Controls.Add(Me.lblEndOfSales)
        Me.pnlEndOfSales.Controls.Add(Me.dtpDateOfSalesEnd)
        Me.pnlEndOfSales.Controls.Add(Me.Label14)
        Me.pnlEndOfSales.Location = New System.Drawing.Point(200, 24)
        Me.pnlEndOfSales.Name = "pnlEndOfSales"
        Me.pnlEndOfSales.Size = New System.Drawing.Size(312, 40)
        Me.pnlEndOfSales.TabIndex = 8
        '
        'lblEndOfSales
        '
        Me.lblEndOfSales.AutoSize = True
        Me.lblEndOfSales.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEndOfSales.ForeColor = System.Drawing.Color.Red
        Me.lblEndOfSales.Location = New System.Drawing.Point(208, 16)
        Me.lblEndOfSales.Name = "lblEndOfSales"
        Me.lblEndOfSales.Size = New System.Drawing.Size(72, 16)
        Me.lblEndOfSales.TabIndex = 2
        Me.lblEndOfSales.Text = "販売終了"
        Me.lblEndOfSales.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEndOfSales.Visible = False
        '
        'dtpDateOfSalesEnd
        '
        Me.dtpDateOfSalesEnd.Location = New System.Drawing.Point(96, 8)
        Me.dtpDateOfSalesEnd.Name = "dtpDateOfSalesEnd"
        Me.dtpDateOfSalesEnd.Size = New System.Drawing.Size(112, 25)
        Me.dtpDateOfSalesEnd.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 18)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "販売終了日"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'pnlEndOfSupport
        '
        Me.pnlEndOfSupport.Controls.Add(Me.lblSupportEnd)
        Me.pnlEndOfSupport.Controls.Add(Me.dtpDateOfSupportEnd)
        Me.pnlEndOfSupport.Controls.Add(Me.Label15)
        Me.pnlEndOfSupport.Location = New System.Drawing.Point(200, 88)
        Me.pnlEndOfSupport.Name = "pnlEndOfSupport"
        Me.pnlEndOfSupport.Size = New System.Drawing.Size(312, 40)
        Me.pnlEndOfSupport.TabIndex = 10
        '
        'lblSupportEnd
        '
        Me.lblSupportEnd.AutoSize = True
        Me.lblSupportEnd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSupportEnd.ForeColor = System.Drawing.Color.Red
        Me.lblSupportEnd.Location = New System.Drawing.Point(216, 16)
        Me.lblSupportEnd.Name = "lblSupportEnd"
        Me.lblSupportEnd.Size = New System.Drawing.Size(90, 16)
        Me.lblSupportEnd.TabIndex = 2
        Me.lblSupportEnd.Text = "サポート終了"
        Me.lblSupportEnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSupportEnd.Visible = False
        '
        'dtpDateOfSupportEnd
        '
        Me.dtpDateOfSupportEnd.Location = New System.Drawing.Point(96, 8)
        Me.dtpDateOfSupportEnd.Name = "dtpDateOfSupportEnd"
        Me.dtpDateOfSupportEnd.Size = New System.Drawing.Size(112, 25)
        Me.dtpDateOfSupportEnd.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 18)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "サポート終了日"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'tbpPeriodicCheck
        '
        Me.tbpPeriodicCheck.Controls.Add(Me.Panel3)
        Me.tbpPeriodicCheck.Controls.Add(Me.Label25)
        Me.tbpPeriodicCheck.Controls.Add(Me.Panel2)
        Me.tbpPeriodicCheck.Location = New System.Drawing.Point(4, 27)
        Me.tbpPeriodicCheck.Name = "tbpPeriodicCheck"
        Me.tbpPeriodicCheck.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpPeriodicCheck.Size = New System.Drawing.Size(710, 136)
        Me.tbpPeriodicCheck.TabIndex = 4
        Me.tbpPeriodicCheck.Text = "定期点検"
        Me.tbpPeriodicCheck.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pnlIntervalParent)
        Me.Panel3.Controls.Add(Me.cmdInterval_Add)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(258, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(449, 130)
        Me.Panel3.TabIndex = 89
        '
        'pnlIntervalParent
        '
        Me.pnlIntervalParent.AutoScroll = True
        Me.pnlIntervalParent.BackColor = System.Drawing.Color.Transparent
        Me.pnlIntervalParent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlIntervalParent.Controls.Add(Me.pnlInterval0)
        Me.pnlIntervalParent.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlIntervalParent.Location = New System.Drawing.Point(66, 16)
        Me.pnlIntervalParent.Name = "pnlIntervalParent"
        Me.pnlIntervalParent.Size = New System.Drawing.Size(383, 114)
        Me.pnlIntervalParent.TabIndex = 88
        '
        'pnlInterval0
        '
        Me.pnlInterval0.BackColor = System.Drawing.Color.Transparent
        Me.pnlInterval0.Controls.Add(Me.cmdInterval_Delete0)
        Me.pnlInterval0.Controls.Add(Me.nudInterval0)
        Me.pnlInterval0.Controls.Add(Me.line0)
        Me.pnlInterval0.Controls.Add(Me.lblDescriptionA0)
        Me.pnlInterval0.Controls.Add(Me.cboDescription0)
        Me.pnlInterval0.Controls.Add(Me.lblDescriptionB0)
        Me.pnlInterval0.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlInterval0.Location = New System.Drawing.Point(0, 0)
        Me.pnlInterval0.Name = "pnlInterval0"
        Me.pnlInterval0.Size = New System.Drawing.Size(381, 48)
        Me.pnlInterval0.TabIndex = 46
        '
        'cmdInterval_Delete0
        '
        Me.cmdInterval_Delete0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdInterval_Delete0.Location = New System.Drawing.Point(312, 16)
        Me.cmdInterval_Delete0.Name = "cmdInterval_Delete0"
        Me.cmdInterval_Delete0.Size = New System.Drawing.Size(48, 23)
        Me.cmdInterval_Delete0.TabIndex = 43
        Me.cmdInterval_Delete0.Text = "削除"
        Me.cmdInterval_Delete0.UseVisualStyleBackColor = True
        Me.cmdInterval_Delete0.Visible = False
        '
        'nudInterval0
        '
        Me.nudInterval0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nudInterval0.Location = New System.Drawing.Point(8, 16)
        Me.nudInterval0.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudInterval0.Name = "nudInterval0"
        Me.nudInterval0.Size = New System.Drawing.Size(40, 25)
        Me.nudInterval0.TabIndex = 41
        Me.nudInterval0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudInterval0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'line0
        '
        Me.line0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.line0.Dock = System.Windows.Forms.DockStyle.Top
        Me.line0.Location = New System.Drawing.Point(0, 0)
        Me.line0.Name = "line0"
        Me.line0.Size = New System.Drawing.Size(381, 1)
        Me.line0.TabIndex = 40
        Me.line0.Visible = False
        '
        'lblDescriptionA0
        '
        Me.lblDescriptionA0.AutoSize = True
        Me.lblDescriptionA0.Location = New System.Drawing.Point(48, 24)
        Me.lblDescriptionA0.Name = "lblDescriptionA0"
        Me.lblDescriptionA0.Size = New System.Drawing.Size(56, 18)
        Me.lblDescriptionA0.TabIndex = 40
        Me.lblDescriptionA0.Text = "ヶ月毎に"
        '
        'cboDescription0
        '
        Me.cboDescription0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDescription0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboDescription0.FormattingEnabled = True
        Me.cboDescription0.Location = New System.Drawing.Point(112, 16)
        Me.cboDescription0.Name = "cboDescription0"
        Me.cboDescription0.Size = New System.Drawing.Size(121, 26)
        Me.cboDescription0.TabIndex = 42
        '
        'lblDescriptionB0
        '
        Me.lblDescriptionB0.AutoSize = True
        Me.lblDescriptionB0.Location = New System.Drawing.Point(232, 24)
        Me.lblDescriptionB0.Name = "lblDescriptionB0"
        Me.lblDescriptionB0.Size = New System.Drawing.Size(68, 18)
        Me.lblDescriptionB0.TabIndex = 40
        Me.lblDescriptionB0.Text = "を実施する"
        '
        'cmdInterval_Add
        '
        Me.cmdInterval_Add.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdInterval_Add.Location = New System.Drawing.Point(8, 24)
        Me.cmdInterval_Add.Name = "cmdInterval_Add"
        Me.cmdInterval_Add.Size = New System.Drawing.Size(43, 23)
        Me.cmdInterval_Add.TabIndex = 87
        Me.cmdInterval_Add.Text = "追加"
        Me.cmdInterval_Add.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Gray
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(449, 16)
        Me.Label24.TabIndex = 60
        Me.Label24.Text = "一定期間毎点検 （ｎヶ月毎点検）"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label25.Location = New System.Drawing.Point(256, 3)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(2, 130)
        Me.Label25.TabIndex = 1
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.nudPeriodicCheckB)
        Me.Panel2.Controls.Add(Me.lblPeriodicCheckB)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.nudPeriodicCheckA)
        Me.Panel2.Controls.Add(Me.lblPeriodicCheckA)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(253, 130)
        Me.Panel2.TabIndex = 89
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Gray
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(253, 16)
        Me.Label23.TabIndex = 71
        Me.Label23.Text = "一定運転時間毎点検 （ｎ時間毎点検）"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'nudPeriodicCheckB
        '
        Me.nudPeriodicCheckB.Location = New System.Drawing.Point(88, 88)
        Me.nudPeriodicCheckB.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudPeriodicCheckB.Name = "nudPeriodicCheckB"
        Me.nudPeriodicCheckB.Size = New System.Drawing.Size(64, 25)
        Me.nudPeriodicCheckB.TabIndex = 5
        Me.nudPeriodicCheckB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudPeriodicCheckB.Visible = False
        '
        'lblPeriodicCheckB
        '
        Me.lblPeriodicCheckB.ForeColor = System.Drawing.Color.Blue
        Me.lblPeriodicCheckB.Location = New System.Drawing.Point(151, 88)
        Me.lblPeriodicCheckB.Name = "lblPeriodicCheckB"
        Me.lblPeriodicCheckB.Size = New System.Drawing.Size(128, 16)
        Me.lblPeriodicCheckB.TabIndex = 6
        Me.lblPeriodicCheckB.Text = "(点検実施しない)"
        Me.lblPeriodicCheckB.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblPeriodicCheckB.Visible = False
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(31, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 16)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "一定期間毎点検"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label17.Visible = False
        '
        'nudPeriodicCheckA
        '
        Me.nudPeriodicCheckA.Location = New System.Drawing.Point(24, 32)
        Me.nudPeriodicCheckA.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nudPeriodicCheckA.Name = "nudPeriodicCheckA"
        Me.nudPeriodicCheckA.Size = New System.Drawing.Size(64, 25)
        Me.nudPeriodicCheckA.TabIndex = 2
        Me.nudPeriodicCheckA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPeriodicCheckA
        '
        Me.lblPeriodicCheckA.ForeColor = System.Drawing.Color.Blue
        Me.lblPeriodicCheckA.Location = New System.Drawing.Point(96, 32)
        Me.lblPeriodicCheckA.Name = "lblPeriodicCheckA"
        Me.lblPeriodicCheckA.Size = New System.Drawing.Size(128, 16)
        Me.lblPeriodicCheckA.TabIndex = 3
        Me.lblPeriodicCheckA.Text = "(点検実施しない)"
        Me.lblPeriodicCheckA.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tbpMainteInfo
        '
        Me.tbpMainteInfo.Controls.Add(Me.GroupBox1)
        Me.tbpMainteInfo.Location = New System.Drawing.Point(4, 27)
        Me.tbpMainteInfo.Name = "tbpMainteInfo"
        Me.tbpMainteInfo.Size = New System.Drawing.Size(710, 136)
        Me.tbpMainteInfo.TabIndex = 1
        Me.tbpMainteInfo.Text = "保守情報"
        Me.tbpMainteInfo.UseVisualStyleBackColor = True
        Me.tbpMainteInfo.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.optMainte)
        Me.GroupBox1.Controls.Add(Me.optMainte_None)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtContractCost)
        Me.GroupBox1.Controls.Add(Me.nudContract)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(272, 88)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "保守契約"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(88, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "契約期間"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'optMainte
        '
        Me.optMainte.AutoSize = True
        Me.optMainte.Location = New System.Drawing.Point(32, 24)
        Me.optMainte.Name = "optMainte"
        Me.optMainte.Size = New System.Drawing.Size(50, 22)
        Me.optMainte.TabIndex = 0
        Me.optMainte.Text = "あり"
        '
        'optMainte_None
        '
        Me.optMainte_None.AutoSize = True
        Me.optMainte_None.Checked = True
        Me.optMainte_None.Location = New System.Drawing.Point(32, 56)
        Me.optMainte_None.Name = "optMainte_None"
        Me.optMainte_None.Size = New System.Drawing.Size(50, 22)
        Me.optMainte_None.TabIndex = 1
        Me.optMainte_None.TabStop = True
        Me.optMainte_None.Text = "なし"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(88, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "契約金額"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtContractCost
        '
        Me.txtContractCost.Enabled = False
        Me.txtContractCost.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtContractCost.Location = New System.Drawing.Point(144, 56)
        Me.txtContractCost.Name = "txtContractCost"
        Me.txtContractCost.Size = New System.Drawing.Size(104, 25)
        Me.txtContractCost.TabIndex = 6
        Me.txtContractCost.Text = "\0"
        Me.txtContractCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudContract
        '
        Me.nudContract.Location = New System.Drawing.Point(144, 24)
        Me.nudContract.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudContract.Name = "nudContract"
        Me.nudContract.Size = New System.Drawing.Size(48, 25)
        Me.nudContract.TabIndex = 3
        Me.nudContract.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(192, 32)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(16, 16)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "年"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tbpOtherInfo
        '
        Me.tbpOtherInfo.Controls.Add(Me.Label43)
        Me.tbpOtherInfo.Controls.Add(Me.txtCapacitance)
        Me.tbpOtherInfo.Controls.Add(Me.Label46)
        Me.tbpOtherInfo.Controls.Add(Me.cboEXMainteDiv)
        Me.tbpOtherInfo.Controls.Add(Me.lblEXMainteDivInfo)
        Me.tbpOtherInfo.Controls.Add(Me.lblClassDivInfo)
        Me.tbpOtherInfo.Controls.Add(Me.Label45)
        Me.tbpOtherInfo.Controls.Add(Me.cboClassDiv)
        Me.tbpOtherInfo.Location = New System.Drawing.Point(4, 27)
        Me.tbpOtherInfo.Name = "tbpOtherInfo"
        Me.tbpOtherInfo.Size = New System.Drawing.Size(710, 136)
        Me.tbpOtherInfo.TabIndex = 2
        Me.tbpOtherInfo.Text = "その他情報"
        Me.tbpOtherInfo.UseVisualStyleBackColor = True
        Me.tbpOtherInfo.Visible = False
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(472, 16)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(80, 23)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "電気容量"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCapacitance
        '
        Me.txtCapacitance.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCapacitance.Location = New System.Drawing.Point(552, 16)
        Me.txtCapacitance.Name = "txtCapacitance"
        Me.txtCapacitance.Size = New System.Drawing.Size(120, 25)
        Me.txtCapacitance.TabIndex = 7
        Me.txtCapacitance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(240, 16)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(80, 16)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "特定保守管理"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cboEXMainteDiv
        '
        Me.cboEXMainteDiv.ContextMenuStrip = Me.cmnuComboBox
        Me.cboEXMainteDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEXMainteDiv.Location = New System.Drawing.Point(320, 16)
        Me.cboEXMainteDiv.Name = "cboEXMainteDiv"
        Me.cboEXMainteDiv.Size = New System.Drawing.Size(144, 26)
        Me.cboEXMainteDiv.TabIndex = 4
        '
        'lblEXMainteDivInfo
        '
        Me.lblEXMainteDivInfo.BackColor = System.Drawing.SystemColors.Info
        Me.lblEXMainteDivInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEXMainteDivInfo.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEXMainteDivInfo.ForeColor = System.Drawing.Color.Black
        Me.lblEXMainteDivInfo.Location = New System.Drawing.Point(256, 48)
        Me.lblEXMainteDivInfo.Name = "lblEXMainteDivInfo"
        Me.lblEXMainteDivInfo.Size = New System.Drawing.Size(208, 80)
        Me.lblEXMainteDivInfo.TabIndex = 5
        '
        'lblClassDivInfo
        '
        Me.lblClassDivInfo.BackColor = System.Drawing.SystemColors.Info
        Me.lblClassDivInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClassDivInfo.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblClassDivInfo.ForeColor = System.Drawing.Color.Black
        Me.lblClassDivInfo.Location = New System.Drawing.Point(24, 48)
        Me.lblClassDivInfo.Name = "lblClassDivInfo"
        Me.lblClassDivInfo.Size = New System.Drawing.Size(208, 80)
        Me.lblClassDivInfo.TabIndex = 2
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(8, 16)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(80, 16)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "クラス分類"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cboClassDiv
        '
        Me.cboClassDiv.ContextMenuStrip = Me.cmnuComboBox
        Me.cboClassDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClassDiv.Location = New System.Drawing.Point(88, 16)
        Me.cboClassDiv.Name = "cboClassDiv"
        Me.cboClassDiv.Size = New System.Drawing.Size(144, 26)
        Me.cboClassDiv.TabIndex = 1
        '
        'tbpOption
        '
        Me.tbpOption.Controls.Add(Me.cmdEditAdditinalInfoCaptions)
        Me.tbpOption.Controls.Add(Me.txtAdditinalInfoValue10)
        Me.tbpOption.Controls.Add(Me.txtAdditinalInfoValue5)
        Me.tbpOption.Controls.Add(Me.lblAdditinalInfoCaption10)
        Me.tbpOption.Controls.Add(Me.txtAdditinalInfoValue9)
        Me.tbpOption.Controls.Add(Me.lblAdditinalInfoCaption5)
        Me.tbpOption.Controls.Add(Me.lblAdditinalInfoCaption9)
        Me.tbpOption.Controls.Add(Me.txtAdditinalInfoValue4)
        Me.tbpOption.Controls.Add(Me.txtAdditinalInfoValue8)
        Me.tbpOption.Controls.Add(Me.lblAdditinalInfoCaption4)
        Me.tbpOption.Controls.Add(Me.lblAdditinalInfoCaption8)
        Me.tbpOption.Controls.Add(Me.txtAdditinalInfoValue3)
        Me.tbpOption.Controls.Add(Me.txtAdditinalInfoValue7)
        Me.tbpOption.Controls.Add(Me.lblAdditinalInfoCaption3)
        Me.tbpOption.Controls.Add(Me.lblAdditinalInfoCaption7)
        Me.tbpOption.Controls.Add(Me.txtAdditinalInfoValue2)
        Me.tbpOption.Controls.Add(Me.txtAdditinalInfoValue6)
        Me.tbpOption.Controls.Add(Me.lblAdditinalInfoCaption2)
        Me.tbpOption.Controls.Add(Me.lblAdditinalInfoCaption6)
        Me.tbpOption.Controls.Add(Me.txtAdditinalInfoValue1)
        Me.tbpOption.Controls.Add(Me.lblAdditinalInfoCaption1)
        Me.tbpOption.Location = New System.Drawing.Point(4, 27)
        Me.tbpOption.Name = "tbpOption"
        Me.tbpOption.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpOption.Size = New System.Drawing.Size(710, 136)
        Me.tbpOption.TabIndex = 11
        Me.tbpOption.Text = "汎用項目"
        Me.tbpOption.UseVisualStyleBackColor = True
        '
        'cmdEditAdditinalInfoCaptions
        '
        Me.cmdEditAdditinalInfoCaptions.Location = New System.Drawing.Point(584, 104)
        Me.cmdEditAdditinalInfoCaptions.Name = "cmdEditAdditinalInfoCaptions"
        Me.cmdEditAdditinalInfoCaptions.Size = New System.Drawing.Size(104, 23)
        Me.cmdEditAdditinalInfoCaptions.TabIndex = 11
        Me.cmdEditAdditinalInfoCaptions.Text = "項目名の編集..."
        Me.cmdEditAdditinalInfoCaptions.UseVisualStyleBackColor = True
        '
        'txtAdditinalInfoValue10
        '
        Me.txtAdditinalInfoValue10.Location = New System.Drawing.Point(400, 104)
        Me.txtAdditinalInfoValue10.Name = "txtAdditinalInfoValue10"
        Me.txtAdditinalInfoValue10.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue10.TabIndex = 10
        '
        'txtAdditinalInfoValue5
        '
        Me.txtAdditinalInfoValue5.Location = New System.Drawing.Point(112, 104)
        Me.txtAdditinalInfoValue5.Name = "txtAdditinalInfoValue5"
        Me.txtAdditinalInfoValue5.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue5.TabIndex = 5
        '
        'lblAdditinalInfoCaption10
        '
        Me.lblAdditinalInfoCaption10.AutoSize = True
        Me.lblAdditinalInfoCaption10.Location = New System.Drawing.Point(312, 104)
        Me.lblAdditinalInfoCaption10.Name = "lblAdditinalInfoCaption10"
        Me.lblAdditinalInfoCaption10.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption10.TabIndex = 0
        Me.lblAdditinalInfoCaption10.Text = "Label37"
        '
        'txtAdditinalInfoValue9
        '
        Me.txtAdditinalInfoValue9.Location = New System.Drawing.Point(400, 80)
        Me.txtAdditinalInfoValue9.Name = "txtAdditinalInfoValue9"
        Me.txtAdditinalInfoValue9.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue9.TabIndex = 9
        '
        'lblAdditinalInfoCaption5
        '
        Me.lblAdditinalInfoCaption5.AutoSize = True
        Me.lblAdditinalInfoCaption5.Location = New System.Drawing.Point(24, 104)
        Me.lblAdditinalInfoCaption5.Name = "lblAdditinalInfoCaption5"
        Me.lblAdditinalInfoCaption5.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption5.TabIndex = 0
        Me.lblAdditinalInfoCaption5.Text = "Label37"
        '
        'lblAdditinalInfoCaption9
        '
        Me.lblAdditinalInfoCaption9.AutoSize = True
        Me.lblAdditinalInfoCaption9.Location = New System.Drawing.Point(312, 80)
        Me.lblAdditinalInfoCaption9.Name = "lblAdditinalInfoCaption9"
        Me.lblAdditinalInfoCaption9.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption9.TabIndex = 0
        Me.lblAdditinalInfoCaption9.Text = "Label37"
        '
        'txtAdditinalInfoValue4
        '
        Me.txtAdditinalInfoValue4.Location = New System.Drawing.Point(112, 80)
        Me.txtAdditinalInfoValue4.Name = "txtAdditinalInfoValue4"
        Me.txtAdditinalInfoValue4.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue4.TabIndex = 4
        '
        'txtAdditinalInfoValue8
        '
        Me.txtAdditinalInfoValue8.Location = New System.Drawing.Point(400, 56)
        Me.txtAdditinalInfoValue8.Name = "txtAdditinalInfoValue8"
        Me.txtAdditinalInfoValue8.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue8.TabIndex = 8
        '
        'lblAdditinalInfoCaption4
        '
        Me.lblAdditinalInfoCaption4.AutoSize = True
        Me.lblAdditinalInfoCaption4.Location = New System.Drawing.Point(24, 80)
        Me.lblAdditinalInfoCaption4.Name = "lblAdditinalInfoCaption4"
        Me.lblAdditinalInfoCaption4.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption4.TabIndex = 0
        Me.lblAdditinalInfoCaption4.Text = "Label37"
        '
        'lblAdditinalInfoCaption8
        '
        Me.lblAdditinalInfoCaption8.AutoSize = True
        Me.lblAdditinalInfoCaption8.Location = New System.Drawing.Point(312, 56)
        Me.lblAdditinalInfoCaption8.Name = "lblAdditinalInfoCaption8"
        Me.lblAdditinalInfoCaption8.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption8.TabIndex = 0
        Me.lblAdditinalInfoCaption8.Text = "Label37"
        '
        'txtAdditinalInfoValue3
        '
        Me.txtAdditinalInfoValue3.Location = New System.Drawing.Point(112, 56)
        Me.txtAdditinalInfoValue3.Name = "txtAdditinalInfoValue3"
        Me.txtAdditinalInfoValue3.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue3.TabIndex = 3
        '
        'txtAdditinalInfoValue7
        '
        Me.txtAdditinalInfoValue7.Location = New System.Drawing.Point(400, 32)
        Me.txtAdditinalInfoValue7.Name = "txtAdditinalInfoValue7"
        Me.txtAdditinalInfoValue7.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue7.TabIndex = 7
        '
        'lblAdditinalInfoCaption3
        '
        Me.lblAdditinalInfoCaption3.AutoSize = True
        Me.lblAdditinalInfoCaption3.Location = New System.Drawing.Point(24, 56)
        Me.lblAdditinalInfoCaption3.Name = "lblAdditinalInfoCaption3"
        Me.lblAdditinalInfoCaption3.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption3.TabIndex = 0
        Me.lblAdditinalInfoCaption3.Text = "Label37"
        '
        'lblAdditinalInfoCaption7
        '
        Me.lblAdditinalInfoCaption7.AutoSize = True
        Me.lblAdditinalInfoCaption7.Location = New System.Drawing.Point(312, 32)
        Me.lblAdditinalInfoCaption7.Name = "lblAdditinalInfoCaption7"
        Me.lblAdditinalInfoCaption7.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption7.TabIndex = 0
        Me.lblAdditinalInfoCaption7.Text = "Label37"
        '
        'txtAdditinalInfoValue2
        '
        Me.txtAdditinalInfoValue2.Location = New System.Drawing.Point(112, 32)
        Me.txtAdditinalInfoValue2.Name = "txtAdditinalInfoValue2"
        Me.txtAdditinalInfoValue2.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue2.TabIndex = 2
        '
        'txtAdditinalInfoValue6
        '
        Me.txtAdditinalInfoValue6.Location = New System.Drawing.Point(400, 8)
        Me.txtAdditinalInfoValue6.Name = "txtAdditinalInfoValue6"
        Me.txtAdditinalInfoValue6.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue6.TabIndex = 6
        '
        'lblAdditinalInfoCaption2
        '
        Me.lblAdditinalInfoCaption2.AutoSize = True
        Me.lblAdditinalInfoCaption2.Location = New System.Drawing.Point(24, 32)
        Me.lblAdditinalInfoCaption2.Name = "lblAdditinalInfoCaption2"
        Me.lblAdditinalInfoCaption2.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption2.TabIndex = 0
        Me.lblAdditinalInfoCaption2.Text = "Label37"
        '
        'lblAdditinalInfoCaption6
        '
        Me.lblAdditinalInfoCaption6.AutoSize = True
        Me.lblAdditinalInfoCaption6.Location = New System.Drawing.Point(312, 8)
        Me.lblAdditinalInfoCaption6.Name = "lblAdditinalInfoCaption6"
        Me.lblAdditinalInfoCaption6.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption6.TabIndex = 0
        Me.lblAdditinalInfoCaption6.Text = "Label37"
        '
        'txtAdditinalInfoValue1
        '
        Me.txtAdditinalInfoValue1.Location = New System.Drawing.Point(112, 8)
        Me.txtAdditinalInfoValue1.Name = "txtAdditinalInfoValue1"
        Me.txtAdditinalInfoValue1.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue1.TabIndex = 1
        '
        'lblAdditinalInfoCaption1
        '
        Me.lblAdditinalInfoCaption1.AutoSize = True
        Me.lblAdditinalInfoCaption1.Location = New System.Drawing.Point(24, 8)
        Me.lblAdditinalInfoCaption1.Name = "lblAdditinalInfoCaption1"
        Me.lblAdditinalInfoCaption1.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption1.TabIndex = 0
        Me.lblAdditinalInfoCaption1.Text = "Label37"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.cboCategorySub1)
        Me.GroupBox2.Controls.Add(Me.cboCategorySub2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtEquipName)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtApprovalNo)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.cboCategory)
        Me.GroupBox2.Controls.Add(Me.cboMaker)
        Me.GroupBox2.Controls.Add(Me.cboSupplier)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.cboModelNo)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 51)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(722, 221)
        Me.GroupBox2.TabIndex = 97
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "基本情報"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(16, 192)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(85, 18)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "サブカテゴリ:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCategorySub1
        '
        Me.cboCategorySub1.ContextMenuStrip = Me.cmnuComboBox
        Me.cboCategorySub1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategorySub1.Location = New System.Drawing.Point(104, 192)
        Me.cboCategorySub1.Name = "cboCategorySub1"
        Me.cboCategorySub1.Size = New System.Drawing.Size(200, 26)
        Me.cboCategorySub1.TabIndex = 13
        '
        'cboCategorySub2
        '
        Me.cboCategorySub2.ContextMenuStrip = Me.cmnuComboBox
        Me.cboCategorySub2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategorySub2.Location = New System.Drawing.Point(312, 192)
        Me.cboCategorySub2.Name = "cboCategorySub2"
        Me.cboCategorySub2.Size = New System.Drawing.Size(200, 26)
        Me.cboCategorySub2.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "カタログ名称:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "メーカー:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtEquipName
        '
        Me.txtEquipName.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEquipName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtEquipName.Location = New System.Drawing.Point(104, 64)
        Me.txtEquipName.Name = "txtEquipName"
        Me.txtEquipName.Size = New System.Drawing.Size(352, 25)
        Me.txtEquipName.TabIndex = 5
        Me.txtEquipName.Text = "TextBox1"
        Me.ToolTip1.SetToolTip(Me.txtEquipName, "カタログに記載されている機器の名称")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 18)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "型式:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 128)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 18)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "承認番号:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtApprovalNo
        '
        Me.txtApprovalNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtApprovalNo.Location = New System.Drawing.Point(104, 128)
        Me.txtApprovalNo.Name = "txtApprovalNo"
        Me.txtApprovalNo.Size = New System.Drawing.Size(352, 25)
        Me.txtApprovalNo.TabIndex = 9
        Me.txtApprovalNo.Text = "TextBox1"
        Me.ToolTip1.SetToolTip(Me.txtApprovalNo, "カタログに記載されている機器の医療用承認番号")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 18)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "カテゴリ:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'cboCategory
        '
        Me.cboCategory.ContextMenuStrip = Me.cmnuComboBox
        Me.cboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategory.DropDownWidth = 242
        Me.cboCategory.Location = New System.Drawing.Point(104, 160)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(200, 26)
        Me.cboCategory.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.cboCategory, "機器分類")
        '
        'cboMaker
        '
        Me.cboMaker.ContextMenuStrip = Me.cmnuComboBox
        Me.cboMaker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaker.DropDownWidth = 242
        Me.cboMaker.Location = New System.Drawing.Point(104, 32)
        Me.cboMaker.Name = "cboMaker"
        Me.cboMaker.Size = New System.Drawing.Size(200, 26)
        Me.cboMaker.TabIndex = 1
        '
        'cboSupplier
        '
        Me.cboSupplier.ContextMenuStrip = Me.cmnuComboBox
        Me.cboSupplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSupplier.DropDownWidth = 242
        Me.cboSupplier.Location = New System.Drawing.Point(392, 32)
        Me.cboSupplier.Name = "cboSupplier"
        Me.cboSupplier.Size = New System.Drawing.Size(200, 26)
        Me.cboSupplier.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(312, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "仕入先:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'cboModelNo
        '
        Me.cboModelNo.ContextMenuStrip = Me.cmnuComboBox
        Me.cboModelNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModelNo.DropDownWidth = 242
        Me.cboModelNo.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboModelNo.Location = New System.Drawing.Point(104, 96)
        Me.cboModelNo.Name = "cboModelNo"
        Me.cboModelNo.Size = New System.Drawing.Size(200, 26)
        Me.cboModelNo.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cboModelNo, "カタログに記載されている機器の型式")
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'cmnuComboBox
        '
        Me.cmnuComboBox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiAddNew, Me.cmiComboSeparator1, Me.cmiSearch})
        Me.cmnuComboBox.Name = "cmnuComboBox"
        Me.cmnuComboBox.Size = New System.Drawing.Size(125, 54)
        '
        'cmiAddNew
        '
        Me.cmiAddNew.Name = "cmiAddNew"
        Me.cmiAddNew.Size = New System.Drawing.Size(152, 22)
        Me.cmiAddNew.Text = "新規追加"
        '
        'cmiComboSeparator1
        '
        Me.cmiComboSeparator1.Name = "cmiComboSeparator1"
        Me.cmiComboSeparator1.Size = New System.Drawing.Size(121, 6)
        Me.cmiComboSeparator1.Visible = False
        '
        'cmiSearch
        '
        Me.cmiSearch.Name = "cmiSearch"
        Me.cmiSearch.Size = New System.Drawing.Size(152, 22)
        Me.cmiSearch.Text = "検索"
        Me.cmiSearch.Visible = False
        '
        'frmCatalogCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(722, 628)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pnlTabs)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.lvDocuments)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCatalogCard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "機器カタログカード"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pnlTabs.ResumeLayout(False)
        Me.tabInfos.ResumeLayout(False)
        Me.tbpSalesInfo.ResumeLayout(False)
        Me.tbpSalesInfo.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.nudLife, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEndOfSales.ResumeLayout(False)
        Me.pnlEndOfSales.PerformLayout()
        Me.pnlEndOfSupport.ResumeLayout(False)
        Me.pnlEndOfSupport.PerformLayout()
        Me.tbpPeriodicCheck.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnlIntervalParent.ResumeLayout(False)
        Me.pnlInterval0.ResumeLayout(False)
        Me.pnlInterval0.PerformLayout()
        CType(Me.nudInterval0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.nudPeriodicCheckB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPeriodicCheckA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpMainteInfo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudContract, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpOtherInfo.ResumeLayout(False)
        Me.tbpOtherInfo.PerformLayout()
        Me.tbpOption.ResumeLayout(False)
        Me.tbpOption.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.cmnuComboBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
