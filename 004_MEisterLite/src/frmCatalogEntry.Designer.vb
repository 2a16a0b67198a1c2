Partial Class frmCatalogEntry
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCatalogEntry))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.miSave = New System.Windows.Forms.MenuItem()
        Me.miDelete = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.miClose = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.miAttachedFile = New System.Windows.Forms.MenuItem()
        Me.miATFAdd = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.miATFOpenByApp = New System.Windows.Forms.MenuItem()
        Me.miATFOpen = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.miATFDelete = New System.Windows.Forms.MenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdSelPict = New System.Windows.Forms.Button()
        Me.txtEquipName = New System.Windows.Forms.TextBox()
        Me.txtApprovalNo = New System.Windows.Forms.TextBox()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.cmnuComboBox = New System.Windows.Forms.ContextMenu()
        Me.cmiAddNew = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.cmiSearch = New System.Windows.Forms.MenuItem()
        Me.cboMaker = New System.Windows.Forms.ComboBox()
        Me.cboSupplier = New System.Windows.Forms.ComboBox()
        Me.cboModelNo = New System.Windows.Forms.ComboBox()
        Me.cmdPurchaseEquips = New System.Windows.Forms.Button()
        Me.chkPurchaseRecord = New System.Windows.Forms.CheckBox()
        Me.nudLife = New System.Windows.Forms.NumericUpDown()
        Me.dtpDateOfSalesBeginning = New System.Windows.Forms.DateTimePicker()
        Me.txtFixedPrice = New System.Windows.Forms.TextBox()
        Me.chkEndOfSales = New System.Windows.Forms.CheckBox()
        Me.chkEndOfSupport = New System.Windows.Forms.CheckBox()
        Me.dtpDateOfSalesEnd = New System.Windows.Forms.DateTimePicker()
        Me.dtpDateOfSupportEnd = New System.Windows.Forms.DateTimePicker()
        Me.txtContractCost = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolBar1 = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.btnSave = New System.Windows.Forms.ToolBarButton()
        Me.btnDelete = New System.Windows.Forms.ToolBarButton()
        Me.btnUndo = New System.Windows.Forms.ToolBarButton()
        Me.btnPrint = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton()
        Me.btnEquipsUpdate = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.btnRefCatalog = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.btnBoughtEquips = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.btnATFAddNew = New System.Windows.Forms.ToolBarButton()
        Me.btnATFOpenByApp = New System.Windows.Forms.ToolBarButton()
        Me.btnATFOpen = New System.Windows.Forms.ToolBarButton()
        Me.btnATFDelete = New System.Windows.Forms.ToolBarButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.sbpInfo = New System.Windows.Forms.StatusBarPanel()
        Me.sbpDateOfRegister = New System.Windows.Forms.StatusBarPanel()
        Me.sbpDateOfUpdate = New System.Windows.Forms.StatusBarPanel()
        Me.lblImage = New System.Windows.Forms.Label()
        Me.pctCatalog = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cboCategorySub1 = New System.Windows.Forms.ComboBox()
        Me.cboCategorySub2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pnlTabs = New System.Windows.Forms.Panel()
        Me.tabInfos = New System.Windows.Forms.TabControl()
        Me.tbpSalesInfo = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblEquipsCount = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pnlEndOfSales = New System.Windows.Forms.Panel()
        Me.lblEndOfSales = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlEndOfSupport = New System.Windows.Forms.Panel()
        Me.lblSupportEnd = New System.Windows.Forms.Label()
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
        Me.lvDocuments = New System.Windows.Forms.ListView()
        Me.cmnuListView = New System.Windows.Forms.ContextMenu()
        Me.cmiATFAdd = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.cmiATFOpenByApp = New System.Windows.Forms.MenuItem()
        Me.cmiATFOpen = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.cmiATFDelete = New System.Windows.Forms.MenuItem()
        Me.Label54 = New System.Windows.Forms.Label()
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
        CType(Me.nudLife, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.sbpInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpDateOfRegister, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpDateOfUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctCatalog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.pnlTabs.SuspendLayout()
        Me.tabInfos.SuspendLayout()
        Me.tbpSalesInfo.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem3})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miSave, Me.miDelete, Me.MenuItem5, Me.miClose})
        Me.MenuItem1.Text = "ファイル(&F)"
        '
        'miSave
        '
        Me.miSave.Index = 0
        Me.miSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.miSave.Text = "保存(&S)"
        '
        'miDelete
        '
        Me.miDelete.Index = 1
        Me.miDelete.Text = "削除(&D)"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "-"
        '
        'miClose
        '
        Me.miClose.Index = 3
        Me.miClose.Shortcut = System.Windows.Forms.Shortcut.CtrlW
        Me.miClose.Text = "閉じる(&X)"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miAttachedFile})
        Me.MenuItem3.Text = "編集(&E)"
        '
        'miAttachedFile
        '
        Me.miAttachedFile.Index = 0
        Me.miAttachedFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miATFAdd, Me.MenuItem6, Me.miATFOpenByApp, Me.miATFOpen, Me.MenuItem11, Me.miATFDelete})
        Me.miAttachedFile.Text = "添付ファイル"
        '
        'miATFAdd
        '
        Me.miATFAdd.Index = 0
        Me.miATFAdd.Text = "新規追加..."
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "-"
        '
        'miATFOpenByApp
        '
        Me.miATFOpenByApp.Index = 2
        Me.miATFOpenByApp.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.miATFOpenByApp.Text = "開く(&O)"
        '
        'miATFOpen
        '
        Me.miATFOpen.Index = 3
        Me.miATFOpen.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.miATFOpen.Text = "登録情報を開く(&A)..."
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 4
        Me.MenuItem11.Text = "-"
        '
        'miATFDelete
        '
        Me.miATFDelete.Index = 5
        Me.miATFDelete.Text = "削除(&X)"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "")
        Me.ImageList1.Images.SetKeyName(9, "")
        Me.ImageList1.Images.SetKeyName(10, "")
        Me.ImageList1.Images.SetKeyName(11, "Floppy2_16.png")
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'img16
        '
        Me.img16.ImageStream = CType(resources.GetObject("img16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img16.TransparentColor = System.Drawing.Color.Transparent
        Me.img16.Images.SetKeyName(0, "")
        Me.img16.Images.SetKeyName(1, "")
        '
        'cmdSelPict
        '
        Me.cmdSelPict.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSelPict.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSelPict.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdSelPict.Location = New System.Drawing.Point(184, 32)
        Me.cmdSelPict.Name = "cmdSelPict"
        Me.cmdSelPict.Size = New System.Drawing.Size(24, 16)
        Me.cmdSelPict.TabIndex = 12
        Me.cmdSelPict.Text = "・・・"
        Me.ToolTip1.SetToolTip(Me.cmdSelPict, "機器の画像を選択します。")
        '
        'txtEquipName
        '
        Me.txtEquipName.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEquipName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtEquipName.Location = New System.Drawing.Point(88, 48)
        Me.txtEquipName.Name = "txtEquipName"
        Me.txtEquipName.Size = New System.Drawing.Size(352, 27)
        Me.txtEquipName.TabIndex = 5
        Me.txtEquipName.Text = "TextBox1"
        Me.ToolTip1.SetToolTip(Me.txtEquipName, "カタログに記載されている機器の名称")
        '
        'txtApprovalNo
        '
        Me.txtApprovalNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtApprovalNo.Location = New System.Drawing.Point(88, 104)
        Me.txtApprovalNo.Name = "txtApprovalNo"
        Me.txtApprovalNo.Size = New System.Drawing.Size(352, 19)
        Me.txtApprovalNo.TabIndex = 9
        Me.txtApprovalNo.Text = "TextBox1"
        Me.ToolTip1.SetToolTip(Me.txtApprovalNo, "カタログに記載されている機器の医療用承認番号")
        '
        'cboCategory
        '
        Me.cboCategory.ContextMenu = Me.cmnuComboBox
        Me.cboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategory.DropDownWidth = 242
        Me.cboCategory.Location = New System.Drawing.Point(88, 128)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(144, 20)
        Me.cboCategory.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.cboCategory, "機器分類")
        '
        'cmnuComboBox
        '
        Me.cmnuComboBox.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmiAddNew, Me.MenuItem2, Me.cmiSearch})
        '
        'cmiAddNew
        '
        Me.cmiAddNew.Index = 0
        Me.cmiAddNew.Text = "新規追加"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        Me.MenuItem2.Visible = False
        '
        'cmiSearch
        '
        Me.cmiSearch.Index = 2
        Me.cmiSearch.Text = "検索"
        Me.cmiSearch.Visible = False
        '
        'cboMaker
        '
        Me.cboMaker.ContextMenu = Me.cmnuComboBox
        Me.cboMaker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaker.DropDownWidth = 242
        Me.cboMaker.Location = New System.Drawing.Point(88, 24)
        Me.cboMaker.Name = "cboMaker"
        Me.cboMaker.Size = New System.Drawing.Size(121, 20)
        Me.cboMaker.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cboMaker, "機器分類")
        '
        'cboSupplier
        '
        Me.cboSupplier.ContextMenu = Me.cmnuComboBox
        Me.cboSupplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSupplier.DropDownWidth = 242
        Me.cboSupplier.Location = New System.Drawing.Point(320, 24)
        Me.cboSupplier.Name = "cboSupplier"
        Me.cboSupplier.Size = New System.Drawing.Size(121, 20)
        Me.cboSupplier.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cboSupplier, "機器分類")
        '
        'cboModelNo
        '
        Me.cboModelNo.ContextMenu = Me.cmnuComboBox
        Me.cboModelNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModelNo.DropDownWidth = 242
        Me.cboModelNo.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboModelNo.Location = New System.Drawing.Point(88, 80)
        Me.cboModelNo.Name = "cboModelNo"
        Me.cboModelNo.Size = New System.Drawing.Size(232, 20)
        Me.cboModelNo.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cboModelNo, "カタログに記載されている機器の型式")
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
        Me.ToolTip1.SetToolTip(Me.cmdPurchaseEquips, "この機器の購入機器一覧を表示します。")
        '
        'chkPurchaseRecord
        '
        Me.chkPurchaseRecord.Location = New System.Drawing.Point(40, 24)
        Me.chkPurchaseRecord.Name = "chkPurchaseRecord"
        Me.chkPurchaseRecord.Size = New System.Drawing.Size(96, 24)
        Me.chkPurchaseRecord.TabIndex = 0
        Me.chkPurchaseRecord.Text = "購入記録あり"
        Me.ToolTip1.SetToolTip(Me.chkPurchaseRecord, "この機器の購入記録があればチェックされます。")
        '
        'nudLife
        '
        Me.nudLife.Location = New System.Drawing.Point(88, 40)
        Me.nudLife.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudLife.Name = "nudLife"
        Me.nudLife.Size = New System.Drawing.Size(88, 19)
        Me.nudLife.TabIndex = 3
        Me.nudLife.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.nudLife, "耐用年数")
        '
        'dtpDateOfSalesBeginning
        '
        Me.dtpDateOfSalesBeginning.Location = New System.Drawing.Point(88, 64)
        Me.dtpDateOfSalesBeginning.Name = "dtpDateOfSalesBeginning"
        Me.dtpDateOfSalesBeginning.Size = New System.Drawing.Size(104, 19)
        Me.dtpDateOfSalesBeginning.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.dtpDateOfSalesBeginning, "機器の販売開始日")
        '
        'txtFixedPrice
        '
        Me.txtFixedPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFixedPrice.Location = New System.Drawing.Point(88, 16)
        Me.txtFixedPrice.Name = "txtFixedPrice"
        Me.txtFixedPrice.Size = New System.Drawing.Size(88, 19)
        Me.txtFixedPrice.TabIndex = 1
        Me.txtFixedPrice.Text = "TextBox1"
        Me.txtFixedPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtFixedPrice, "定価")
        '
        'chkEndOfSales
        '
        Me.chkEndOfSales.Location = New System.Drawing.Point(208, 8)
        Me.chkEndOfSales.Name = "chkEndOfSales"
        Me.chkEndOfSales.Size = New System.Drawing.Size(80, 16)
        Me.chkEndOfSales.TabIndex = 7
        Me.chkEndOfSales.Text = "販売終了"
        Me.ToolTip1.SetToolTip(Me.chkEndOfSales, "販売終了フラグ")
        '
        'chkEndOfSupport
        '
        Me.chkEndOfSupport.Location = New System.Drawing.Point(208, 48)
        Me.chkEndOfSupport.Name = "chkEndOfSupport"
        Me.chkEndOfSupport.Size = New System.Drawing.Size(88, 16)
        Me.chkEndOfSupport.TabIndex = 9
        Me.chkEndOfSupport.Text = "サポート終了"
        Me.ToolTip1.SetToolTip(Me.chkEndOfSupport, "サポート終了フラグ")
        '
        'dtpDateOfSalesEnd
        '
        Me.dtpDateOfSalesEnd.Location = New System.Drawing.Point(96, 0)
        Me.dtpDateOfSalesEnd.Name = "dtpDateOfSalesEnd"
        Me.dtpDateOfSalesEnd.Size = New System.Drawing.Size(104, 19)
        Me.dtpDateOfSalesEnd.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.dtpDateOfSalesEnd, "機器の販売終了日")
        '
        'dtpDateOfSupportEnd
        '
        Me.dtpDateOfSupportEnd.Location = New System.Drawing.Point(96, 0)
        Me.dtpDateOfSupportEnd.Name = "dtpDateOfSupportEnd"
        Me.dtpDateOfSupportEnd.Size = New System.Drawing.Size(104, 19)
        Me.dtpDateOfSupportEnd.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.dtpDateOfSupportEnd, "機器のサポート終了日")
        '
        'txtContractCost
        '
        Me.txtContractCost.Enabled = False
        Me.txtContractCost.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtContractCost.Location = New System.Drawing.Point(136, 48)
        Me.txtContractCost.Name = "txtContractCost"
        Me.txtContractCost.Size = New System.Drawing.Size(104, 19)
        Me.txtContractCost.TabIndex = 6
        Me.txtContractCost.Text = "\0"
        Me.txtContractCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtContractCost, "保守契約金額")
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.ToolBar1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(712, 26)
        Me.Panel1.TabIndex = 1
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.btnSave, Me.btnDelete, Me.btnUndo, Me.btnPrint, Me.ToolBarButton7, Me.btnEquipsUpdate, Me.ToolBarButton4, Me.btnRefCatalog, Me.ToolBarButton2, Me.btnBoughtEquips, Me.ToolBarButton3, Me.btnATFAddNew, Me.btnATFOpenByApp, Me.btnATFOpen, Me.btnATFDelete})
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(712, 28)
        Me.ToolBar1.TabIndex = 0
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 0
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ToolTipText = "保存"
        '
        'btnDelete
        '
        Me.btnDelete.ImageIndex = 1
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.ToolTipText = "削除"
        '
        'btnUndo
        '
        Me.btnUndo.ImageIndex = 2
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.ToolTipText = "元に戻す"
        Me.btnUndo.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.ImageIndex = 3
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ToolTipText = "印刷"
        Me.btnPrint.Visible = False
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Name = "ToolBarButton7"
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnEquipsUpdate
        '
        Me.btnEquipsUpdate.ImageIndex = 11
        Me.btnEquipsUpdate.Name = "btnEquipsUpdate"
        Me.btnEquipsUpdate.ToolTipText = "関連機器情報の一括更新..."
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Name = "ToolBarButton4"
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnRefCatalog
        '
        Me.btnRefCatalog.ImageIndex = 5
        Me.btnRefCatalog.Name = "btnRefCatalog"
        Me.btnRefCatalog.Tag = "RefCatalog"
        Me.btnRefCatalog.ToolTipText = "スキャンしたカタログの参照..."
        Me.btnRefCatalog.Visible = False
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton2.Visible = False
        '
        'btnBoughtEquips
        '
        Me.btnBoughtEquips.ImageIndex = 6
        Me.btnBoughtEquips.Name = "btnBoughtEquips"
        Me.btnBoughtEquips.Tag = "BoughtEquips"
        Me.btnBoughtEquips.ToolTipText = "購入機器一覧"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Name = "ToolBarButton3"
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnATFAddNew
        '
        Me.btnATFAddNew.ImageIndex = 7
        Me.btnATFAddNew.Name = "btnATFAddNew"
        Me.btnATFAddNew.Tag = "ATFAddNew"
        Me.btnATFAddNew.ToolTipText = "添付ファイルの追加..."
        '
        'btnATFOpenByApp
        '
        Me.btnATFOpenByApp.ImageIndex = 8
        Me.btnATFOpenByApp.Name = "btnATFOpenByApp"
        Me.btnATFOpenByApp.Tag = "ATFOpenByApp"
        Me.btnATFOpenByApp.ToolTipText = "添付ファイルを開く..."
        '
        'btnATFOpen
        '
        Me.btnATFOpen.ImageIndex = 9
        Me.btnATFOpen.Name = "btnATFOpen"
        Me.btnATFOpen.Tag = "ATFOpen"
        Me.btnATFOpen.ToolTipText = "添付ファイルの登録情報を開く..."
        '
        'btnATFDelete
        '
        Me.btnATFDelete.ImageIndex = 10
        Me.btnATFDelete.Name = "btnATFDelete"
        Me.btnATFDelete.Tag = "ATFDelete"
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Location = New System.Drawing.Point(0, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(712, 2)
        Me.Label12.TabIndex = 2
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 537)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpInfo, Me.sbpDateOfRegister, Me.sbpDateOfUpdate})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(712, 22)
        Me.StatusBar1.SizingGrip = False
        Me.StatusBar1.TabIndex = 9
        Me.StatusBar1.Text = "StatusBar1"
        '
        'sbpInfo
        '
        Me.sbpInfo.Icon = CType(resources.GetObject("sbpInfo.Icon"), System.Drawing.Icon)
        Me.sbpInfo.Name = "sbpInfo"
        Me.sbpInfo.Text = "<新規登録>"
        Me.sbpInfo.ToolTipText = "カタログNo"
        '
        'sbpDateOfRegister
        '
        Me.sbpDateOfRegister.Icon = CType(resources.GetObject("sbpDateOfRegister.Icon"), System.Drawing.Icon)
        Me.sbpDateOfRegister.Name = "sbpDateOfRegister"
        Me.sbpDateOfRegister.Text = "2005/12/31"
        Me.sbpDateOfRegister.ToolTipText = "データ登録日"
        '
        'sbpDateOfUpdate
        '
        Me.sbpDateOfUpdate.Icon = CType(resources.GetObject("sbpDateOfUpdate.Icon"), System.Drawing.Icon)
        Me.sbpDateOfUpdate.Name = "sbpDateOfUpdate"
        Me.sbpDateOfUpdate.Text = "2005/12/31"
        Me.sbpDateOfUpdate.ToolTipText = "データ更新日"
        '
        'lblImage
        '
        Me.lblImage.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblImage.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblImage.Location = New System.Drawing.Point(8, 32)
        Me.lblImage.Name = "lblImage"
        Me.lblImage.Size = New System.Drawing.Size(176, 16)
        Me.lblImage.TabIndex = 11
        '
        'pctCatalog
        '
        Me.pctCatalog.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pctCatalog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pctCatalog.Location = New System.Drawing.Point(8, 48)
        Me.pctCatalog.Name = "pctCatalog"
        Me.pctCatalog.Size = New System.Drawing.Size(200, 150)
        Me.pctCatalog.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pctCatalog.TabIndex = 10
        Me.pctCatalog.TabStop = False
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
        Me.GroupBox2.Location = New System.Drawing.Point(216, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(488, 176)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "基本情報"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(24, 152)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 24)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "サブカテゴリ"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCategorySub1
        '
        Me.cboCategorySub1.ContextMenu = Me.cmnuComboBox
        Me.cboCategorySub1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategorySub1.Location = New System.Drawing.Point(88, 152)
        Me.cboCategorySub1.Name = "cboCategorySub1"
        Me.cboCategorySub1.Size = New System.Drawing.Size(144, 20)
        Me.cboCategorySub1.TabIndex = 13
        '
        'cboCategorySub2
        '
        Me.cboCategorySub2.ContextMenu = Me.cmnuComboBox
        Me.cboCategorySub2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategorySub2.Location = New System.Drawing.Point(240, 152)
        Me.cboCategorySub2.Name = "cboCategorySub2"
        Me.cboCategorySub2.Size = New System.Drawing.Size(144, 20)
        Me.cboCategorySub2.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "カタログ名称"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "メーカー"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "型式"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "承認番号"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "カテゴリ"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(240, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "仕入先"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.AcceptsTab = True
        Me.txtMemo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMemo.Location = New System.Drawing.Point(0, 401)
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMemo.Size = New System.Drawing.Size(712, 48)
        Me.txtMemo.TabIndex = 14
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label18.Location = New System.Drawing.Point(0, 385)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(712, 16)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "備考"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'pnlTabs
        '
        Me.pnlTabs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlTabs.Controls.Add(Me.tabInfos)
        Me.pnlTabs.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlTabs.Location = New System.Drawing.Point(0, 214)
        Me.pnlTabs.Name = "pnlTabs"
        Me.pnlTabs.Size = New System.Drawing.Size(712, 171)
        Me.pnlTabs.TabIndex = 16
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
        Me.tabInfos.Size = New System.Drawing.Size(708, 167)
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
        Me.tbpSalesInfo.Location = New System.Drawing.Point(4, 22)
        Me.tbpSalesInfo.Name = "tbpSalesInfo"
        Me.tbpSalesInfo.Size = New System.Drawing.Size(700, 141)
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
        Me.GroupBox4.Location = New System.Drawing.Point(488, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(184, 88)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "購入情報"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 16)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "購入台数"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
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
        Me.Label7.Location = New System.Drawing.Point(176, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 24)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "年"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "定価"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "耐用年数"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 16)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "販売開始日"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'pnlEndOfSales
        '
        Me.pnlEndOfSales.Controls.Add(Me.lblEndOfSales)
        Me.pnlEndOfSales.Controls.Add(Me.dtpDateOfSalesEnd)
        Me.pnlEndOfSales.Controls.Add(Me.Label14)
        Me.pnlEndOfSales.Location = New System.Drawing.Point(200, 24)
        Me.pnlEndOfSales.Name = "pnlEndOfSales"
        Me.pnlEndOfSales.Size = New System.Drawing.Size(296, 20)
        Me.pnlEndOfSales.TabIndex = 8
        '
        'lblEndOfSales
        '
        Me.lblEndOfSales.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEndOfSales.ForeColor = System.Drawing.Color.Red
        Me.lblEndOfSales.Location = New System.Drawing.Point(200, 0)
        Me.lblEndOfSales.Name = "lblEndOfSales"
        Me.lblEndOfSales.Size = New System.Drawing.Size(96, 23)
        Me.lblEndOfSales.TabIndex = 2
        Me.lblEndOfSales.Text = "販売終了"
        Me.lblEndOfSales.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEndOfSales.Visible = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "販売終了日"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'pnlEndOfSupport
        '
        Me.pnlEndOfSupport.Controls.Add(Me.lblSupportEnd)
        Me.pnlEndOfSupport.Controls.Add(Me.dtpDateOfSupportEnd)
        Me.pnlEndOfSupport.Controls.Add(Me.Label15)
        Me.pnlEndOfSupport.Location = New System.Drawing.Point(200, 64)
        Me.pnlEndOfSupport.Name = "pnlEndOfSupport"
        Me.pnlEndOfSupport.Size = New System.Drawing.Size(296, 20)
        Me.pnlEndOfSupport.TabIndex = 10
        '
        'lblSupportEnd
        '
        Me.lblSupportEnd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSupportEnd.ForeColor = System.Drawing.Color.Red
        Me.lblSupportEnd.Location = New System.Drawing.Point(200, 0)
        Me.lblSupportEnd.Name = "lblSupportEnd"
        Me.lblSupportEnd.Size = New System.Drawing.Size(96, 23)
        Me.lblSupportEnd.TabIndex = 2
        Me.lblSupportEnd.Text = "サポート終了"
        Me.lblSupportEnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSupportEnd.Visible = False
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "サポート終了日"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'tbpPeriodicCheck
        '
        Me.tbpPeriodicCheck.Controls.Add(Me.Panel3)
        Me.tbpPeriodicCheck.Controls.Add(Me.Label25)
        Me.tbpPeriodicCheck.Controls.Add(Me.Panel2)
        Me.tbpPeriodicCheck.Location = New System.Drawing.Point(4, 22)
        Me.tbpPeriodicCheck.Name = "tbpPeriodicCheck"
        Me.tbpPeriodicCheck.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpPeriodicCheck.Size = New System.Drawing.Size(700, 141)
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
        Me.Panel3.Size = New System.Drawing.Size(439, 135)
        Me.Panel3.TabIndex = 89
        '
        'pnlIntervalParent
        '
        Me.pnlIntervalParent.AutoScroll = True
        Me.pnlIntervalParent.BackColor = System.Drawing.Color.Transparent
        Me.pnlIntervalParent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlIntervalParent.Controls.Add(Me.pnlInterval0)
        Me.pnlIntervalParent.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlIntervalParent.Location = New System.Drawing.Point(56, 16)
        Me.pnlIntervalParent.Name = "pnlIntervalParent"
        Me.pnlIntervalParent.Size = New System.Drawing.Size(383, 119)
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
        Me.nudInterval0.Size = New System.Drawing.Size(40, 19)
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
        Me.lblDescriptionA0.Size = New System.Drawing.Size(46, 12)
        Me.lblDescriptionA0.TabIndex = 40
        Me.lblDescriptionA0.Text = "ヶ月毎に"
        '
        'cboDescription0
        '
        Me.cboDescription0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDescription0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboDescription0.FormattingEnabled = True
        Me.cboDescription0.Location = New System.Drawing.Point(96, 16)
        Me.cboDescription0.Name = "cboDescription0"
        Me.cboDescription0.Size = New System.Drawing.Size(121, 20)
        Me.cboDescription0.TabIndex = 42
        '
        'lblDescriptionB0
        '
        Me.lblDescriptionB0.AutoSize = True
        Me.lblDescriptionB0.Location = New System.Drawing.Point(216, 24)
        Me.lblDescriptionB0.Name = "lblDescriptionB0"
        Me.lblDescriptionB0.Size = New System.Drawing.Size(57, 12)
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
        Me.Label24.Size = New System.Drawing.Size(439, 16)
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
        Me.Label25.Size = New System.Drawing.Size(2, 135)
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
        Me.Panel2.Size = New System.Drawing.Size(253, 135)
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
        Me.nudPeriodicCheckB.Size = New System.Drawing.Size(64, 19)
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
        Me.nudPeriodicCheckA.Size = New System.Drawing.Size(64, 19)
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
        Me.tbpMainteInfo.Location = New System.Drawing.Point(4, 22)
        Me.tbpMainteInfo.Name = "tbpMainteInfo"
        Me.tbpMainteInfo.Size = New System.Drawing.Size(700, 141)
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
        Me.GroupBox1.Size = New System.Drawing.Size(264, 80)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "保守契約"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(80, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "契約期間"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'optMainte
        '
        Me.optMainte.Location = New System.Drawing.Point(32, 24)
        Me.optMainte.Name = "optMainte"
        Me.optMainte.Size = New System.Drawing.Size(48, 16)
        Me.optMainte.TabIndex = 0
        Me.optMainte.Text = "あり"
        '
        'optMainte_None
        '
        Me.optMainte_None.Checked = True
        Me.optMainte_None.Location = New System.Drawing.Point(32, 48)
        Me.optMainte_None.Name = "optMainte_None"
        Me.optMainte_None.Size = New System.Drawing.Size(48, 16)
        Me.optMainte_None.TabIndex = 1
        Me.optMainte_None.TabStop = True
        Me.optMainte_None.Text = "なし"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(80, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "契約金額"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'nudContract
        '
        Me.nudContract.Location = New System.Drawing.Point(136, 24)
        Me.nudContract.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudContract.Name = "nudContract"
        Me.nudContract.Size = New System.Drawing.Size(48, 19)
        Me.nudContract.TabIndex = 3
        Me.nudContract.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(184, 24)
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
        Me.tbpOtherInfo.Location = New System.Drawing.Point(4, 22)
        Me.tbpOtherInfo.Name = "tbpOtherInfo"
        Me.tbpOtherInfo.Size = New System.Drawing.Size(700, 141)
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
        Me.txtCapacitance.Size = New System.Drawing.Size(120, 19)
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
        Me.cboEXMainteDiv.ContextMenu = Me.cmnuComboBox
        Me.cboEXMainteDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEXMainteDiv.Location = New System.Drawing.Point(320, 16)
        Me.cboEXMainteDiv.Name = "cboEXMainteDiv"
        Me.cboEXMainteDiv.Size = New System.Drawing.Size(144, 20)
        Me.cboEXMainteDiv.TabIndex = 4
        '
        'lblEXMainteDivInfo
        '
        Me.lblEXMainteDivInfo.BackColor = System.Drawing.SystemColors.Info
        Me.lblEXMainteDivInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEXMainteDivInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEXMainteDivInfo.ForeColor = System.Drawing.Color.Black
        Me.lblEXMainteDivInfo.Location = New System.Drawing.Point(256, 40)
        Me.lblEXMainteDivInfo.Name = "lblEXMainteDivInfo"
        Me.lblEXMainteDivInfo.Size = New System.Drawing.Size(208, 40)
        Me.lblEXMainteDivInfo.TabIndex = 5
        '
        'lblClassDivInfo
        '
        Me.lblClassDivInfo.BackColor = System.Drawing.SystemColors.Info
        Me.lblClassDivInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClassDivInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblClassDivInfo.ForeColor = System.Drawing.Color.Black
        Me.lblClassDivInfo.Location = New System.Drawing.Point(24, 40)
        Me.lblClassDivInfo.Name = "lblClassDivInfo"
        Me.lblClassDivInfo.Size = New System.Drawing.Size(208, 40)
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
        Me.cboClassDiv.ContextMenu = Me.cmnuComboBox
        Me.cboClassDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClassDiv.Location = New System.Drawing.Point(88, 16)
        Me.cboClassDiv.Name = "cboClassDiv"
        Me.cboClassDiv.Size = New System.Drawing.Size(144, 20)
        Me.cboClassDiv.TabIndex = 1
        '
        'lvDocuments
        '
        Me.lvDocuments.ContextMenu = Me.cmnuListView
        Me.lvDocuments.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lvDocuments.Location = New System.Drawing.Point(0, 465)
        Me.lvDocuments.Name = "lvDocuments"
        Me.lvDocuments.Size = New System.Drawing.Size(712, 72)
        Me.lvDocuments.TabIndex = 91
        Me.lvDocuments.UseCompatibleStateImageBehavior = False
        '
        'cmnuListView
        '
        Me.cmnuListView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmiATFAdd, Me.MenuItem8, Me.cmiATFOpenByApp, Me.cmiATFOpen, Me.MenuItem9, Me.cmiATFDelete})
        '
        'cmiATFAdd
        '
        Me.cmiATFAdd.Index = 0
        Me.cmiATFAdd.Text = "新規追加..."
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.Text = "-"
        '
        'cmiATFOpenByApp
        '
        Me.cmiATFOpenByApp.Index = 2
        Me.cmiATFOpenByApp.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.cmiATFOpenByApp.Text = "開く(&O)..."
        '
        'cmiATFOpen
        '
        Me.cmiATFOpen.Index = 3
        Me.cmiATFOpen.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.cmiATFOpen.Text = "登録情報を開く(&A)..."
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 4
        Me.MenuItem9.Text = "-"
        '
        'cmiATFDelete
        '
        Me.cmiATFDelete.Index = 5
        Me.cmiATFDelete.Text = "削除(&X)"
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label54.Location = New System.Drawing.Point(0, 449)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(712, 16)
        Me.Label54.TabIndex = 92
        Me.Label54.Text = "添付ファイル"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomLeft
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
        Me.tbpOption.Location = New System.Drawing.Point(4, 22)
        Me.tbpOption.Name = "tbpOption"
        Me.tbpOption.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpOption.Size = New System.Drawing.Size(700, 141)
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
        Me.txtAdditinalInfoValue10.Size = New System.Drawing.Size(176, 19)
        Me.txtAdditinalInfoValue10.TabIndex = 10
        '
        'txtAdditinalInfoValue5
        '
        Me.txtAdditinalInfoValue5.Location = New System.Drawing.Point(112, 104)
        Me.txtAdditinalInfoValue5.Name = "txtAdditinalInfoValue5"
        Me.txtAdditinalInfoValue5.Size = New System.Drawing.Size(176, 19)
        Me.txtAdditinalInfoValue5.TabIndex = 5
        '
        'lblAdditinalInfoCaption10
        '
        Me.lblAdditinalInfoCaption10.AutoSize = True
        Me.lblAdditinalInfoCaption10.Location = New System.Drawing.Point(312, 104)
        Me.lblAdditinalInfoCaption10.Name = "lblAdditinalInfoCaption10"
        Me.lblAdditinalInfoCaption10.Size = New System.Drawing.Size(44, 12)
        Me.lblAdditinalInfoCaption10.TabIndex = 0
        Me.lblAdditinalInfoCaption10.Text = "Label37"
        '
        'txtAdditinalInfoValue9
        '
        Me.txtAdditinalInfoValue9.Location = New System.Drawing.Point(400, 80)
        Me.txtAdditinalInfoValue9.Name = "txtAdditinalInfoValue9"
        Me.txtAdditinalInfoValue9.Size = New System.Drawing.Size(176, 19)
        Me.txtAdditinalInfoValue9.TabIndex = 9
        '
        'lblAdditinalInfoCaption5
        '
        Me.lblAdditinalInfoCaption5.AutoSize = True
        Me.lblAdditinalInfoCaption5.Location = New System.Drawing.Point(24, 104)
        Me.lblAdditinalInfoCaption5.Name = "lblAdditinalInfoCaption5"
        Me.lblAdditinalInfoCaption5.Size = New System.Drawing.Size(44, 12)
        Me.lblAdditinalInfoCaption5.TabIndex = 0
        Me.lblAdditinalInfoCaption5.Text = "Label37"
        '
        'lblAdditinalInfoCaption9
        '
        Me.lblAdditinalInfoCaption9.AutoSize = True
        Me.lblAdditinalInfoCaption9.Location = New System.Drawing.Point(312, 80)
        Me.lblAdditinalInfoCaption9.Name = "lblAdditinalInfoCaption9"
        Me.lblAdditinalInfoCaption9.Size = New System.Drawing.Size(44, 12)
        Me.lblAdditinalInfoCaption9.TabIndex = 0
        Me.lblAdditinalInfoCaption9.Text = "Label37"
        '
        'txtAdditinalInfoValue4
        '
        Me.txtAdditinalInfoValue4.Location = New System.Drawing.Point(112, 80)
        Me.txtAdditinalInfoValue4.Name = "txtAdditinalInfoValue4"
        Me.txtAdditinalInfoValue4.Size = New System.Drawing.Size(176, 19)
        Me.txtAdditinalInfoValue4.TabIndex = 4
        '
        'txtAdditinalInfoValue8
        '
        Me.txtAdditinalInfoValue8.Location = New System.Drawing.Point(400, 56)
        Me.txtAdditinalInfoValue8.Name = "txtAdditinalInfoValue8"
        Me.txtAdditinalInfoValue8.Size = New System.Drawing.Size(176, 19)
        Me.txtAdditinalInfoValue8.TabIndex = 8
        '
        'lblAdditinalInfoCaption4
        '
        Me.lblAdditinalInfoCaption4.AutoSize = True
        Me.lblAdditinalInfoCaption4.Location = New System.Drawing.Point(24, 80)
        Me.lblAdditinalInfoCaption4.Name = "lblAdditinalInfoCaption4"
        Me.lblAdditinalInfoCaption4.Size = New System.Drawing.Size(44, 12)
        Me.lblAdditinalInfoCaption4.TabIndex = 0
        Me.lblAdditinalInfoCaption4.Text = "Label37"
        '
        'lblAdditinalInfoCaption8
        '
        Me.lblAdditinalInfoCaption8.AutoSize = True
        Me.lblAdditinalInfoCaption8.Location = New System.Drawing.Point(312, 56)
        Me.lblAdditinalInfoCaption8.Name = "lblAdditinalInfoCaption8"
        Me.lblAdditinalInfoCaption8.Size = New System.Drawing.Size(44, 12)
        Me.lblAdditinalInfoCaption8.TabIndex = 0
        Me.lblAdditinalInfoCaption8.Text = "Label37"
        '
        'txtAdditinalInfoValue3
        '
        Me.txtAdditinalInfoValue3.Location = New System.Drawing.Point(112, 56)
        Me.txtAdditinalInfoValue3.Name = "txtAdditinalInfoValue3"
        Me.txtAdditinalInfoValue3.Size = New System.Drawing.Size(176, 19)
        Me.txtAdditinalInfoValue3.TabIndex = 3
        '
        'txtAdditinalInfoValue7
        '
        Me.txtAdditinalInfoValue7.Location = New System.Drawing.Point(400, 32)
        Me.txtAdditinalInfoValue7.Name = "txtAdditinalInfoValue7"
        Me.txtAdditinalInfoValue7.Size = New System.Drawing.Size(176, 19)
        Me.txtAdditinalInfoValue7.TabIndex = 7
        '
        'lblAdditinalInfoCaption3
        '
        Me.lblAdditinalInfoCaption3.AutoSize = True
        Me.lblAdditinalInfoCaption3.Location = New System.Drawing.Point(24, 56)
        Me.lblAdditinalInfoCaption3.Name = "lblAdditinalInfoCaption3"
        Me.lblAdditinalInfoCaption3.Size = New System.Drawing.Size(44, 12)
        Me.lblAdditinalInfoCaption3.TabIndex = 0
        Me.lblAdditinalInfoCaption3.Text = "Label37"
        '
        'lblAdditinalInfoCaption7
        '
        Me.lblAdditinalInfoCaption7.AutoSize = True
        Me.lblAdditinalInfoCaption7.Location = New System.Drawing.Point(312, 32)
        Me.lblAdditinalInfoCaption7.Name = "lblAdditinalInfoCaption7"
        Me.lblAdditinalInfoCaption7.Size = New System.Drawing.Size(44, 12)
        Me.lblAdditinalInfoCaption7.TabIndex = 0
        Me.lblAdditinalInfoCaption7.Text = "Label37"
        '
        'txtAdditinalInfoValue2
        '
        Me.txtAdditinalInfoValue2.Location = New System.Drawing.Point(112, 32)
        Me.txtAdditinalInfoValue2.Name = "txtAdditinalInfoValue2"
        Me.txtAdditinalInfoValue2.Size = New System.Drawing.Size(176, 19)
        Me.txtAdditinalInfoValue2.TabIndex = 2
        '
        'txtAdditinalInfoValue6
        '
        Me.txtAdditinalInfoValue6.Location = New System.Drawing.Point(400, 8)
        Me.txtAdditinalInfoValue6.Name = "txtAdditinalInfoValue6"
        Me.txtAdditinalInfoValue6.Size = New System.Drawing.Size(176, 19)
        Me.txtAdditinalInfoValue6.TabIndex = 6
        '
        'lblAdditinalInfoCaption2
        '
        Me.lblAdditinalInfoCaption2.AutoSize = True
        Me.lblAdditinalInfoCaption2.Location = New System.Drawing.Point(24, 32)
        Me.lblAdditinalInfoCaption2.Name = "lblAdditinalInfoCaption2"
        Me.lblAdditinalInfoCaption2.Size = New System.Drawing.Size(44, 12)
        Me.lblAdditinalInfoCaption2.TabIndex = 0
        Me.lblAdditinalInfoCaption2.Text = "Label37"
        '
        'lblAdditinalInfoCaption6
        '
        Me.lblAdditinalInfoCaption6.AutoSize = True
        Me.lblAdditinalInfoCaption6.Location = New System.Drawing.Point(312, 8)
        Me.lblAdditinalInfoCaption6.Name = "lblAdditinalInfoCaption6"
        Me.lblAdditinalInfoCaption6.Size = New System.Drawing.Size(44, 12)
        Me.lblAdditinalInfoCaption6.TabIndex = 0
        Me.lblAdditinalInfoCaption6.Text = "Label37"
        '
        'txtAdditinalInfoValue1
        '
        Me.txtAdditinalInfoValue1.Location = New System.Drawing.Point(112, 8)
        Me.txtAdditinalInfoValue1.Name = "txtAdditinalInfoValue1"
        Me.txtAdditinalInfoValue1.Size = New System.Drawing.Size(176, 19)
        Me.txtAdditinalInfoValue1.TabIndex = 1
        '
        'lblAdditinalInfoCaption1
        '
        Me.lblAdditinalInfoCaption1.AutoSize = True
        Me.lblAdditinalInfoCaption1.Location = New System.Drawing.Point(24, 8)
        Me.lblAdditinalInfoCaption1.Name = "lblAdditinalInfoCaption1"
        Me.lblAdditinalInfoCaption1.Size = New System.Drawing.Size(44, 12)
        Me.lblAdditinalInfoCaption1.TabIndex = 0
        Me.lblAdditinalInfoCaption1.Text = "Label37"
        '
        'F_CatalogEntry
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(712, 559)
        Me.Controls.Add(Me.pnlTabs)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblImage)
        Me.Controls.Add(Me.cmdSelPict)
        Me.Controls.Add(Me.pctCatalog)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.lvDocuments)
        Me.Controls.Add(Me.StatusBar1)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "F_CatalogEntry"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "機器カタログカード"
        CType(Me.nudLife, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.sbpInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpDateOfRegister, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpDateOfUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctCatalog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlTabs.ResumeLayout(False)
        Me.tabInfos.ResumeLayout(False)
        Me.tbpSalesInfo.ResumeLayout(False)
        Me.tbpSalesInfo.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.pnlEndOfSales.ResumeLayout(False)
        Me.pnlEndOfSupport.ResumeLayout(False)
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
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
