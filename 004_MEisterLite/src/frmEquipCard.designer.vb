Partial Class frmEquipCard
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEquipCard))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.miFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrint_Karte = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPreview_Karte = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrintBarcode = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPreviewBarcode = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.miDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.miClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.miEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.miUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.miAttachedFile2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miATFAdd3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.miATFOpenByApp2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miATFOpen2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.miATFDelete2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.miSpellCheck = New System.Windows.Forms.ToolStripMenuItem()
        Me.miBrowse = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSchPict = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.miShowCatalog = New System.Windows.Forms.ToolStripMenuItem()
        Me.miImportCatalog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.miBrowseStatusHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.miBrowseStandbyHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.miBrowsePeriodicHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.miBrowseRepairHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.miBrowseRentHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.btnUndo = New System.Windows.Forms.ToolStripButton()
        Me.Print_Karte2 = New System.Windows.Forms.ToolStripButton()
        Me.Preview_Karte2 = New System.Windows.Forms.ToolStripButton()
        Me.btnPrint_Karte = New System.Windows.Forms.ToolStripButton()
        Me.btnPreview_Karte = New System.Windows.Forms.ToolStripButton()
        Me.btnPrint_Label = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSpellCheck = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAddNewFromCatalog = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnATFAddNew = New System.Windows.Forms.ToolStripButton()
        Me.btnATFOpenByApp = New System.Windows.Forms.ToolStripButton()
        Me.btnATFOpen = New System.Windows.Forms.ToolStripButton()
        Me.btnATFDelete = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEquipCode = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtEquipName = New System.Windows.Forms.TextBox()
        Me.txtLotNo = New System.Windows.Forms.TextBox()
        Me.txtHPKanriNo = New System.Windows.Forms.TextBox()
        Me.txtJanCode = New System.Windows.Forms.TextBox()
        Me.txtApprovalNo = New System.Windows.Forms.TextBox()
        Me.txtCatalogCode = New System.Windows.Forms.TextBox()
        Me.txtCapacitance = New System.Windows.Forms.TextBox()
        Me.txtBuyer = New System.Windows.Forms.TextBox()
        Me.txtPurchacePrice = New System.Windows.Forms.TextBox()
        Me.txtFixedPrice = New System.Windows.Forms.TextBox()
        Me.txtRequestNo = New System.Windows.Forms.TextBox()
        Me.txtExRequestNo = New System.Windows.Forms.TextBox()
        Me.txtMaintenanceCost = New System.Windows.Forms.TextBox()
        Me.txtManifestoNo = New System.Windows.Forms.TextBox()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.cmnuComboBox = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmiAddNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboCategorySub1 = New System.Windows.Forms.ComboBox()
        Me.cboCategorySub2 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboMaker = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboPurchace = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboModel = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tbpBasicInfo = New System.Windows.Forms.TabPage()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cboArticles = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmdSchCatalog = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbpBasicInfo2 = New System.Windows.Forms.TabPage()
        Me.cboClassDiv = New System.Windows.Forms.ComboBox()
        Me.lblClassDivInfo = New System.Windows.Forms.Label()
        Me.lblEXMainteDivInfo = New System.Windows.Forms.Label()
        Me.cboEXMainteDiv = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.tbpMangmentInfo = New System.Windows.Forms.TabPage()
        Me.cboMainteUser = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cboPost_Management = New System.Windows.Forms.ComboBox()
        Me.tbpPeriodicCheckInfoA = New System.Windows.Forms.TabPage()
        Me.lblNextCheckAlertA = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.lblNextCheckA = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.nudLastCheckA = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.nudCheckCycleA = New System.Windows.Forms.NumericUpDown()
        Me.lblNoCheckA = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.nudOperationTotal = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbpPeriodicCheckInfoB = New System.Windows.Forms.TabPage()
        Me.lblNextCheckAlertB = New System.Windows.Forms.Label()
        Me.pnlIntervalParent = New System.Windows.Forms.Panel()
        Me.pnlInterval0 = New System.Windows.Forms.Panel()
        Me.dtpNextCheck0 = New System.Windows.Forms.DateTimePicker()
        Me.cmdInterval_Delete0 = New System.Windows.Forms.Button()
        Me.nudInterval0 = New System.Windows.Forms.NumericUpDown()
        Me.lblDateB0 = New System.Windows.Forms.Label()
        Me.lblLastChecked0 = New System.Windows.Forms.Label()
        Me.line0 = New System.Windows.Forms.Label()
        Me.lblDateA0 = New System.Windows.Forms.Label()
        Me.lblDescriptionA0 = New System.Windows.Forms.Label()
        Me.cboDescription0 = New System.Windows.Forms.ComboBox()
        Me.lblDescriptionB0 = New System.Windows.Forms.Label()
        Me.cmdInterval_Add = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbpPurchaceInfo = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.dtpExRequest = New System.Windows.Forms.DateTimePicker()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.optExRequestDocExistF_ON = New System.Windows.Forms.RadioButton()
        Me.optExRequestDocExistF_OFF = New System.Windows.Forms.RadioButton()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.dtpRequest = New System.Windows.Forms.DateTimePicker()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.optRequestDocExistF_ON = New System.Windows.Forms.RadioButton()
        Me.optRequestDocExistF_OFF = New System.Windows.Forms.RadioButton()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.chkDateOfPurchace_Unknown = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblPassedYears = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.dtpPurchace = New System.Windows.Forms.DateTimePicker()
        Me.tbpAssetInfo = New System.Windows.Forms.TabPage()
        Me.dtpRentalLimit = New System.Windows.Forms.DateTimePicker()
        Me.lblRentalLimit = New System.Windows.Forms.Label()
        Me.nudLife = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cboAsset = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.tbpMainteInfo = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optYearlyMainte_ON = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.optYearlyMainte_OFF = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblTotalMaintenanceCost = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.tbpAbondonInfo = New System.Windows.Forms.TabPage()
        Me.btnAbandonLabel = New System.Windows.Forms.Button()
        Me.btnReborn = New System.Windows.Forms.Button()
        Me.dtpAbondon = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.optManifestoExistF_ON = New System.Windows.Forms.RadioButton()
        Me.optManifestoExistF_OFF = New System.Windows.Forms.RadioButton()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.chkAbondon = New System.Windows.Forms.CheckBox()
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
        Me.tbpDocumentInfo = New System.Windows.Forms.TabPage()
        Me.lvDocuments = New System.Windows.Forms.ListView()
        Me.cmnuListView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmiOpenByApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiListView_ViewMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiListView_Tiling = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiListView_Icon = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiListView_List = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiListView_Detail = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbxStatus = New System.Windows.Forms.GroupBox()
        Me.cmdHistory_Repair = New System.Windows.Forms.Button()
        Me.cmdHistory_Standby = New System.Windows.Forms.Button()
        Me.cmdHistory_Periodic = New System.Windows.Forms.Button()
        Me.lblStatusName = New System.Windows.Forms.Label()
        Me.pctStatusIcon = New System.Windows.Forms.PictureBox()
        Me.lblDateOfStatusStart = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.sbpMessage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lvDocuments2 = New System.Windows.Forms.ListView()
        Me.cmnuListView2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmiATFAdd3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiATFOpenByApp2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiATFOpen2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiATFDelete2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiView = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiTiling = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiLargeIcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiList = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TimerA = New System.Windows.Forms.Timer(Me.components)
        Me.TimerB = New System.Windows.Forms.Timer(Me.components)
        Me.imgSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.chkCheckAfterReturn = New System.Windows.Forms.CheckBox()
        Me.imgStatus = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.cmnuComboBox.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.tbpBasicInfo.SuspendLayout()
        Me.tbpBasicInfo2.SuspendLayout()
        Me.tbpMangmentInfo.SuspendLayout()
        Me.tbpPeriodicCheckInfoA.SuspendLayout()
        CType(Me.nudLastCheckA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCheckCycleA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOperationTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpPeriodicCheckInfoB.SuspendLayout()
        Me.pnlIntervalParent.SuspendLayout()
        Me.pnlInterval0.SuspendLayout()
        CType(Me.nudInterval0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpPurchaceInfo.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.tbpAssetInfo.SuspendLayout()
        CType(Me.nudLife, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpMainteInfo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tbpAbondonInfo.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tbpOption.SuspendLayout()
        Me.tbpDocumentInfo.SuspendLayout()
        Me.cmnuListView.SuspendLayout()
        Me.gbxStatus.SuspendLayout()
        CType(Me.pctStatusIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.cmnuListView2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFile, Me.miEdit, Me.miBrowse})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(994, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'miFile
        '
        Me.miFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miPrint_Karte, Me.miPreview_Karte, Me.miPrintBarcode, Me.miPreviewBarcode, Me.ToolStripSeparator1, Me.miSave, Me.ToolStripSeparator2, Me.miDelete, Me.ToolStripSeparator3, Me.miClose})
        Me.miFile.Name = "miFile"
        Me.miFile.Size = New System.Drawing.Size(67, 20)
        Me.miFile.Text = "ファイル(&F)"
        '
        'miPrint_Karte
        '
        Me.miPrint_Karte.Name = "miPrint_Karte"
        Me.miPrint_Karte.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.miPrint_Karte.Size = New System.Drawing.Size(280, 22)
        Me.miPrint_Karte.Text = "機器カードの印刷"
        '
        'miPreview_Karte
        '
        Me.miPreview_Karte.Name = "miPreview_Karte"
        Me.miPreview_Karte.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.miPreview_Karte.Size = New System.Drawing.Size(280, 22)
        Me.miPreview_Karte.Text = "機器カードの印刷プレビュー..."
        '
        'miPrintBarcode
        '
        Me.miPrintBarcode.Name = "miPrintBarcode"
        Me.miPrintBarcode.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.miPrintBarcode.Size = New System.Drawing.Size(280, 22)
        Me.miPrintBarcode.Text = "ラベルの印刷"
        '
        'miPreviewBarcode
        '
        Me.miPreviewBarcode.Name = "miPreviewBarcode"
        Me.miPreviewBarcode.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.miPreviewBarcode.Size = New System.Drawing.Size(280, 22)
        Me.miPreviewBarcode.Text = "ラベルの印刷プレビュー..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(277, 6)
        '
        'miSave
        '
        Me.miSave.Name = "miSave"
        Me.miSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.miSave.Size = New System.Drawing.Size(280, 22)
        Me.miSave.Text = "保存(&S)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(277, 6)
        '
        'miDelete
        '
        Me.miDelete.Name = "miDelete"
        Me.miDelete.Size = New System.Drawing.Size(280, 22)
        Me.miDelete.Text = "削除(&D)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(277, 6)
        '
        'miClose
        '
        Me.miClose.Name = "miClose"
        Me.miClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.miClose.Size = New System.Drawing.Size(280, 22)
        Me.miClose.Text = "閉じる(&C)"
        '
        'miEdit
        '
        Me.miEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miUndo, Me.ToolStripSeparator4, Me.miAttachedFile2, Me.ToolStripSeparator7, Me.miSpellCheck})
        Me.miEdit.Name = "miEdit"
        Me.miEdit.Size = New System.Drawing.Size(57, 20)
        Me.miEdit.Text = "編集(&E)"
        '
        'miUndo
        '
        Me.miUndo.Name = "miUndo"
        Me.miUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.miUndo.Size = New System.Drawing.Size(173, 22)
        Me.miUndo.Text = "元に戻す(&U)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(170, 6)
        '
        'miAttachedFile2
        '
        Me.miAttachedFile2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miATFAdd3, Me.ToolStripSeparator5, Me.miATFOpenByApp2, Me.miATFOpen2, Me.ToolStripSeparator6, Me.miATFDelete2})
        Me.miAttachedFile2.Name = "miAttachedFile2"
        Me.miAttachedFile2.Size = New System.Drawing.Size(173, 22)
        Me.miAttachedFile2.Text = "添付ファイル"
        '
        'miATFAdd3
        '
        Me.miATFAdd3.Name = "miATFAdd3"
        Me.miATFAdd3.Size = New System.Drawing.Size(200, 22)
        Me.miATFAdd3.Text = "新規追加..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(197, 6)
        '
        'miATFOpenByApp2
        '
        Me.miATFOpenByApp2.Name = "miATFOpenByApp2"
        Me.miATFOpenByApp2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.miATFOpenByApp2.Size = New System.Drawing.Size(200, 22)
        Me.miATFOpenByApp2.Text = "開く(&O)"
        '
        'miATFOpen2
        '
        Me.miATFOpen2.Name = "miATFOpen2"
        Me.miATFOpen2.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.miATFOpen2.Size = New System.Drawing.Size(200, 22)
        Me.miATFOpen2.Text = "登録情報を開く(&A)..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(197, 6)
        '
        'miATFDelete2
        '
        Me.miATFDelete2.Name = "miATFDelete2"
        Me.miATFDelete2.Size = New System.Drawing.Size(200, 22)
        Me.miATFDelete2.Text = "削除(&X)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(170, 6)
        '
        'miSpellCheck
        '
        Me.miSpellCheck.Name = "miSpellCheck"
        Me.miSpellCheck.Size = New System.Drawing.Size(173, 22)
        Me.miSpellCheck.Text = "入力項目のチェック"
        '
        'miBrowse
        '
        Me.miBrowse.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miSchPict, Me.ToolStripSeparator8, Me.miShowCatalog, Me.miImportCatalog, Me.ToolStripSeparator9, Me.miBrowseStatusHistory, Me.miBrowseStandbyHistory, Me.miBrowsePeriodicHistory, Me.miBrowseRepairHistory, Me.miBrowseRentHistory})
        Me.miBrowse.Name = "miBrowse"
        Me.miBrowse.Size = New System.Drawing.Size(58, 20)
        Me.miBrowse.Text = "参照(&B)"
        '
        'miSchPict
        '
        Me.miSchPict.Name = "miSchPict"
        Me.miSchPict.Size = New System.Drawing.Size(240, 22)
        Me.miSchPict.Text = "画像の参照..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(237, 6)
        '
        'miShowCatalog
        '
        Me.miShowCatalog.Name = "miShowCatalog"
        Me.miShowCatalog.Size = New System.Drawing.Size(240, 22)
        Me.miShowCatalog.Text = "機器カタログの参照..."
        '
        'miImportCatalog
        '
        Me.miImportCatalog.Name = "miImportCatalog"
        Me.miImportCatalog.Size = New System.Drawing.Size(240, 22)
        Me.miImportCatalog.Text = "機器カタログからの読み込み..."
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(237, 6)
        '
        'miBrowseStatusHistory
        '
        Me.miBrowseStatusHistory.Name = "miBrowseStatusHistory"
        Me.miBrowseStatusHistory.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.miBrowseStatusHistory.Size = New System.Drawing.Size(240, 22)
        Me.miBrowseStatusHistory.Text = "ステータス履歴の参照..."
        '
        'miBrowseStandbyHistory
        '
        Me.miBrowseStandbyHistory.Name = "miBrowseStandbyHistory"
        Me.miBrowseStandbyHistory.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.miBrowseStandbyHistory.Size = New System.Drawing.Size(240, 22)
        Me.miBrowseStandbyHistory.Text = "準備履歴の参照..."
        '
        'miBrowsePeriodicHistory
        '
        Me.miBrowsePeriodicHistory.Name = "miBrowsePeriodicHistory"
        Me.miBrowsePeriodicHistory.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.miBrowsePeriodicHistory.Size = New System.Drawing.Size(240, 22)
        Me.miBrowsePeriodicHistory.Text = "定期点検履歴の参照..."
        '
        'miBrowseRepairHistory
        '
        Me.miBrowseRepairHistory.Name = "miBrowseRepairHistory"
        Me.miBrowseRepairHistory.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.miBrowseRepairHistory.Size = New System.Drawing.Size(240, 22)
        Me.miBrowseRepairHistory.Text = "修理履歴の参照..."
        '
        'miBrowseRentHistory
        '
        Me.miBrowseRentHistory.Enabled = False
        Me.miBrowseRentHistory.Name = "miBrowseRentHistory"
        Me.miBrowseRentHistory.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.miBrowseRentHistory.Size = New System.Drawing.Size(240, 22)
        Me.miBrowseRentHistory.Text = "貸出履歴の参照..."
        Me.miBrowseRentHistory.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.btnDelete, Me.btnUndo, Me.Print_Karte2, Me.Preview_Karte2, Me.btnPrint_Karte, Me.btnPreview_Karte, Me.btnPrint_Label, Me.ToolStripSeparator10, Me.btnSpellCheck, Me.ToolStripSeparator11, Me.btnAddNewFromCatalog, Me.ToolStripSeparator12, Me.btnATFAddNew, Me.btnATFOpenByApp, Me.btnATFOpen, Me.btnATFDelete})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(994, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnSave
        '
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.Image = My.Resources.Resources.saveHS
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(23, 22)
        Me.btnSave.Text = "保存"
        '
        'btnDelete
        '
        Me.btnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDelete.Image = My.Resources.Resources.delete1
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(23, 22)
        Me.btnDelete.Text = "削除"
        '
        'btnUndo
        '
        Me.btnUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUndo.Image = My.Resources.Resources.Edit_UndoHS
        Me.btnUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(23, 22)
        Me.btnUndo.Text = "取り消し"
        '
        'Print_Karte2
        '
        Me.Print_Karte2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Print_Karte2.Image = My.Resources.Resources.PrintHS
        Me.Print_Karte2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Print_Karte2.Name = "Print_Karte2"
        Me.Print_Karte2.Size = New System.Drawing.Size(23, 22)
        Me.Print_Karte2.Text = "機器カードの印刷"
        '
        'Preview_Karte2
        '
        Me.Preview_Karte2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Preview_Karte2.Image = My.Resources.Resources.PrintPreviewHS
        Me.Preview_Karte2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Preview_Karte2.Name = "Preview_Karte2"
        Me.Preview_Karte2.Size = New System.Drawing.Size(23, 22)
        Me.Preview_Karte2.Text = "機器カードの印刷プレビュー..."
        '
        'btnPrint_Karte
        '
        Me.btnPrint_Karte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrint_Karte.Image = My.Resources.Resources.PrintHS
        Me.btnPrint_Karte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint_Karte.Name = "btnPrint_Karte"
        Me.btnPrint_Karte.Size = New System.Drawing.Size(23, 22)
        Me.btnPrint_Karte.Text = "機器カード(詳細)の印刷"
        '
        'btnPreview_Karte
        '
        Me.btnPreview_Karte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreview_Karte.Image = My.Resources.Resources.PrintPreviewHS
        Me.btnPreview_Karte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPreview_Karte.Name = "btnPreview_Karte"
        Me.btnPreview_Karte.Size = New System.Drawing.Size(23, 22)
        Me.btnPreview_Karte.Text = "機器カード(詳細)の印刷プレビュー..."
        '
        'btnPrint_Label
        '
        Me.btnPrint_Label.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrint_Label.Image = My.Resources.Resources.BarCodeHS
        Me.btnPrint_Label.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint_Label.Name = "btnPrint_Label"
        Me.btnPrint_Label.Size = New System.Drawing.Size(23, 22)
        Me.btnPrint_Label.Text = "機器貼付用ラベルの印刷プレビュー"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'btnSpellCheck
        '
        Me.btnSpellCheck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSpellCheck.Image = My.Resources.Resources.CheckSpellingHS
        Me.btnSpellCheck.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSpellCheck.Name = "btnSpellCheck"
        Me.btnSpellCheck.Size = New System.Drawing.Size(23, 22)
        Me.btnSpellCheck.Text = "入力項目のチェック"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'btnAddNewFromCatalog
        '
        Me.btnAddNewFromCatalog.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddNewFromCatalog.Image = My.Resources.Resources.openfolderHS
        Me.btnAddNewFromCatalog.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddNewFromCatalog.Name = "btnAddNewFromCatalog"
        Me.btnAddNewFromCatalog.Size = New System.Drawing.Size(23, 22)
        Me.btnAddNewFromCatalog.Text = "機器カタログからインポート..."
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'btnATFAddNew
        '
        Me.btnATFAddNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnATFAddNew.Image = My.Resources.Resources.AttachmentHS
        Me.btnATFAddNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnATFAddNew.Name = "btnATFAddNew"
        Me.btnATFAddNew.Size = New System.Drawing.Size(23, 22)
        Me.btnATFAddNew.Text = "添付ファイルの追加..."
        '
        'btnATFOpenByApp
        '
        Me.btnATFOpenByApp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnATFOpenByApp.Enabled = False
        Me.btnATFOpenByApp.Image = My.Resources.Resources.window
        Me.btnATFOpenByApp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnATFOpenByApp.Name = "btnATFOpenByApp"
        Me.btnATFOpenByApp.Size = New System.Drawing.Size(23, 22)
        Me.btnATFOpenByApp.Text = "添付ファイルを開く..."
        '
        'btnATFOpen
        '
        Me.btnATFOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnATFOpen.Enabled = False
        Me.btnATFOpen.Image = My.Resources.Resources.VSObject_Properties
        Me.btnATFOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnATFOpen.Name = "btnATFOpen"
        Me.btnATFOpen.Size = New System.Drawing.Size(23, 22)
        Me.btnATFOpen.Text = "添付ファイルの登録情報を開く..."
        '
        'btnATFDelete
        '
        Me.btnATFDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnATFDelete.Enabled = False
        Me.btnATFDelete.Image = My.Resources.Resources.FileDelete16
        Me.btnATFDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnATFDelete.Name = "btnATFDelete"
        Me.btnATFDelete.Size = New System.Drawing.Size(23, 22)
        Me.btnATFDelete.Text = "添付ファイルの削除"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "管理No:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "機器名称:"
        '
        'txtEquipCode
        '
        Me.txtEquipCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEquipCode.Location = New System.Drawing.Point(136, 64)
        Me.txtEquipCode.Name = "txtEquipCode"
        Me.txtEquipCode.Size = New System.Drawing.Size(100, 25)
        Me.txtEquipCode.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtEquipCode, "管理Ｎｏ。　６桁で入力してください。")
        '
        'txtEquipName
        '
        Me.txtEquipName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtEquipName.Location = New System.Drawing.Point(136, 96)
        Me.txtEquipName.MaxLength = 50
        Me.txtEquipName.Name = "txtEquipName"
        Me.txtEquipName.Size = New System.Drawing.Size(300, 25)
        Me.txtEquipName.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtEquipName, "最大全角５０文字まで。（ラベルには１５文字までしか表示できません）")
        '
        'txtLotNo
        '
        Me.txtLotNo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtLotNo.Location = New System.Drawing.Point(592, 128)
        Me.txtLotNo.MaxLength = 50
        Me.txtLotNo.Name = "txtLotNo"
        Me.txtLotNo.Size = New System.Drawing.Size(272, 25)
        Me.txtLotNo.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtLotNo, "半角５０文字まで。")
        '
        'txtHPKanriNo
        '
        Me.txtHPKanriNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHPKanriNo.Location = New System.Drawing.Point(136, 16)
        Me.txtHPKanriNo.MaxLength = 50
        Me.txtHPKanriNo.Name = "txtHPKanriNo"
        Me.txtHPKanriNo.Size = New System.Drawing.Size(100, 25)
        Me.txtHPKanriNo.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtHPKanriNo, "半角５０文字まで。")
        '
        'txtJanCode
        '
        Me.txtJanCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJanCode.Location = New System.Drawing.Point(136, 48)
        Me.txtJanCode.MaxLength = 14
        Me.txtJanCode.Name = "txtJanCode"
        Me.txtJanCode.Size = New System.Drawing.Size(100, 25)
        Me.txtJanCode.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtJanCode, "半角１４文字まで。")
        '
        'txtApprovalNo
        '
        Me.txtApprovalNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtApprovalNo.Location = New System.Drawing.Point(136, 80)
        Me.txtApprovalNo.MaxLength = 50
        Me.txtApprovalNo.Name = "txtApprovalNo"
        Me.txtApprovalNo.Size = New System.Drawing.Size(100, 25)
        Me.txtApprovalNo.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtApprovalNo, "半角５０文字まで。")
        '
        'txtCatalogCode
        '
        Me.txtCatalogCode.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCatalogCode.Location = New System.Drawing.Point(384, 16)
        Me.txtCatalogCode.MaxLength = 50
        Me.txtCatalogCode.Name = "txtCatalogCode"
        Me.txtCatalogCode.Size = New System.Drawing.Size(120, 25)
        Me.txtCatalogCode.TabIndex = 3
        Me.txtCatalogCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtCatalogCode, "半角数字のみ。")
        '
        'txtCapacitance
        '
        Me.txtCapacitance.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCapacitance.Location = New System.Drawing.Point(384, 48)
        Me.txtCapacitance.MaxLength = 50
        Me.txtCapacitance.Name = "txtCapacitance"
        Me.txtCapacitance.Size = New System.Drawing.Size(120, 25)
        Me.txtCapacitance.TabIndex = 19
        Me.txtCapacitance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtCapacitance, "半角５０文字まで。")
        '
        'txtBuyer
        '
        Me.txtBuyer.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBuyer.Location = New System.Drawing.Point(400, 48)
        Me.txtBuyer.MaxLength = 50
        Me.txtBuyer.Name = "txtBuyer"
        Me.txtBuyer.Size = New System.Drawing.Size(104, 25)
        Me.txtBuyer.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.txtBuyer, "全角５０文字まで。")
        '
        'txtPurchacePrice
        '
        Me.txtPurchacePrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPurchacePrice.Location = New System.Drawing.Point(136, 48)
        Me.txtPurchacePrice.Name = "txtPurchacePrice"
        Me.txtPurchacePrice.Size = New System.Drawing.Size(104, 25)
        Me.txtPurchacePrice.TabIndex = 16
        Me.txtPurchacePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtPurchacePrice, "半角数字のみ。")
        '
        'txtFixedPrice
        '
        Me.txtFixedPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFixedPrice.Location = New System.Drawing.Point(136, 80)
        Me.txtFixedPrice.Name = "txtFixedPrice"
        Me.txtFixedPrice.Size = New System.Drawing.Size(104, 25)
        Me.txtFixedPrice.TabIndex = 18
        Me.txtFixedPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtFixedPrice, "半角数字のみ")
        '
        'txtRequestNo
        '
        Me.txtRequestNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRequestNo.Location = New System.Drawing.Point(80, 40)
        Me.txtRequestNo.MaxLength = 50
        Me.txtRequestNo.Name = "txtRequestNo"
        Me.txtRequestNo.Size = New System.Drawing.Size(72, 25)
        Me.txtRequestNo.TabIndex = 4
        Me.txtRequestNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtRequestNo, "半角５０文字まで。")
        '
        'txtExRequestNo
        '
        Me.txtExRequestNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtExRequestNo.Location = New System.Drawing.Point(80, 40)
        Me.txtExRequestNo.MaxLength = 50
        Me.txtExRequestNo.Name = "txtExRequestNo"
        Me.txtExRequestNo.Size = New System.Drawing.Size(72, 25)
        Me.txtExRequestNo.TabIndex = 4
        Me.txtExRequestNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtExRequestNo, "半角５０文字まで。")
        '
        'txtMaintenanceCost
        '
        Me.txtMaintenanceCost.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMaintenanceCost.Location = New System.Drawing.Point(64, 32)
        Me.txtMaintenanceCost.Name = "txtMaintenanceCost"
        Me.txtMaintenanceCost.Size = New System.Drawing.Size(120, 25)
        Me.txtMaintenanceCost.TabIndex = 3
        Me.txtMaintenanceCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtMaintenanceCost, "半角数字のみ。")
        '
        'txtManifestoNo
        '
        Me.txtManifestoNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtManifestoNo.Location = New System.Drawing.Point(80, 16)
        Me.txtManifestoNo.MaxLength = 50
        Me.txtManifestoNo.Name = "txtManifestoNo"
        Me.txtManifestoNo.Size = New System.Drawing.Size(72, 25)
        Me.txtManifestoNo.TabIndex = 2
        Me.txtManifestoNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtManifestoNo, "半角５０文字まで。")
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMemo.Location = New System.Drawing.Point(0, 508)
        Me.txtMemo.MaxLength = 256
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMemo.Size = New System.Drawing.Size(994, 85)
        Me.txtMemo.TabIndex = 93
        Me.ToolTip1.SetToolTip(Me.txtMemo, "全角２５６文字まで。")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "カテゴリ:"
        '
        'cboCategory
        '
        Me.cboCategory.ContextMenuStrip = Me.cmnuComboBox
        Me.cboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(136, 128)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(160, 26)
        Me.cboCategory.TabIndex = 5
        '
        'cmnuComboBox
        '
        Me.cmnuComboBox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiAddNew})
        Me.cmnuComboBox.Name = "cmnuComboBox"
        Me.cmnuComboBox.Size = New System.Drawing.Size(123, 26)
        '
        'cmiAddNew
        '
        Me.cmiAddNew.Name = "cmiAddNew"
        Me.cmiAddNew.Size = New System.Drawing.Size(122, 22)
        Me.cmiAddNew.Text = "新規追加"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 18)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "サブカテゴリ:"
        '
        'cboCategorySub1
        '
        Me.cboCategorySub1.ContextMenuStrip = Me.cmnuComboBox
        Me.cboCategorySub1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategorySub1.FormattingEnabled = True
        Me.cboCategorySub1.Location = New System.Drawing.Point(136, 160)
        Me.cboCategorySub1.Name = "cboCategorySub1"
        Me.cboCategorySub1.Size = New System.Drawing.Size(160, 26)
        Me.cboCategorySub1.TabIndex = 5
        '
        'cboCategorySub2
        '
        Me.cboCategorySub2.ContextMenuStrip = Me.cmnuComboBox
        Me.cboCategorySub2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategorySub2.FormattingEnabled = True
        Me.cboCategorySub2.Location = New System.Drawing.Point(304, 160)
        Me.cboCategorySub2.Name = "cboCategorySub2"
        Me.cboCategorySub2.Size = New System.Drawing.Size(160, 26)
        Me.cboCategorySub2.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(472, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 18)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "メーカ:"
        '
        'cboMaker
        '
        Me.cboMaker.ContextMenuStrip = Me.cmnuComboBox
        Me.cboMaker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaker.FormattingEnabled = True
        Me.cboMaker.Location = New System.Drawing.Point(592, 64)
        Me.cboMaker.Name = "cboMaker"
        Me.cboMaker.Size = New System.Drawing.Size(272, 26)
        Me.cboMaker.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(472, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 18)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "取扱業者:"
        '
        'cboPurchace
        '
        Me.cboPurchace.ContextMenuStrip = Me.cmnuComboBox
        Me.cboPurchace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPurchace.FormattingEnabled = True
        Me.cboPurchace.Location = New System.Drawing.Point(592, 160)
        Me.cboPurchace.Name = "cboPurchace"
        Me.cboPurchace.Size = New System.Drawing.Size(272, 26)
        Me.cboPurchace.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(472, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 18)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "型式:"
        '
        'cboModel
        '
        Me.cboModel.ContextMenuStrip = Me.cmnuComboBox
        Me.cboModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModel.FormattingEnabled = True
        Me.cboModel.Location = New System.Drawing.Point(592, 96)
        Me.cboModel.Name = "cboModel"
        Me.cboModel.Size = New System.Drawing.Size(272, 26)
        Me.cboModel.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(472, 128)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 18)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "製造番号／LotNo:"
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tbpBasicInfo)
        Me.tabMain.Controls.Add(Me.tbpBasicInfo2)
        Me.tabMain.Controls.Add(Me.tbpMangmentInfo)
        Me.tabMain.Controls.Add(Me.tbpPeriodicCheckInfoA)
        Me.tabMain.Controls.Add(Me.tbpPeriodicCheckInfoB)
        Me.tabMain.Controls.Add(Me.tbpPurchaceInfo)
        Me.tabMain.Controls.Add(Me.tbpAssetInfo)
        Me.tabMain.Controls.Add(Me.tbpMainteInfo)
        Me.tabMain.Controls.Add(Me.tbpAbondonInfo)
        Me.tabMain.Controls.Add(Me.tbpOption)
        Me.tabMain.Controls.Add(Me.tbpDocumentInfo)
        Me.tabMain.Location = New System.Drawing.Point(8, 200)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(976, 184)
        Me.tabMain.TabIndex = 7
        '
        'tbpBasicInfo
        '
        Me.tbpBasicInfo.Controls.Add(Me.Label52)
        Me.tbpBasicInfo.Controls.Add(Me.cboArticles)
        Me.tbpBasicInfo.Controls.Add(Me.Label43)
        Me.tbpBasicInfo.Controls.Add(Me.txtCapacitance)
        Me.tbpBasicInfo.Controls.Add(Me.cmdSchCatalog)
        Me.tbpBasicInfo.Controls.Add(Me.txtApprovalNo)
        Me.tbpBasicInfo.Controls.Add(Me.txtJanCode)
        Me.tbpBasicInfo.Controls.Add(Me.txtCatalogCode)
        Me.tbpBasicInfo.Controls.Add(Me.txtHPKanriNo)
        Me.tbpBasicInfo.Controls.Add(Me.Label12)
        Me.tbpBasicInfo.Controls.Add(Me.Label11)
        Me.tbpBasicInfo.Controls.Add(Me.Label10)
        Me.tbpBasicInfo.Controls.Add(Me.Label9)
        Me.tbpBasicInfo.Location = New System.Drawing.Point(4, 27)
        Me.tbpBasicInfo.Name = "tbpBasicInfo"
        Me.tbpBasicInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpBasicInfo.Size = New System.Drawing.Size(968, 153)
        Me.tbpBasicInfo.TabIndex = 0
        Me.tbpBasicInfo.Text = "付加情報1"
        Me.tbpBasicInfo.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Location = New System.Drawing.Point(264, 80)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(61, 18)
        Me.Label52.TabIndex = 20
        Me.Label52.Text = "品目分類:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboArticles
        '
        Me.cboArticles.ContextMenuStrip = Me.cmnuComboBox
        Me.cboArticles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboArticles.Location = New System.Drawing.Point(384, 80)
        Me.cboArticles.Name = "cboArticles"
        Me.cboArticles.Size = New System.Drawing.Size(176, 26)
        Me.cboArticles.TabIndex = 21
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(264, 48)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(61, 18)
        Me.Label43.TabIndex = 18
        Me.Label43.Text = "電気容量:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSchCatalog
        '
        Me.cmdSchCatalog.BackColor = System.Drawing.Color.Transparent
        Me.cmdSchCatalog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSchCatalog.Image = CType(resources.GetObject("cmdSchCatalog.Image"), System.Drawing.Image)
        Me.cmdSchCatalog.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSchCatalog.Location = New System.Drawing.Point(512, 16)
        Me.cmdSchCatalog.Name = "cmdSchCatalog"
        Me.cmdSchCatalog.Size = New System.Drawing.Size(64, 25)
        Me.cmdSchCatalog.TabIndex = 14
        Me.cmdSchCatalog.Text = "参照"
        Me.cmdSchCatalog.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSchCatalog.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(264, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(121, 18)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "機器カタログコード:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(24, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 18)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "医療用承認番号:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(24, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 18)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "JANコード:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(24, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 18)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "院内管理No:"
        '
        'tbpBasicInfo2
        '
        Me.tbpBasicInfo2.Controls.Add(Me.cboClassDiv)
        Me.tbpBasicInfo2.Controls.Add(Me.lblClassDivInfo)
        Me.tbpBasicInfo2.Controls.Add(Me.lblEXMainteDivInfo)
        Me.tbpBasicInfo2.Controls.Add(Me.cboEXMainteDiv)
        Me.tbpBasicInfo2.Controls.Add(Me.Label46)
        Me.tbpBasicInfo2.Controls.Add(Me.Label45)
        Me.tbpBasicInfo2.Location = New System.Drawing.Point(4, 27)
        Me.tbpBasicInfo2.Name = "tbpBasicInfo2"
        Me.tbpBasicInfo2.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpBasicInfo2.Size = New System.Drawing.Size(968, 153)
        Me.tbpBasicInfo2.TabIndex = 1
        Me.tbpBasicInfo2.Text = "付加情報2"
        Me.tbpBasicInfo2.UseVisualStyleBackColor = True
        '
        'cboClassDiv
        '
        Me.cboClassDiv.ContextMenuStrip = Me.cmnuComboBox
        Me.cboClassDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClassDiv.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboClassDiv.Location = New System.Drawing.Point(96, 16)
        Me.cboClassDiv.Name = "cboClassDiv"
        Me.cboClassDiv.Size = New System.Drawing.Size(184, 26)
        Me.cboClassDiv.TabIndex = 47
        '
        'lblClassDivInfo
        '
        Me.lblClassDivInfo.BackColor = System.Drawing.SystemColors.Info
        Me.lblClassDivInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClassDivInfo.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblClassDivInfo.ForeColor = System.Drawing.Color.Black
        Me.lblClassDivInfo.Location = New System.Drawing.Point(16, 48)
        Me.lblClassDivInfo.Name = "lblClassDivInfo"
        Me.lblClassDivInfo.Size = New System.Drawing.Size(264, 96)
        Me.lblClassDivInfo.TabIndex = 48
        '
        'lblEXMainteDivInfo
        '
        Me.lblEXMainteDivInfo.BackColor = System.Drawing.SystemColors.Info
        Me.lblEXMainteDivInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEXMainteDivInfo.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEXMainteDivInfo.ForeColor = System.Drawing.Color.Black
        Me.lblEXMainteDivInfo.Location = New System.Drawing.Point(320, 48)
        Me.lblEXMainteDivInfo.Name = "lblEXMainteDivInfo"
        Me.lblEXMainteDivInfo.Size = New System.Drawing.Size(264, 96)
        Me.lblEXMainteDivInfo.TabIndex = 51
        '
        'cboEXMainteDiv
        '
        Me.cboEXMainteDiv.ContextMenuStrip = Me.cmnuComboBox
        Me.cboEXMainteDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEXMainteDiv.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboEXMainteDiv.Location = New System.Drawing.Point(400, 16)
        Me.cboEXMainteDiv.Name = "cboEXMainteDiv"
        Me.cboEXMainteDiv.Size = New System.Drawing.Size(184, 26)
        Me.cboEXMainteDiv.TabIndex = 50
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(320, 16)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(85, 18)
        Me.Label46.TabIndex = 49
        Me.Label46.Text = "特定保守管理:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(24, 16)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(73, 18)
        Me.Label45.TabIndex = 46
        Me.Label45.Text = "クラス分類:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tbpMangmentInfo
        '
        Me.tbpMangmentInfo.Controls.Add(Me.cboMainteUser)
        Me.tbpMangmentInfo.Controls.Add(Me.Label55)
        Me.tbpMangmentInfo.Controls.Add(Me.Label20)
        Me.tbpMangmentInfo.Controls.Add(Me.cboPost_Management)
        Me.tbpMangmentInfo.Location = New System.Drawing.Point(4, 27)
        Me.tbpMangmentInfo.Name = "tbpMangmentInfo"
        Me.tbpMangmentInfo.Size = New System.Drawing.Size(968, 153)
        Me.tbpMangmentInfo.TabIndex = 2
        Me.tbpMangmentInfo.Text = "管理情報"
        Me.tbpMangmentInfo.UseVisualStyleBackColor = True
        '
        'cboMainteUser
        '
        Me.cboMainteUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMainteUser.Location = New System.Drawing.Point(144, 48)
        Me.cboMainteUser.Name = "cboMainteUser"
        Me.cboMainteUser.Size = New System.Drawing.Size(144, 26)
        Me.cboMainteUser.TabIndex = 88
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Location = New System.Drawing.Point(24, 48)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(121, 18)
        Me.Label55.TabIndex = 87
        Me.Label55.Text = "メンテナンス担当者:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(24, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(61, 18)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "管理部署:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPost_Management
        '
        Me.cboPost_Management.ContextMenuStrip = Me.cmnuComboBox
        Me.cboPost_Management.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPost_Management.Location = New System.Drawing.Point(144, 16)
        Me.cboPost_Management.Name = "cboPost_Management"
        Me.cboPost_Management.Size = New System.Drawing.Size(144, 26)
        Me.cboPost_Management.TabIndex = 32
        '
        'tbpPeriodicCheckInfoA
        '
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.lblNextCheckAlertA)
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.Label35)
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.Label49)
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.lblNextCheckA)
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.Label29)
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.nudLastCheckA)
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.Label30)
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.nudCheckCycleA)
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.lblNoCheckA)
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.Label14)
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.Label18)
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.Label28)
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.nudOperationTotal)
        Me.tbpPeriodicCheckInfoA.Controls.Add(Me.Label16)
        Me.tbpPeriodicCheckInfoA.Location = New System.Drawing.Point(4, 27)
        Me.tbpPeriodicCheckInfoA.Name = "tbpPeriodicCheckInfoA"
        Me.tbpPeriodicCheckInfoA.Size = New System.Drawing.Size(968, 153)
        Me.tbpPeriodicCheckInfoA.TabIndex = 3
        Me.tbpPeriodicCheckInfoA.Text = "定期点検A"
        Me.tbpPeriodicCheckInfoA.UseVisualStyleBackColor = True
        '
        'lblNextCheckAlertA
        '
        Me.lblNextCheckAlertA.BackColor = System.Drawing.Color.Red
        Me.lblNextCheckAlertA.Location = New System.Drawing.Point(416, 122)
        Me.lblNextCheckAlertA.Name = "lblNextCheckAlertA"
        Me.lblNextCheckAlertA.Size = New System.Drawing.Size(56, 2)
        Me.lblNextCheckAlertA.TabIndex = 85
        Me.lblNextCheckAlertA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNextCheckAlertA.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(376, 104)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 18)
        Me.Label35.TabIndex = 83
        Me.Label35.Text = "次回"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Location = New System.Drawing.Point(472, 104)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(104, 18)
        Me.Label49.TabIndex = 86
        Me.Label49.Text = "時間運転時に点検"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextCheckA
        '
        Me.lblNextCheckA.BackColor = System.Drawing.SystemColors.Info
        Me.lblNextCheckA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNextCheckA.Location = New System.Drawing.Point(416, 96)
        Me.lblNextCheckA.Name = "lblNextCheckA"
        Me.lblNextCheckA.Size = New System.Drawing.Size(56, 25)
        Me.lblNextCheckA.TabIndex = 84
        Me.lblNextCheckA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(376, 72)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 18)
        Me.Label29.TabIndex = 79
        Me.Label29.Text = "前回"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudLastCheckA
        '
        Me.nudLastCheckA.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nudLastCheckA.Location = New System.Drawing.Point(416, 64)
        Me.nudLastCheckA.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.nudLastCheckA.Name = "nudLastCheckA"
        Me.nudLastCheckA.Size = New System.Drawing.Size(56, 25)
        Me.nudLastCheckA.TabIndex = 80
        Me.nudLastCheckA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(472, 72)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(116, 18)
        Me.Label30.TabIndex = 81
        Me.Label30.Text = "時間運転時に点検済"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudCheckCycleA
        '
        Me.nudCheckCycleA.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nudCheckCycleA.Location = New System.Drawing.Point(24, 64)
        Me.nudCheckCycleA.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.nudCheckCycleA.Name = "nudCheckCycleA"
        Me.nudCheckCycleA.Size = New System.Drawing.Size(56, 25)
        Me.nudCheckCycleA.TabIndex = 76
        Me.nudCheckCycleA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNoCheckA
        '
        Me.lblNoCheckA.AutoSize = True
        Me.lblNoCheckA.BackColor = System.Drawing.Color.Transparent
        Me.lblNoCheckA.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNoCheckA.ForeColor = System.Drawing.Color.Blue
        Me.lblNoCheckA.Location = New System.Drawing.Point(224, 72)
        Me.lblNoCheckA.Name = "lblNoCheckA"
        Me.lblNoCheckA.Size = New System.Drawing.Size(102, 18)
        Me.lblNoCheckA.TabIndex = 78
        Me.lblNoCheckA.Text = "(点検実施しない)"
        Me.lblNoCheckA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNoCheckA.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(88, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 18)
        Me.Label14.TabIndex = 77
        Me.Label14.Text = "時間運転毎に点検する"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(24, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 18)
        Me.Label18.TabIndex = 73
        Me.Label18.Text = "現運転時間:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(168, 40)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 18)
        Me.Label28.TabIndex = 75
        Me.Label28.Text = "時間"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudOperationTotal
        '
        Me.nudOperationTotal.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nudOperationTotal.Location = New System.Drawing.Point(104, 32)
        Me.nudOperationTotal.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.nudOperationTotal.Name = "nudOperationTotal"
        Me.nudOperationTotal.Size = New System.Drawing.Size(56, 25)
        Me.nudOperationTotal.TabIndex = 74
        Me.nudOperationTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Gray
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(968, 24)
        Me.Label16.TabIndex = 70
        Me.Label16.Text = "一定運転時間毎点検 （ｎ時間毎点検）"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tbpPeriodicCheckInfoB
        '
        Me.tbpPeriodicCheckInfoB.Controls.Add(Me.lblNextCheckAlertB)
        Me.tbpPeriodicCheckInfoB.Controls.Add(Me.pnlIntervalParent)
        Me.tbpPeriodicCheckInfoB.Controls.Add(Me.cmdInterval_Add)
        Me.tbpPeriodicCheckInfoB.Controls.Add(Me.Label15)
        Me.tbpPeriodicCheckInfoB.Location = New System.Drawing.Point(4, 27)
        Me.tbpPeriodicCheckInfoB.Name = "tbpPeriodicCheckInfoB"
        Me.tbpPeriodicCheckInfoB.Size = New System.Drawing.Size(968, 153)
        Me.tbpPeriodicCheckInfoB.TabIndex = 4
        Me.tbpPeriodicCheckInfoB.Text = "定期点検B"
        Me.tbpPeriodicCheckInfoB.UseVisualStyleBackColor = True
        '
        'lblNextCheckAlertB
        '
        Me.lblNextCheckAlertB.BackColor = System.Drawing.Color.Transparent
        Me.lblNextCheckAlertB.Location = New System.Drawing.Point(16, 72)
        Me.lblNextCheckAlertB.Name = "lblNextCheckAlertB"
        Me.lblNextCheckAlertB.Size = New System.Drawing.Size(8, 8)
        Me.lblNextCheckAlertB.TabIndex = 89
        Me.lblNextCheckAlertB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNextCheckAlertB.Visible = False
        '
        'pnlIntervalParent
        '
        Me.pnlIntervalParent.AutoScroll = True
        Me.pnlIntervalParent.BackColor = System.Drawing.Color.Transparent
        Me.pnlIntervalParent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlIntervalParent.Controls.Add(Me.pnlInterval0)
        Me.pnlIntervalParent.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlIntervalParent.Location = New System.Drawing.Point(168, 24)
        Me.pnlIntervalParent.Name = "pnlIntervalParent"
        Me.pnlIntervalParent.Size = New System.Drawing.Size(800, 129)
        Me.pnlIntervalParent.TabIndex = 88
        '
        'pnlInterval0
        '
        Me.pnlInterval0.BackColor = System.Drawing.Color.Transparent
        Me.pnlInterval0.Controls.Add(Me.dtpNextCheck0)
        Me.pnlInterval0.Controls.Add(Me.cmdInterval_Delete0)
        Me.pnlInterval0.Controls.Add(Me.nudInterval0)
        Me.pnlInterval0.Controls.Add(Me.lblDateB0)
        Me.pnlInterval0.Controls.Add(Me.lblLastChecked0)
        Me.pnlInterval0.Controls.Add(Me.line0)
        Me.pnlInterval0.Controls.Add(Me.lblDateA0)
        Me.pnlInterval0.Controls.Add(Me.lblDescriptionA0)
        Me.pnlInterval0.Controls.Add(Me.cboDescription0)
        Me.pnlInterval0.Controls.Add(Me.lblDescriptionB0)
        Me.pnlInterval0.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlInterval0.Location = New System.Drawing.Point(0, 0)
        Me.pnlInterval0.Name = "pnlInterval0"
        Me.pnlInterval0.Size = New System.Drawing.Size(798, 48)
        Me.pnlInterval0.TabIndex = 46
        '
        'dtpNextCheck0
        '
        Me.dtpNextCheck0.CalendarTitleForeColor = System.Drawing.SystemColors.ControlText
        Me.dtpNextCheck0.CustomFormat = "yyyy/MM/dd"
        Me.dtpNextCheck0.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNextCheck0.Location = New System.Drawing.Point(456, 24)
        Me.dtpNextCheck0.Name = "dtpNextCheck0"
        Me.dtpNextCheck0.Size = New System.Drawing.Size(88, 25)
        Me.dtpNextCheck0.TabIndex = 44
        '
        'cmdInterval_Delete0
        '
        Me.cmdInterval_Delete0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdInterval_Delete0.Location = New System.Drawing.Point(560, 16)
        Me.cmdInterval_Delete0.Name = "cmdInterval_Delete0"
        Me.cmdInterval_Delete0.Size = New System.Drawing.Size(56, 26)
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
        'lblDateB0
        '
        Me.lblDateB0.AutoSize = True
        Me.lblDateB0.Location = New System.Drawing.Point(456, 8)
        Me.lblDateB0.Name = "lblDateB0"
        Me.lblDateB0.Size = New System.Drawing.Size(92, 18)
        Me.lblDateB0.TabIndex = 40
        Me.lblDateB0.Text = "次回点検予定日"
        '
        'lblLastChecked0
        '
        Me.lblLastChecked0.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastChecked0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastChecked0.Location = New System.Drawing.Point(328, 24)
        Me.lblLastChecked0.Name = "lblLastChecked0"
        Me.lblLastChecked0.Size = New System.Drawing.Size(120, 19)
        Me.lblLastChecked0.TabIndex = 40
        Me.lblLastChecked0.Text = "2007/10/10 12:34:56"
        Me.lblLastChecked0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'line0
        '
        Me.line0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.line0.Dock = System.Windows.Forms.DockStyle.Top
        Me.line0.Location = New System.Drawing.Point(0, 0)
        Me.line0.Name = "line0"
        Me.line0.Size = New System.Drawing.Size(798, 1)
        Me.line0.TabIndex = 40
        Me.line0.Visible = False
        '
        'lblDateA0
        '
        Me.lblDateA0.AutoSize = True
        Me.lblDateA0.Location = New System.Drawing.Point(328, 8)
        Me.lblDateA0.Name = "lblDateA0"
        Me.lblDateA0.Size = New System.Drawing.Size(92, 18)
        Me.lblDateA0.TabIndex = 40
        Me.lblDateA0.Text = "前回点検実施日"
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
        Me.cmdInterval_Add.Location = New System.Drawing.Point(24, 40)
        Me.cmdInterval_Add.Name = "cmdInterval_Add"
        Me.cmdInterval_Add.Size = New System.Drawing.Size(120, 26)
        Me.cmdInterval_Add.TabIndex = 87
        Me.cmdInterval_Add.Text = "追加"
        Me.cmdInterval_Add.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Gray
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(968, 24)
        Me.Label15.TabIndex = 60
        Me.Label15.Text = "一定期間毎点検 （ｎヶ月毎点検）"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tbpPurchaceInfo
        '
        Me.tbpPurchaceInfo.Controls.Add(Me.GroupBox8)
        Me.tbpPurchaceInfo.Controls.Add(Me.GroupBox7)
        Me.tbpPurchaceInfo.Controls.Add(Me.chkDateOfPurchace_Unknown)
        Me.tbpPurchaceInfo.Controls.Add(Me.txtBuyer)
        Me.tbpPurchaceInfo.Controls.Add(Me.txtPurchacePrice)
        Me.tbpPurchaceInfo.Controls.Add(Me.Label31)
        Me.tbpPurchaceInfo.Controls.Add(Me.Label42)
        Me.tbpPurchaceInfo.Controls.Add(Me.txtFixedPrice)
        Me.tbpPurchaceInfo.Controls.Add(Me.Label13)
        Me.tbpPurchaceInfo.Controls.Add(Me.lblPassedYears)
        Me.tbpPurchaceInfo.Controls.Add(Me.Label17)
        Me.tbpPurchaceInfo.Controls.Add(Me.Label22)
        Me.tbpPurchaceInfo.Controls.Add(Me.Label40)
        Me.tbpPurchaceInfo.Controls.Add(Me.dtpPurchace)
        Me.tbpPurchaceInfo.Location = New System.Drawing.Point(4, 27)
        Me.tbpPurchaceInfo.Name = "tbpPurchaceInfo"
        Me.tbpPurchaceInfo.Size = New System.Drawing.Size(968, 153)
        Me.tbpPurchaceInfo.TabIndex = 5
        Me.tbpPurchaceInfo.Text = "購入・償却情報"
        Me.tbpPurchaceInfo.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.dtpExRequest)
        Me.GroupBox8.Controls.Add(Me.Label39)
        Me.GroupBox8.Controls.Add(Me.optExRequestDocExistF_ON)
        Me.GroupBox8.Controls.Add(Me.optExRequestDocExistF_OFF)
        Me.GroupBox8.Controls.Add(Me.txtExRequestNo)
        Me.GroupBox8.Controls.Add(Me.Button9)
        Me.GroupBox8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox8.Location = New System.Drawing.Point(744, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(160, 128)
        Me.GroupBox8.TabIndex = 25
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "稟議書の有無"
        '
        'dtpExRequest
        '
        Me.dtpExRequest.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpExRequest.Location = New System.Drawing.Point(64, 16)
        Me.dtpExRequest.Name = "dtpExRequest"
        Me.dtpExRequest.Size = New System.Drawing.Size(88, 25)
        Me.dtpExRequest.TabIndex = 2
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Location = New System.Drawing.Point(56, 40)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(24, 16)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "No"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'optExRequestDocExistF_ON
        '
        Me.optExRequestDocExistF_ON.AutoSize = True
        Me.optExRequestDocExistF_ON.BackColor = System.Drawing.Color.Transparent
        Me.optExRequestDocExistF_ON.Checked = True
        Me.optExRequestDocExistF_ON.Location = New System.Drawing.Point(8, 16)
        Me.optExRequestDocExistF_ON.Name = "optExRequestDocExistF_ON"
        Me.optExRequestDocExistF_ON.Size = New System.Drawing.Size(50, 22)
        Me.optExRequestDocExistF_ON.TabIndex = 0
        Me.optExRequestDocExistF_ON.TabStop = True
        Me.optExRequestDocExistF_ON.Text = "あり"
        Me.optExRequestDocExistF_ON.UseVisualStyleBackColor = False
        '
        'optExRequestDocExistF_OFF
        '
        Me.optExRequestDocExistF_OFF.AutoSize = True
        Me.optExRequestDocExistF_OFF.BackColor = System.Drawing.Color.Transparent
        Me.optExRequestDocExistF_OFF.Location = New System.Drawing.Point(8, 104)
        Me.optExRequestDocExistF_OFF.Name = "optExRequestDocExistF_OFF"
        Me.optExRequestDocExistF_OFF.Size = New System.Drawing.Size(50, 22)
        Me.optExRequestDocExistF_OFF.TabIndex = 1
        Me.optExRequestDocExistF_OFF.Text = "なし"
        Me.optExRequestDocExistF_OFF.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(64, 64)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(88, 24)
        Me.Button9.TabIndex = 5
        Me.Button9.Text = "参照"
        Me.Button9.UseVisualStyleBackColor = False
        Me.Button9.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.dtpRequest)
        Me.GroupBox7.Controls.Add(Me.Label36)
        Me.GroupBox7.Controls.Add(Me.optRequestDocExistF_ON)
        Me.GroupBox7.Controls.Add(Me.optRequestDocExistF_OFF)
        Me.GroupBox7.Controls.Add(Me.txtRequestNo)
        Me.GroupBox7.Controls.Add(Me.Button8)
        Me.GroupBox7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox7.Location = New System.Drawing.Point(568, 12)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(160, 128)
        Me.GroupBox7.TabIndex = 24
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "購入依頼書の有無"
        '
        'dtpRequest
        '
        Me.dtpRequest.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpRequest.Location = New System.Drawing.Point(64, 16)
        Me.dtpRequest.Name = "dtpRequest"
        Me.dtpRequest.Size = New System.Drawing.Size(88, 25)
        Me.dtpRequest.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(56, 40)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(24, 16)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "No"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'optRequestDocExistF_ON
        '
        Me.optRequestDocExistF_ON.AutoSize = True
        Me.optRequestDocExistF_ON.BackColor = System.Drawing.Color.Transparent
        Me.optRequestDocExistF_ON.Checked = True
        Me.optRequestDocExistF_ON.Location = New System.Drawing.Point(8, 16)
        Me.optRequestDocExistF_ON.Name = "optRequestDocExistF_ON"
        Me.optRequestDocExistF_ON.Size = New System.Drawing.Size(50, 22)
        Me.optRequestDocExistF_ON.TabIndex = 0
        Me.optRequestDocExistF_ON.TabStop = True
        Me.optRequestDocExistF_ON.Text = "あり"
        Me.optRequestDocExistF_ON.UseVisualStyleBackColor = False
        '
        'optRequestDocExistF_OFF
        '
        Me.optRequestDocExistF_OFF.AutoSize = True
        Me.optRequestDocExistF_OFF.BackColor = System.Drawing.Color.Transparent
        Me.optRequestDocExistF_OFF.Location = New System.Drawing.Point(8, 104)
        Me.optRequestDocExistF_OFF.Name = "optRequestDocExistF_OFF"
        Me.optRequestDocExistF_OFF.Size = New System.Drawing.Size(50, 22)
        Me.optRequestDocExistF_OFF.TabIndex = 1
        Me.optRequestDocExistF_OFF.Text = "なし"
        Me.optRequestDocExistF_OFF.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(64, 64)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(88, 24)
        Me.Button8.TabIndex = 5
        Me.Button8.Text = "参照"
        Me.Button8.UseVisualStyleBackColor = False
        Me.Button8.Visible = False
        '
        'chkDateOfPurchace_Unknown
        '
        Me.chkDateOfPurchace_Unknown.AutoSize = True
        Me.chkDateOfPurchace_Unknown.Location = New System.Drawing.Point(248, 20)
        Me.chkDateOfPurchace_Unknown.Name = "chkDateOfPurchace_Unknown"
        Me.chkDateOfPurchace_Unknown.Size = New System.Drawing.Size(51, 22)
        Me.chkDateOfPurchace_Unknown.TabIndex = 14
        Me.chkDateOfPurchace_Unknown.Text = "不明"
        Me.chkDateOfPurchace_Unknown.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(337, 48)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(49, 18)
        Me.Label31.TabIndex = 22
        Me.Label31.Text = "購入者:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(497, 24)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(20, 18)
        Me.Label42.TabIndex = 21
        Me.Label42.Text = "年"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(24, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 18)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "定価:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPassedYears
        '
        Me.lblPassedYears.BackColor = System.Drawing.SystemColors.Info
        Me.lblPassedYears.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPassedYears.Location = New System.Drawing.Point(401, 16)
        Me.lblPassedYears.Name = "lblPassedYears"
        Me.lblPassedYears.Size = New System.Drawing.Size(88, 25)
        Me.lblPassedYears.TabIndex = 20
        Me.lblPassedYears.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(24, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 18)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "購入価格:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(24, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 18)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "購入年月日:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(337, 16)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(61, 18)
        Me.Label40.TabIndex = 19
        Me.Label40.Text = "経過年数:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpPurchace
        '
        Me.dtpPurchace.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPurchace.Location = New System.Drawing.Point(136, 16)
        Me.dtpPurchace.Name = "dtpPurchace"
        Me.dtpPurchace.Size = New System.Drawing.Size(104, 25)
        Me.dtpPurchace.TabIndex = 13
        '
        'tbpAssetInfo
        '
        Me.tbpAssetInfo.Controls.Add(Me.dtpRentalLimit)
        Me.tbpAssetInfo.Controls.Add(Me.lblRentalLimit)
        Me.tbpAssetInfo.Controls.Add(Me.nudLife)
        Me.tbpAssetInfo.Controls.Add(Me.Label32)
        Me.tbpAssetInfo.Controls.Add(Me.cboAsset)
        Me.tbpAssetInfo.Controls.Add(Me.Label25)
        Me.tbpAssetInfo.Controls.Add(Me.Label27)
        Me.tbpAssetInfo.Controls.Add(Me.Label26)
        Me.tbpAssetInfo.Controls.Add(Me.Button4)
        Me.tbpAssetInfo.Location = New System.Drawing.Point(4, 27)
        Me.tbpAssetInfo.Name = "tbpAssetInfo"
        Me.tbpAssetInfo.Size = New System.Drawing.Size(968, 153)
        Me.tbpAssetInfo.TabIndex = 6
        Me.tbpAssetInfo.Text = "資産情報"
        Me.tbpAssetInfo.UseVisualStyleBackColor = True
        '
        'dtpRentalLimit
        '
        Me.dtpRentalLimit.CalendarTitleForeColor = System.Drawing.SystemColors.ControlText
        Me.dtpRentalLimit.CustomFormat = "yyyy/MM/dd"
        Me.dtpRentalLimit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRentalLimit.Location = New System.Drawing.Point(312, 16)
        Me.dtpRentalLimit.Name = "dtpRentalLimit"
        Me.dtpRentalLimit.Size = New System.Drawing.Size(88, 25)
        Me.dtpRentalLimit.TabIndex = 55
        '
        'lblRentalLimit
        '
        Me.lblRentalLimit.AutoSize = True
        Me.lblRentalLimit.Location = New System.Drawing.Point(272, 16)
        Me.lblRentalLimit.Name = "lblRentalLimit"
        Me.lblRentalLimit.Size = New System.Drawing.Size(37, 18)
        Me.lblRentalLimit.TabIndex = 54
        Me.lblRentalLimit.Text = "期限:"
        Me.lblRentalLimit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudLife
        '
        Me.nudLife.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nudLife.Location = New System.Drawing.Point(136, 48)
        Me.nudLife.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.nudLife.Name = "nudLife"
        Me.nudLife.Size = New System.Drawing.Size(56, 25)
        Me.nudLife.TabIndex = 50
        Me.nudLife.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Location = New System.Drawing.Point(24, 84)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(184, 2)
        Me.Label32.TabIndex = 52
        Me.Label32.Visible = False
        '
        'cboAsset
        '
        Me.cboAsset.ContextMenuStrip = Me.cmnuComboBox
        Me.cboAsset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAsset.Location = New System.Drawing.Point(136, 16)
        Me.cboAsset.Name = "cboAsset"
        Me.cboAsset.Size = New System.Drawing.Size(128, 26)
        Me.cboAsset.TabIndex = 48
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(24, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 18)
        Me.Label25.TabIndex = 47
        Me.Label25.Text = "資産区分:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(200, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(20, 18)
        Me.Label27.TabIndex = 51
        Me.Label27.Text = "年"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(24, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(61, 18)
        Me.Label26.TabIndex = 49
        Me.Label26.Text = "耐用年数:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(56, 92)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(136, 24)
        Me.Button4.TabIndex = 53
        Me.Button4.Text = "資産履歴参照"
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'tbpMainteInfo
        '
        Me.tbpMainteInfo.Controls.Add(Me.GroupBox1)
        Me.tbpMainteInfo.Location = New System.Drawing.Point(4, 27)
        Me.tbpMainteInfo.Name = "tbpMainteInfo"
        Me.tbpMainteInfo.Size = New System.Drawing.Size(968, 153)
        Me.tbpMainteInfo.TabIndex = 7
        Me.tbpMainteInfo.Text = "保守情報"
        Me.tbpMainteInfo.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optYearlyMainte_ON)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtMaintenanceCost)
        Me.GroupBox1.Controls.Add(Me.optYearlyMainte_OFF)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.lblTotalMaintenanceCost)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(312, 128)
        Me.GroupBox1.TabIndex = 85
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "年間保守契約"
        '
        'optYearlyMainte_ON
        '
        Me.optYearlyMainte_ON.AutoSize = True
        Me.optYearlyMainte_ON.Checked = True
        Me.optYearlyMainte_ON.Location = New System.Drawing.Point(8, 16)
        Me.optYearlyMainte_ON.Name = "optYearlyMainte_ON"
        Me.optYearlyMainte_ON.Size = New System.Drawing.Size(50, 22)
        Me.optYearlyMainte_ON.TabIndex = 0
        Me.optYearlyMainte_ON.TabStop = True
        Me.optYearlyMainte_ON.Text = "あり"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(64, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 16)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "年間保守費用"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'optYearlyMainte_OFF
        '
        Me.optYearlyMainte_OFF.AutoSize = True
        Me.optYearlyMainte_OFF.Location = New System.Drawing.Point(8, 96)
        Me.optYearlyMainte_OFF.Name = "optYearlyMainte_OFF"
        Me.optYearlyMainte_OFF.Size = New System.Drawing.Size(50, 22)
        Me.optYearlyMainte_OFF.TabIndex = 1
        Me.optYearlyMainte_OFF.Text = "なし"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(64, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(120, 16)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "保守費用累計"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label24.Visible = False
        '
        'lblTotalMaintenanceCost
        '
        Me.lblTotalMaintenanceCost.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalMaintenanceCost.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalMaintenanceCost.Location = New System.Drawing.Point(64, 72)
        Me.lblTotalMaintenanceCost.Name = "lblTotalMaintenanceCost"
        Me.lblTotalMaintenanceCost.Size = New System.Drawing.Size(120, 25)
        Me.lblTotalMaintenanceCost.TabIndex = 5
        Me.lblTotalMaintenanceCost.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotalMaintenanceCost.Visible = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(192, 40)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(104, 24)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "保守内容詳細"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = False
        Me.Button6.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(192, 64)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(104, 24)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "保守履歴参照"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'tbpAbondonInfo
        '
        Me.tbpAbondonInfo.Controls.Add(Me.btnAbandonLabel)
        Me.tbpAbondonInfo.Controls.Add(Me.btnReborn)
        Me.tbpAbondonInfo.Controls.Add(Me.dtpAbondon)
        Me.tbpAbondonInfo.Controls.Add(Me.GroupBox4)
        Me.tbpAbondonInfo.Controls.Add(Me.Label23)
        Me.tbpAbondonInfo.Controls.Add(Me.chkAbondon)
        Me.tbpAbondonInfo.Location = New System.Drawing.Point(4, 27)
        Me.tbpAbondonInfo.Name = "tbpAbondonInfo"
        Me.tbpAbondonInfo.Size = New System.Drawing.Size(968, 153)
        Me.tbpAbondonInfo.TabIndex = 8
        Me.tbpAbondonInfo.Text = "廃棄情報"
        Me.tbpAbondonInfo.UseVisualStyleBackColor = True
        '
        'btnAbandonLabel
        '
        Me.btnAbandonLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAbandonLabel.Font = New System.Drawing.Font("メイリオ", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAbandonLabel.Image = My.Resources.Resources.P950NW_048x048
        Me.btnAbandonLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAbandonLabel.Location = New System.Drawing.Point(56, 96)
        Me.btnAbandonLabel.Name = "btnAbandonLabel"
        Me.btnAbandonLabel.Size = New System.Drawing.Size(192, 48)
        Me.btnAbandonLabel.TabIndex = 8
        Me.btnAbandonLabel.Text = "廃棄済ラベルの印刷"
        Me.btnAbandonLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAbandonLabel.UseVisualStyleBackColor = True
        '
        'btnReborn
        '
        Me.btnReborn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReborn.Font = New System.Drawing.Font("メイリオ", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnReborn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnReborn.Image = My.Resources.Resources.Recycle48x48
        Me.btnReborn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReborn.Location = New System.Drawing.Point(56, 40)
        Me.btnReborn.Name = "btnReborn"
        Me.btnReborn.Size = New System.Drawing.Size(192, 48)
        Me.btnReborn.TabIndex = 7
        Me.btnReborn.Text = "　　廃棄機器の復活"
        Me.btnReborn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnReborn.UseVisualStyleBackColor = True
        '
        'dtpAbondon
        '
        Me.dtpAbondon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpAbondon.Location = New System.Drawing.Point(136, 16)
        Me.dtpAbondon.Name = "dtpAbondon"
        Me.dtpAbondon.Size = New System.Drawing.Size(88, 25)
        Me.dtpAbondon.TabIndex = 5
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.optManifestoExistF_ON)
        Me.GroupBox4.Controls.Add(Me.optManifestoExistF_OFF)
        Me.GroupBox4.Controls.Add(Me.txtManifestoNo)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(360, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(160, 128)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "マニフェストの有無"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(56, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 16)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "No"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'optManifestoExistF_ON
        '
        Me.optManifestoExistF_ON.AutoSize = True
        Me.optManifestoExistF_ON.BackColor = System.Drawing.Color.Transparent
        Me.optManifestoExistF_ON.Checked = True
        Me.optManifestoExistF_ON.Location = New System.Drawing.Point(8, 16)
        Me.optManifestoExistF_ON.Name = "optManifestoExistF_ON"
        Me.optManifestoExistF_ON.Size = New System.Drawing.Size(50, 22)
        Me.optManifestoExistF_ON.TabIndex = 0
        Me.optManifestoExistF_ON.TabStop = True
        Me.optManifestoExistF_ON.Text = "あり"
        Me.optManifestoExistF_ON.UseVisualStyleBackColor = False
        '
        'optManifestoExistF_OFF
        '
        Me.optManifestoExistF_OFF.AutoSize = True
        Me.optManifestoExistF_OFF.BackColor = System.Drawing.Color.Transparent
        Me.optManifestoExistF_OFF.Location = New System.Drawing.Point(8, 104)
        Me.optManifestoExistF_OFF.Name = "optManifestoExistF_OFF"
        Me.optManifestoExistF_OFF.Size = New System.Drawing.Size(50, 22)
        Me.optManifestoExistF_OFF.TabIndex = 4
        Me.optManifestoExistF_OFF.Text = "なし"
        Me.optManifestoExistF_OFF.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(64, 40)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(88, 24)
        Me.Button7.TabIndex = 3
        Me.Button7.Text = "参照"
        Me.Button7.UseVisualStyleBackColor = False
        Me.Button7.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(24, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(68, 18)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "廃棄年月日"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkAbondon
        '
        Me.chkAbondon.AutoSize = True
        Me.chkAbondon.BackColor = System.Drawing.Color.Transparent
        Me.chkAbondon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAbondon.Location = New System.Drawing.Point(232, 16)
        Me.chkAbondon.Name = "chkAbondon"
        Me.chkAbondon.Size = New System.Drawing.Size(111, 22)
        Me.chkAbondon.TabIndex = 6
        Me.chkAbondon.Text = "廃棄済みフラグ"
        Me.chkAbondon.UseVisualStyleBackColor = False
        Me.chkAbondon.Visible = False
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
        Me.tbpOption.Size = New System.Drawing.Size(968, 153)
        Me.tbpOption.TabIndex = 9
        Me.tbpOption.Text = "汎用項目"
        Me.tbpOption.UseVisualStyleBackColor = True
        '
        'cmdEditAdditinalInfoCaptions
        '
        Me.cmdEditAdditinalInfoCaptions.Location = New System.Drawing.Point(720, 112)
        Me.cmdEditAdditinalInfoCaptions.Name = "cmdEditAdditinalInfoCaptions"
        Me.cmdEditAdditinalInfoCaptions.Size = New System.Drawing.Size(104, 26)
        Me.cmdEditAdditinalInfoCaptions.TabIndex = 32
        Me.cmdEditAdditinalInfoCaptions.Text = "項目名の編集..."
        Me.cmdEditAdditinalInfoCaptions.UseVisualStyleBackColor = True
        '
        'txtAdditinalInfoValue10
        '
        Me.txtAdditinalInfoValue10.Location = New System.Drawing.Point(520, 112)
        Me.txtAdditinalInfoValue10.Name = "txtAdditinalInfoValue10"
        Me.txtAdditinalInfoValue10.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue10.TabIndex = 31
        '
        'txtAdditinalInfoValue5
        '
        Me.txtAdditinalInfoValue5.Location = New System.Drawing.Point(136, 112)
        Me.txtAdditinalInfoValue5.Name = "txtAdditinalInfoValue5"
        Me.txtAdditinalInfoValue5.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue5.TabIndex = 26
        '
        'lblAdditinalInfoCaption10
        '
        Me.lblAdditinalInfoCaption10.AutoSize = True
        Me.lblAdditinalInfoCaption10.Location = New System.Drawing.Point(432, 112)
        Me.lblAdditinalInfoCaption10.Name = "lblAdditinalInfoCaption10"
        Me.lblAdditinalInfoCaption10.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption10.TabIndex = 21
        Me.lblAdditinalInfoCaption10.Text = "Label37"
        '
        'txtAdditinalInfoValue9
        '
        Me.txtAdditinalInfoValue9.Location = New System.Drawing.Point(520, 88)
        Me.txtAdditinalInfoValue9.Name = "txtAdditinalInfoValue9"
        Me.txtAdditinalInfoValue9.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue9.TabIndex = 30
        '
        'lblAdditinalInfoCaption5
        '
        Me.lblAdditinalInfoCaption5.AutoSize = True
        Me.lblAdditinalInfoCaption5.Location = New System.Drawing.Point(24, 112)
        Me.lblAdditinalInfoCaption5.Name = "lblAdditinalInfoCaption5"
        Me.lblAdditinalInfoCaption5.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption5.TabIndex = 19
        Me.lblAdditinalInfoCaption5.Text = "Label37"
        '
        'lblAdditinalInfoCaption9
        '
        Me.lblAdditinalInfoCaption9.AutoSize = True
        Me.lblAdditinalInfoCaption9.Location = New System.Drawing.Point(432, 88)
        Me.lblAdditinalInfoCaption9.Name = "lblAdditinalInfoCaption9"
        Me.lblAdditinalInfoCaption9.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption9.TabIndex = 18
        Me.lblAdditinalInfoCaption9.Text = "Label37"
        '
        'txtAdditinalInfoValue4
        '
        Me.txtAdditinalInfoValue4.Location = New System.Drawing.Point(136, 88)
        Me.txtAdditinalInfoValue4.Name = "txtAdditinalInfoValue4"
        Me.txtAdditinalInfoValue4.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue4.TabIndex = 25
        '
        'txtAdditinalInfoValue8
        '
        Me.txtAdditinalInfoValue8.Location = New System.Drawing.Point(520, 64)
        Me.txtAdditinalInfoValue8.Name = "txtAdditinalInfoValue8"
        Me.txtAdditinalInfoValue8.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue8.TabIndex = 29
        '
        'lblAdditinalInfoCaption4
        '
        Me.lblAdditinalInfoCaption4.AutoSize = True
        Me.lblAdditinalInfoCaption4.Location = New System.Drawing.Point(24, 88)
        Me.lblAdditinalInfoCaption4.Name = "lblAdditinalInfoCaption4"
        Me.lblAdditinalInfoCaption4.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption4.TabIndex = 14
        Me.lblAdditinalInfoCaption4.Text = "Label37"
        '
        'lblAdditinalInfoCaption8
        '
        Me.lblAdditinalInfoCaption8.AutoSize = True
        Me.lblAdditinalInfoCaption8.Location = New System.Drawing.Point(432, 64)
        Me.lblAdditinalInfoCaption8.Name = "lblAdditinalInfoCaption8"
        Me.lblAdditinalInfoCaption8.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption8.TabIndex = 20
        Me.lblAdditinalInfoCaption8.Text = "Label37"
        '
        'txtAdditinalInfoValue3
        '
        Me.txtAdditinalInfoValue3.Location = New System.Drawing.Point(136, 64)
        Me.txtAdditinalInfoValue3.Name = "txtAdditinalInfoValue3"
        Me.txtAdditinalInfoValue3.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue3.TabIndex = 24
        '
        'txtAdditinalInfoValue7
        '
        Me.txtAdditinalInfoValue7.Location = New System.Drawing.Point(520, 40)
        Me.txtAdditinalInfoValue7.Name = "txtAdditinalInfoValue7"
        Me.txtAdditinalInfoValue7.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue7.TabIndex = 28
        '
        'lblAdditinalInfoCaption3
        '
        Me.lblAdditinalInfoCaption3.AutoSize = True
        Me.lblAdditinalInfoCaption3.Location = New System.Drawing.Point(24, 64)
        Me.lblAdditinalInfoCaption3.Name = "lblAdditinalInfoCaption3"
        Me.lblAdditinalInfoCaption3.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption3.TabIndex = 12
        Me.lblAdditinalInfoCaption3.Text = "Label37"
        '
        'lblAdditinalInfoCaption7
        '
        Me.lblAdditinalInfoCaption7.AutoSize = True
        Me.lblAdditinalInfoCaption7.Location = New System.Drawing.Point(432, 40)
        Me.lblAdditinalInfoCaption7.Name = "lblAdditinalInfoCaption7"
        Me.lblAdditinalInfoCaption7.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption7.TabIndex = 17
        Me.lblAdditinalInfoCaption7.Text = "Label37"
        '
        'txtAdditinalInfoValue2
        '
        Me.txtAdditinalInfoValue2.Location = New System.Drawing.Point(136, 40)
        Me.txtAdditinalInfoValue2.Name = "txtAdditinalInfoValue2"
        Me.txtAdditinalInfoValue2.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue2.TabIndex = 23
        '
        'txtAdditinalInfoValue6
        '
        Me.txtAdditinalInfoValue6.Location = New System.Drawing.Point(520, 16)
        Me.txtAdditinalInfoValue6.Name = "txtAdditinalInfoValue6"
        Me.txtAdditinalInfoValue6.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue6.TabIndex = 27
        '
        'lblAdditinalInfoCaption2
        '
        Me.lblAdditinalInfoCaption2.AutoSize = True
        Me.lblAdditinalInfoCaption2.Location = New System.Drawing.Point(24, 40)
        Me.lblAdditinalInfoCaption2.Name = "lblAdditinalInfoCaption2"
        Me.lblAdditinalInfoCaption2.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption2.TabIndex = 16
        Me.lblAdditinalInfoCaption2.Text = "Label37"
        '
        'lblAdditinalInfoCaption6
        '
        Me.lblAdditinalInfoCaption6.AutoSize = True
        Me.lblAdditinalInfoCaption6.Location = New System.Drawing.Point(432, 16)
        Me.lblAdditinalInfoCaption6.Name = "lblAdditinalInfoCaption6"
        Me.lblAdditinalInfoCaption6.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption6.TabIndex = 15
        Me.lblAdditinalInfoCaption6.Text = "Label37"
        '
        'txtAdditinalInfoValue1
        '
        Me.txtAdditinalInfoValue1.Location = New System.Drawing.Point(136, 16)
        Me.txtAdditinalInfoValue1.Name = "txtAdditinalInfoValue1"
        Me.txtAdditinalInfoValue1.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoValue1.TabIndex = 22
        '
        'lblAdditinalInfoCaption1
        '
        Me.lblAdditinalInfoCaption1.AutoSize = True
        Me.lblAdditinalInfoCaption1.Location = New System.Drawing.Point(24, 16)
        Me.lblAdditinalInfoCaption1.Name = "lblAdditinalInfoCaption1"
        Me.lblAdditinalInfoCaption1.Size = New System.Drawing.Size(53, 18)
        Me.lblAdditinalInfoCaption1.TabIndex = 13
        Me.lblAdditinalInfoCaption1.Text = "Label37"
        '
        'tbpDocumentInfo
        '
        Me.tbpDocumentInfo.Controls.Add(Me.lvDocuments)
        Me.tbpDocumentInfo.Location = New System.Drawing.Point(4, 27)
        Me.tbpDocumentInfo.Name = "tbpDocumentInfo"
        Me.tbpDocumentInfo.Size = New System.Drawing.Size(968, 153)
        Me.tbpDocumentInfo.TabIndex = 10
        Me.tbpDocumentInfo.Text = "関連ドキュメント"
        Me.tbpDocumentInfo.UseVisualStyleBackColor = True
        '
        'lvDocuments
        '
        Me.lvDocuments.ContextMenuStrip = Me.cmnuListView
        Me.lvDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvDocuments.Location = New System.Drawing.Point(0, 0)
        Me.lvDocuments.Name = "lvDocuments"
        Me.lvDocuments.Size = New System.Drawing.Size(968, 153)
        Me.lvDocuments.TabIndex = 86
        Me.lvDocuments.UseCompatibleStateImageBehavior = False
        '
        'cmnuListView
        '
        Me.cmnuListView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiOpenByApp, Me.cmiOpen, Me.ToolStripSeparator13, Me.cmiListView_ViewMode})
        Me.cmnuListView.Name = "cmnuListView"
        Me.cmnuListView.Size = New System.Drawing.Size(192, 76)
        '
        'cmiOpenByApp
        '
        Me.cmiOpenByApp.Name = "cmiOpenByApp"
        Me.cmiOpenByApp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.cmiOpenByApp.Size = New System.Drawing.Size(191, 22)
        Me.cmiOpenByApp.Text = "開く(&O)..."
        '
        'cmiOpen
        '
        Me.cmiOpen.Name = "cmiOpen"
        Me.cmiOpen.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.cmiOpen.Size = New System.Drawing.Size(191, 22)
        Me.cmiOpen.Text = "登録情報を開く(&A)"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(188, 6)
        '
        'cmiListView_ViewMode
        '
        Me.cmiListView_ViewMode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiRefresh, Me.ToolStripSeparator14, Me.cmiListView_Tiling, Me.cmiListView_Icon, Me.cmiListView_List, Me.cmiListView_Detail})
        Me.cmiListView_ViewMode.Name = "cmiListView_ViewMode"
        Me.cmiListView_ViewMode.Size = New System.Drawing.Size(191, 22)
        Me.cmiListView_ViewMode.Text = "表示(&V)"
        '
        'cmiRefresh
        '
        Me.cmiRefresh.Name = "cmiRefresh"
        Me.cmiRefresh.Size = New System.Drawing.Size(165, 22)
        Me.cmiRefresh.Text = "最新の情報に更新"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(162, 6)
        '
        'cmiListView_Tiling
        '
        Me.cmiListView_Tiling.Checked = True
        Me.cmiListView_Tiling.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cmiListView_Tiling.Name = "cmiListView_Tiling"
        Me.cmiListView_Tiling.Size = New System.Drawing.Size(165, 22)
        Me.cmiListView_Tiling.Text = "並べて表示(&S)"
        '
        'cmiListView_Icon
        '
        Me.cmiListView_Icon.Name = "cmiListView_Icon"
        Me.cmiListView_Icon.Size = New System.Drawing.Size(165, 22)
        Me.cmiListView_Icon.Text = "アイコン(&N)"
        '
        'cmiListView_List
        '
        Me.cmiListView_List.Name = "cmiListView_List"
        Me.cmiListView_List.Size = New System.Drawing.Size(165, 22)
        Me.cmiListView_List.Text = "一覧(&L)"
        '
        'cmiListView_Detail
        '
        Me.cmiListView_Detail.Name = "cmiListView_Detail"
        Me.cmiListView_Detail.Size = New System.Drawing.Size(165, 22)
        Me.cmiListView_Detail.Text = "詳細(&D)"
        '
        'gbxStatus
        '
        Me.gbxStatus.BackColor = System.Drawing.Color.Transparent
        Me.gbxStatus.Controls.Add(Me.cmdHistory_Repair)
        Me.gbxStatus.Controls.Add(Me.cmdHistory_Standby)
        Me.gbxStatus.Controls.Add(Me.cmdHistory_Periodic)
        Me.gbxStatus.Controls.Add(Me.lblStatusName)
        Me.gbxStatus.Controls.Add(Me.pctStatusIcon)
        Me.gbxStatus.Controls.Add(Me.lblDateOfStatusStart)
        Me.gbxStatus.Controls.Add(Me.Label41)
        Me.gbxStatus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gbxStatus.Location = New System.Drawing.Point(8, 392)
        Me.gbxStatus.Name = "gbxStatus"
        Me.gbxStatus.Size = New System.Drawing.Size(776, 88)
        Me.gbxStatus.TabIndex = 87
        Me.gbxStatus.TabStop = False
        Me.gbxStatus.Text = "ステータス"
        '
        'cmdHistory_Repair
        '
        Me.cmdHistory_Repair.BackColor = System.Drawing.Color.Transparent
        Me.cmdHistory_Repair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdHistory_Repair.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdHistory_Repair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.cmdHistory_Repair.Image = CType(resources.GetObject("cmdHistory_Repair.Image"), System.Drawing.Image)
        Me.cmdHistory_Repair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdHistory_Repair.Location = New System.Drawing.Point(576, 16)
        Me.cmdHistory_Repair.Name = "cmdHistory_Repair"
        Me.cmdHistory_Repair.Size = New System.Drawing.Size(160, 64)
        Me.cmdHistory_Repair.TabIndex = 6
        Me.cmdHistory_Repair.Text = "修理履歴"
        Me.cmdHistory_Repair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdHistory_Repair.UseVisualStyleBackColor = False
        '
        'cmdHistory_Standby
        '
        Me.cmdHistory_Standby.BackColor = System.Drawing.Color.Transparent
        Me.cmdHistory_Standby.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdHistory_Standby.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdHistory_Standby.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.cmdHistory_Standby.Image = CType(resources.GetObject("cmdHistory_Standby.Image"), System.Drawing.Image)
        Me.cmdHistory_Standby.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdHistory_Standby.Location = New System.Drawing.Point(256, 16)
        Me.cmdHistory_Standby.Name = "cmdHistory_Standby"
        Me.cmdHistory_Standby.Size = New System.Drawing.Size(160, 64)
        Me.cmdHistory_Standby.TabIndex = 4
        Me.cmdHistory_Standby.Text = "日常点検履歴"
        Me.cmdHistory_Standby.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdHistory_Standby.UseVisualStyleBackColor = False
        '
        'cmdHistory_Periodic
        '
        Me.cmdHistory_Periodic.BackColor = System.Drawing.Color.Transparent
        Me.cmdHistory_Periodic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdHistory_Periodic.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdHistory_Periodic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.cmdHistory_Periodic.Image = CType(resources.GetObject("cmdHistory_Periodic.Image"), System.Drawing.Image)
        Me.cmdHistory_Periodic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdHistory_Periodic.Location = New System.Drawing.Point(416, 16)
        Me.cmdHistory_Periodic.Name = "cmdHistory_Periodic"
        Me.cmdHistory_Periodic.Size = New System.Drawing.Size(160, 64)
        Me.cmdHistory_Periodic.TabIndex = 5
        Me.cmdHistory_Periodic.Text = "定期点検履歴"
        Me.cmdHistory_Periodic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdHistory_Periodic.UseVisualStyleBackColor = False
        '
        'lblStatusName
        '
        Me.lblStatusName.AutoSize = True
        Me.lblStatusName.Location = New System.Drawing.Point(8, 48)
        Me.lblStatusName.Name = "lblStatusName"
        Me.lblStatusName.Size = New System.Drawing.Size(80, 18)
        Me.lblStatusName.TabIndex = 0
        Me.lblStatusName.Text = "メーカ修理中"
        Me.lblStatusName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pctStatusIcon
        '
        Me.pctStatusIcon.Location = New System.Drawing.Point(32, 16)
        Me.pctStatusIcon.Name = "pctStatusIcon"
        Me.pctStatusIcon.Size = New System.Drawing.Size(32, 32)
        Me.pctStatusIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctStatusIcon.TabIndex = 6
        Me.pctStatusIcon.TabStop = False
        '
        'lblDateOfStatusStart
        '
        Me.lblDateOfStatusStart.BackColor = System.Drawing.SystemColors.Window
        Me.lblDateOfStatusStart.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDateOfStatusStart.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblDateOfStatusStart.Location = New System.Drawing.Point(96, 48)
        Me.lblDateOfStatusStart.Name = "lblDateOfStatusStart"
        Me.lblDateOfStatusStart.Size = New System.Drawing.Size(80, 25)
        Me.lblDateOfStatusStart.TabIndex = 2
        Me.lblDateOfStatusStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(88, 24)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(104, 18)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "ステータス開始日"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sbpMessage})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 703)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(994, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 88
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'sbpMessage
        '
        Me.sbpMessage.Name = "sbpMessage"
        Me.sbpMessage.Size = New System.Drawing.Size(119, 17)
        Me.sbpMessage.Text = "ToolStripStatusLabel1"
        '
        'lvDocuments2
        '
        Me.lvDocuments2.ContextMenuStrip = Me.cmnuListView2
        Me.lvDocuments2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lvDocuments2.Location = New System.Drawing.Point(0, 617)
        Me.lvDocuments2.Name = "lvDocuments2"
        Me.lvDocuments2.Size = New System.Drawing.Size(994, 86)
        Me.lvDocuments2.TabIndex = 91
        Me.lvDocuments2.UseCompatibleStateImageBehavior = False
        '
        'cmnuListView2
        '
        Me.cmnuListView2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiATFAdd3, Me.ToolStripSeparator15, Me.cmiATFOpenByApp2, Me.cmiATFOpen2, Me.ToolStripSeparator16, Me.cmiATFDelete2, Me.ToolStripSeparator17, Me.cmiView})
        Me.cmnuListView2.Name = "cmnuListView2"
        Me.cmnuListView2.Size = New System.Drawing.Size(201, 132)
        '
        'cmiATFAdd3
        '
        Me.cmiATFAdd3.Name = "cmiATFAdd3"
        Me.cmiATFAdd3.Size = New System.Drawing.Size(200, 22)
        Me.cmiATFAdd3.Text = "新規追加..."
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(197, 6)
        '
        'cmiATFOpenByApp2
        '
        Me.cmiATFOpenByApp2.Name = "cmiATFOpenByApp2"
        Me.cmiATFOpenByApp2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.cmiATFOpenByApp2.Size = New System.Drawing.Size(200, 22)
        Me.cmiATFOpenByApp2.Text = "開く(&O)..."
        '
        'cmiATFOpen2
        '
        Me.cmiATFOpen2.Name = "cmiATFOpen2"
        Me.cmiATFOpen2.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.cmiATFOpen2.Size = New System.Drawing.Size(200, 22)
        Me.cmiATFOpen2.Text = "登録情報を開く(&A)..."
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(197, 6)
        '
        'cmiATFDelete2
        '
        Me.cmiATFDelete2.Name = "cmiATFDelete2"
        Me.cmiATFDelete2.Size = New System.Drawing.Size(200, 22)
        Me.cmiATFDelete2.Text = "削除(&X)"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(197, 6)
        '
        'cmiView
        '
        Me.cmiView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiTiling, Me.cmiLargeIcon, Me.cmiList, Me.cmiDetail})
        Me.cmiView.Name = "cmiView"
        Me.cmiView.Size = New System.Drawing.Size(200, 22)
        Me.cmiView.Text = "表示(&V)"
        '
        'cmiTiling
        '
        Me.cmiTiling.Name = "cmiTiling"
        Me.cmiTiling.Size = New System.Drawing.Size(129, 22)
        Me.cmiTiling.Text = "並べて表示"
        '
        'cmiLargeIcon
        '
        Me.cmiLargeIcon.Checked = True
        Me.cmiLargeIcon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cmiLargeIcon.Name = "cmiLargeIcon"
        Me.cmiLargeIcon.Size = New System.Drawing.Size(129, 22)
        Me.cmiLargeIcon.Text = "アイコン"
        '
        'cmiList
        '
        Me.cmiList.Name = "cmiList"
        Me.cmiList.Size = New System.Drawing.Size(129, 22)
        Me.cmiList.Text = "一覧表示"
        '
        'cmiDetail
        '
        Me.cmiDetail.Name = "cmiDetail"
        Me.cmiDetail.Size = New System.Drawing.Size(129, 22)
        Me.cmiDetail.Text = "詳細表示"
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label54.Location = New System.Drawing.Point(0, 593)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(994, 24)
        Me.Label54.TabIndex = 92
        Me.Label54.Text = "添付ファイル"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label44.Location = New System.Drawing.Point(0, 485)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(994, 23)
        Me.Label44.TabIndex = 94
        Me.Label44.Text = "備考"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TimerA
        '
        Me.TimerA.Interval = 200
        '
        'TimerB
        '
        Me.TimerB.Interval = 200
        '
        'imgSmall
        '
        Me.imgSmall.ImageStream = CType(resources.GetObject("imgSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSmall.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSmall.Images.SetKeyName(0, "")
        Me.imgSmall.Images.SetKeyName(1, "")
        Me.imgSmall.Images.SetKeyName(2, "")
        Me.imgSmall.Images.SetKeyName(3, "")
        Me.imgSmall.Images.SetKeyName(4, "")
        Me.imgSmall.Images.SetKeyName(5, "")
        Me.imgSmall.Images.SetKeyName(6, "")
        Me.imgSmall.Images.SetKeyName(7, "")
        Me.imgSmall.Images.SetKeyName(8, "")
        '
        'chkCheckAfterReturn
        '
        Me.chkCheckAfterReturn.AutoSize = True
        Me.chkCheckAfterReturn.BackColor = System.Drawing.Color.Transparent
        Me.chkCheckAfterReturn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCheckAfterReturn.Location = New System.Drawing.Point(872, 96)
        Me.chkCheckAfterReturn.Name = "chkCheckAfterReturn"
        Me.chkCheckAfterReturn.Size = New System.Drawing.Size(129, 23)
        Me.chkCheckAfterReturn.TabIndex = 95
        Me.chkCheckAfterReturn.Text = "返却後に点検実施"
        Me.chkCheckAfterReturn.UseVisualStyleBackColor = False
        Me.chkCheckAfterReturn.Visible = False
        '
        'imgStatus
        '
        Me.imgStatus.ImageStream = CType(resources.GetObject("imgStatus.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgStatus.TransparentColor = System.Drawing.Color.Transparent
        Me.imgStatus.Images.SetKeyName(0, "")
        Me.imgStatus.Images.SetKeyName(1, "")
        Me.imgStatus.Images.SetKeyName(2, "")
        Me.imgStatus.Images.SetKeyName(3, "")
        Me.imgStatus.Images.SetKeyName(4, "")
        Me.imgStatus.Images.SetKeyName(5, "")
        Me.imgStatus.Images.SetKeyName(6, "")
        Me.imgStatus.Images.SetKeyName(7, "")
        Me.imgStatus.Images.SetKeyName(8, "")
        Me.imgStatus.Images.SetKeyName(9, "")
        Me.imgStatus.Images.SetKeyName(10, "")
        Me.imgStatus.Images.SetKeyName(11, "")
        Me.imgStatus.Images.SetKeyName(12, "")
        Me.imgStatus.Images.SetKeyName(13, "")
        Me.imgStatus.Images.SetKeyName(14, "")
        Me.imgStatus.Images.SetKeyName(15, "")
        Me.imgStatus.Images.SetKeyName(16, "")
        Me.imgStatus.Images.SetKeyName(17, "")
        Me.imgStatus.Images.SetKeyName(18, "")
        Me.imgStatus.Images.SetKeyName(19, "")
        Me.imgStatus.Images.SetKeyName(20, "")
        Me.imgStatus.Images.SetKeyName(21, "")
        Me.imgStatus.Images.SetKeyName(22, "")
        Me.imgStatus.Images.SetKeyName(23, "")
        Me.imgStatus.Images.SetKeyName(24, "")
        Me.imgStatus.Images.SetKeyName(25, "")
        Me.imgStatus.Images.SetKeyName(26, "")
        Me.imgStatus.Images.SetKeyName(27, "")
        Me.imgStatus.Images.SetKeyName(28, "")
        Me.imgStatus.Images.SetKeyName(29, "")
        Me.imgStatus.Images.SetKeyName(30, "")
        Me.imgStatus.Images.SetKeyName(31, "")
        Me.imgStatus.Images.SetKeyName(32, "")
        Me.imgStatus.Images.SetKeyName(33, "")
        Me.imgStatus.Images.SetKeyName(34, "")
        Me.imgStatus.Images.SetKeyName(35, "")
        Me.imgStatus.Images.SetKeyName(36, "")
        Me.imgStatus.Images.SetKeyName(37, "")
        Me.imgStatus.Images.SetKeyName(38, "")
        Me.imgStatus.Images.SetKeyName(39, "")
        Me.imgStatus.Images.SetKeyName(40, "")
        Me.imgStatus.Images.SetKeyName(41, "")
        Me.imgStatus.Images.SetKeyName(42, "")
        Me.imgStatus.Images.SetKeyName(43, "")
        Me.imgStatus.Images.SetKeyName(44, "")
        Me.imgStatus.Images.SetKeyName(45, "")
        Me.imgStatus.Images.SetKeyName(46, "")
        Me.imgStatus.Images.SetKeyName(47, "")
        Me.imgStatus.Images.SetKeyName(48, "")
        Me.imgStatus.Images.SetKeyName(49, "")
        Me.imgStatus.Images.SetKeyName(50, "")
        Me.imgStatus.Images.SetKeyName(51, "")
        Me.imgStatus.Images.SetKeyName(52, "")
        Me.imgStatus.Images.SetKeyName(53, "")
        Me.imgStatus.Images.SetKeyName(54, "")
        Me.imgStatus.Images.SetKeyName(55, "")
        Me.imgStatus.Images.SetKeyName(56, "")
        Me.imgStatus.Images.SetKeyName(57, "")
        Me.imgStatus.Images.SetKeyName(58, "")
        Me.imgStatus.Images.SetKeyName(59, "")
        Me.imgStatus.Images.SetKeyName(60, "")
        Me.imgStatus.Images.SetKeyName(61, "")
        Me.imgStatus.Images.SetKeyName(62, "")
        Me.imgStatus.Images.SetKeyName(63, "")
        Me.imgStatus.Images.SetKeyName(64, "")
        Me.imgStatus.Images.SetKeyName(65, "")
        Me.imgStatus.Images.SetKeyName(66, "")
        Me.imgStatus.Images.SetKeyName(67, "")
        Me.imgStatus.Images.SetKeyName(68, "")
        Me.imgStatus.Images.SetKeyName(69, "")
        Me.imgStatus.Images.SetKeyName(70, "")
        Me.imgStatus.Images.SetKeyName(71, "")
        Me.imgStatus.Images.SetKeyName(72, "")
        Me.imgStatus.Images.SetKeyName(73, "")
        Me.imgStatus.Images.SetKeyName(74, "")
        Me.imgStatus.Images.SetKeyName(75, "")
        Me.imgStatus.Images.SetKeyName(76, "")
        Me.imgStatus.Images.SetKeyName(77, "")
        Me.imgStatus.Images.SetKeyName(78, "")
        Me.imgStatus.Images.SetKeyName(79, "")
        Me.imgStatus.Images.SetKeyName(80, "")
        Me.imgStatus.Images.SetKeyName(81, "")
        Me.imgStatus.Images.SetKeyName(82, "")
        Me.imgStatus.Images.SetKeyName(83, "")
        Me.imgStatus.Images.SetKeyName(84, "")
        Me.imgStatus.Images.SetKeyName(85, "")
        Me.imgStatus.Images.SetKeyName(86, "")
        '
        'frmEquipCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 725)
        Me.Controls.Add(Me.chkCheckAfterReturn)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.lvDocuments2)
        Me.Controls.Add(Me.gbxStatus)
        Me.Controls.Add(Me.cboCategorySub2)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.cboModel)
        Me.Controls.Add(Me.cboPurchace)
        Me.Controls.Add(Me.cboMaker)
        Me.Controls.Add(Me.cboCategorySub1)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.txtLotNo)
        Me.Controls.Add(Me.txtEquipName)
        Me.Controls.Add(Me.txtEquipCode)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEquipCard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmEquipCard"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.cmnuComboBox.ResumeLayout(False)
        Me.tabMain.ResumeLayout(False)
        Me.tbpBasicInfo.ResumeLayout(False)
        Me.tbpBasicInfo.PerformLayout()
        Me.tbpBasicInfo2.ResumeLayout(False)
        Me.tbpBasicInfo2.PerformLayout()
        Me.tbpMangmentInfo.ResumeLayout(False)
        Me.tbpMangmentInfo.PerformLayout()
        Me.tbpPeriodicCheckInfoA.ResumeLayout(False)
        Me.tbpPeriodicCheckInfoA.PerformLayout()
        CType(Me.nudLastCheckA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCheckCycleA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOperationTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpPeriodicCheckInfoB.ResumeLayout(False)
        Me.pnlIntervalParent.ResumeLayout(False)
        Me.pnlInterval0.ResumeLayout(False)
        Me.pnlInterval0.PerformLayout()
        CType(Me.nudInterval0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpPurchaceInfo.ResumeLayout(False)
        Me.tbpPurchaceInfo.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.tbpAssetInfo.ResumeLayout(False)
        Me.tbpAssetInfo.PerformLayout()
        CType(Me.nudLife, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpMainteInfo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tbpAbondonInfo.ResumeLayout(False)
        Me.tbpAbondonInfo.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tbpOption.ResumeLayout(False)
        Me.tbpOption.PerformLayout()
        Me.tbpDocumentInfo.ResumeLayout(False)
        Me.cmnuListView.ResumeLayout(False)
        Me.gbxStatus.ResumeLayout(False)
        Me.gbxStatus.PerformLayout()
        CType(Me.pctStatusIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.cmnuListView2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
