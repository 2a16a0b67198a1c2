<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetGeneralItemCaption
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtAdditinalInfoCaption5 = New System.Windows.Forms.TextBox()
        Me.txtAdditinalInfoCaption4 = New System.Windows.Forms.TextBox()
        Me.txtAdditinalInfoCaption3 = New System.Windows.Forms.TextBox()
        Me.txtAdditinalInfoCaption2 = New System.Windows.Forms.TextBox()
        Me.txtAdditinalInfoCaption1 = New System.Windows.Forms.TextBox()
        Me.txtAdditinalInfoCaption10 = New System.Windows.Forms.TextBox()
        Me.txtAdditinalInfoCaption9 = New System.Windows.Forms.TextBox()
        Me.txtAdditinalInfoCaption8 = New System.Windows.Forms.TextBox()
        Me.txtAdditinalInfoCaption7 = New System.Windows.Forms.TextBox()
        Me.txtAdditinalInfoCaption6 = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtAdditinalInfoCaption5
        '
        Me.txtAdditinalInfoCaption5.Location = New System.Drawing.Point(40, 168)
        Me.txtAdditinalInfoCaption5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAdditinalInfoCaption5.Name = "txtAdditinalInfoCaption5"
        Me.txtAdditinalInfoCaption5.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoCaption5.TabIndex = 5
        '
        'txtAdditinalInfoCaption4
        '
        Me.txtAdditinalInfoCaption4.Location = New System.Drawing.Point(40, 136)
        Me.txtAdditinalInfoCaption4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAdditinalInfoCaption4.Name = "txtAdditinalInfoCaption4"
        Me.txtAdditinalInfoCaption4.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoCaption4.TabIndex = 4
        '
        'txtAdditinalInfoCaption3
        '
        Me.txtAdditinalInfoCaption3.Location = New System.Drawing.Point(40, 104)
        Me.txtAdditinalInfoCaption3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAdditinalInfoCaption3.Name = "txtAdditinalInfoCaption3"
        Me.txtAdditinalInfoCaption3.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoCaption3.TabIndex = 3
        '
        'txtAdditinalInfoCaption2
        '
        Me.txtAdditinalInfoCaption2.Location = New System.Drawing.Point(40, 72)
        Me.txtAdditinalInfoCaption2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAdditinalInfoCaption2.Name = "txtAdditinalInfoCaption2"
        Me.txtAdditinalInfoCaption2.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoCaption2.TabIndex = 2
        '
        'txtAdditinalInfoCaption1
        '
        Me.txtAdditinalInfoCaption1.Location = New System.Drawing.Point(40, 40)
        Me.txtAdditinalInfoCaption1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAdditinalInfoCaption1.Name = "txtAdditinalInfoCaption1"
        Me.txtAdditinalInfoCaption1.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoCaption1.TabIndex = 1
        '
        'txtAdditinalInfoCaption10
        '
        Me.txtAdditinalInfoCaption10.Location = New System.Drawing.Point(40, 328)
        Me.txtAdditinalInfoCaption10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAdditinalInfoCaption10.Name = "txtAdditinalInfoCaption10"
        Me.txtAdditinalInfoCaption10.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoCaption10.TabIndex = 10
        '
        'txtAdditinalInfoCaption9
        '
        Me.txtAdditinalInfoCaption9.Location = New System.Drawing.Point(40, 296)
        Me.txtAdditinalInfoCaption9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAdditinalInfoCaption9.Name = "txtAdditinalInfoCaption9"
        Me.txtAdditinalInfoCaption9.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoCaption9.TabIndex = 9
        '
        'txtAdditinalInfoCaption8
        '
        Me.txtAdditinalInfoCaption8.Location = New System.Drawing.Point(40, 264)
        Me.txtAdditinalInfoCaption8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAdditinalInfoCaption8.Name = "txtAdditinalInfoCaption8"
        Me.txtAdditinalInfoCaption8.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoCaption8.TabIndex = 8
        '
        'txtAdditinalInfoCaption7
        '
        Me.txtAdditinalInfoCaption7.Location = New System.Drawing.Point(40, 232)
        Me.txtAdditinalInfoCaption7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAdditinalInfoCaption7.Name = "txtAdditinalInfoCaption7"
        Me.txtAdditinalInfoCaption7.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoCaption7.TabIndex = 7
        '
        'txtAdditinalInfoCaption6
        '
        Me.txtAdditinalInfoCaption6.Location = New System.Drawing.Point(40, 200)
        Me.txtAdditinalInfoCaption6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAdditinalInfoCaption6.Name = "txtAdditinalInfoCaption6"
        Me.txtAdditinalInfoCaption6.Size = New System.Drawing.Size(176, 25)
        Me.txtAdditinalInfoCaption6.TabIndex = 6
        '
        'cmdOK
        '
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOK.Location = New System.Drawing.Point(40, 368)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 29)
        Me.cmdOK.TabIndex = 11
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(144, 368)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(96, 29)
        Me.cmdCancel.TabIndex = 12
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "項目名:"
        '
        'frmSetGeneralItemCaption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.whiteborder
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(252, 405)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtAdditinalInfoCaption10)
        Me.Controls.Add(Me.txtAdditinalInfoCaption9)
        Me.Controls.Add(Me.txtAdditinalInfoCaption8)
        Me.Controls.Add(Me.txtAdditinalInfoCaption7)
        Me.Controls.Add(Me.txtAdditinalInfoCaption6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtAdditinalInfoCaption5)
        Me.Controls.Add(Me.txtAdditinalInfoCaption4)
        Me.Controls.Add(Me.txtAdditinalInfoCaption3)
        Me.Controls.Add(Me.txtAdditinalInfoCaption2)
        Me.Controls.Add(Me.txtAdditinalInfoCaption1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetGeneralItemCaption"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "汎用項目の項目名編集"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAdditinalInfoCaption5 As TextBox
    Friend WithEvents txtAdditinalInfoCaption4 As TextBox
    Friend WithEvents txtAdditinalInfoCaption3 As TextBox
    Friend WithEvents txtAdditinalInfoCaption2 As TextBox
    Friend WithEvents txtAdditinalInfoCaption1 As TextBox
    Friend WithEvents txtAdditinalInfoCaption10 As TextBox
    Friend WithEvents txtAdditinalInfoCaption9 As TextBox
    Friend WithEvents txtAdditinalInfoCaption8 As TextBox
    Friend WithEvents txtAdditinalInfoCaption7 As TextBox
    Friend WithEvents txtAdditinalInfoCaption6 As TextBox
    Friend WithEvents cmdOK As Button
    Friend WithEvents cmdCancel As Button
    Friend WithEvents Label2 As Label
End Class
