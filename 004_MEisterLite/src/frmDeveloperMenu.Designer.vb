<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeveloperMenu
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.cmdDB_Init = New System.Windows.Forms.Button()
        Me.cmdHistory_Init = New System.Windows.Forms.Button()
        Me.cmdDB_Optimize = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.pnlCommands = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.cmdDB_Init.Name = "cmdDB_Init"
        Me.cmdDB_Init.Size = New System.Drawing.Size(250, 25)
        Me.cmdDB_Init.Text = "データベースの初期化"
        Me.cmdHistory_Init.Name = "cmdHistory_Init"
        Me.cmdHistory_Init.Size = New System.Drawing.Size(250, 25)
        Me.cmdHistory_Init.Text = "履歴の初期化"
        Me.cmdDB_Optimize.Name = "cmdDB_Optimize"
        Me.cmdDB_Optimize.Size = New System.Drawing.Size(250, 25)
        Me.cmdDB_Optimize.Text = "データベースの最適化"
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(250, 25)
        Me.cmdClose.Text = "閉じる"
        Me.pnlCommands.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdDB_Init, Me.cmdHistory_Init, Me.cmdDB_Optimize, Me.cmdClose})
        Me.pnlCommands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCommands.Name = "pnlCommands"
        Me.pnlCommands.Size = New System.Drawing.Size(270, 33)
        Me.ClientSize = New System.Drawing.Size(270, 130)
        Me.Controls.Add(Me.pnlCommands)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeveloperMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "開発者メニュー - MEister LE"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents cmdDB_Init As System.Windows.Forms.Button
    Friend WithEvents cmdHistory_Init As System.Windows.Forms.Button
    Friend WithEvents cmdDB_Optimize As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents pnlCommands As System.Windows.Forms.FlowLayoutPanel
End Class
