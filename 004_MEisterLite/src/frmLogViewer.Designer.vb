<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogViewer
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.cmdOpen = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.pnlCommands = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(75, 25)
        Me.cmdOpen.Text = "開く"
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 25)
        Me.cmdClose.Text = "閉じる"
        Me.txtLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLog.Name = "txtLog"
        Me.txtLog.Multiline = True
        Me.txtLog.ReadOnly = True
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtLog.WordWrap = False
        Me.pnlCommands.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdOpen, Me.cmdClose})
        Me.pnlCommands.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCommands.Name = "pnlCommands"
        Me.pnlCommands.Size = New System.Drawing.Size(720, 33)
        Me.ClientSize = New System.Drawing.Size(720, 440)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.pnlCommands)
        Me.Name = "frmLogViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "エラーログ - MEister LE"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents cmdOpen As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents pnlCommands As System.Windows.Forms.FlowLayoutPanel
End Class
