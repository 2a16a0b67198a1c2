<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCatalogList3_GridView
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCatalogList3_GridView))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsmiFile_Mbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiView_Mbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRefresh_Mbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRecord_Mbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiShowDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAddNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiDelete_Mbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ssInfo = New System.Windows.Forms.StatusStrip()
        Me.tsslblInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbAddNew = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbPreview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbShowDetail = New System.Windows.Forms.ToolStripButton()
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.tscboMaker = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.tscboCategory = New System.Windows.Forms.ToolStripComboBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.fgList = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.MenuStrip1.SuspendLayout()
        Me.ssInfo.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.fgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFile_Mbr, Me.tsmiView_Mbr, Me.tsmiRecord_Mbr})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsmiFile_Mbr
        '
        Me.tsmiFile_Mbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPrint, Me.tsmiPreview, Me.ToolStripMenuItem1, Me.tsmiImport, Me.tsmiExport, Me.ToolStripMenuItem2, Me.tsmiClose, Me.ToolStripMenuItem3})
        Me.tsmiFile_Mbr.Name = "tsmiFile_Mbr"
        Me.tsmiFile_Mbr.Size = New System.Drawing.Size(67, 20)
        Me.tsmiFile_Mbr.Text = "ファイル(&F)"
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
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(218, 6)
        '
        'tsmiImport
        '
        Me.tsmiImport.Name = "tsmiImport"
        Me.tsmiImport.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.tsmiImport.Size = New System.Drawing.Size(221, 22)
        Me.tsmiImport.Text = "インポート(&I)..."
        '
        'tsmiExport
        '
        Me.tsmiExport.Name = "tsmiExport"
        Me.tsmiExport.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.tsmiExport.Size = New System.Drawing.Size(221, 22)
        Me.tsmiExport.Text = "エクスポート(&E)..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(218, 6)
        '
        'tsmiClose
        '
        Me.tsmiClose.Name = "tsmiClose"
        Me.tsmiClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.tsmiClose.Size = New System.Drawing.Size(221, 22)
        Me.tsmiClose.Text = "閉じる(&X)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(218, 6)
        '
        'tsmiView_Mbr
        '
        Me.tsmiView_Mbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRefresh_Mbr})
        Me.tsmiView_Mbr.Name = "tsmiView_Mbr"
        Me.tsmiView_Mbr.Size = New System.Drawing.Size(58, 20)
        Me.tsmiView_Mbr.Text = "表示(&V)"
        '
        'tsmiRefresh_Mbr
        '
        Me.tsmiRefresh_Mbr.Name = "tsmiRefresh_Mbr"
        Me.tsmiRefresh_Mbr.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.tsmiRefresh_Mbr.Size = New System.Drawing.Size(205, 22)
        Me.tsmiRefresh_Mbr.Text = "最新の情報に更新"
        '
        'tsmiRecord_Mbr
        '
        Me.tsmiRecord_Mbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiShowDetail, Me.tsmiAddNew, Me.ToolStripMenuItem10, Me.tsmiDelete_Mbr})
        Me.tsmiRecord_Mbr.Name = "tsmiRecord_Mbr"
        Me.tsmiRecord_Mbr.Size = New System.Drawing.Size(67, 20)
        Me.tsmiRecord_Mbr.Text = "レコード(&R)"
        '
        'tsmiShowDetail
        '
        Me.tsmiShowDetail.Name = "tsmiShowDetail"
        Me.tsmiShowDetail.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.tsmiShowDetail.Size = New System.Drawing.Size(173, 22)
        Me.tsmiShowDetail.Text = "詳細の表示..."
        '
        'tsmiAddNew
        '
        Me.tsmiAddNew.Name = "tsmiAddNew"
        Me.tsmiAddNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.tsmiAddNew.Size = New System.Drawing.Size(173, 22)
        Me.tsmiAddNew.Text = "新規追加..."
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(170, 6)
        '
        'tsmiDelete_Mbr
        '
        Me.tsmiDelete_Mbr.Name = "tsmiDelete_Mbr"
        Me.tsmiDelete_Mbr.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.tsmiDelete_Mbr.Size = New System.Drawing.Size(173, 22)
        Me.tsmiDelete_Mbr.Text = "削除"
        '
        'ssInfo
        '
        Me.ssInfo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslblInfo})
        Me.ssInfo.Location = New System.Drawing.Point(0, 709)
        Me.ssInfo.Name = "ssInfo"
        Me.ssInfo.Size = New System.Drawing.Size(1008, 22)
        Me.ssInfo.TabIndex = 2
        Me.ssInfo.Text = "StatusStrip1"
        '
        'tsslblInfo
        '
        Me.tsslblInfo.Name = "tsslblInfo"
        Me.tsslblInfo.Size = New System.Drawing.Size(993, 17)
        Me.tsslblInfo.Spring = True
        Me.tsslblInfo.Text = "ToolStripStatusLabel1"
        Me.tsslblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddNew, Me.tsbPrint, Me.tsbPreview, Me.ToolStripSeparator2, Me.tsbShowDetail, Me.tsbRefresh, Me.ToolStripSeparator3, Me.tsbDelete, Me.ToolStripSeparator4, Me.ToolStripLabel1, Me.tscboMaker, Me.ToolStripLabel2, Me.tscboCategory})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1008, 25)
        Me.ToolStrip1.TabIndex = 3
        '
        'tsbAddNew
        '
        Me.tsbAddNew.AutoToolTip = False
        Me.tsbAddNew.Image = My.Resources.Resources.NewCardHS
        Me.tsbAddNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbAddNew.Name = "tsbAddNew"
        Me.tsbAddNew.Size = New System.Drawing.Size(51, 22)
        Me.tsbAddNew.Text = "新規"
        Me.tsbAddNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsbPrint
        '
        Me.tsbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrint.Image = My.Resources.Resources.PrintHS
        Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Size = New System.Drawing.Size(23, 22)
        Me.tsbPrint.Text = "ToolStripButton1"
        Me.tsbPrint.ToolTipText = "印刷"
        '
        'tsbPreview
        '
        Me.tsbPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreview.Image = My.Resources.Resources.PrintPreviewHS
        Me.tsbPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreview.Name = "tsbPreview"
        Me.tsbPreview.Size = New System.Drawing.Size(23, 22)
        Me.tsbPreview.Text = "ToolStripButton2"
        Me.tsbPreview.ToolTipText = "印刷プレビュー..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbShowDetail
        '
        Me.tsbShowDetail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbShowDetail.Image = CType(resources.GetObject("tsbShowDetail.Image"), System.Drawing.Image)
        Me.tsbShowDetail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbShowDetail.Name = "tsbShowDetail"
        Me.tsbShowDetail.Size = New System.Drawing.Size(23, 22)
        Me.tsbShowDetail.Text = "詳細の表示..."
        '
        'tsbRefresh
        '
        Me.tsbRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRefresh.Image = My.Resources.Resources.Refresh
        Me.tsbRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Size = New System.Drawing.Size(23, 22)
        Me.tsbRefresh.Text = "ToolStripButton4"
        Me.tsbRefresh.ToolTipText = "最新の情報に更新"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsbDelete
        '
        Me.tsbDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDelete.Image = My.Resources.Resources.delete1
        Me.tsbDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.Size = New System.Drawing.Size(23, 22)
        Me.tsbDelete.Text = "ToolStripButton5"
        Me.tsbDelete.ToolTipText = "削除"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel1.Text = "メーカ:"
        '
        'tscboMaker
        '
        Me.tscboMaker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscboMaker.DropDownWidth = 242
        Me.tscboMaker.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscboMaker.Name = "tscboMaker"
        Me.tscboMaker.Size = New System.Drawing.Size(121, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripLabel2.Text = "サブカテゴリ:"
        '
        'tscboCategory
        '
        Me.tscboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscboCategory.DropDownWidth = 242
        Me.tscboCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscboCategory.Name = "tscboCategory"
        Me.tscboCategory.Size = New System.Drawing.Size(121, 25)
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOpen, Me.ToolStripMenuItem5, Me.tsmiRefresh, Me.ToolStripMenuItem8, Me.tsmiDelete})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(166, 82)
        '
        'tsmiOpen
        '
        Me.tsmiOpen.Name = "tsmiOpen"
        Me.tsmiOpen.Size = New System.Drawing.Size(165, 22)
        Me.tsmiOpen.Text = "開く(&O)"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(162, 6)
        '
        'tsmiRefresh
        '
        Me.tsmiRefresh.Name = "tsmiRefresh"
        Me.tsmiRefresh.Size = New System.Drawing.Size(165, 22)
        Me.tsmiRefresh.Text = "最新の情報に更新"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(162, 6)
        '
        'tsmiDelete
        '
        Me.tsmiDelete.Name = "tsmiDelete"
        Me.tsmiDelete.Size = New System.Drawing.Size(165, 22)
        Me.tsmiDelete.Text = "削除"
        '
        'fgList
        '
        Me.fgList.AllowEditing = False
        Me.fgList.BackColor = System.Drawing.Color.White
        Me.fgList.ColumnInfo = "10,1,0,0,0,120,Columns:0{Width:20;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fgList.ContextMenuStrip = Me.ContextMenuStrip1
        Me.fgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgList.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.fgList.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.fgList.Location = New System.Drawing.Point(0, 49)
        Me.fgList.Name = "fgList"
        Me.fgList.Rows.DefaultSize = 24
        Me.fgList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fgList.ShowCursor = True
        Me.fgList.Size = New System.Drawing.Size(1008, 660)
        Me.fgList.StyleInfo = resources.GetString("fgList.StyleInfo")
        Me.fgList.TabIndex = 5
        Me.fgList.UseCompatibleTextRendering = True
        '
        'frmCatalogList3_GridView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 731)
        Me.Controls.Add(Me.fgList)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.ssInfo)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmCatalogList3_GridView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "カタログリスト"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ssInfo.ResumeLayout(False)
        Me.ssInfo.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.fgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmiFile_Mbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiView_Mbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRefresh_Mbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRecord_Mbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShowDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAddNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiDelete_Mbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ssInfo As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslblInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbShowDetail As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tscboMaker As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tscboCategory As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fgList As C1.Win.C1FlexGrid.C1FlexGrid

End Class
