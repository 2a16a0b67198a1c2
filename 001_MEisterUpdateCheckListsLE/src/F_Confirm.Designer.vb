<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class F_Confirm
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Confirm))
        Me.lblTargetFolder = New System.Windows.Forms.Label()
        Me.lblTitle_Folder = New System.Windows.Forms.Label()
        Me.pbFiles = New System.Windows.Forms.ProgressBar()
        Me.lblTitle_Table = New System.Windows.Forms.Label()
        Me.lblCurrentFileName = New System.Windows.Forms.Label()
        Me.lblStatus1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblNewFileName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblTargetFolder
        '
        Me.lblTargetFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTargetFolder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTargetFolder.Location = New System.Drawing.Point(12, 106)
        Me.lblTargetFolder.Name = "lblTargetFolder"
        Me.lblTargetFolder.Size = New System.Drawing.Size(776, 25)
        Me.lblTargetFolder.TabIndex = 1
        Me.lblTargetFolder.Text = "Label2"
        Me.lblTargetFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTitle_Folder
        '
        Me.lblTitle_Folder.AutoSize = True
        Me.lblTitle_Folder.Location = New System.Drawing.Point(12, 88)
        Me.lblTitle_Folder.Name = "lblTitle_Folder"
        Me.lblTitle_Folder.Size = New System.Drawing.Size(133, 18)
        Me.lblTitle_Folder.TabIndex = 2
        Me.lblTitle_Folder.Text = "ターゲットフォルダー:"
        '
        'pbFiles
        '
        Me.pbFiles.Location = New System.Drawing.Point(12, 206)
        Me.pbFiles.Name = "pbFiles"
        Me.pbFiles.Size = New System.Drawing.Size(776, 23)
        Me.pbFiles.TabIndex = 3
        '
        'lblTitle_Table
        '
        Me.lblTitle_Table.AutoSize = True
        Me.lblTitle_Table.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle_Table.Location = New System.Drawing.Point(12, 27)
        Me.lblTitle_Table.Name = "lblTitle_Table"
        Me.lblTitle_Table.Size = New System.Drawing.Size(61, 18)
        Me.lblTitle_Table.TabIndex = 4
        Me.lblTitle_Table.Text = "テーブル:"
        '
        'lblCurrentFileName
        '
        Me.lblCurrentFileName.AutoSize = True
        Me.lblCurrentFileName.Location = New System.Drawing.Point(24, 149)
        Me.lblCurrentFileName.Name = "lblCurrentFileName"
        Me.lblCurrentFileName.Size = New System.Drawing.Size(46, 18)
        Me.lblCurrentFileName.TabIndex = 5
        Me.lblCurrentFileName.Text = "Label5"
        '
        'lblStatus1
        '
        Me.lblStatus1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus1.Location = New System.Drawing.Point(12, 45)
        Me.lblStatus1.Name = "lblStatus1"
        Me.lblStatus1.Size = New System.Drawing.Size(776, 25)
        Me.lblStatus1.TabIndex = 1
        Me.lblStatus1.Text = "Label2"
        Me.lblStatus1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 167)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 18)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "返還後"
        '
        'lblNewFileName
        '
        Me.lblNewFileName.AutoSize = True
        Me.lblNewFileName.Location = New System.Drawing.Point(24, 185)
        Me.lblNewFileName.Name = "lblNewFileName"
        Me.lblNewFileName.Size = New System.Drawing.Size(46, 18)
        Me.lblNewFileName.TabIndex = 5
        Me.lblNewFileName.Text = "Label5"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "変換前"
        '
        'F_Confirm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.lblNewFileName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCurrentFileName)
        Me.Controls.Add(Me.lblTitle_Table)
        Me.Controls.Add(Me.pbFiles)
        Me.Controls.Add(Me.lblTitle_Folder)
        Me.Controls.Add(Me.lblStatus1)
        Me.Controls.Add(Me.lblTargetFolder)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_Confirm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MEister - チェックリスト -"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTargetFolder As Label
    Friend WithEvents lblTitle_Folder As Label
    Friend WithEvents pbFiles As ProgressBar
    Friend WithEvents lblTitle_Table As Label
    Friend WithEvents lblCurrentFileName As Label
    Friend WithEvents lblStatus1 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblNewFileName As Label
    Friend WithEvents Label3 As Label
End Class
