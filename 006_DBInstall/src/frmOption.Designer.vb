<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSQLSetupFile = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lnkPasswordHelp = New System.Windows.Forms.LinkLabel()
        Me.txtSAPwd = New System.Windows.Forms.TextBox()
        Me.chkShowChars = New System.Windows.Forms.CheckBox()
        Me.chkShowProgress = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "SQL Server"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(88, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(248, 2)
        Me.Label2.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(260, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "セットアッププログラムを指定してください。"
        '
        'txtSQLSetupFile
        '
        Me.txtSQLSetupFile.Location = New System.Drawing.Point(16, 64)
        Me.txtSQLSetupFile.Name = "txtSQLSetupFile"
        Me.txtSQLSetupFile.Size = New System.Drawing.Size(280, 25)
        Me.txtSQLSetupFile.TabIndex = 3
        '
        'btnBrowse
        '
        Me.btnBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrowse.Location = New System.Drawing.Point(304, 64)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(28, 21)
        Me.btnBrowse.TabIndex = 4
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(188, 18)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "パスワードを設定してください。"
        '
        'lnkPasswordHelp
        '
        Me.lnkPasswordHelp.AutoSize = True
        Me.lnkPasswordHelp.Location = New System.Drawing.Point(200, 96)
        Me.lnkPasswordHelp.Name = "lnkPasswordHelp"
        Me.lnkPasswordHelp.Size = New System.Drawing.Size(140, 18)
        Me.lnkPasswordHelp.TabIndex = 6
        Me.lnkPasswordHelp.TabStop = True
        Me.lnkPasswordHelp.Text = "強力なパスワードとは？"
        '
        'txtSAPwd
        '
        Me.txtSAPwd.Location = New System.Drawing.Point(16, 112)
        Me.txtSAPwd.Name = "txtSAPwd"
        Me.txtSAPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSAPwd.Size = New System.Drawing.Size(176, 25)
        Me.txtSAPwd.TabIndex = 7
        '
        'chkShowChars
        '
        Me.chkShowChars.AutoSize = True
        Me.chkShowChars.Enabled = False
        Me.chkShowChars.Location = New System.Drawing.Point(200, 112)
        Me.chkShowChars.Name = "chkShowChars"
        Me.chkShowChars.Size = New System.Drawing.Size(87, 22)
        Me.chkShowChars.TabIndex = 8
        Me.chkShowChars.Text = "文字の表示"
        Me.chkShowChars.UseVisualStyleBackColor = True
        '
        'chkShowProgress
        '
        Me.chkShowProgress.AutoSize = True
        Me.chkShowProgress.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowProgress.Location = New System.Drawing.Point(8, 144)
        Me.chkShowProgress.Name = "chkShowProgress"
        Me.chkShowProgress.Size = New System.Drawing.Size(135, 22)
        Me.chkShowProgress.TabIndex = 9
        Me.chkShowProgress.Text = "進捗画面を表示する"
        Me.chkShowProgress.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(240, 232)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 25)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Location = New System.Drawing.Point(136, 232)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(96, 25)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(348, 263)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.chkShowProgress)
        Me.Controls.Add(Me.chkShowChars)
        Me.Controls.Add(Me.txtSAPwd)
        Me.Controls.Add(Me.lnkPasswordHelp)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtSQLSetupFile)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmOption"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "インストールのオプション"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSQLSetupFile As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lnkPasswordHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents txtSAPwd As System.Windows.Forms.TextBox
    Friend WithEvents chkShowChars As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowProgress As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
