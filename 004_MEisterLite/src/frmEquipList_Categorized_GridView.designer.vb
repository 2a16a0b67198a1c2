Partial Class frmEquipList_Categorized_GridView
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEquipList_Categorized_GridView))
        Me.imgAttachedFile = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tsslblInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsmiFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLabelsPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCardsPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.表示VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiResetSorting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHistory_Status = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHistory_Standby = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHistory_Periodic = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHistory_Mainte = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHistory_RentReturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiShowTiling = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiShowIcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiShowSmallIcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiShowDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiChangeStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiChangeStatus_Wait = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiChangeStatus_Standby = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiChangeStatus_PeriodicChecking = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiChangeStatus_Using = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiChangeStatus_Mainte = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiChangeStatus_Abandon = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPost = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRentReturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMove2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiMove = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDetail_Show = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbExport = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbPreview = New System.Windows.Forms.ToolStripButton()
        Me.tsbEquipCards = New System.Windows.Forms.ToolStripButton()
        Me.tsbLabel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbMain_Showinfo = New System.Windows.Forms.ToolStripButton()
        Me.tsbMain_Refresh = New System.Windows.Forms.ToolStripButton()
        Me.tsbResetSorting = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbMain_find = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbMain_Status_DailyCheck = New System.Windows.Forms.ToolStripButton()
        Me.tsbMain_Status_Periodic = New System.Windows.Forms.ToolStripButton()
        Me.tsbMain_Status_Repair = New System.Windows.Forms.ToolStripButton()
        Me.tsbMain_Status_Abandon = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbMain_History = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiHistory_Standby_tbb = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHistory_Periodic_tbb = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHistory_Mainte_tbb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbMain_Delete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsbAddNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.tscboPost = New System.Windows.Forms.ToolStripComboBox()
        Me.tsbPost_Home = New System.Windows.Forms.ToolStripButton()
        Me.tsbPost_All = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tscboQuery = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.tscboSubCategory = New System.Windows.Forms.ToolStripComboBox()
        Me.tscboStatus1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.tscboStatus = New System.Windows.Forms.ToolStripComboBox()
        Me.tscboAsset = New System.Windows.Forms.ToolStripComboBox()
        Me.tsbSearchFree = New System.Windows.Forms.ToolStripButton()
        Me.pnlGrid = New System.Windows.Forms.Panel()
        Me.cmnuListView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmiOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiListView_ViewMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiListView_Tiling = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiListView_Icon = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiListView_List = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiListView_Detail = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiResetSorting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiChangeStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiChangeStatus_Wait = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiChangeStatus_Standby = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiChangeStatus_PeriodicChecking = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiChangeStatus_Using = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiChangeStatus_Mainte = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiChangeStatus_Abandon = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiRentReturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiMove2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiMove = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiHistory_Status = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiHistory_Standby = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiHistory_Periodic = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiHistory_Mainte = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiHistory_RentReturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiCopy_EquipNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiMakeCatalog = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiEquipDuplicate = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiProperty = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.cmnuListView.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgAttachedFile
        '
        Me.imgAttachedFile.ImageStream = CType(resources.GetObject("imgAttachedFile.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttachedFile.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAttachedFile.Images.SetKeyName(0, "Document_Blank13x13.png")
        Me.imgAttachedFile.Images.SetKeyName(1, "Document_Blank13x13.png")
        Me.imgAttachedFile.Images.SetKeyName(2, "")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslblInfo, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 709)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsslblInfo
        '
        Me.tsslblInfo.Name = "tsslblInfo"
        Me.tsslblInfo.Size = New System.Drawing.Size(119, 17)
        Me.tsslblInfo.Text = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.ToolStripStatusLabel1.IsLink = True
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(35, 19)
        Me.ToolStripStatusLabel1.Text = "更新"
        Me.ToolStripStatusLabel1.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFile, Me.表示VToolStripMenuItem, Me.tsmiChangeStatus, Me.tsmiPost, Me.tsmiRecord})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 3, 0, 3)
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 25)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsmiFile
        '
        Me.tsmiFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiExport, Me.ToolStripSeparator1, Me.tsmiPrint, Me.tsmiPreview, Me.tsmiLabelsPrint, Me.tsmiCardsPrint, Me.ToolStripSeparator15, Me.tsmiClose})
        Me.tsmiFile.Name = "tsmiFile"
        Me.tsmiFile.Size = New System.Drawing.Size(67, 19)
        Me.tsmiFile.Text = "ファイル(&F)"
        '
        'tsmiExport
        '
        Me.tsmiExport.Name = "tsmiExport"
        Me.tsmiExport.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.tsmiExport.Size = New System.Drawing.Size(221, 22)
        Me.tsmiExport.Text = "エクスポート..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(218, 6)
        '
        'tsmiPrint
        '
        Me.tsmiPrint.Name = "tsmiPrint"
        Me.tsmiPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.tsmiPrint.Size = New System.Drawing.Size(221, 22)
        Me.tsmiPrint.Text = "印刷(&P)"
        '
        'tsmiPreview
        '
        Me.tsmiPreview.Name = "tsmiPreview"
        Me.tsmiPreview.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.tsmiPreview.Size = New System.Drawing.Size(221, 22)
        Me.tsmiPreview.Text = "印刷プレビュー..."
        '
        'tsmiLabelsPrint
        '
        Me.tsmiLabelsPrint.Name = "tsmiLabelsPrint"
        Me.tsmiLabelsPrint.Size = New System.Drawing.Size(221, 22)
        Me.tsmiLabelsPrint.Text = "機器ラベルの連続印刷"
        '
        'tsmiCardsPrint
        '
        Me.tsmiCardsPrint.Name = "tsmiCardsPrint"
        Me.tsmiCardsPrint.Size = New System.Drawing.Size(221, 22)
        Me.tsmiCardsPrint.Text = "機器カード(詳細)の連続印刷"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(218, 6)
        '
        'tsmiClose
        '
        Me.tsmiClose.Name = "tsmiClose"
        Me.tsmiClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.tsmiClose.Size = New System.Drawing.Size(221, 22)
        Me.tsmiClose.Text = "閉じる(&X)"
        '
        '表示VToolStripMenuItem
        '
        Me.表示VToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRefresh, Me.tsmiResetSorting, Me.ToolStripSeparator16, Me.tsmiHistory, Me.ToolStripSeparator17, Me.tsmiShowTiling, Me.tsmiShowIcon, Me.tsmiShowSmallIcon, Me.tsmiShowDetail})
        Me.表示VToolStripMenuItem.Name = "表示VToolStripMenuItem"
        Me.表示VToolStripMenuItem.Size = New System.Drawing.Size(58, 19)
        Me.表示VToolStripMenuItem.Text = "表示(&V)"
        '
        'tsmiRefresh
        '
        Me.tsmiRefresh.Name = "tsmiRefresh"
        Me.tsmiRefresh.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.tsmiRefresh.Size = New System.Drawing.Size(205, 22)
        Me.tsmiRefresh.Text = "最新の情報に更新"
        '
        'tsmiResetSorting
        '
        Me.tsmiResetSorting.Name = "tsmiResetSorting"
        Me.tsmiResetSorting.Size = New System.Drawing.Size(205, 22)
        Me.tsmiResetSorting.Text = "並び替えの初期化"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(202, 6)
        '
        'tsmiHistory
        '
        Me.tsmiHistory.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiHistory_Status, Me.tsmiHistory_Standby, Me.tsmiHistory_Periodic, Me.tsmiHistory_Mainte, Me.tsmiHistory_RentReturn})
        Me.tsmiHistory.Name = "tsmiHistory"
        Me.tsmiHistory.Size = New System.Drawing.Size(205, 22)
        Me.tsmiHistory.Text = "履歴情報"
        '
        'tsmiHistory_Status
        '
        Me.tsmiHistory_Status.Name = "tsmiHistory_Status"
        Me.tsmiHistory_Status.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.tsmiHistory_Status.Size = New System.Drawing.Size(250, 22)
        Me.tsmiHistory_Status.Text = "ステータス遷移履歴情報..."
        '
        'tsmiHistory_Standby
        '
        Me.tsmiHistory_Standby.Name = "tsmiHistory_Standby"
        Me.tsmiHistory_Standby.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.tsmiHistory_Standby.Size = New System.Drawing.Size(250, 22)
        Me.tsmiHistory_Standby.Text = "日常点検履歴情報..."
        '
        'tsmiHistory_Periodic
        '
        Me.tsmiHistory_Periodic.Name = "tsmiHistory_Periodic"
        Me.tsmiHistory_Periodic.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.tsmiHistory_Periodic.Size = New System.Drawing.Size(250, 22)
        Me.tsmiHistory_Periodic.Text = "定期点検履歴情報..."
        '
        'tsmiHistory_Mainte
        '
        Me.tsmiHistory_Mainte.Name = "tsmiHistory_Mainte"
        Me.tsmiHistory_Mainte.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.tsmiHistory_Mainte.Size = New System.Drawing.Size(250, 22)
        Me.tsmiHistory_Mainte.Text = "修理履歴情報..."
        '
        'tsmiHistory_RentReturn
        '
        Me.tsmiHistory_RentReturn.Name = "tsmiHistory_RentReturn"
        Me.tsmiHistory_RentReturn.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.tsmiHistory_RentReturn.Size = New System.Drawing.Size(250, 22)
        Me.tsmiHistory_RentReturn.Text = "貸出履歴情報..."
        Me.tsmiHistory_RentReturn.Visible = False
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(202, 6)
        Me.ToolStripSeparator17.Visible = False
        '
        'tsmiShowTiling
        '
        Me.tsmiShowTiling.Checked = True
        Me.tsmiShowTiling.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiShowTiling.Name = "tsmiShowTiling"
        Me.tsmiShowTiling.Size = New System.Drawing.Size(205, 22)
        Me.tsmiShowTiling.Text = "並べて表示(&S)"
        Me.tsmiShowTiling.Visible = False
        '
        'tsmiShowIcon
        '
        Me.tsmiShowIcon.Name = "tsmiShowIcon"
        Me.tsmiShowIcon.Size = New System.Drawing.Size(205, 22)
        Me.tsmiShowIcon.Text = "アイコン(&N)"
        Me.tsmiShowIcon.Visible = False
        '
        'tsmiShowSmallIcon
        '
        Me.tsmiShowSmallIcon.Name = "tsmiShowSmallIcon"
        Me.tsmiShowSmallIcon.Size = New System.Drawing.Size(205, 22)
        Me.tsmiShowSmallIcon.Text = "一覧(&L)"
        Me.tsmiShowSmallIcon.Visible = False
        '
        'tsmiShowDetail
        '
        Me.tsmiShowDetail.Name = "tsmiShowDetail"
        Me.tsmiShowDetail.Size = New System.Drawing.Size(205, 22)
        Me.tsmiShowDetail.Text = "詳細(&D)"
        Me.tsmiShowDetail.Visible = False
        '
        'tsmiChangeStatus
        '
        Me.tsmiChangeStatus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiChangeStatus_Wait, Me.tsmiChangeStatus_Standby, Me.tsmiChangeStatus_PeriodicChecking, Me.tsmiChangeStatus_Using, Me.tsmiChangeStatus_Mainte, Me.tsmiChangeStatus_Abandon})
        Me.tsmiChangeStatus.Name = "tsmiChangeStatus"
        Me.tsmiChangeStatus.Size = New System.Drawing.Size(77, 19)
        Me.tsmiChangeStatus.Text = "ステータス(&S)"
        '
        'tsmiChangeStatus_Wait
        '
        Me.tsmiChangeStatus_Wait.Name = "tsmiChangeStatus_Wait"
        Me.tsmiChangeStatus_Wait.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.tsmiChangeStatus_Wait.Size = New System.Drawing.Size(141, 22)
        Me.tsmiChangeStatus_Wait.Text = "待機"
        Me.tsmiChangeStatus_Wait.Visible = False
        '
        'tsmiChangeStatus_Standby
        '
        Me.tsmiChangeStatus_Standby.Name = "tsmiChangeStatus_Standby"
        Me.tsmiChangeStatus_Standby.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.tsmiChangeStatus_Standby.Size = New System.Drawing.Size(141, 22)
        Me.tsmiChangeStatus_Standby.Text = "日常点検"
        '
        'tsmiChangeStatus_PeriodicChecking
        '
        Me.tsmiChangeStatus_PeriodicChecking.Name = "tsmiChangeStatus_PeriodicChecking"
        Me.tsmiChangeStatus_PeriodicChecking.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.tsmiChangeStatus_PeriodicChecking.Size = New System.Drawing.Size(141, 22)
        Me.tsmiChangeStatus_PeriodicChecking.Text = "点検"
        '
        'tsmiChangeStatus_Using
        '
        Me.tsmiChangeStatus_Using.Name = "tsmiChangeStatus_Using"
        Me.tsmiChangeStatus_Using.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.tsmiChangeStatus_Using.Size = New System.Drawing.Size(141, 22)
        Me.tsmiChangeStatus_Using.Text = "使用中へ"
        Me.tsmiChangeStatus_Using.Visible = False
        '
        'tsmiChangeStatus_Mainte
        '
        Me.tsmiChangeStatus_Mainte.Name = "tsmiChangeStatus_Mainte"
        Me.tsmiChangeStatus_Mainte.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.tsmiChangeStatus_Mainte.Size = New System.Drawing.Size(141, 22)
        Me.tsmiChangeStatus_Mainte.Text = "修理"
        '
        'tsmiChangeStatus_Abandon
        '
        Me.tsmiChangeStatus_Abandon.Name = "tsmiChangeStatus_Abandon"
        Me.tsmiChangeStatus_Abandon.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.tsmiChangeStatus_Abandon.Size = New System.Drawing.Size(141, 22)
        Me.tsmiChangeStatus_Abandon.Text = "廃棄"
        '
        'tsmiPost
        '
        Me.tsmiPost.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRentReturn, Me.tsmiMove2, Me.ToolStripSeparator18, Me.tsmiMove})
        Me.tsmiPost.Name = "tsmiPost"
        Me.tsmiPost.Size = New System.Drawing.Size(58, 19)
        Me.tsmiPost.Text = "部署(&P)"
        Me.tsmiPost.Visible = False
        '
        'tsmiRentReturn
        '
        Me.tsmiRentReturn.Name = "tsmiRentReturn"
        Me.tsmiRentReturn.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.tsmiRentReturn.Size = New System.Drawing.Size(180, 22)
        Me.tsmiRentReturn.Text = "貸出・返却処理..."
        '
        'tsmiMove2
        '
        Me.tsmiMove2.Name = "tsmiMove2"
        Me.tsmiMove2.Size = New System.Drawing.Size(180, 22)
        Me.tsmiMove2.Text = "転棟処理..."
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(177, 6)
        '
        'tsmiMove
        '
        Me.tsmiMove.Name = "tsmiMove"
        Me.tsmiMove.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.tsmiMove.Size = New System.Drawing.Size(180, 22)
        Me.tsmiMove.Text = "移動..."
        '
        'tsmiRecord
        '
        Me.tsmiRecord.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDetail_Show, Me.ToolStripSeparator19, Me.tsmiDelete})
        Me.tsmiRecord.Name = "tsmiRecord"
        Me.tsmiRecord.Size = New System.Drawing.Size(67, 19)
        Me.tsmiRecord.Text = "レコード(&R)"
        '
        'tsmiDetail_Show
        '
        Me.tsmiDetail_Show.Name = "tsmiDetail_Show"
        Me.tsmiDetail_Show.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.tsmiDetail_Show.Size = New System.Drawing.Size(192, 22)
        Me.tsmiDetail_Show.Text = "詳細情報の表示..."
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(189, 6)
        '
        'tsmiDelete
        '
        Me.tsmiDelete.Name = "tsmiDelete"
        Me.tsmiDelete.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.tsmiDelete.Size = New System.Drawing.Size(192, 22)
        Me.tsmiDelete.Text = "選択アイテムの削除"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbExport, Me.tsbPrint, Me.tsbPreview, Me.tsbEquipCards, Me.tsbLabel, Me.ToolStripSeparator2, Me.tsbMain_Showinfo, Me.tsbMain_Refresh, Me.tsbResetSorting, Me.ToolStripSeparator3, Me.tsbMain_find, Me.ToolStripSeparator4, Me.tsbMain_Status_DailyCheck, Me.tsbMain_Status_Periodic, Me.tsbMain_Status_Repair, Me.tsbMain_Status_Abandon, Me.ToolStripSeparator5, Me.tsbMain_History, Me.ToolStripSeparator6, Me.tsbMain_Delete})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1008, 31)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbExport
        '
        Me.tsbExport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbExport.Image = My.Resources.Resources.ExportXLS24
        Me.tsbExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExport.Name = "tsbExport"
        Me.tsbExport.Size = New System.Drawing.Size(28, 28)
        Me.tsbExport.Text = "エクスポート..."
        '
        'tsbPrint
        '
        Me.tsbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrint.Image = My.Resources.Resources.Vista24x24printer
        Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Size = New System.Drawing.Size(28, 28)
        Me.tsbPrint.Text = "印刷"
        '
        'tsbPreview
        '
        Me.tsbPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreview.Image = My.Resources.Resources.PrintPreviewHL
        Me.tsbPreview.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbPreview.Name = "tsbPreview"
        Me.tsbPreview.Size = New System.Drawing.Size(28, 28)
        Me.tsbPreview.Text = "印刷プレビュー..."
        '
        'tsbEquipCards
        '
        Me.tsbEquipCards.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEquipCards.Image = My.Resources.Resources.Documents24x24
        Me.tsbEquipCards.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEquipCards.Name = "tsbEquipCards"
        Me.tsbEquipCards.Size = New System.Drawing.Size(28, 28)
        Me.tsbEquipCards.Text = "アクティブなタブに表示されている機器の機器カード(詳細)を連続して出力します。"
        '
        'tsbLabel
        '
        Me.tsbLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbLabel.Image = My.Resources.Resources.Barcode_Ico_24
        Me.tsbLabel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLabel.Name = "tsbLabel"
        Me.tsbLabel.Size = New System.Drawing.Size(28, 28)
        Me.tsbLabel.Text = "リストに表示されている機器のラベルを連続して出力します。"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'tsbMain_Showinfo
        '
        Me.tsbMain_Showinfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMain_Showinfo.Image = My.Resources.Resources.Vista24x24Detail
        Me.tsbMain_Showinfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMain_Showinfo.Name = "tsbMain_Showinfo"
        Me.tsbMain_Showinfo.Size = New System.Drawing.Size(28, 28)
        Me.tsbMain_Showinfo.Text = "詳細情報の表示..."
        '
        'tsbMain_Refresh
        '
        Me.tsbMain_Refresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMain_Refresh.Image = My.Resources.Resources.Refresh24
        Me.tsbMain_Refresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMain_Refresh.Name = "tsbMain_Refresh"
        Me.tsbMain_Refresh.Size = New System.Drawing.Size(28, 28)
        Me.tsbMain_Refresh.Text = "最新の情報に更新"
        '
        'tsbResetSorting
        '
        Me.tsbResetSorting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbResetSorting.Image = My.Resources.Resources.Grid24_2
        Me.tsbResetSorting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbResetSorting.Name = "tsbResetSorting"
        Me.tsbResetSorting.Size = New System.Drawing.Size(28, 28)
        Me.tsbResetSorting.Text = "並び替えの初期化"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'tsbMain_find
        '
        Me.tsbMain_find.CheckOnClick = True
        Me.tsbMain_find.Image = My.Resources.Resources.Vista24x24search
        Me.tsbMain_find.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMain_find.Name = "tsbMain_find"
        Me.tsbMain_find.Size = New System.Drawing.Size(59, 28)
        Me.tsbMain_find.Text = "検索"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'tsbMain_Status_DailyCheck
        '
        Me.tsbMain_Status_DailyCheck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMain_Status_DailyCheck.Image = My.Resources.Resources._12準備中
        Me.tsbMain_Status_DailyCheck.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMain_Status_DailyCheck.Name = "tsbMain_Status_DailyCheck"
        Me.tsbMain_Status_DailyCheck.Size = New System.Drawing.Size(28, 28)
        Me.tsbMain_Status_DailyCheck.Text = "日常点検"
        '
        'tsbMain_Status_Periodic
        '
        Me.tsbMain_Status_Periodic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMain_Status_Periodic.Image = My.Resources.Resources._13定期点検中
        Me.tsbMain_Status_Periodic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMain_Status_Periodic.Name = "tsbMain_Status_Periodic"
        Me.tsbMain_Status_Periodic.Size = New System.Drawing.Size(28, 28)
        Me.tsbMain_Status_Periodic.Text = "定期点検"
        '
        'tsbMain_Status_Repair
        '
        Me.tsbMain_Status_Repair.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMain_Status_Repair.Image = My.Resources.Resources._15修理中
        Me.tsbMain_Status_Repair.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMain_Status_Repair.Name = "tsbMain_Status_Repair"
        Me.tsbMain_Status_Repair.Size = New System.Drawing.Size(28, 28)
        Me.tsbMain_Status_Repair.Text = "修理"
        '
        'tsbMain_Status_Abandon
        '
        Me.tsbMain_Status_Abandon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMain_Status_Abandon.Image = My.Resources.Resources._17廃棄済
        Me.tsbMain_Status_Abandon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMain_Status_Abandon.Name = "tsbMain_Status_Abandon"
        Me.tsbMain_Status_Abandon.Size = New System.Drawing.Size(28, 28)
        Me.tsbMain_Status_Abandon.Text = "廃棄"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'tsbMain_History
        '
        Me.tsbMain_History.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMain_History.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiHistory_Standby_tbb, Me.tsmiHistory_Periodic_tbb, Me.tsmiHistory_Mainte_tbb})
        Me.tsbMain_History.Image = My.Resources.Resources.Vista24x24Folder_stuffed
        Me.tsbMain_History.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMain_History.Name = "tsbMain_History"
        Me.tsbMain_History.Size = New System.Drawing.Size(40, 28)
        Me.tsbMain_History.Text = "履歴情報"
        '
        'tsmiHistory_Standby_tbb
        '
        Me.tsmiHistory_Standby_tbb.Name = "tsmiHistory_Standby_tbb"
        Me.tsmiHistory_Standby_tbb.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.tsmiHistory_Standby_tbb.Size = New System.Drawing.Size(230, 22)
        Me.tsmiHistory_Standby_tbb.Text = "日常点検履歴情報..."
        '
        'tsmiHistory_Periodic_tbb
        '
        Me.tsmiHistory_Periodic_tbb.Name = "tsmiHistory_Periodic_tbb"
        Me.tsmiHistory_Periodic_tbb.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.tsmiHistory_Periodic_tbb.Size = New System.Drawing.Size(230, 22)
        Me.tsmiHistory_Periodic_tbb.Text = "定期点検履歴情報..."
        '
        'tsmiHistory_Mainte_tbb
        '
        Me.tsmiHistory_Mainte_tbb.Name = "tsmiHistory_Mainte_tbb"
        Me.tsmiHistory_Mainte_tbb.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.tsmiHistory_Mainte_tbb.Size = New System.Drawing.Size(230, 22)
        Me.tsmiHistory_Mainte_tbb.Text = "修理履歴情報..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 31)
        '
        'tsbMain_Delete
        '
        Me.tsbMain_Delete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMain_Delete.Image = My.Resources.Resources.Vista24x24Delete
        Me.tsbMain_Delete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMain_Delete.Name = "tsbMain_Delete"
        Me.tsbMain_Delete.Size = New System.Drawing.Size(28, 28)
        Me.tsbMain_Delete.Text = "削除"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddNew, Me.ToolStripSeparator21, Me.tscboPost, Me.tsbPost_Home, Me.tsbPost_All, Me.ToolStripSeparator7, Me.tscboQuery, Me.ToolStripSeparator20, Me.tscboSubCategory, Me.tscboStatus1, Me.ToolStripSeparator22, Me.tscboStatus, Me.tscboAsset, Me.tsbSearchFree})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 56)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1008, 25)
        Me.ToolStrip2.TabIndex = 4
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbAddNew
        '
        Me.tsbAddNew.Image = My.Resources.Resources.NewCardHS
        Me.tsbAddNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbAddNew.Name = "tsbAddNew"
        Me.tsbAddNew.Size = New System.Drawing.Size(51, 22)
        Me.tsbAddNew.Text = "新規"
        Me.tsbAddNew.ToolTipText = "機器カードの新規登録"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'tscboPost
        '
        Me.tscboPost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscboPost.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscboPost.Name = "tscboPost"
        Me.tscboPost.Size = New System.Drawing.Size(140, 25)
        '
        'tsbPost_Home
        '
        Me.tsbPost_Home.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPost_Home.Image = My.Resources.Resources.HomeHS
        Me.tsbPost_Home.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbPost_Home.Name = "tsbPost_Home"
        Me.tsbPost_Home.Size = New System.Drawing.Size(23, 22)
        Me.tsbPost_Home.Text = "ME機器管理部署"
        '
        'tsbPost_All
        '
        Me.tsbPost_All.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPost_All.Image = My.Resources.Resources.all
        Me.tsbPost_All.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPost_All.Name = "tsbPost_All"
        Me.tsbPost_All.Size = New System.Drawing.Size(23, 22)
        Me.tsbPost_All.Text = "全部署"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'tscboQuery
        '
        Me.tscboQuery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscboQuery.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscboQuery.Name = "tscboQuery"
        Me.tscboQuery.Size = New System.Drawing.Size(140, 25)
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'tscboSubCategory
        '
        Me.tscboSubCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscboSubCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscboSubCategory.Name = "tscboSubCategory"
        Me.tscboSubCategory.Size = New System.Drawing.Size(140, 25)
        '
        'tscboStatus1
        '
        Me.tscboStatus1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscboStatus1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscboStatus1.Name = "tscboStatus1"
        Me.tscboStatus1.Size = New System.Drawing.Size(140, 25)
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'tscboStatus
        '
        Me.tscboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscboStatus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscboStatus.Name = "tscboStatus"
        Me.tscboStatus.Size = New System.Drawing.Size(75, 25)
        '
        'tscboAsset
        '
        Me.tscboAsset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscboAsset.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscboAsset.Name = "tscboAsset"
        Me.tscboAsset.Size = New System.Drawing.Size(75, 25)
        '
        'tsbSearchFree
        '
        Me.tsbSearchFree.Image = My.Resources.Resources.GotoShortcutsHS
        Me.tsbSearchFree.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSearchFree.Name = "tsbSearchFree"
        Me.tsbSearchFree.Size = New System.Drawing.Size(75, 22)
        Me.tsbSearchFree.Text = "フリー検索"
        Me.tsbSearchFree.ToolTipText = "フリー検索画面を表示します。"
        '
        'pnlGrid
        '
        Me.pnlGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGrid.Location = New System.Drawing.Point(0, 81)
        Me.pnlGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Size = New System.Drawing.Size(1008, 628)
        Me.pnlGrid.TabIndex = 5
        '
        'cmnuListView
        '
        Me.cmnuListView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiOpen, Me.cmiListView_ViewMode, Me.cmiResetSorting, Me.ToolStripSeparator9, Me.cmiChangeStatus, Me.ToolStripSeparator10, Me.cmiRentReturn, Me.cmiMove2, Me.ToolStripSeparator11, Me.cmiMove, Me.ToolStripSeparator12, Me.cmiHistory, Me.ToolStripSeparator13, Me.cmiCopy_EquipNo, Me.ToolStripSeparator14, Me.cmiMakeCatalog, Me.cmiEquipDuplicate, Me.cmiProperty})
        Me.cmnuListView.Name = "ContextMenuStrip1"
        Me.cmnuListView.Size = New System.Drawing.Size(189, 304)
        '
        'cmiOpen
        '
        Me.cmiOpen.Name = "cmiOpen"
        Me.cmiOpen.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.cmiOpen.Size = New System.Drawing.Size(188, 22)
        Me.cmiOpen.Text = "開く(&O)"
        '
        'cmiListView_ViewMode
        '
        Me.cmiListView_ViewMode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiRefresh, Me.ToolStripSeparator8, Me.cmiListView_Tiling, Me.cmiListView_Icon, Me.cmiListView_List, Me.cmiListView_Detail})
        Me.cmiListView_ViewMode.Name = "cmiListView_ViewMode"
        Me.cmiListView_ViewMode.Size = New System.Drawing.Size(188, 22)
        Me.cmiListView_ViewMode.Text = "表示(&V)"
        '
        'cmiRefresh
        '
        Me.cmiRefresh.Name = "cmiRefresh"
        Me.cmiRefresh.Size = New System.Drawing.Size(165, 22)
        Me.cmiRefresh.Text = "最新の情報に更新"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(162, 6)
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
        'cmiResetSorting
        '
        Me.cmiResetSorting.Name = "cmiResetSorting"
        Me.cmiResetSorting.Size = New System.Drawing.Size(188, 22)
        Me.cmiResetSorting.Text = "並び替えの初期化"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(185, 6)
        '
        'cmiChangeStatus
        '
        Me.cmiChangeStatus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiChangeStatus_Wait, Me.cmiChangeStatus_Standby, Me.cmiChangeStatus_PeriodicChecking, Me.cmiChangeStatus_Using, Me.cmiChangeStatus_Mainte, Me.cmiChangeStatus_Abandon})
        Me.cmiChangeStatus.Name = "cmiChangeStatus"
        Me.cmiChangeStatus.Size = New System.Drawing.Size(188, 22)
        Me.cmiChangeStatus.Text = "ステータスの変更"
        '
        'cmiChangeStatus_Wait
        '
        Me.cmiChangeStatus_Wait.Name = "cmiChangeStatus_Wait"
        Me.cmiChangeStatus_Wait.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.cmiChangeStatus_Wait.Size = New System.Drawing.Size(141, 22)
        Me.cmiChangeStatus_Wait.Text = "待機"
        Me.cmiChangeStatus_Wait.Visible = False
        '
        'cmiChangeStatus_Standby
        '
        Me.cmiChangeStatus_Standby.Name = "cmiChangeStatus_Standby"
        Me.cmiChangeStatus_Standby.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmiChangeStatus_Standby.Size = New System.Drawing.Size(141, 22)
        Me.cmiChangeStatus_Standby.Text = "日常点検"
        '
        'cmiChangeStatus_PeriodicChecking
        '
        Me.cmiChangeStatus_PeriodicChecking.Name = "cmiChangeStatus_PeriodicChecking"
        Me.cmiChangeStatus_PeriodicChecking.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.cmiChangeStatus_PeriodicChecking.Size = New System.Drawing.Size(141, 22)
        Me.cmiChangeStatus_PeriodicChecking.Text = "点検"
        '
        'cmiChangeStatus_Using
        '
        Me.cmiChangeStatus_Using.Name = "cmiChangeStatus_Using"
        Me.cmiChangeStatus_Using.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.cmiChangeStatus_Using.Size = New System.Drawing.Size(141, 22)
        Me.cmiChangeStatus_Using.Text = "使用中へ"
        Me.cmiChangeStatus_Using.Visible = False
        '
        'cmiChangeStatus_Mainte
        '
        Me.cmiChangeStatus_Mainte.Name = "cmiChangeStatus_Mainte"
        Me.cmiChangeStatus_Mainte.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmiChangeStatus_Mainte.Size = New System.Drawing.Size(141, 22)
        Me.cmiChangeStatus_Mainte.Text = "修理"
        '
        'cmiChangeStatus_Abandon
        '
        Me.cmiChangeStatus_Abandon.Name = "cmiChangeStatus_Abandon"
        Me.cmiChangeStatus_Abandon.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cmiChangeStatus_Abandon.Size = New System.Drawing.Size(141, 22)
        Me.cmiChangeStatus_Abandon.Text = "廃棄"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(185, 6)
        Me.ToolStripSeparator10.Visible = False
        '
        'cmiRentReturn
        '
        Me.cmiRentReturn.Name = "cmiRentReturn"
        Me.cmiRentReturn.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.cmiRentReturn.Size = New System.Drawing.Size(188, 22)
        Me.cmiRentReturn.Text = "貸出・返却処理..."
        Me.cmiRentReturn.Visible = False
        '
        'cmiMove2
        '
        Me.cmiMove2.Name = "cmiMove2"
        Me.cmiMove2.Size = New System.Drawing.Size(188, 22)
        Me.cmiMove2.Text = "転棟処理..."
        Me.cmiMove2.Visible = False
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(185, 6)
        Me.ToolStripSeparator11.Visible = False
        '
        'cmiMove
        '
        Me.cmiMove.Name = "cmiMove"
        Me.cmiMove.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.cmiMove.Size = New System.Drawing.Size(188, 22)
        Me.cmiMove.Text = "移動..."
        Me.cmiMove.Visible = False
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(185, 6)
        '
        'cmiHistory
        '
        Me.cmiHistory.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiHistory_Status, Me.cmiHistory_Standby, Me.cmiHistory_Periodic, Me.cmiHistory_Mainte, Me.cmiHistory_RentReturn})
        Me.cmiHistory.Name = "cmiHistory"
        Me.cmiHistory.Size = New System.Drawing.Size(188, 22)
        Me.cmiHistory.Text = "履歴情報"
        '
        'cmiHistory_Status
        '
        Me.cmiHistory_Status.Name = "cmiHistory_Status"
        Me.cmiHistory_Status.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.cmiHistory_Status.Size = New System.Drawing.Size(250, 22)
        Me.cmiHistory_Status.Text = "ステータス遷移履歴情報..."
        '
        'cmiHistory_Standby
        '
        Me.cmiHistory_Standby.Name = "cmiHistory_Standby"
        Me.cmiHistory_Standby.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.cmiHistory_Standby.Size = New System.Drawing.Size(250, 22)
        Me.cmiHistory_Standby.Text = "日常点検履歴情報..."
        '
        'cmiHistory_Periodic
        '
        Me.cmiHistory_Periodic.Name = "cmiHistory_Periodic"
        Me.cmiHistory_Periodic.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.cmiHistory_Periodic.Size = New System.Drawing.Size(250, 22)
        Me.cmiHistory_Periodic.Text = "定期点検履歴情報..."
        '
        'cmiHistory_Mainte
        '
        Me.cmiHistory_Mainte.Name = "cmiHistory_Mainte"
        Me.cmiHistory_Mainte.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.cmiHistory_Mainte.Size = New System.Drawing.Size(250, 22)
        Me.cmiHistory_Mainte.Text = "修理履歴情報..."
        '
        'cmiHistory_RentReturn
        '
        Me.cmiHistory_RentReturn.Name = "cmiHistory_RentReturn"
        Me.cmiHistory_RentReturn.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.cmiHistory_RentReturn.Size = New System.Drawing.Size(250, 22)
        Me.cmiHistory_RentReturn.Text = "貸出履歴情報..."
        Me.cmiHistory_RentReturn.Visible = False
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(185, 6)
        '
        'cmiCopy_EquipNo
        '
        Me.cmiCopy_EquipNo.Name = "cmiCopy_EquipNo"
        Me.cmiCopy_EquipNo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.cmiCopy_EquipNo.Size = New System.Drawing.Size(188, 22)
        Me.cmiCopy_EquipNo.Text = "管理Noをコピー"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(185, 6)
        '
        'cmiMakeCatalog
        '
        Me.cmiMakeCatalog.Name = "cmiMakeCatalog"
        Me.cmiMakeCatalog.Size = New System.Drawing.Size(188, 22)
        Me.cmiMakeCatalog.Text = "機器カタログの作成..."
        '
        'cmiEquipDuplicate
        '
        Me.cmiEquipDuplicate.Name = "cmiEquipDuplicate"
        Me.cmiEquipDuplicate.Size = New System.Drawing.Size(188, 22)
        Me.cmiEquipDuplicate.Text = "複製"
        Me.cmiEquipDuplicate.Visible = False
        '
        'cmiProperty
        '
        Me.cmiProperty.Name = "cmiProperty"
        Me.cmiProperty.Size = New System.Drawing.Size(188, 22)
        Me.cmiProperty.Text = "プロパティ"
        '
        'frmEquipList_Categorized_GridView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 731)
        Me.Controls.Add(Me.pnlGrid)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimumSize = New System.Drawing.Size(1024, 39)
        Me.Name = "frmEquipList_Categorized_GridView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form1"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.cmnuListView.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
