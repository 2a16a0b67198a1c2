<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSourceFileSelect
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDB_medb = New System.Windows.Forms.TextBox()
        Me.btnSelFile_medb = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDB_Dep = New System.Windows.Forms.TextBox()
        Me.btnSelFile_Dep = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "基本データベースの展開元ファイル"
        '
        'txtDB_medb
        '
        Me.txtDB_medb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDB_medb.Location = New System.Drawing.Point(32, 40)
        Me.txtDB_medb.Name = "txtDB_medb"
        Me.txtDB_medb.Size = New System.Drawing.Size(493, 25)
        Me.txtDB_medb.TabIndex = 1
        '
        'btnSelFile_medb
        '
        Me.btnSelFile_medb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelFile_medb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelFile_medb.Location = New System.Drawing.Point(525, 40)
        Me.btnSelFile_medb.Name = "btnSelFile_medb"
        Me.btnSelFile_medb.Size = New System.Drawing.Size(32, 23)
        Me.btnSelFile_medb.TabIndex = 2
        Me.btnSelFile_medb.Text = "..."
        Me.btnSelFile_medb.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "資産データベースの展開元ファイル"
        '
        'txtDB_Dep
        '
        Me.txtDB_Dep.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDB_Dep.Location = New System.Drawing.Point(32, 104)
        Me.txtDB_Dep.Name = "txtDB_Dep"
        Me.txtDB_Dep.Size = New System.Drawing.Size(493, 25)
        Me.txtDB_Dep.TabIndex = 4
        '
        'btnSelFile_Dep
        '
        Me.btnSelFile_Dep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelFile_Dep.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelFile_Dep.Location = New System.Drawing.Point(525, 104)
        Me.btnSelFile_Dep.Name = "btnSelFile_Dep"
        Me.btnSelFile_Dep.Size = New System.Drawing.Size(32, 23)
        Me.btnSelFile_Dep.TabIndex = 5
        Me.btnSelFile_Dep.Text = "..."
        Me.btnSelFile_Dep.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(464, 168)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 29)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(360, 168)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(96, 29)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmSourceFileSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(584, 203)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSelFile_Dep)
        Me.Controls.Add(Me.btnSelFile_medb)
        Me.Controls.Add(Me.txtDB_Dep)
        Me.Controls.Add(Me.txtDB_medb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSourceFileSelect"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "データベース 展開元ファイルの選択 - MEister Lite"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtDB_medb As TextBox
    Friend WithEvents btnSelFile_medb As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents txtDB_Dep As TextBox
    Friend WithEvents btnSelFile_Dep As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnOK As Button
End Class
