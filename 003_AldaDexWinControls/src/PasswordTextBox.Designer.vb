<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordTextBox
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.pbShowPlaneText = New System.Windows.Forms.PictureBox()
        Me.txtBG = New System.Windows.Forms.TextBox()
        CType(Me.pbShowPlaneText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.BackColor = System.Drawing.SystemColors.Window
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPassword.Location = New System.Drawing.Point(4, 4)
        Me.txtPassword.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(76, 18)
        Me.txtPassword.TabIndex = 0
        '
        'pbShowPlaneText
        '
        Me.pbShowPlaneText.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbShowPlaneText.BackColor = System.Drawing.Color.Transparent
        Me.pbShowPlaneText.Image = Global.AldaDex.Win.Controls.My.Resources.Resources.PasswordPreview
        Me.pbShowPlaneText.Location = New System.Drawing.Point(81, 3)
        Me.pbShowPlaneText.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbShowPlaneText.Name = "pbShowPlaneText"
        Me.pbShowPlaneText.Size = New System.Drawing.Size(16, 16)
        Me.pbShowPlaneText.TabIndex = 1
        Me.pbShowPlaneText.TabStop = False
        '
        'txtBG
        '
        Me.txtBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBG.Location = New System.Drawing.Point(0, 0)
        Me.txtBG.Name = "txtBG"
        Me.txtBG.Size = New System.Drawing.Size(100, 25)
        Me.txtBG.TabIndex = 0
        Me.txtBG.TabStop = False
        '
        'PasswordTextBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.pbShowPlaneText)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtBG)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PasswordTextBox"
        Me.Size = New System.Drawing.Size(100, 25)
        CType(Me.pbShowPlaneText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents pbShowPlaneText As System.Windows.Forms.PictureBox
    Friend WithEvents txtBG As System.Windows.Forms.TextBox

End Class
