<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMasterMainte_List
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.fgList = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.pnlCommands = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmdAddNew = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        CType(Me.fgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCommands.SuspendLayout()
        Me.SuspendLayout()
        Me.fgList.AllowEditing = False
        Me.fgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgList.Name = "fgList"
        Me.fgList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.pnlCommands.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdAddNew, Me.cmdEdit, Me.cmdDelete, Me.cmdRefresh, Me.cmdClose})
        Me.pnlCommands.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCommands.Name = "pnlCommands"
        Me.pnlCommands.Size = New System.Drawing.Size(560, 32)
        Me.cmdAddNew.Name = "cmdAddNew"
        Me.cmdAddNew.Size = New System.Drawing.Size(100, 25)
        Me.cmdAddNew.Text = "新規追加..."
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(100, 25)
        Me.cmdEdit.Text = "編集..."
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(100, 25)
        Me.cmdDelete.Text = "削除"
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(130, 25)
        Me.cmdRefresh.Text = "最新の情報に更新"
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(80, 25)
        Me.cmdClose.Text = "閉じる"
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Controls.Add(Me.fgList)
        Me.Controls.Add(Me.pnlCommands)
        Me.Name = "frmMasterMainte_List"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.fgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCommands.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents fgList As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents pnlCommands As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmdAddNew As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
