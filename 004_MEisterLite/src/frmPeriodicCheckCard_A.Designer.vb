Partial Class frmPeriodicCheckCard_A
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPeriodicCheckCard_A))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsmiFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttachedFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiATFAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiATFOpenByApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiATFOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiATFDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.imgToolbar16 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbPreview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbATFCheckList = New System.Windows.Forms.ToolStripButton()
        Me.tsbATFAddNew = New System.Windows.Forms.ToolStripButton()
        Me.tsbATFOpenByApp = New System.Windows.Forms.ToolStripButton()
        Me.tsbATFOpen = New System.Windows.Forms.ToolStripButton()
        Me.tsbATFDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbLabel = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.sbpInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sbpDateOfRegister = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sbpDateOfUpdate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pnlEquipInfo = New System.Windows.Forms.Panel()
        Me.lblDspPostName = New System.Windows.Forms.Label()
        Me.lblMngPostName = New System.Windows.Forms.Label()
        Me.lblLot = New System.Windows.Forms.Label()
        Me.lblEquipName = New System.Windows.Forms.Label()
        Me.lblModelName = New System.Windows.Forms.Label()
        Me.lblCategoryName = New System.Windows.Forms.Label()
        Me.lblEquipNo = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblCheckIntervalA_Base = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblCurrentOperationTime = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblDateOfPurchace = New System.Windows.Forms.Label()
        Me.cmdGetNow_CheckEnd = New System.Windows.Forms.Button()
        Me.cmdGetNow_CheckStart = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.nudEndHour = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.nudEndMinute = New System.Windows.Forms.NumericUpDown()
        Me.cmdSetEndTime = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.nudStartHour = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.nudStartMinute = New System.Windows.Forms.NumericUpDown()
        Me.cmdSetStartTime = New System.Windows.Forms.Button()
        Me.txtCheckEndDateB = New System.Windows.Forms.TextBox()
        Me.txtCheckStartDateB = New System.Windows.Forms.TextBox()
        Me.cmdGetCheckEndDateB = New System.Windows.Forms.Button()
        Me.cmdGetCheckStartDateB = New System.Windows.Forms.Button()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlPeriodicAlertMsg = New System.Windows.Forms.Panel()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.cboUser = New System.Windows.Forms.ComboBox()
        Me.txtCost = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.gbEvaluation = New System.Windows.Forms.GroupBox()
        Me.optNone = New System.Windows.Forms.RadioButton()
        Me.optNG = New System.Windows.Forms.RadioButton()
        Me.optOK = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.lblLastCheckedTime = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.lblScheduledCheckTime = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.lblNextCheckTime = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsbLVParts_LICO = New System.Windows.Forms.ToolStripButton()
        Me.tsbLVParts_SICO = New System.Windows.Forms.ToolStripButton()
        Me.tsbLVParts_List = New System.Windows.Forms.ToolStripButton()
        Me.tsbLVParts_Detail = New System.Windows.Forms.ToolStripButton()
        Me.lblPartsCountZ = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblPartsCount = New System.Windows.Forms.Label()
        Me.cmdShowMParts = New System.Windows.Forms.Button()
        Me.lvParts = New System.Windows.Forms.ListView()
        Me.lvPartsMaster = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.cmnuListView_Parts = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmiLIco = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiSIco = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiTiling = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiDelItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiDelAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lblPartsCostZ = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.tabAdditionalFiles = New System.Windows.Forms.TabControl()
        Me.tbpAddtionalFiles = New System.Windows.Forms.TabPage()
        Me.lvDocuments = New System.Windows.Forms.ListView()
        Me.cmnuListView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmiATFAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiATFOpenByApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiATFOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.表示VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLargeIcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSmallIcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiList = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiATFDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbpCollaboratedFiles = New System.Windows.Forms.TabPage()
        Me.lvCollaboration = New System.Windows.Forms.ListView()
        Me.cmnuCollaboList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiView_Collabo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiView_LargeIcon_Collabo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiView_SmallIcon_Collabo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiView_List_Collabo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiView_Tiling_Collabo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiView_Detail_Collabo = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgParts48 = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.pnlEquipInfo.SuspendLayout()
        CType(Me.nudEndHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudEndMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPeriodicAlertMsg.SuspendLayout()
        Me.gbEvaluation.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.cmnuListView_Parts.SuspendLayout()
        Me.tabAdditionalFiles.SuspendLayout()
        Me.tbpAddtionalFiles.SuspendLayout()
        Me.cmnuListView.SuspendLayout()
        Me.tbpCollaboratedFiles.SuspendLayout()
        Me.cmnuCollaboList.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFile, Me.tsmiEdit})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1018, 26)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsmiFile
        '
        Me.tsmiFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSave, Me.ToolStripSeparator1, Me.tsmiPrint, Me.tsmiPreview, Me.ToolStripSeparator2, Me.tsmiClose})
        Me.tsmiFile.Name = "tsmiFile"
        Me.tsmiFile.Size = New System.Drawing.Size(85, 22)
        Me.tsmiFile.Text = "ファイル(&F)"
        '
        'tsmiSave
        '
        Me.tsmiSave.Name = "tsmiSave"
        Me.tsmiSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.tsmiSave.Size = New System.Drawing.Size(255, 22)
        Me.tsmiSave.Text = "保存(&S)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(252, 6)
        '
        'tsmiPrint
        '
        Me.tsmiPrint.Name = "tsmiPrint"
        Me.tsmiPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.tsmiPrint.Size = New System.Drawing.Size(255, 22)
        Me.tsmiPrint.Text = "印刷(&P)"
        '
        'tsmiPreview
        '
        Me.tsmiPreview.Name = "tsmiPreview"
        Me.tsmiPreview.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.tsmiPreview.Size = New System.Drawing.Size(255, 22)
        Me.tsmiPreview.Text = "印刷プレビュー..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(252, 6)
        '
        'tsmiClose
        '
        Me.tsmiClose.Name = "tsmiClose"
        Me.tsmiClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.tsmiClose.Size = New System.Drawing.Size(255, 22)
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
        Me.tsmiAttachedFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiATFAdd, Me.ToolStripSeparator3, Me.tsmiATFOpenByApp, Me.tsmiATFOpen, Me.ToolStripSeparator4, Me.tsmiATFDelete})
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(216, 6)
        '
        'tsmiATFOpenByApp
        '
        Me.tsmiATFOpenByApp.Name = "tsmiATFOpenByApp"
        Me.tsmiATFOpenByApp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.tsmiATFOpenByApp.Size = New System.Drawing.Size(219, 22)
        Me.tsmiATFOpenByApp.Text = "開く(&O)..."
        '
        'tsmiATFOpen
        '
        Me.tsmiATFOpen.Name = "tsmiATFOpen"
        Me.tsmiATFOpen.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.tsmiATFOpen.Size = New System.Drawing.Size(219, 22)
        Me.tsmiATFOpen.Text = "登録情報を開く(&A)..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(216, 6)
        '
        'tsmiATFDelete
        '
        Me.tsmiATFDelete.Name = "tsmiATFDelete"
        Me.tsmiATFDelete.Size = New System.Drawing.Size(219, 22)
        Me.tsmiATFDelete.Text = "削除(&X)"
        '
        'imgToolbar16
        '
        Me.imgToolbar16.ImageStream = CType(resources.GetObject("imgToolbar16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgToolbar16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgToolbar16.Images.SetKeyName(0, "")
        Me.imgToolbar16.Images.SetKeyName(1, "")
        Me.imgToolbar16.Images.SetKeyName(2, "")
        Me.imgToolbar16.Images.SetKeyName(3, "")
        Me.imgToolbar16.Images.SetKeyName(4, "")
        Me.imgToolbar16.Images.SetKeyName(5, "")
        Me.imgToolbar16.Images.SetKeyName(6, "")
        Me.imgToolbar16.Images.SetKeyName(7, "PrinterB16.png")
        Me.imgToolbar16.Images.SetKeyName(8, "Preview16.png")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.ToolStripSeparator5, Me.tsbPrint, Me.tsbPreview, Me.ToolStripSeparator6, Me.tsbATFCheckList, Me.tsbATFAddNew, Me.tsbATFOpenByApp, Me.tsbATFOpen, Me.tsbATFDelete, Me.ToolStripSeparator7, Me.tsbLabel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1018, 25)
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
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'tsbATFCheckList
        '
        Me.tsbATFCheckList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbATFCheckList.Image = My.Resources.Resources.CheckList16
        Me.tsbATFCheckList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbATFCheckList.Name = "tsbATFCheckList"
        Me.tsbATFCheckList.Size = New System.Drawing.Size(23, 22)
        Me.tsbATFCheckList.Text = "チェックリストの追加..."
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
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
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
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 586)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1018, 27)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'sbpInfo
        '
        Me.sbpInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.sbpInfo.Name = "sbpInfo"
        Me.sbpInfo.Size = New System.Drawing.Size(723, 22)
        Me.sbpInfo.Spring = True
        Me.sbpInfo.Text = "ToolStripStatusLabel1"
        Me.sbpInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sbpDateOfRegister
        '
        Me.sbpDateOfRegister.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.sbpDateOfRegister.Name = "sbpDateOfRegister"
        Me.sbpDateOfRegister.Size = New System.Drawing.Size(140, 22)
        Me.sbpDateOfRegister.Text = "ToolStripStatusLabel1"
        '
        'sbpDateOfUpdate
        '
        Me.sbpDateOfUpdate.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.sbpDateOfUpdate.Name = "sbpDateOfUpdate"
        Me.sbpDateOfUpdate.Size = New System.Drawing.Size(140, 22)
        Me.sbpDateOfUpdate.Text = "ToolStripStatusLabel1"
        '
        'pnlEquipInfo
        '
        Me.pnlEquipInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.pnlEquipInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlEquipInfo.Controls.Add(Me.lblDspPostName)
        Me.pnlEquipInfo.Controls.Add(Me.lblMngPostName)
        Me.pnlEquipInfo.Controls.Add(Me.lblLot)
        Me.pnlEquipInfo.Controls.Add(Me.lblEquipName)
        Me.pnlEquipInfo.Controls.Add(Me.lblModelName)
        Me.pnlEquipInfo.Controls.Add(Me.lblCategoryName)
        Me.pnlEquipInfo.Controls.Add(Me.lblEquipNo)
        Me.pnlEquipInfo.Controls.Add(Me.Label14)
        Me.pnlEquipInfo.Controls.Add(Me.Label8)
        Me.pnlEquipInfo.Controls.Add(Me.Label9)
        Me.pnlEquipInfo.Controls.Add(Me.Label1)
        Me.pnlEquipInfo.Controls.Add(Me.Label4)
        Me.pnlEquipInfo.Controls.Add(Me.Label2)
        Me.pnlEquipInfo.Controls.Add(Me.Label6)
        Me.pnlEquipInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlEquipInfo.Location = New System.Drawing.Point(0, 51)
        Me.pnlEquipInfo.Name = "pnlEquipInfo"
        Me.pnlEquipInfo.Size = New System.Drawing.Size(200, 535)
        Me.pnlEquipInfo.TabIndex = 3
        '
        'lblDspPostName
        '
        Me.lblDspPostName.BackColor = System.Drawing.SystemColors.Info
        Me.lblDspPostName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDspPostName.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblDspPostName.Location = New System.Drawing.Point(8, 312)
        Me.lblDspPostName.Name = "lblDspPostName"
        Me.lblDspPostName.Size = New System.Drawing.Size(180, 24)
        Me.lblDspPostName.TabIndex = 13
        Me.lblDspPostName.Text = "Label2"
        Me.lblDspPostName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMngPostName
        '
        Me.lblMngPostName.BackColor = System.Drawing.SystemColors.Info
        Me.lblMngPostName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMngPostName.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblMngPostName.Location = New System.Drawing.Point(8, 264)
        Me.lblMngPostName.Name = "lblMngPostName"
        Me.lblMngPostName.Size = New System.Drawing.Size(180, 24)
        Me.lblMngPostName.TabIndex = 11
        Me.lblMngPostName.Text = "Label2"
        Me.lblMngPostName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLot
        '
        Me.lblLot.BackColor = System.Drawing.SystemColors.Info
        Me.lblLot.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLot.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblLot.Location = New System.Drawing.Point(8, 216)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(180, 24)
        Me.lblLot.TabIndex = 9
        Me.lblLot.Text = "製造番号／ロット番号"
        Me.lblLot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEquipName
        '
        Me.lblEquipName.BackColor = System.Drawing.SystemColors.Info
        Me.lblEquipName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEquipName.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblEquipName.Location = New System.Drawing.Point(8, 168)
        Me.lblEquipName.Name = "lblEquipName"
        Me.lblEquipName.Size = New System.Drawing.Size(180, 24)
        Me.lblEquipName.TabIndex = 7
        Me.lblEquipName.Text = "Label2"
        Me.lblEquipName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblModelName
        '
        Me.lblModelName.BackColor = System.Drawing.SystemColors.Info
        Me.lblModelName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblModelName.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblModelName.Location = New System.Drawing.Point(8, 120)
        Me.lblModelName.Name = "lblModelName"
        Me.lblModelName.Size = New System.Drawing.Size(180, 24)
        Me.lblModelName.TabIndex = 5
        Me.lblModelName.Text = "型式"
        Me.lblModelName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCategoryName
        '
        Me.lblCategoryName.BackColor = System.Drawing.SystemColors.Info
        Me.lblCategoryName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCategoryName.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblCategoryName.Location = New System.Drawing.Point(8, 72)
        Me.lblCategoryName.Name = "lblCategoryName"
        Me.lblCategoryName.Size = New System.Drawing.Size(180, 24)
        Me.lblCategoryName.TabIndex = 3
        Me.lblCategoryName.Text = "カテゴリ"
        Me.lblCategoryName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEquipNo
        '
        Me.lblEquipNo.BackColor = System.Drawing.SystemColors.Info
        Me.lblEquipNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEquipNo.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblEquipNo.Location = New System.Drawing.Point(8, 24)
        Me.lblEquipNo.Name = "lblEquipNo"
        Me.lblEquipNo.Size = New System.Drawing.Size(180, 24)
        Me.lblEquipNo.TabIndex = 1
        Me.lblEquipNo.Text = "Label2"
        Me.lblEquipNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(8, 200)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 18)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "製造番号／ロット番号"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(8, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 18)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "カテゴリ"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(8, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 18)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "型式"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "管理No:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(8, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 18)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "機器名称"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 248)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 18)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "管理部署"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(8, 296)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 18)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "配備部署"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblID
        '
        Me.lblID.BackColor = System.Drawing.SystemColors.Info
        Me.lblID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblID.Location = New System.Drawing.Point(320, 72)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(56, 24)
        Me.lblID.TabIndex = 5
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(208, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "保守履歴ID:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCheckIntervalA_Base
        '
        Me.lblCheckIntervalA_Base.BackColor = System.Drawing.SystemColors.Info
        Me.lblCheckIntervalA_Base.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCheckIntervalA_Base.Location = New System.Drawing.Point(320, 136)
        Me.lblCheckIntervalA_Base.Name = "lblCheckIntervalA_Base"
        Me.lblCheckIntervalA_Base.Size = New System.Drawing.Size(64, 24)
        Me.lblCheckIntervalA_Base.TabIndex = 14
        Me.lblCheckIntervalA_Base.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Location = New System.Drawing.Point(208, 136)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(109, 18)
        Me.Label66.TabIndex = 13
        Me.Label66.Text = "定期点検サイクル:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Location = New System.Drawing.Point(392, 144)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(44, 18)
        Me.Label69.TabIndex = 15
        Me.Label69.Text = "時間毎"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(392, 176)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 18)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "時間"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrentOperationTime
        '
        Me.lblCurrentOperationTime.BackColor = System.Drawing.SystemColors.Info
        Me.lblCurrentOperationTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrentOperationTime.Location = New System.Drawing.Point(320, 168)
        Me.lblCurrentOperationTime.Name = "lblCurrentOperationTime"
        Me.lblCurrentOperationTime.Size = New System.Drawing.Size(64, 24)
        Me.lblCurrentOperationTime.TabIndex = 17
        Me.lblCurrentOperationTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(208, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 18)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "現運転時間:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(208, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 18)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "購入年月日:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDateOfPurchace
        '
        Me.lblDateOfPurchace.BackColor = System.Drawing.SystemColors.Info
        Me.lblDateOfPurchace.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDateOfPurchace.Location = New System.Drawing.Point(320, 104)
        Me.lblDateOfPurchace.Name = "lblDateOfPurchace"
        Me.lblDateOfPurchace.Size = New System.Drawing.Size(128, 24)
        Me.lblDateOfPurchace.TabIndex = 12
        Me.lblDateOfPurchace.Text = "yyyy/MM/dd HH:mm:ss"
        Me.lblDateOfPurchace.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdGetNow_CheckEnd
        '
        Me.cmdGetNow_CheckEnd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetNow_CheckEnd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdGetNow_CheckEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGetNow_CheckEnd.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdGetNow_CheckEnd.Location = New System.Drawing.Point(320, 232)
        Me.cmdGetNow_CheckEnd.Name = "cmdGetNow_CheckEnd"
        Me.cmdGetNow_CheckEnd.Size = New System.Drawing.Size(32, 25)
        Me.cmdGetNow_CheckEnd.TabIndex = 39
        Me.cmdGetNow_CheckEnd.Text = "Now"
        Me.ToolTip1.SetToolTip(Me.cmdGetNow_CheckEnd, "点検終了年月日 に現在の年月日時分を設定します。")
        Me.cmdGetNow_CheckEnd.UseVisualStyleBackColor = False
        '
        'cmdGetNow_CheckStart
        '
        Me.cmdGetNow_CheckStart.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetNow_CheckStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdGetNow_CheckStart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGetNow_CheckStart.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdGetNow_CheckStart.Location = New System.Drawing.Point(320, 200)
        Me.cmdGetNow_CheckStart.Name = "cmdGetNow_CheckStart"
        Me.cmdGetNow_CheckStart.Size = New System.Drawing.Size(32, 25)
        Me.cmdGetNow_CheckStart.TabIndex = 30
        Me.cmdGetNow_CheckStart.Text = "Now"
        Me.ToolTip1.SetToolTip(Me.cmdGetNow_CheckStart, "点検開始年月日 に現在の年月日時分を設定します。")
        Me.cmdGetNow_CheckStart.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(488, 240)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(20, 18)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "時"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudEndHour
        '
        Me.nudEndHour.Location = New System.Drawing.Point(448, 232)
        Me.nudEndHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudEndHour.Name = "nudEndHour"
        Me.nudEndHour.Size = New System.Drawing.Size(40, 25)
        Me.nudEndHour.TabIndex = 42
        Me.nudEndHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(552, 240)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 18)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "分"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudEndMinute
        '
        Me.nudEndMinute.Location = New System.Drawing.Point(512, 232)
        Me.nudEndMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudEndMinute.Name = "nudEndMinute"
        Me.nudEndMinute.Size = New System.Drawing.Size(40, 25)
        Me.nudEndMinute.TabIndex = 44
        Me.nudEndMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdSetEndTime
        '
        Me.cmdSetEndTime.BackgroundImage = CType(resources.GetObject("cmdSetEndTime.BackgroundImage"), System.Drawing.Image)
        Me.cmdSetEndTime.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSetEndTime.Image = CType(resources.GetObject("cmdSetEndTime.Image"), System.Drawing.Image)
        Me.cmdSetEndTime.Location = New System.Drawing.Point(576, 232)
        Me.cmdSetEndTime.Name = "cmdSetEndTime"
        Me.cmdSetEndTime.Size = New System.Drawing.Size(25, 25)
        Me.cmdSetEndTime.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.cmdSetEndTime, "点検終了年月日 に現在の時分を設定します。")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(488, 208)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 18)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "時"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudStartHour
        '
        Me.nudStartHour.Location = New System.Drawing.Point(448, 200)
        Me.nudStartHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudStartHour.Name = "nudStartHour"
        Me.nudStartHour.Size = New System.Drawing.Size(40, 25)
        Me.nudStartHour.TabIndex = 33
        Me.nudStartHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(552, 208)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 18)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "分"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudStartMinute
        '
        Me.nudStartMinute.Location = New System.Drawing.Point(512, 200)
        Me.nudStartMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudStartMinute.Name = "nudStartMinute"
        Me.nudStartMinute.Size = New System.Drawing.Size(40, 25)
        Me.nudStartMinute.TabIndex = 35
        Me.nudStartMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdSetStartTime
        '
        Me.cmdSetStartTime.BackgroundImage = CType(resources.GetObject("cmdSetStartTime.BackgroundImage"), System.Drawing.Image)
        Me.cmdSetStartTime.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSetStartTime.Image = CType(resources.GetObject("cmdSetStartTime.Image"), System.Drawing.Image)
        Me.cmdSetStartTime.Location = New System.Drawing.Point(576, 200)
        Me.cmdSetStartTime.Name = "cmdSetStartTime"
        Me.cmdSetStartTime.Size = New System.Drawing.Size(25, 25)
        Me.cmdSetStartTime.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.cmdSetStartTime, "点検開始年月日 に現在の時分を設定します。")
        '
        'txtCheckEndDateB
        '
        Me.txtCheckEndDateB.Location = New System.Drawing.Point(352, 232)
        Me.txtCheckEndDateB.Name = "txtCheckEndDateB"
        Me.txtCheckEndDateB.Size = New System.Drawing.Size(72, 25)
        Me.txtCheckEndDateB.TabIndex = 40
        '
        'txtCheckStartDateB
        '
        Me.txtCheckStartDateB.Location = New System.Drawing.Point(352, 200)
        Me.txtCheckStartDateB.Name = "txtCheckStartDateB"
        Me.txtCheckStartDateB.Size = New System.Drawing.Size(72, 25)
        Me.txtCheckStartDateB.TabIndex = 31
        '
        'cmdGetCheckEndDateB
        '
        Me.cmdGetCheckEndDateB.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetCheckEndDateB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdGetCheckEndDateB.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGetCheckEndDateB.Font = New System.Drawing.Font("MS UI Gothic", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdGetCheckEndDateB.Location = New System.Drawing.Point(424, 232)
        Me.cmdGetCheckEndDateB.Name = "cmdGetCheckEndDateB"
        Me.cmdGetCheckEndDateB.Size = New System.Drawing.Size(25, 25)
        Me.cmdGetCheckEndDateB.TabIndex = 41
        Me.cmdGetCheckEndDateB.Text = "●"
        Me.ToolTip1.SetToolTip(Me.cmdGetCheckEndDateB, "点検終了年月日 に現在の年月日を設定します。")
        Me.cmdGetCheckEndDateB.UseVisualStyleBackColor = False
        '
        'cmdGetCheckStartDateB
        '
        Me.cmdGetCheckStartDateB.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetCheckStartDateB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdGetCheckStartDateB.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGetCheckStartDateB.Font = New System.Drawing.Font("MS UI Gothic", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdGetCheckStartDateB.Location = New System.Drawing.Point(424, 200)
        Me.cmdGetCheckStartDateB.Name = "cmdGetCheckStartDateB"
        Me.cmdGetCheckStartDateB.Size = New System.Drawing.Size(25, 25)
        Me.cmdGetCheckStartDateB.TabIndex = 32
        Me.cmdGetCheckStartDateB.Text = "●"
        Me.ToolTip1.SetToolTip(Me.cmdGetCheckStartDateB, "点検開始年月日 に現在の年月日を設定します。")
        Me.cmdGetCheckStartDateB.UseVisualStyleBackColor = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Location = New System.Drawing.Point(208, 200)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(97, 18)
        Me.Label61.TabIndex = 29
        Me.Label61.Text = "点検開始年月日:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Location = New System.Drawing.Point(208, 232)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(97, 18)
        Me.Label62.TabIndex = 38
        Me.Label62.Text = "点検終了年月日:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlPeriodicAlertMsg
        '
        Me.pnlPeriodicAlertMsg.BackColor = System.Drawing.Color.Transparent
        Me.pnlPeriodicAlertMsg.Controls.Add(Me.Label89)
        Me.pnlPeriodicAlertMsg.Controls.Add(Me.Label90)
        Me.pnlPeriodicAlertMsg.Location = New System.Drawing.Point(208, 264)
        Me.pnlPeriodicAlertMsg.Name = "pnlPeriodicAlertMsg"
        Me.pnlPeriodicAlertMsg.Size = New System.Drawing.Size(320, 24)
        Me.pnlPeriodicAlertMsg.TabIndex = 47
        Me.pnlPeriodicAlertMsg.Visible = False
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.ForeColor = System.Drawing.Color.Red
        Me.Label89.Image = My.Resources.Resources.WarningHS
        Me.Label89.Location = New System.Drawing.Point(0, 4)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(16, 16)
        Me.Label89.TabIndex = 0
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.ForeColor = System.Drawing.Color.Red
        Me.Label90.Location = New System.Drawing.Point(16, 4)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(304, 36)
        Me.Label90.TabIndex = 1
        Me.Label90.Text = "この機器は購入後、一度も定期点検されていません。"
        '
        'cboUser
        '
        Me.cboUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUser.Location = New System.Drawing.Point(272, 336)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(112, 26)
        Me.cboUser.TabIndex = 52
        '
        'txtCost
        '
        Me.txtCost.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCost.Location = New System.Drawing.Point(272, 304)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Size = New System.Drawing.Size(72, 25)
        Me.txtCost.TabIndex = 49
        Me.txtCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(208, 304)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(61, 18)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "保守費用:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(352, 312)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 18)
        Me.Label24.TabIndex = 50
        Me.Label24.Text = "円"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(208, 336)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 18)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "登録者:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbEvaluation
        '
        Me.gbEvaluation.BackColor = System.Drawing.Color.Transparent
        Me.gbEvaluation.Controls.Add(Me.optNone)
        Me.gbEvaluation.Controls.Add(Me.optNG)
        Me.gbEvaluation.Controls.Add(Me.optOK)
        Me.gbEvaluation.Location = New System.Drawing.Point(416, 304)
        Me.gbEvaluation.Name = "gbEvaluation"
        Me.gbEvaluation.Size = New System.Drawing.Size(208, 64)
        Me.gbEvaluation.TabIndex = 72
        Me.gbEvaluation.TabStop = False
        Me.gbEvaluation.Text = "評価"
        '
        'optNone
        '
        Me.optNone.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.optNone.Location = New System.Drawing.Point(144, 24)
        Me.optNone.Name = "optNone"
        Me.optNone.Size = New System.Drawing.Size(56, 32)
        Me.optNone.TabIndex = 2
        Me.optNone.TabStop = True
        Me.optNone.Text = "未評価"
        Me.optNone.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.optNone.UseVisualStyleBackColor = True
        '
        'optNG
        '
        Me.optNG.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.optNG.Location = New System.Drawing.Point(80, 24)
        Me.optNG.Name = "optNG"
        Me.optNG.Size = New System.Drawing.Size(56, 32)
        Me.optNG.TabIndex = 1
        Me.optNG.TabStop = True
        Me.optNG.Text = "NG"
        Me.optNG.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.optNG.UseVisualStyleBackColor = True
        '
        'optOK
        '
        Me.optOK.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.optOK.Location = New System.Drawing.Point(16, 24)
        Me.optOK.Name = "optOK"
        Me.optOK.Size = New System.Drawing.Size(56, 32)
        Me.optOK.TabIndex = 0
        Me.optOK.TabStop = True
        Me.optOK.Text = "OK"
        Me.optOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.optOK.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.Location = New System.Drawing.Point(616, 168)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(2, 88)
        Me.Label34.TabIndex = 73
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Location = New System.Drawing.Point(624, 168)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(37, 18)
        Me.Label63.TabIndex = 74
        Me.Label63.Text = "前回:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLastCheckedTime
        '
        Me.lblLastCheckedTime.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastCheckedTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastCheckedTime.Location = New System.Drawing.Point(664, 168)
        Me.lblLastCheckedTime.Name = "lblLastCheckedTime"
        Me.lblLastCheckedTime.Size = New System.Drawing.Size(64, 24)
        Me.lblLastCheckedTime.TabIndex = 77
        Me.lblLastCheckedTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Location = New System.Drawing.Point(624, 200)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(37, 18)
        Me.Label64.TabIndex = 75
        Me.Label64.Text = "予定:"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScheduledCheckTime
        '
        Me.lblScheduledCheckTime.BackColor = System.Drawing.SystemColors.Info
        Me.lblScheduledCheckTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblScheduledCheckTime.Location = New System.Drawing.Point(664, 200)
        Me.lblScheduledCheckTime.Name = "lblScheduledCheckTime"
        Me.lblScheduledCheckTime.Size = New System.Drawing.Size(64, 24)
        Me.lblScheduledCheckTime.TabIndex = 78
        Me.lblScheduledCheckTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Location = New System.Drawing.Point(624, 232)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(37, 18)
        Me.Label82.TabIndex = 76
        Me.Label82.Text = "次回:"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNextCheckTime
        '
        Me.lblNextCheckTime.BackColor = System.Drawing.SystemColors.Info
        Me.lblNextCheckTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNextCheckTime.Location = New System.Drawing.Point(664, 232)
        Me.lblNextCheckTime.Name = "lblNextCheckTime"
        Me.lblNextCheckTime.Size = New System.Drawing.Size(64, 24)
        Me.lblNextCheckTime.TabIndex = 79
        Me.lblNextCheckTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(736, 176)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 18)
        Me.Label15.TabIndex = 80
        Me.Label15.Text = "時間"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(736, 208)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 18)
        Me.Label16.TabIndex = 81
        Me.Label16.Text = "時間"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(736, 240)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 18)
        Me.Label17.TabIndex = 82
        Me.Label17.Text = "時間"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.ToolStrip2)
        Me.GroupBox3.Controls.Add(Me.lblPartsCountZ)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.lblPartsCount)
        Me.GroupBox3.Controls.Add(Me.cmdShowMParts)
        Me.GroupBox3.Controls.Add(Me.lvParts)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.Label54)
        Me.GroupBox3.Controls.Add(Me.lblPartsCostZ)
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox3.Location = New System.Drawing.Point(778, 51)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(240, 535)
        Me.GroupBox3.TabIndex = 83
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "使用部品"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbLVParts_LICO, Me.tsbLVParts_SICO, Me.tsbLVParts_List, Me.tsbLVParts_Detail})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 21)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(234, 25)
        Me.ToolStrip2.TabIndex = 52
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbLVParts_LICO
        '
        Me.tsbLVParts_LICO.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbLVParts_LICO.Image = My.Resources.Resources.VW_LRGIC
        Me.tsbLVParts_LICO.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLVParts_LICO.Name = "tsbLVParts_LICO"
        Me.tsbLVParts_LICO.Size = New System.Drawing.Size(23, 22)
        Me.tsbLVParts_LICO.Text = "大きいアイコン"
        '
        'tsbLVParts_SICO
        '
        Me.tsbLVParts_SICO.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbLVParts_SICO.Image = My.Resources.Resources.VW_SMLIC
        Me.tsbLVParts_SICO.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLVParts_SICO.Name = "tsbLVParts_SICO"
        Me.tsbLVParts_SICO.Size = New System.Drawing.Size(23, 22)
        Me.tsbLVParts_SICO.Text = "小さいアイコン"
        '
        'tsbLVParts_List
        '
        Me.tsbLVParts_List.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbLVParts_List.Image = My.Resources.Resources.VW_LIST
        Me.tsbLVParts_List.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLVParts_List.Name = "tsbLVParts_List"
        Me.tsbLVParts_List.Size = New System.Drawing.Size(23, 22)
        Me.tsbLVParts_List.Text = "リスト表示"
        '
        'tsbLVParts_Detail
        '
        Me.tsbLVParts_Detail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbLVParts_Detail.Image = My.Resources.Resources.VW_DTLS
        Me.tsbLVParts_Detail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLVParts_Detail.Name = "tsbLVParts_Detail"
        Me.tsbLVParts_Detail.Size = New System.Drawing.Size(23, 22)
        Me.tsbLVParts_Detail.Text = "詳細"
        '
        'lblPartsCountZ
        '
        Me.lblPartsCountZ.BackColor = System.Drawing.SystemColors.Info
        Me.lblPartsCountZ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPartsCountZ.Location = New System.Drawing.Point(136, 480)
        Me.lblPartsCountZ.Name = "lblPartsCountZ"
        Me.lblPartsCountZ.Size = New System.Drawing.Size(72, 19)
        Me.lblPartsCountZ.TabIndex = 51
        Me.lblPartsCountZ.Text = "0"
        Me.lblPartsCountZ.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(56, 480)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(61, 18)
        Me.Label48.TabIndex = 50
        Me.Label48.Text = "部品点数:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label47.Location = New System.Drawing.Point(9, 472)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(223, 2)
        Me.Label47.TabIndex = 49
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(208, 72)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(20, 18)
        Me.Label42.TabIndex = 48
        Me.Label42.Text = "件"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblPartsCount
        '
        Me.lblPartsCount.Location = New System.Drawing.Point(144, 72)
        Me.lblPartsCount.Name = "lblPartsCount"
        Me.lblPartsCount.Size = New System.Drawing.Size(64, 16)
        Me.lblPartsCount.TabIndex = 47
        Me.lblPartsCount.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'cmdShowMParts
        '
        Me.cmdShowMParts.BackgroundImage = CType(resources.GetObject("cmdShowMParts.BackgroundImage"), System.Drawing.Image)
        Me.cmdShowMParts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdShowMParts.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdShowMParts.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdShowMParts.Location = New System.Drawing.Point(8, 64)
        Me.cmdShowMParts.Name = "cmdShowMParts"
        Me.cmdShowMParts.Size = New System.Drawing.Size(96, 24)
        Me.cmdShowMParts.TabIndex = 1
        Me.cmdShowMParts.Text = "部品の追加..."
        '
        'lvParts
        '
        Me.lvParts.AllowDrop = True
        Me.lvParts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvParts.ContextMenuStrip = Me.cmnuListView_Parts
        Me.lvParts.FullRowSelect = True
        Me.lvParts.GridLines = True
        Me.lvParts.Location = New System.Drawing.Point(8, 96)
        Me.lvParts.MultiSelect = False
        Me.lvParts.Name = "lvParts"
        Me.lvParts.Size = New System.Drawing.Size(224, 368)
        Me.lvParts.TabIndex = 0
        Me.lvParts.UseCompatibleStateImageBehavior = False
        Me.lvParts.View = System.Windows.Forms.View.Tile
        '
        'lvPartsMaster
        '
        Me.lvPartsMaster.Dock = System.Windows.Forms.DockStyle.Right
        Me.lvPartsMaster.Location = New System.Drawing.Point(1018, 51)
        Me.lvPartsMaster.Name = "lvPartsMaster"
        Me.lvPartsMaster.Size = New System.Drawing.Size(198, 535)
        Me.lvPartsMaster.TabIndex = 85
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "部品名"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "規格"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "メーカー"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "仕入先"
        '
        'cmnuListView_Parts
        '
        Me.cmnuListView_Parts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiLIco, Me.cmiSIco, Me.cmiTiling, Me.cmiDetail, Me.cmiSeparator, Me.cmiDelItem, Me.cmiDelAll})
        Me.cmnuListView_Parts.Name = "cmnuListView_Parts"
        Me.cmnuListView_Parts.Size = New System.Drawing.Size(221, 142)
        '
        'cmiLIco
        '
        Me.cmiLIco.Name = "cmiLIco"
        Me.cmiLIco.Size = New System.Drawing.Size(220, 22)
        Me.cmiLIco.Text = "大きいアイコン"
        '
        'cmiSIco
        '
        Me.cmiSIco.Name = "cmiSIco"
        Me.cmiSIco.Size = New System.Drawing.Size(220, 22)
        Me.cmiSIco.Text = "小さいアイコン"
        '
        'cmiTiling
        '
        Me.cmiTiling.Name = "cmiTiling"
        Me.cmiTiling.Size = New System.Drawing.Size(220, 22)
        Me.cmiTiling.Text = "並べて表示"
        '
        'cmiDetail
        '
        Me.cmiDetail.Checked = True
        Me.cmiDetail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cmiDetail.Name = "cmiDetail"
        Me.cmiDetail.Size = New System.Drawing.Size(220, 22)
        Me.cmiDetail.Text = "詳細表示"
        '
        'cmiSeparator
        '
        Me.cmiSeparator.Name = "cmiSeparator"
        Me.cmiSeparator.Size = New System.Drawing.Size(217, 6)
        '
        'cmiDelItem
        '
        Me.cmiDelItem.Name = "cmiDelItem"
        Me.cmiDelItem.Size = New System.Drawing.Size(220, 22)
        Me.cmiDelItem.Text = "この部品をリストから削除"
        '
        'cmiDelAll
        '
        Me.cmiDelAll.Name = "cmiDelAll"
        Me.cmiDelAll.Size = New System.Drawing.Size(220, 22)
        Me.cmiDelAll.Text = "リストから部品を全て削除"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(208, 480)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(20, 18)
        Me.Label49.TabIndex = 50
        Me.Label49.Text = "点"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(208, 504)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(20, 18)
        Me.Label54.TabIndex = 50
        Me.Label54.Text = "円"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPartsCostZ
        '
        Me.lblPartsCostZ.BackColor = System.Drawing.SystemColors.Info
        Me.lblPartsCostZ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPartsCostZ.Location = New System.Drawing.Point(136, 504)
        Me.lblPartsCostZ.Name = "lblPartsCostZ"
        Me.lblPartsCostZ.Size = New System.Drawing.Size(72, 19)
        Me.lblPartsCostZ.TabIndex = 51
        Me.lblPartsCostZ.Text = "0"
        Me.lblPartsCostZ.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(56, 504)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(85, 18)
        Me.Label55.TabIndex = 50
        Me.Label55.Text = "合計部品金額:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabAdditionalFiles
        '
        Me.tabAdditionalFiles.Controls.Add(Me.tbpAddtionalFiles)
        Me.tabAdditionalFiles.Controls.Add(Me.tbpCollaboratedFiles)
        Me.tabAdditionalFiles.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabAdditionalFiles.Location = New System.Drawing.Point(200, 456)
        Me.tabAdditionalFiles.Name = "tabAdditionalFiles"
        Me.tabAdditionalFiles.SelectedIndex = 0
        Me.tabAdditionalFiles.Size = New System.Drawing.Size(578, 130)
        Me.tabAdditionalFiles.TabIndex = 84
        '
        'tbpAddtionalFiles
        '
        Me.tbpAddtionalFiles.Controls.Add(Me.lvDocuments)
        Me.tbpAddtionalFiles.Location = New System.Drawing.Point(4, 27)
        Me.tbpAddtionalFiles.Name = "tbpAddtionalFiles"
        Me.tbpAddtionalFiles.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpAddtionalFiles.Size = New System.Drawing.Size(570, 99)
        Me.tbpAddtionalFiles.TabIndex = 0
        Me.tbpAddtionalFiles.Text = "添付ファイル"
        Me.tbpAddtionalFiles.UseVisualStyleBackColor = True
        '
        'lvDocuments
        '
        Me.lvDocuments.ContextMenuStrip = Me.cmnuListView
        Me.lvDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvDocuments.Location = New System.Drawing.Point(3, 3)
        Me.lvDocuments.Name = "lvDocuments"
        Me.lvDocuments.Size = New System.Drawing.Size(564, 93)
        Me.lvDocuments.TabIndex = 48
        Me.lvDocuments.UseCompatibleStateImageBehavior = False
        '
        'cmnuListView
        '
        Me.cmnuListView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiATFAdd, Me.ToolStripSeparator8, Me.cmiATFOpenByApp, Me.cmiATFOpen, Me.ToolStripSeparator10, Me.表示VToolStripMenuItem, Me.ToolStripSeparator9, Me.cmiATFDelete})
        Me.cmnuListView.Name = "cmnuListView"
        Me.cmnuListView.Size = New System.Drawing.Size(220, 132)
        '
        'cmiATFAdd
        '
        Me.cmiATFAdd.Name = "cmiATFAdd"
        Me.cmiATFAdd.Size = New System.Drawing.Size(219, 22)
        Me.cmiATFAdd.Text = "新規追加..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(216, 6)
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
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(216, 6)
        '
        '表示VToolStripMenuItem
        '
        Me.表示VToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLargeIcon, Me.tsmiSmallIcon, Me.tsmiList, Me.tsmiDetails, Me.tsmiTile})
        Me.表示VToolStripMenuItem.Name = "表示VToolStripMenuItem"
        Me.表示VToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.表示VToolStripMenuItem.Text = "表示(&V)"
        '
        'tsmiLargeIcon
        '
        Me.tsmiLargeIcon.Name = "tsmiLargeIcon"
        Me.tsmiLargeIcon.Size = New System.Drawing.Size(178, 22)
        Me.tsmiLargeIcon.Text = "大きいアイコン(&I)"
        '
        'tsmiSmallIcon
        '
        Me.tsmiSmallIcon.Name = "tsmiSmallIcon"
        Me.tsmiSmallIcon.Size = New System.Drawing.Size(178, 22)
        Me.tsmiSmallIcon.Text = "小さいアイコン(&S)"
        '
        'tsmiList
        '
        Me.tsmiList.Name = "tsmiList"
        Me.tsmiList.Size = New System.Drawing.Size(178, 22)
        Me.tsmiList.Text = "一覧表示(&L)"
        '
        'tsmiDetails
        '
        Me.tsmiDetails.Name = "tsmiDetails"
        Me.tsmiDetails.Size = New System.Drawing.Size(178, 22)
        Me.tsmiDetails.Text = "詳細表示(&D)"
        '
        'tsmiTile
        '
        Me.tsmiTile.Name = "tsmiTile"
        Me.tsmiTile.Size = New System.Drawing.Size(178, 22)
        Me.tsmiTile.Text = "並べて表示(&T)"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(216, 6)
        '
        'cmiATFDelete
        '
        Me.cmiATFDelete.Name = "cmiATFDelete"
        Me.cmiATFDelete.Size = New System.Drawing.Size(219, 22)
        Me.cmiATFDelete.Text = "削除(&X)"
        '
        'tbpCollaboratedFiles
        '
        Me.tbpCollaboratedFiles.Controls.Add(Me.lvCollaboration)
        Me.tbpCollaboratedFiles.Location = New System.Drawing.Point(4, 27)
        Me.tbpCollaboratedFiles.Name = "tbpCollaboratedFiles"
        Me.tbpCollaboratedFiles.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpCollaboratedFiles.Size = New System.Drawing.Size(586, 69)
        Me.tbpCollaboratedFiles.TabIndex = 1
        Me.tbpCollaboratedFiles.Text = "他システム連携"
        Me.tbpCollaboratedFiles.UseVisualStyleBackColor = True
        '
        'lvCollaboration
        '
        Me.lvCollaboration.ContextMenuStrip = Me.cmnuCollaboList
        Me.lvCollaboration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvCollaboration.Location = New System.Drawing.Point(3, 3)
        Me.lvCollaboration.Name = "lvCollaboration"
        Me.lvCollaboration.Size = New System.Drawing.Size(580, 63)
        Me.lvCollaboration.TabIndex = 25
        Me.lvCollaboration.UseCompatibleStateImageBehavior = False
        '
        'cmnuCollaboList
        '
        Me.cmnuCollaboList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiView_Collabo})
        Me.cmnuCollaboList.Name = "cmnuCollaboList"
        Me.cmnuCollaboList.Size = New System.Drawing.Size(101, 26)
        '
        'tsmiView_Collabo
        '
        Me.tsmiView_Collabo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiView_LargeIcon_Collabo, Me.tsmiView_SmallIcon_Collabo, Me.tsmiView_List_Collabo, Me.tsmiView_Tiling_Collabo, Me.tsmiView_Detail_Collabo})
        Me.tsmiView_Collabo.Name = "tsmiView_Collabo"
        Me.tsmiView_Collabo.Size = New System.Drawing.Size(100, 22)
        Me.tsmiView_Collabo.Text = "表示"
        '
        'tsmiView_LargeIcon_Collabo
        '
        Me.tsmiView_LargeIcon_Collabo.Checked = True
        Me.tsmiView_LargeIcon_Collabo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiView_LargeIcon_Collabo.Name = "tsmiView_LargeIcon_Collabo"
        Me.tsmiView_LargeIcon_Collabo.Size = New System.Drawing.Size(160, 22)
        Me.tsmiView_LargeIcon_Collabo.Text = "大きいアイコン"
        '
        'tsmiView_SmallIcon_Collabo
        '
        Me.tsmiView_SmallIcon_Collabo.Name = "tsmiView_SmallIcon_Collabo"
        Me.tsmiView_SmallIcon_Collabo.Size = New System.Drawing.Size(160, 22)
        Me.tsmiView_SmallIcon_Collabo.Text = "小さいアイコン"
        '
        'tsmiView_List_Collabo
        '
        Me.tsmiView_List_Collabo.Name = "tsmiView_List_Collabo"
        Me.tsmiView_List_Collabo.Size = New System.Drawing.Size(160, 22)
        Me.tsmiView_List_Collabo.Text = "一覧表示"
        '
        'tsmiView_Tiling_Collabo
        '
        Me.tsmiView_Tiling_Collabo.Name = "tsmiView_Tiling_Collabo"
        Me.tsmiView_Tiling_Collabo.Size = New System.Drawing.Size(160, 22)
        Me.tsmiView_Tiling_Collabo.Text = "並べて表示"
        '
        'tsmiView_Detail_Collabo
        '
        Me.tsmiView_Detail_Collabo.Name = "tsmiView_Detail_Collabo"
        Me.tsmiView_Detail_Collabo.Size = New System.Drawing.Size(160, 22)
        Me.tsmiView_Detail_Collabo.Text = "詳細"
        '
        'txtMemo
        '
        Me.txtMemo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMemo.Location = New System.Drawing.Point(200, 384)
        Me.txtMemo.MaxLength = 256
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(578, 72)
        Me.txtMemo.TabIndex = 85
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label10.Location = New System.Drawing.Point(200, 360)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(578, 24)
        Me.Label10.TabIndex = 86
        Me.Label10.Text = "備考:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'img16
        '
        Me.img16.ImageStream = CType(resources.GetObject("img16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img16.TransparentColor = System.Drawing.Color.Transparent
        Me.img16.Images.SetKeyName(0, "")
        Me.img16.Images.SetKeyName(1, "")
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
        'frmPeriodicCheckCard_A
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.greenborder
        Me.ClientSize = New System.Drawing.Size(1216, 613)
        Me.Controls.Add(Me.cboUser)
        Me.Controls.Add(Me.gbEvaluation)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.tabAdditionalFiles)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lvPartsMaster)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.lblLastCheckedTime)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.lblScheduledCheckTime)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.lblNextCheckTime)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtCost)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.pnlPeriodicAlertMsg)
        Me.Controls.Add(Me.cmdGetNow_CheckEnd)
        Me.Controls.Add(Me.cmdGetNow_CheckStart)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.nudEndHour)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.nudEndMinute)
        Me.Controls.Add(Me.cmdSetEndTime)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.nudStartHour)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.nudStartMinute)
        Me.Controls.Add(Me.cmdSetStartTime)
        Me.Controls.Add(Me.txtCheckEndDateB)
        Me.Controls.Add(Me.txtCheckStartDateB)
        Me.Controls.Add(Me.cmdGetCheckEndDateB)
        Me.Controls.Add(Me.cmdGetCheckStartDateB)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.lblCheckIntervalA_Base)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblCurrentOperationTime)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblDateOfPurchace)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pnlEquipInfo)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmPeriodicCheckCard_A"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MEister Lite ::ME機器管理システム:: 定期点検カード(一定運転時間毎点検)"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pnlEquipInfo.ResumeLayout(False)
        Me.pnlEquipInfo.PerformLayout()
        CType(Me.nudEndHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudEndMinute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartMinute, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPeriodicAlertMsg.ResumeLayout(False)
        Me.gbEvaluation.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.cmnuListView_Parts.ResumeLayout(False)
        Me.tabAdditionalFiles.ResumeLayout(False)
        Me.tbpAddtionalFiles.ResumeLayout(False)
        Me.cmnuListView.ResumeLayout(False)
        Me.tbpCollaboratedFiles.ResumeLayout(False)
        Me.cmnuCollaboList.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
