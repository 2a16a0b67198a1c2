Partial Class frmEquipList_GridView_CatalogRelay
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents miPrint As System.Windows.Forms.MenuItem
    Friend WithEvents miPreview As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents miClose As System.Windows.Forms.MenuItem
    Friend WithEvents miView As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents miExport As System.Windows.Forms.MenuItem
    Friend WithEvents miRefresh As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEquipList_GridView_CatalogRelay))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.miExport = New System.Windows.Forms.MenuItem()
        Me.miPrint = New System.Windows.Forms.MenuItem()
        Me.miPreview = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.miClose = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.miView = New System.Windows.Forms.MenuItem()
        Me.miRefresh = New System.Windows.Forms.MenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlToolbar = New System.Windows.Forms.Panel()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.ToolBar1 = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.btnSave = New System.Windows.Forms.ToolBarButton()
        Me.btnDelete = New System.Windows.Forms.ToolBarButton()
        Me.btnUndo = New System.Windows.Forms.ToolBarButton()
        Me.btnPrint = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton()
        Me.btnRefCatalog = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.sbpInfo = New System.Windows.Forms.StatusBarPanel()
        Me.sbpCatalogNo = New System.Windows.Forms.StatusBarPanel()
        Me.sbpMakerName = New System.Windows.Forms.StatusBarPanel()
        Me.sbpCatalogName = New System.Windows.Forms.StatusBarPanel()
        Me.fgList = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.pnlToolbar.SuspendLayout()
        CType(Me.sbpInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpCatalogNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpMakerName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpCatalogName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.miView})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miExport, Me.miPrint, Me.miPreview, Me.MenuItem5, Me.miClose, Me.MenuItem2})
        Me.MenuItem1.MergeType = System.Windows.Forms.MenuMerge.MergeItems
        Me.MenuItem1.Text = "ファイル(&F)"
        '
        'miExport
        '
        Me.miExport.Index = 0
        Me.miExport.MergeOrder = 10
        Me.miExport.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftS
        Me.miExport.Text = "エクスポート..."
        '
        'miPrint
        '
        Me.miPrint.Index = 1
        Me.miPrint.MergeOrder = 20
        Me.miPrint.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.miPrint.Text = "印刷(&P)"
        Me.miPrint.Visible = False
        '
        'miPreview
        '
        Me.miPreview.Index = 2
        Me.miPreview.MergeOrder = 30
        Me.miPreview.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftP
        Me.miPreview.Text = "印刷プレビュー..."
        Me.miPreview.Visible = False
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 3
        Me.MenuItem5.MergeOrder = 40
        Me.MenuItem5.Text = "-"
        '
        'miClose
        '
        Me.miClose.Index = 4
        Me.miClose.MergeOrder = 50
        Me.miClose.Shortcut = System.Windows.Forms.Shortcut.CtrlW
        Me.miClose.Text = "閉じる(&X)"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.MergeOrder = 60
        Me.MenuItem2.Text = "-"
        Me.MenuItem2.Visible = False
        '
        'miView
        '
        Me.miView.Index = 1
        Me.miView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miRefresh})
        Me.miView.Text = "表示(&V)"
        '
        'miRefresh
        '
        Me.miRefresh.Index = 0
        Me.miRefresh.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.miRefresh.Text = "最新の情報に更新..."
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "23_Undo.bmp")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        '
        'img16
        '
        Me.img16.ImageStream = CType(resources.GetObject("img16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img16.TransparentColor = System.Drawing.Color.Transparent
        Me.img16.Images.SetKeyName(0, "")
        Me.img16.Images.SetKeyName(1, "")
        '
        'pnlToolbar
        '
        Me.pnlToolbar.Controls.Add(Me.Line1)
        Me.pnlToolbar.Controls.Add(Me.ToolBar1)
        Me.pnlToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(792, 26)
        Me.pnlToolbar.TabIndex = 2
        '
        'Line1
        '
        Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line1.Location = New System.Drawing.Point(0, 24)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(792, 2)
        Me.Line1.TabIndex = 3
        Me.Line1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.btnSave, Me.btnDelete, Me.btnUndo, Me.btnPrint, Me.ToolBarButton7, Me.btnRefCatalog, Me.ToolBarButton2, Me.ToolBarButton3})
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(792, 28)
        Me.ToolBar1.TabIndex = 0
        Me.ToolBar1.Visible = False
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
        '
        'btnPrint
        '
        Me.btnPrint.ImageIndex = 3
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ToolTipText = "印刷"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Name = "ToolBarButton7"
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnRefCatalog
        '
        Me.btnRefCatalog.ImageIndex = 5
        Me.btnRefCatalog.Name = "btnRefCatalog"
        Me.btnRefCatalog.ToolTipText = "スキャンしたカタログの参照..."
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 6
        Me.ToolBarButton3.Name = "ToolBarButton3"
        Me.ToolBarButton3.ToolTipText = "購入機器一覧"
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 531)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpInfo, Me.sbpCatalogNo, Me.sbpMakerName, Me.sbpCatalogName})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(792, 22)
        Me.StatusBar1.SizingGrip = False
        Me.StatusBar1.TabIndex = 10
        Me.StatusBar1.Text = "StatusBar1"
        '
        'sbpInfo
        '
        Me.sbpInfo.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpInfo.Name = "sbpInfo"
        Me.sbpInfo.Text = "<新規登録>"
        Me.sbpInfo.ToolTipText = "カタログNo"
        Me.sbpInfo.Width = 489
        '
        'sbpCatalogNo
        '
        Me.sbpCatalogNo.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpCatalogNo.Name = "sbpCatalogNo"
        Me.sbpCatalogNo.Text = "StatusBarPanel1"
        Me.sbpCatalogNo.ToolTipText = "カタログNo"
        Me.sbpCatalogNo.Width = 101
        '
        'sbpMakerName
        '
        Me.sbpMakerName.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpMakerName.Name = "sbpMakerName"
        Me.sbpMakerName.Text = "StatusBarPanel1"
        Me.sbpMakerName.ToolTipText = "メーカ"
        Me.sbpMakerName.Width = 101
        '
        'sbpCatalogName
        '
        Me.sbpCatalogName.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpCatalogName.Name = "sbpCatalogName"
        Me.sbpCatalogName.Text = "StatusBarPanel1"
        Me.sbpCatalogName.ToolTipText = "カタログ名称"
        Me.sbpCatalogName.Width = 101
        '
        'fgList
        '
        Me.fgList.AllowEditing = False
        Me.fgList.BackColor = System.Drawing.Color.LightCyan
        Me.fgList.ColumnInfo = "10,1,0,0,0,90,Columns:0{Width:20;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgList.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.fgList.Location = New System.Drawing.Point(0, 26)
        Me.fgList.Name = "fgList"
        Me.fgList.Rows.DefaultSize = 18
        Me.fgList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fgList.ShowCursor = True
        Me.fgList.Size = New System.Drawing.Size(792, 505)
        Me.fgList.StyleInfo = resources.GetString("fgList.StyleInfo")
        Me.fgList.TabIndex = 11
        Me.fgList.UseCompatibleTextRendering = True
        '
        'frmEquipList_GridView_CatalogRelay
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(792, 553)
        Me.Controls.Add(Me.fgList)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmEquipList_GridView_CatalogRelay"
        Me.ShowInTaskbar = False
        Me.Text = "F_EquipList_GridView_CatalogRelay"
        Me.pnlToolbar.ResumeLayout(False)
        Me.pnlToolbar.PerformLayout()
        CType(Me.sbpInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpCatalogNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpMakerName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpCatalogName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents img16 As System.Windows.Forms.ImageList
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnDelete As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnUndo As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnRefCatalog As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents sbpInfo As System.Windows.Forms.StatusBarPanel
    Friend WithEvents fgList As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents sbpCatalogNo As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpMakerName As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpCatalogName As System.Windows.Forms.StatusBarPanel
End Class
