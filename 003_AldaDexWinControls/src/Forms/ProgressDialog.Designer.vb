Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgressDialog
    Inherits System.Windows.Forms.Form

    'フォームがオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lineL = New System.Windows.Forms.Label()
        Me.lineT = New System.Windows.Forms.Label()
        Me.lineR = New System.Windows.Forms.Label()
        Me.lineB = New System.Windows.Forms.Label()
        Me.progressBar2 = New AldaDex.Win.Controls.CustomControls.MarqueeProgressBar()
        Me.SuspendLayout()
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("メイリオ", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(13, 9)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(359, 85)
        Me.lblMessage.TabIndex = 0
        Me.lblMessage.Text = "Label1"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lineL
        '
        Me.lineL.BackColor = System.Drawing.Color.Aqua
        Me.lineL.Dock = System.Windows.Forms.DockStyle.Left
        Me.lineL.Location = New System.Drawing.Point(0, 1)
        Me.lineL.Name = "lineL"
        Me.lineL.Size = New System.Drawing.Size(1, 209)
        Me.lineL.TabIndex = 2
        '
        'lineT
        '
        Me.lineT.BackColor = System.Drawing.Color.Aqua
        Me.lineT.Dock = System.Windows.Forms.DockStyle.Top
        Me.lineT.Location = New System.Drawing.Point(0, 0)
        Me.lineT.Name = "lineT"
        Me.lineT.Size = New System.Drawing.Size(383, 1)
        Me.lineT.TabIndex = 2
        '
        'lineR
        '
        Me.lineR.BackColor = System.Drawing.Color.Aqua
        Me.lineR.Dock = System.Windows.Forms.DockStyle.Right
        Me.lineR.Location = New System.Drawing.Point(383, 0)
        Me.lineR.Name = "lineR"
        Me.lineR.Size = New System.Drawing.Size(1, 210)
        Me.lineR.TabIndex = 2
        '
        'lineB
        '
        Me.lineB.BackColor = System.Drawing.Color.Aqua
        Me.lineB.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lineB.Location = New System.Drawing.Point(0, 210)
        Me.lineB.Name = "lineB"
        Me.lineB.Size = New System.Drawing.Size(384, 1)
        Me.lineB.TabIndex = 2
        '
        'progressBar2
        '
        Me.progressBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progressBar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.progressBar2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.progressBar2.FrameColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.progressBar2.Location = New System.Drawing.Point(12, 183)
        Me.progressBar2.MarqueeAnimationSpeed = 5
        Me.progressBar2.MarqueeAnimationStep = 1
        Me.progressBar2.MarqueeWidth = 384
        Me.progressBar2.Name = "progressBar2"
        Me.progressBar2.Size = New System.Drawing.Size(360, 16)
        Me.progressBar2.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.progressBar2.TabIndex = 1
        '
        'ProgressDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(384, 211)
        Me.Controls.Add(Me.progressBar2)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.lineL)
        Me.Controls.Add(Me.lineT)
        Me.Controls.Add(Me.lineR)
        Me.Controls.Add(Me.lineB)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ProgressDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ProgressDialog"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Private progressBar2 As AldaDex.Win.Controls.CustomControls.MarqueeProgressBar
    Private WithEvents lineL As Label
    Private WithEvents lineT As Label
    Private WithEvents lineR As Label
    Private WithEvents lineB As Label
End Class
End Namespace
