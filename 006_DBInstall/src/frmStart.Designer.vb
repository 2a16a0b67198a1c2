<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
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
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStart))
    Me.btnCancel = New System.Windows.Forms.Button()
    Me.lblMessage3 = New System.Windows.Forms.Label()
    Me.lblMessage1 = New System.Windows.Forms.Label()
    Me.lblMessage2 = New System.Windows.Forms.Label()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.line1 = New System.Windows.Forms.Label()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.lblVersion = New System.Windows.Forms.Label()
    Me.gbxCondition = New System.Windows.Forms.GroupBox()
    Me.progressBar2 = New System.Windows.Forms.ProgressBar()
    Me.lnkShowLog = New System.Windows.Forms.LinkLabel()
    Me.progressBar = New System.Windows.Forms.ProgressBar()
    Me.lblMessage4 = New System.Windows.Forms.Label()
    Me.btnOption = New System.Windows.Forms.Button()
    Me.btnSubmit = New System.Windows.Forms.Button()
    Me.bgWorker = New System.ComponentModel.BackgroundWorker()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.Panel1.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.gbxCondition.SuspendLayout()
    Me.SuspendLayout()
    '
    'btnCancel
    '
    Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnCancel.Location = New System.Drawing.Point(456, 360)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(96, 25)
    Me.btnCancel.TabIndex = 1
    Me.btnCancel.Text = "キャンセル"
    Me.btnCancel.UseVisualStyleBackColor = True
    '
    'lblMessage3
    '
    Me.lblMessage3.AutoSize = True
    Me.lblMessage3.Location = New System.Drawing.Point(32, 88)
    Me.lblMessage3.Name = "lblMessage3"
    Me.lblMessage3.Size = New System.Drawing.Size(140, 18)
    Me.lblMessage3.TabIndex = 0
    Me.lblMessage3.Text = "状況を確認しています..."
    '
    'lblMessage1
    '
    Me.lblMessage1.AutoSize = True
    Me.lblMessage1.BackColor = System.Drawing.Color.White
    Me.lblMessage1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblMessage1.Location = New System.Drawing.Point(24, 8)
    Me.lblMessage1.Name = "lblMessage1"
    Me.lblMessage1.Size = New System.Drawing.Size(116, 18)
    Me.lblMessage1.TabIndex = 3
    Me.lblMessage1.Text = "インストールの確認"
    '
    'lblMessage2
    '
    Me.lblMessage2.AutoSize = True
    Me.lblMessage2.BackColor = System.Drawing.Color.White
    Me.lblMessage2.Location = New System.Drawing.Point(40, 24)
    Me.lblMessage2.Name = "lblMessage2"
    Me.lblMessage2.Size = New System.Drawing.Size(424, 18)
    Me.lblMessage2.TabIndex = 4
    Me.lblMessage2.Text = "インストールを開始するには インストール ボタンをクリックしてください。"
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.White
    Me.Panel1.Controls.Add(Me.lblMessage1)
    Me.Panel1.Controls.Add(Me.lblMessage2)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel1.Location = New System.Drawing.Point(0, 0)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(564, 54)
    Me.Panel1.TabIndex = 5
    '
    'line1
    '
    Me.line1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.line1.Dock = System.Windows.Forms.DockStyle.Top
    Me.line1.Location = New System.Drawing.Point(0, 54)
    Me.line1.Name = "line1"
    Me.line1.Size = New System.Drawing.Size(564, 2)
    Me.line1.TabIndex = 6
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.lblVersion)
    Me.Panel2.Controls.Add(Me.gbxCondition)
    Me.Panel2.Controls.Add(Me.lblMessage3)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel2.Location = New System.Drawing.Point(0, 56)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(564, 300)
    Me.Panel2.TabIndex = 7
    '
    'lblVersion
    '
    Me.lblVersion.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlDark
    Me.lblVersion.Location = New System.Drawing.Point(340, 288)
    Me.lblVersion.Name = "lblVersion"
    Me.lblVersion.Size = New System.Drawing.Size(220, 12)
    Me.lblVersion.TabIndex = 2
    Me.lblVersion.Text = "Label1"
    Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'gbxCondition
    '
    Me.gbxCondition.Controls.Add(Me.progressBar2)
    Me.gbxCondition.Controls.Add(Me.lnkShowLog)
    Me.gbxCondition.Controls.Add(Me.progressBar)
    Me.gbxCondition.Controls.Add(Me.lblMessage4)
    Me.gbxCondition.Location = New System.Drawing.Point(8, 168)
    Me.gbxCondition.Name = "gbxCondition"
    Me.gbxCondition.Size = New System.Drawing.Size(536, 112)
    Me.gbxCondition.TabIndex = 1
    Me.gbxCondition.TabStop = False
    Me.gbxCondition.Text = "状態"
    '
    'progressBar2
    '
    Me.progressBar2.Location = New System.Drawing.Point(16, 72)
    Me.progressBar2.Name = "progressBar2"
    Me.progressBar2.Size = New System.Drawing.Size(504, 23)
    Me.progressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
    Me.progressBar2.TabIndex = 3
    '
    'lnkShowLog
    '
    Me.lnkShowLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lnkShowLog.AutoSize = True
    Me.lnkShowLog.Location = New System.Drawing.Point(328, 96)
    Me.lnkShowLog.Name = "lnkShowLog"
    Me.lnkShowLog.Size = New System.Drawing.Size(200, 18)
    Me.lnkShowLog.TabIndex = 2
    Me.lnkShowLog.TabStop = True
    Me.lnkShowLog.Text = "セットアップ ログ ファイル の表示"
    '
    'progressBar
    '
    Me.progressBar.Location = New System.Drawing.Point(16, 40)
    Me.progressBar.Name = "progressBar"
    Me.progressBar.Size = New System.Drawing.Size(504, 23)
    Me.progressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
    Me.progressBar.TabIndex = 1
    '
    'lblMessage4
    '
    Me.lblMessage4.AutoSize = True
    Me.lblMessage4.Location = New System.Drawing.Point(24, 24)
    Me.lblMessage4.Name = "lblMessage4"
    Me.lblMessage4.Size = New System.Drawing.Size(46, 18)
    Me.lblMessage4.TabIndex = 0
    Me.lblMessage4.Text = "Label1"
    '
    'btnOption
    '
    Me.btnOption.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnOption.Location = New System.Drawing.Point(8, 360)
    Me.btnOption.Name = "btnOption"
    Me.btnOption.Size = New System.Drawing.Size(120, 25)
    Me.btnOption.TabIndex = 8
    Me.btnOption.Text = "オプション...(&O)"
    Me.btnOption.UseVisualStyleBackColor = True
    '
    'btnSubmit
    '
    Me.btnSubmit.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnSubmit.Location = New System.Drawing.Point(328, 360)
    Me.btnSubmit.Name = "btnSubmit"
    Me.btnSubmit.Size = New System.Drawing.Size(120, 25)
    Me.btnSubmit.TabIndex = 9
    Me.btnSubmit.Text = "インストール(&I)"
    Me.ToolTip1.SetToolTip(Me.btnSubmit, "管理ツール オプションを選択するには Control キーを押下しながらクリックしてください。")
    Me.btnSubmit.UseVisualStyleBackColor = True
    '
    'frmStart
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(564, 389)
    Me.ControlBox = False
    Me.Controls.Add(Me.btnSubmit)
    Me.Controls.Add(Me.btnOption)
    Me.Controls.Add(Me.Panel2)
    Me.Controls.Add(Me.line1)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.btnCancel)
    Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmStart"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "データベースのインストール - MEister LE"
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    Me.gbxCondition.ResumeLayout(False)
    Me.gbxCondition.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents btnCancel As System.Windows.Forms.Button
  Friend WithEvents lblMessage3 As System.Windows.Forms.Label
  Friend WithEvents lblMessage1 As System.Windows.Forms.Label
  Friend WithEvents lblMessage2 As System.Windows.Forms.Label
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents line1 As System.Windows.Forms.Label
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents gbxCondition As System.Windows.Forms.GroupBox
  Friend WithEvents progressBar As System.Windows.Forms.ProgressBar
  Friend WithEvents lblMessage4 As System.Windows.Forms.Label
  Friend WithEvents lblVersion As System.Windows.Forms.Label
  Friend WithEvents lnkShowLog As System.Windows.Forms.LinkLabel
  Friend WithEvents btnOption As System.Windows.Forms.Button
  Friend WithEvents btnSubmit As System.Windows.Forms.Button
  Friend WithEvents bgWorker As System.ComponentModel.BackgroundWorker
  Friend WithEvents progressBar2 As System.Windows.Forms.ProgressBar
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
