<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRepairHistoryAnalyze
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRepairHistoryAnalyze))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsmiFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiView = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiExpand_Cause = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExpand_TaiouKubun = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExpand_TaiouKekka = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExpand_All = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbExport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbDtpS = New AldaDex.Win.Controls.ToolStripDateTimePicker()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbDtpE = New AldaDex.Win.Controls.ToolStripDateTimePicker()
        Me.tsbSearch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbExpand_Cause = New System.Windows.Forms.ToolStripButton()
        Me.tsbExpand_TaiouKubun = New System.Windows.Forms.ToolStripButton()
        Me.tsbExpand_TaiouKekka = New System.Windows.Forms.ToolStripButton()
        Me.tsbExpand_All = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tsslblInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.fg = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.fg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFile, Me.tsmiView})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 26)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsmiFile
        '
        Me.tsmiFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiExport, Me.ToolStripSeparator1, Me.tsmiClose})
        Me.tsmiFile.Name = "tsmiFile"
        Me.tsmiFile.Size = New System.Drawing.Size(85, 22)
        Me.tsmiFile.Text = "ファイル(&F)"
        '
        'tsmiExport
        '
        Me.tsmiExport.Image = My.Resources.Resources.ExportXLS16
        Me.tsmiExport.Name = "tsmiExport"
        Me.tsmiExport.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.tsmiExport.Size = New System.Drawing.Size(244, 22)
        Me.tsmiExport.Text = "エクスポート..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(241, 6)
        '
        'tsmiClose
        '
        Me.tsmiClose.Name = "tsmiClose"
        Me.tsmiClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.tsmiClose.Size = New System.Drawing.Size(244, 22)
        Me.tsmiClose.Text = "閉じる(&X)"
        '
        'tsmiView
        '
        Me.tsmiView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRefresh, Me.ToolStripSeparator2, Me.tsmiExpand_Cause, Me.tsmiExpand_TaiouKubun, Me.tsmiExpand_TaiouKekka, Me.tsmiExpand_All})
        Me.tsmiView.Name = "tsmiView"
        Me.tsmiView.Size = New System.Drawing.Size(62, 22)
        Me.tsmiView.Text = "表示(&V)"
        '
        'tsmiRefresh
        '
        Me.tsmiRefresh.Image = My.Resources.Resources.Refresh
        Me.tsmiRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmiRefresh.Name = "tsmiRefresh"
        Me.tsmiRefresh.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.tsmiRefresh.Size = New System.Drawing.Size(237, 22)
        Me.tsmiRefresh.Text = "最新の情報に更新(&R)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(234, 6)
        '
        'tsmiExpand_Cause
        '
        Me.tsmiExpand_Cause.Name = "tsmiExpand_Cause"
        Me.tsmiExpand_Cause.Size = New System.Drawing.Size(237, 22)
        Me.tsmiExpand_Cause.Text = "発生原因まで展開"
        '
        'tsmiExpand_TaiouKubun
        '
        Me.tsmiExpand_TaiouKubun.Name = "tsmiExpand_TaiouKubun"
        Me.tsmiExpand_TaiouKubun.Size = New System.Drawing.Size(237, 22)
        Me.tsmiExpand_TaiouKubun.Text = "対応区分まで展開"
        '
        'tsmiExpand_TaiouKekka
        '
        Me.tsmiExpand_TaiouKekka.Name = "tsmiExpand_TaiouKekka"
        Me.tsmiExpand_TaiouKekka.Size = New System.Drawing.Size(237, 22)
        Me.tsmiExpand_TaiouKekka.Text = "対応結果まで展開"
        '
        'tsmiExpand_All
        '
        Me.tsmiExpand_All.Name = "tsmiExpand_All"
        Me.tsmiExpand_All.Size = New System.Drawing.Size(237, 22)
        Me.tsmiExpand_All.Text = "全て展開"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbExport, Me.ToolStripSeparator3, Me.ToolStripLabel1, Me.tsbDtpS, Me.ToolStripLabel2, Me.tsbDtpE, Me.tsbSearch, Me.ToolStripSeparator4, Me.tsbExpand_Cause, Me.tsbExpand_TaiouKubun, Me.tsbExpand_TaiouKekka, Me.tsbExpand_All})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1008, 28)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbExport
        '
        Me.tsbExport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbExport.Image = My.Resources.Resources.saveHS
        Me.tsbExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExport.Name = "tsbExport"
        Me.tsbExport.Size = New System.Drawing.Size(23, 25)
        Me.tsbExport.Text = "エクスポート..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 28)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(73, 25)
        Me.ToolStripLabel1.Text = "修理開始日:"
        '
        'tsbDtpS
        '
        Me.tsbDtpS.CustomFormat = "yyyy/MM/dd"
        Me.tsbDtpS.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tsbDtpS.Name = "tsbDtpS"
        Me.tsbDtpS.Size = New System.Drawing.Size(104, 25)
        Me.tsbDtpS.Text = "2010/01/27"
        Me.tsbDtpS.Value = New Date(2010, 1, 27, 10, 5, 15, 743)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(20, 25)
        Me.ToolStripLabel2.Text = "～"
        '
        'tsbDtpE
        '
        Me.tsbDtpE.CustomFormat = "yyyy/MM/dd"
        Me.tsbDtpE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tsbDtpE.Name = "tsbDtpE"
        Me.tsbDtpE.Size = New System.Drawing.Size(104, 25)
        Me.tsbDtpE.Text = "2010/01/27"
        Me.tsbDtpE.Value = New Date(2010, 1, 27, 10, 5, 15, 743)
        '
        'tsbSearch
        '
        Me.tsbSearch.Image = My.Resources.Resources.FindHS
        Me.tsbSearch.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbSearch.Name = "tsbSearch"
        Me.tsbSearch.Size = New System.Drawing.Size(52, 25)
        Me.tsbSearch.Text = "検索"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 28)
        '
        'tsbExpand_Cause
        '
        Me.tsbExpand_Cause.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbExpand_Cause.Image = CType(resources.GetObject("tsbExpand_Cause.Image"), System.Drawing.Image)
        Me.tsbExpand_Cause.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExpand_Cause.Name = "tsbExpand_Cause"
        Me.tsbExpand_Cause.Size = New System.Drawing.Size(108, 25)
        Me.tsbExpand_Cause.Text = "発生原因まで展開"
        '
        'tsbExpand_TaiouKubun
        '
        Me.tsbExpand_TaiouKubun.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbExpand_TaiouKubun.Image = CType(resources.GetObject("tsbExpand_TaiouKubun.Image"), System.Drawing.Image)
        Me.tsbExpand_TaiouKubun.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExpand_TaiouKubun.Name = "tsbExpand_TaiouKubun"
        Me.tsbExpand_TaiouKubun.Size = New System.Drawing.Size(108, 25)
        Me.tsbExpand_TaiouKubun.Text = "対応区分まで展開"
        '
        'tsbExpand_TaiouKekka
        '
        Me.tsbExpand_TaiouKekka.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbExpand_TaiouKekka.Image = CType(resources.GetObject("tsbExpand_TaiouKekka.Image"), System.Drawing.Image)
        Me.tsbExpand_TaiouKekka.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExpand_TaiouKekka.Name = "tsbExpand_TaiouKekka"
        Me.tsbExpand_TaiouKekka.Size = New System.Drawing.Size(108, 25)
        Me.tsbExpand_TaiouKekka.Text = "対応結果まで展開"
        '
        'tsbExpand_All
        '
        Me.tsbExpand_All.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbExpand_All.Image = CType(resources.GetObject("tsbExpand_All.Image"), System.Drawing.Image)
        Me.tsbExpand_All.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExpand_All.Name = "tsbExpand_All"
        Me.tsbExpand_All.Size = New System.Drawing.Size(60, 25)
        Me.tsbExpand_All.Text = "全て展開"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslblInfo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 684)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 23)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsslblInfo
        '
        Me.tsslblInfo.Name = "tsslblInfo"
        Me.tsslblInfo.Size = New System.Drawing.Size(136, 18)
        Me.tsslblInfo.Text = "ToolStripStatusLabel1"
        '
        'fg
        '
        Me.fg.AllowEditing = False
        Me.fg.ColumnInfo = "10,1,0,0,0,110,Columns:0{Width:20;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fg.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.fg.Location = New System.Drawing.Point(0, 54)
        Me.fg.Name = "fg"
        Me.fg.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fg.ShowCursor = True
        Me.fg.Size = New System.Drawing.Size(1008, 630)
        Me.fg.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("fg.Styles"))
        Me.fg.TabIndex = 2
        '
        'frmRepairHistoryAnalyze
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 707)
        Me.Controls.Add(Me.fg)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmRepairHistoryAnalyze"
        Me.Text = "修理履歴分析"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.fg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmiFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDtpS As AldaDex.Win.Controls.ToolStripDateTimePicker
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslblInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents fg As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tsmiView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiExpand_Cause As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExpand_TaiouKubun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExpand_TaiouKekka As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExpand_All As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDtpE As AldaDex.Win.Controls.ToolStripDateTimePicker
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbExpand_Cause As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbExpand_TaiouKubun As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbExpand_TaiouKekka As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbExpand_All As System.Windows.Forms.ToolStripButton
End Class
