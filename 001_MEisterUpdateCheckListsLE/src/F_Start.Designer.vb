<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class F_Start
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Start))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnBrowseCheckListDir = New System.Windows.Forms.Button()
        Me.txtCheckListDir = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnDB_Confirm = New System.Windows.Forms.Button()
        Me.txtDB_Database = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDB_Password = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDB_UsreID = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDB_Server = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(440, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "MEister のチェックリスト (日常点検・定期点検) のファイル名を修正します。"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnBrowseCheckListDir)
        Me.GroupBox1.Controls.Add(Me.txtCheckListDir)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 228)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(776, 55)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ターゲットフォルダー:"
        '
        'btnBrowseCheckListDir
        '
        Me.btnBrowseCheckListDir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowseCheckListDir.Location = New System.Drawing.Point(738, 25)
        Me.btnBrowseCheckListDir.Name = "btnBrowseCheckListDir"
        Me.btnBrowseCheckListDir.Size = New System.Drawing.Size(32, 23)
        Me.btnBrowseCheckListDir.TabIndex = 1
        Me.btnBrowseCheckListDir.Text = "..."
        Me.btnBrowseCheckListDir.UseVisualStyleBackColor = True
        '
        'txtCheckListDir
        '
        Me.txtCheckListDir.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCheckListDir.Location = New System.Drawing.Point(6, 24)
        Me.txtCheckListDir.Name = "txtCheckListDir"
        Me.txtCheckListDir.Size = New System.Drawing.Size(726, 25)
        Me.txtCheckListDir.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnDB_Confirm)
        Me.GroupBox2.Controls.Add(Me.txtDB_Database)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtDB_Password)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtDB_UsreID)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtDB_Server)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 289)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(776, 55)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "データベース:"
        '
        'btnDB_Confirm
        '
        Me.btnDB_Confirm.Location = New System.Drawing.Point(706, 25)
        Me.btnDB_Confirm.Name = "btnDB_Confirm"
        Me.btnDB_Confirm.Size = New System.Drawing.Size(64, 23)
        Me.btnDB_Confirm.TabIndex = 8
        Me.btnDB_Confirm.Text = "確認"
        Me.btnDB_Confirm.UseVisualStyleBackColor = True
        '
        'txtDB_Database
        '
        Me.txtDB_Database.Location = New System.Drawing.Point(594, 24)
        Me.txtDB_Database.Name = "txtDB_Database"
        Me.txtDB_Database.Size = New System.Drawing.Size(100, 25)
        Me.txtDB_Database.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(520, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 18)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Database:"
        '
        'txtDB_Password
        '
        Me.txtDB_Password.Location = New System.Drawing.Point(442, 24)
        Me.txtDB_Password.Name = "txtDB_Password"
        Me.txtDB_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtDB_Password.Size = New System.Drawing.Size(72, 25)
        Me.txtDB_Password.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(368, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 18)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Password:"
        '
        'txtDB_UsreID
        '
        Me.txtDB_UsreID.Location = New System.Drawing.Point(290, 24)
        Me.txtDB_UsreID.Name = "txtDB_UsreID"
        Me.txtDB_UsreID.Size = New System.Drawing.Size(72, 25)
        Me.txtDB_UsreID.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(230, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "UserID:"
        '
        'txtDB_Server
        '
        Me.txtDB_Server.Location = New System.Drawing.Point(64, 24)
        Me.txtDB_Server.Name = "txtDB_Server"
        Me.txtDB_Server.Size = New System.Drawing.Size(160, 25)
        Me.txtDB_Server.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Server:"
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(713, 415)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(75, 23)
        Me.btnGo.TabIndex = 3
        Me.btnGo.Text = "開始"
        Me.btnGo.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(560, 180)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 207)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(576, 18)
        Me.LinkLabel1.TabIndex = 5
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "(参考) Excel では、ファイル名またはフォルダー パスの一部の特殊文字が完全にサポートされて" &
    "いません"
        '
        'F_Start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnGo)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "F_Start"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MEisterLE - チェックリスト -"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnBrowseCheckListDir As Button
    Friend WithEvents txtCheckListDir As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtDB_Server As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents btnDB_Confirm As Button
    Friend WithEvents txtDB_Database As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtDB_Password As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtDB_UsreID As TextBox
    Friend WithEvents btnGo As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
End Class
