<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlertsNotify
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlertsNotify))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblPeriodicOver = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.btnPeriodicOver = New System.Windows.Forms.Button()
        Me.gbxPeriodicOver = New System.Windows.Forms.GroupBox()
        Me.gbxLifeOver = New System.Windows.Forms.GroupBox()
        Me.btnLifeOver = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lblLifeOver = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxPeriodicOver.SuspendLayout()
        Me.gbxLifeOver.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.MEisterLite.My.Resources.Resources.Warning
        Me.PictureBox1.Location = New System.Drawing.Point(9, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lblPeriodicOver
        '
        Me.lblPeriodicOver.AutoSize = True
        Me.lblPeriodicOver.Font = New System.Drawing.Font("メイリオ", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPeriodicOver.Location = New System.Drawing.Point(65, 41)
        Me.lblPeriodicOver.Name = "lblPeriodicOver"
        Me.lblPeriodicOver.Size = New System.Drawing.Size(418, 23)
        Me.lblPeriodicOver.TabIndex = 0
        Me.lblPeriodicOver.Text = "定期点検日を超過している機器が {0:#,##0} 台あります。"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.MEisterLite.My.Resources.Resources.info
        Me.PictureBox3.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'btnPeriodicOver
        '
        Me.btnPeriodicOver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPeriodicOver.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPeriodicOver.Location = New System.Drawing.Point(432, 17)
        Me.btnPeriodicOver.Name = "btnPeriodicOver"
        Me.btnPeriodicOver.Size = New System.Drawing.Size(64, 47)
        Me.btnPeriodicOver.TabIndex = 1
        Me.btnPeriodicOver.Text = "確認"
        Me.btnPeriodicOver.UseVisualStyleBackColor = True
        '
        'gbxPeriodicOver
        '
        Me.gbxPeriodicOver.Controls.Add(Me.btnPeriodicOver)
        Me.gbxPeriodicOver.Controls.Add(Me.PictureBox1)
        Me.gbxPeriodicOver.Controls.Add(Me.lblPeriodicOver)
        Me.gbxPeriodicOver.Location = New System.Drawing.Point(16, 16)
        Me.gbxPeriodicOver.Name = "gbxPeriodicOver"
        Me.gbxPeriodicOver.Size = New System.Drawing.Size(504, 72)
        Me.gbxPeriodicOver.TabIndex = 1
        Me.gbxPeriodicOver.TabStop = False
        '
        'gbxLifeOver
        '
        Me.gbxLifeOver.Controls.Add(Me.btnLifeOver)
        Me.gbxLifeOver.Controls.Add(Me.PictureBox4)
        Me.gbxLifeOver.Controls.Add(Me.lblLifeOver)
        Me.gbxLifeOver.Location = New System.Drawing.Point(16, 96)
        Me.gbxLifeOver.Name = "gbxLifeOver"
        Me.gbxLifeOver.Size = New System.Drawing.Size(504, 72)
        Me.gbxLifeOver.TabIndex = 2
        Me.gbxLifeOver.TabStop = False
        '
        'btnLifeOver
        '
        Me.btnLifeOver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLifeOver.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLifeOver.Location = New System.Drawing.Point(432, 17)
        Me.btnLifeOver.Name = "btnLifeOver"
        Me.btnLifeOver.Size = New System.Drawing.Size(64, 47)
        Me.btnLifeOver.TabIndex = 1
        Me.btnLifeOver.Text = "確認"
        Me.btnLifeOver.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = Global.MEisterLite.My.Resources.Resources.Warning
        Me.PictureBox4.Location = New System.Drawing.Point(9, 17)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'lblLifeOver
        '
        Me.lblLifeOver.AutoSize = True
        Me.lblLifeOver.Font = New System.Drawing.Font("メイリオ", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLifeOver.Location = New System.Drawing.Point(65, 41)
        Me.lblLifeOver.Name = "lblLifeOver"
        Me.lblLifeOver.Size = New System.Drawing.Size(403, 23)
        Me.lblLifeOver.TabIndex = 0
        Me.lblLifeOver.Text = "耐用年数を超過している機器が {0:#,##0} 台あります。"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(64, 32)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(140, 18)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "アラートはありません。"
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(219, 256)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(96, 29)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'pnlInfo
        '
        Me.pnlInfo.Controls.Add(Me.lblInfo)
        Me.pnlInfo.Controls.Add(Me.PictureBox3)
        Me.pnlInfo.Location = New System.Drawing.Point(16, 176)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(504, 72)
        Me.pnlInfo.TabIndex = 3
        '
        'frmAlertsNotify
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(534, 293)
        Me.Controls.Add(Me.pnlInfo)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gbxLifeOver)
        Me.Controls.Add(Me.gbxPeriodicOver)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAlertsNotify"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "アラートの確認"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxPeriodicOver.ResumeLayout(False)
        Me.gbxPeriodicOver.PerformLayout()
        Me.gbxLifeOver.ResumeLayout(False)
        Me.gbxLifeOver.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPeriodicOver As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnPeriodicOver As System.Windows.Forms.Button
    Friend WithEvents gbxPeriodicOver As System.Windows.Forms.GroupBox
    Friend WithEvents gbxLifeOver As System.Windows.Forms.GroupBox
    Friend WithEvents btnLifeOver As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLifeOver As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
End Class
