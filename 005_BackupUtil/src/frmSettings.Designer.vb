<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSettings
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
        Me.lblDB = New System.Windows.Forms.Label()
        Me.txtBackupDestDir_DB = New System.Windows.Forms.TextBox()
        Me.btnBrowse_DB = New System.Windows.Forms.Button()
        Me.lblFiles = New System.Windows.Forms.Label()
        Me.txtBackupDestDir_Files = New System.Windows.Forms.TextBox()
        Me.btnBrowse_Files = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.lblDB.Name = "lblDB"
        Me.lblDB.Location = New System.Drawing.Point(16, 12)
        Me.lblDB.Size = New System.Drawing.Size(400, 20)
        Me.lblDB.Text = "データベースのバックアップ先"
        Me.txtBackupDestDir_DB.Name = "txtBackupDestDir_DB"
        Me.txtBackupDestDir_DB.Location = New System.Drawing.Point(16, 36)
        Me.txtBackupDestDir_DB.Size = New System.Drawing.Size(360, 25)
        Me.txtBackupDestDir_DB.TabIndex = 0
        Me.btnBrowse_DB.Name = "btnBrowse_DB"
        Me.btnBrowse_DB.Location = New System.Drawing.Point(382, 35)
        Me.btnBrowse_DB.Size = New System.Drawing.Size(34, 27)
        Me.btnBrowse_DB.TabIndex = 1
        Me.btnBrowse_DB.Text = "..."
        Me.lblFiles.Name = "lblFiles"
        Me.lblFiles.Location = New System.Drawing.Point(16, 72)
        Me.lblFiles.Size = New System.Drawing.Size(400, 20)
        Me.lblFiles.Text = "添付ファイル等のバックアップ先"
        Me.txtBackupDestDir_Files.Name = "txtBackupDestDir_Files"
        Me.txtBackupDestDir_Files.Location = New System.Drawing.Point(16, 96)
        Me.txtBackupDestDir_Files.Size = New System.Drawing.Size(360, 25)
        Me.txtBackupDestDir_Files.TabIndex = 2
        Me.btnBrowse_Files.Name = "btnBrowse_Files"
        Me.btnBrowse_Files.Location = New System.Drawing.Point(382, 95)
        Me.btnBrowse_Files.Size = New System.Drawing.Size(34, 27)
        Me.btnBrowse_Files.TabIndex = 3
        Me.btnBrowse_Files.Text = "..."
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Location = New System.Drawing.Point(216, 140)
        Me.btnOK.Size = New System.Drawing.Size(96, 29)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(320, 140)
        Me.btnCancel.Size = New System.Drawing.Size(96, 29)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 184)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblDB, Me.txtBackupDestDir_DB, Me.btnBrowse_DB, Me.lblFiles, Me.txtBackupDestDir_Files, Me.btnBrowse_Files, Me.btnOK, Me.btnCancel})
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "環境設定 - MEister LE"
        Me.Name = "frmSettings"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblDB As System.Windows.Forms.Label
    Friend WithEvents txtBackupDestDir_DB As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse_DB As System.Windows.Forms.Button
    Friend WithEvents lblFiles As System.Windows.Forms.Label
    Friend WithEvents txtBackupDestDir_Files As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse_Files As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
