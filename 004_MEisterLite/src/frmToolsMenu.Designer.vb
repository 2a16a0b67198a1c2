<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmToolsMenu
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.cmdEquipAdd = New System.Windows.Forms.Button()
        Me.cmdCatalogAdd = New System.Windows.Forms.Button()
        Me.cmdCatalogList = New System.Windows.Forms.Button()
        Me.cboMaster = New System.Windows.Forms.ComboBox()
        Me.cmdMasterList = New System.Windows.Forms.Button()
        Me.txtPartsName = New System.Windows.Forms.TextBox()
        Me.txtPartsSpec = New System.Windows.Forms.TextBox()
        Me.cmdPartsSearch = New System.Windows.Forms.Button()
        Me.cmdFreeQuery = New System.Windows.Forms.Button()
        Me.cmdRepairAnalyze = New System.Windows.Forms.Button()
        Me.cmdLogViewer = New System.Windows.Forms.Button()
        Me.cmdEnvironment = New System.Windows.Forms.Button()
        Me.cmdReadEnvironment = New System.Windows.Forms.Button()
        Me.cmdBackup = New System.Windows.Forms.Button()
        Me.cmdDeveloperMenu = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.pnlCommands = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.cmdEquipAdd.Name = "cmdEquipAdd"
        Me.cmdEquipAdd.Size = New System.Drawing.Size(250, 25)
        Me.cmdEquipAdd.Text = "機器の新規登録..."
        Me.cmdCatalogAdd.Name = "cmdCatalogAdd"
        Me.cmdCatalogAdd.Size = New System.Drawing.Size(250, 25)
        Me.cmdCatalogAdd.Text = "カタログの新規登録..."
        Me.cmdCatalogList.Name = "cmdCatalogList"
        Me.cmdCatalogList.Size = New System.Drawing.Size(250, 25)
        Me.cmdCatalogList.Text = "カタログリスト"
        Me.cboMaster.Name = "cboMaster"
        Me.cboMaster.Size = New System.Drawing.Size(160, 21)
        Me.cboMaster.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdMasterList.Name = "cmdMasterList"
        Me.cmdMasterList.Size = New System.Drawing.Size(84, 25)
        Me.cmdMasterList.Text = "マスタ一覧"
        Me.txtPartsName.Name = "txtPartsName"
        Me.txtPartsName.Size = New System.Drawing.Size(122, 21)
        Me.txtPartsSpec.Name = "txtPartsSpec"
        Me.txtPartsSpec.Size = New System.Drawing.Size(122, 21)
        Me.cmdPartsSearch.Name = "cmdPartsSearch"
        Me.cmdPartsSearch.Size = New System.Drawing.Size(250, 25)
        Me.cmdPartsSearch.Text = "部品マスタの検索・登録"
        Me.cmdFreeQuery.Name = "cmdFreeQuery"
        Me.cmdFreeQuery.Size = New System.Drawing.Size(250, 25)
        Me.cmdFreeQuery.Text = "フリー検索"
        Me.cmdRepairAnalyze.Name = "cmdRepairAnalyze"
        Me.cmdRepairAnalyze.Size = New System.Drawing.Size(250, 25)
        Me.cmdRepairAnalyze.Text = "修理履歴の分析"
        Me.cmdLogViewer.Name = "cmdLogViewer"
        Me.cmdLogViewer.Size = New System.Drawing.Size(250, 25)
        Me.cmdLogViewer.Text = "エラーログの表示"
        Me.cmdEnvironment.Name = "cmdEnvironment"
        Me.cmdEnvironment.Size = New System.Drawing.Size(250, 25)
        Me.cmdEnvironment.Text = "環境設定..."
        Me.cmdReadEnvironment.Name = "cmdReadEnvironment"
        Me.cmdReadEnvironment.Size = New System.Drawing.Size(250, 25)
        Me.cmdReadEnvironment.Text = "初期設定の再読込"
        Me.cmdBackup.Name = "cmdBackup"
        Me.cmdBackup.Size = New System.Drawing.Size(250, 25)
        Me.cmdBackup.Text = "バックアップ"
        Me.cmdDeveloperMenu.Name = "cmdDeveloperMenu"
        Me.cmdDeveloperMenu.Size = New System.Drawing.Size(250, 25)
        Me.cmdDeveloperMenu.Text = "開発者メニュー..."
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(250, 25)
        Me.cmdClose.Text = "閉じる"
        Me.pnlCommands.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdEquipAdd, Me.cmdCatalogAdd, Me.cmdCatalogList, Me.cboMaster, Me.cmdMasterList, Me.txtPartsName, Me.txtPartsSpec, Me.cmdPartsSearch, Me.cmdFreeQuery, Me.cmdRepairAnalyze, Me.cmdLogViewer, Me.cmdEnvironment, Me.cmdReadEnvironment, Me.cmdBackup, Me.cmdDeveloperMenu, Me.cmdClose})
        Me.pnlCommands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCommands.Name = "pnlCommands"
        Me.pnlCommands.Size = New System.Drawing.Size(270, 33)
        Me.ClientSize = New System.Drawing.Size(270, 470)
        Me.Controls.Add(Me.pnlCommands)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmToolsMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ツール - MEister LE"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents cmdEquipAdd As System.Windows.Forms.Button
    Friend WithEvents cmdCatalogAdd As System.Windows.Forms.Button
    Friend WithEvents cmdCatalogList As System.Windows.Forms.Button
    Friend WithEvents cboMaster As System.Windows.Forms.ComboBox
    Friend WithEvents cmdMasterList As System.Windows.Forms.Button
    Friend WithEvents txtPartsName As System.Windows.Forms.TextBox
    Friend WithEvents txtPartsSpec As System.Windows.Forms.TextBox
    Friend WithEvents cmdPartsSearch As System.Windows.Forms.Button
    Friend WithEvents cmdFreeQuery As System.Windows.Forms.Button
    Friend WithEvents cmdRepairAnalyze As System.Windows.Forms.Button
    Friend WithEvents cmdLogViewer As System.Windows.Forms.Button
    Friend WithEvents cmdEnvironment As System.Windows.Forms.Button
    Friend WithEvents cmdReadEnvironment As System.Windows.Forms.Button
    Friend WithEvents cmdBackup As System.Windows.Forms.Button
    Friend WithEvents cmdDeveloperMenu As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents pnlCommands As System.Windows.Forms.FlowLayoutPanel
End Class
