<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEquipList_FreeQuery
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.cboTable = New System.Windows.Forms.ComboBox()
        Me.txtKeyword = New System.Windows.Forms.TextBox()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.cmdExport = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.fgList = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.pnlCommands = New System.Windows.Forms.FlowLayoutPanel()
        CType(Me.fgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.cboTable.Name = "cboTable"
        Me.cboTable.Size = New System.Drawing.Size(140, 21)
        Me.cboTable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(200, 21)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(75, 25)
        Me.cmdSearch.Text = "検索"
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(100, 25)
        Me.cmdExport.Text = "エクスポート"
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 25)
        Me.cmdClose.Text = "閉じる"
        Me.fgList.AllowEditing = False
        Me.fgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgList.Name = "fgList"
        Me.fgList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.pnlCommands.Controls.AddRange(New System.Windows.Forms.Control() {Me.cboTable, Me.txtKeyword, Me.cmdSearch, Me.cmdExport, Me.cmdClose})
        Me.pnlCommands.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCommands.Name = "pnlCommands"
        Me.pnlCommands.Size = New System.Drawing.Size(800, 33)
        Me.ClientSize = New System.Drawing.Size(800, 480)
        Me.Controls.Add(Me.fgList)
        Me.Controls.Add(Me.pnlCommands)
        Me.Name = "frmEquipList_FreeQuery"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "フリー検索 - MEister LE"
        CType(Me.fgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents cboTable As System.Windows.Forms.ComboBox
    Friend WithEvents txtKeyword As System.Windows.Forms.TextBox
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents cmdExport As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents fgList As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents pnlCommands As System.Windows.Forms.FlowLayoutPanel
End Class
