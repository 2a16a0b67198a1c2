<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMenu
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenu))
        Me.btnBackup_DB = New System.Windows.Forms.Button()
        Me.btnBackup_Full = New System.Windows.Forms.Button()
        Me.btnBackup_Files = New System.Windows.Forms.Button()
        Me.btnRestore_DB = New System.Windows.Forms.Button()
        Me.btnRestore_Files = New System.Windows.Forms.Button()
        Me.btnRestore_Full = New System.Windows.Forms.Button()
        Me.btnSetEnvironment = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBackup_DB
        '
        Me.btnBackup_DB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBackup_DB.Location = New System.Drawing.Point(48, 80)
        Me.btnBackup_DB.Name = "btnBackup_DB"
        Me.btnBackup_DB.Size = New System.Drawing.Size(240, 40)
        Me.btnBackup_DB.TabIndex = 1
        Me.btnBackup_DB.Text = "データベースのバックアップ"
        Me.btnBackup_DB.UseVisualStyleBackColor = True
        '
        'btnBackup_Full
        '
        Me.btnBackup_Full.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBackup_Full.Location = New System.Drawing.Point(48, 160)
        Me.btnBackup_Full.Name = "btnBackup_Full"
        Me.btnBackup_Full.Size = New System.Drawing.Size(240, 40)
        Me.btnBackup_Full.TabIndex = 3
        Me.btnBackup_Full.Text = "フルバックアップ"
        Me.btnBackup_Full.UseVisualStyleBackColor = True
        '
        'btnBackup_Files
        '
        Me.btnBackup_Files.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBackup_Files.Location = New System.Drawing.Point(48, 120)
        Me.btnBackup_Files.Name = "btnBackup_Files"
        Me.btnBackup_Files.Size = New System.Drawing.Size(240, 40)
        Me.btnBackup_Files.TabIndex = 2
        Me.btnBackup_Files.Text = "添付ファイル等のバックアップ"
        Me.btnBackup_Files.UseVisualStyleBackColor = True
        '
        'btnRestore_DB
        '
        Me.btnRestore_DB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestore_DB.Location = New System.Drawing.Point(48, 216)
        Me.btnRestore_DB.Name = "btnRestore_DB"
        Me.btnRestore_DB.Size = New System.Drawing.Size(240, 40)
        Me.btnRestore_DB.TabIndex = 4
        Me.btnRestore_DB.Text = "データベースをバックアップから復元"
        Me.btnRestore_DB.UseVisualStyleBackColor = True
        '
        'btnRestore_Files
        '
        Me.btnRestore_Files.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestore_Files.Location = New System.Drawing.Point(48, 256)
        Me.btnRestore_Files.Name = "btnRestore_Files"
        Me.btnRestore_Files.Size = New System.Drawing.Size(240, 40)
        Me.btnRestore_Files.TabIndex = 5
        Me.btnRestore_Files.Text = "添付ファイル等をバックアップから復元"
        Me.btnRestore_Files.UseVisualStyleBackColor = True
        '
        'btnRestore_Full
        '
        Me.btnRestore_Full.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestore_Full.Location = New System.Drawing.Point(48, 296)
        Me.btnRestore_Full.Name = "btnRestore_Full"
        Me.btnRestore_Full.Size = New System.Drawing.Size(240, 40)
        Me.btnRestore_Full.TabIndex = 6
        Me.btnRestore_Full.Text = "全てをバックアップから復元"
        Me.btnRestore_Full.UseVisualStyleBackColor = True
        '
        'btnSetEnvironment
        '
        Me.btnSetEnvironment.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSetEnvironment.Location = New System.Drawing.Point(48, 352)
        Me.btnSetEnvironment.Name = "btnSetEnvironment"
        Me.btnSetEnvironment.Size = New System.Drawing.Size(240, 40)
        Me.btnSetEnvironment.TabIndex = 7
        Me.btnSetEnvironment.Text = "環境設定"
        Me.btnSetEnvironment.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Location = New System.Drawing.Point(48, 408)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(240, 40)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.BackupUtil48x48
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(312, 64)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label1.Location = New System.Drawing.Point(64, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 54)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "このツールはバックアップをとったり、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "バックアップからデータを戻したりする" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ため" &
    "のツールです。"
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Location = New System.Drawing.Point(224, 384)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 28)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "DBプロセス確認"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.whiteborder
        Me.ClientSize = New System.Drawing.Size(331, 468)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnBackup_Full)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSetEnvironment)
        Me.Controls.Add(Me.btnRestore_Full)
        Me.Controls.Add(Me.btnRestore_Files)
        Me.Controls.Add(Me.btnBackup_Files)
        Me.Controls.Add(Me.btnRestore_DB)
        Me.Controls.Add(Me.btnBackup_DB)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnBackup_DB As System.Windows.Forms.Button
    Friend WithEvents btnBackup_Full As System.Windows.Forms.Button
    Friend WithEvents btnBackup_Files As System.Windows.Forms.Button
    Friend WithEvents btnRestore_DB As System.Windows.Forms.Button
    Friend WithEvents btnRestore_Files As System.Windows.Forms.Button
    Friend WithEvents btnRestore_Full As System.Windows.Forms.Button
    Friend WithEvents btnSetEnvironment As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
End Class
