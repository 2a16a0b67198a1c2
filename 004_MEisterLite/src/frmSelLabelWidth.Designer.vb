<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelLabelWidth
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelLabelWidth))
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.opt36 = New System.Windows.Forms.RadioButton
		Me.opt24 = New System.Windows.Forms.RadioButton
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
		Me.GroupBox1.Controls.Add(Me.opt36)
		Me.GroupBox1.Controls.Add(Me.opt24)
		Me.GroupBox1.Location = New System.Drawing.Point(24, 16)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(264, 72)
		Me.GroupBox1.TabIndex = 1
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "印刷するラベルの幅を選択してください。"
		'
		'opt36
		'
		Me.opt36.AutoSize = True
		Me.opt36.Location = New System.Drawing.Point(152, 32)
		Me.opt36.Name = "opt36"
		Me.opt36.Size = New System.Drawing.Size(64, 22)
		Me.opt36.TabIndex = 1
		Me.opt36.Text = "36mm"
		'
		'opt24
		'
		Me.opt24.AutoSize = True
		Me.opt24.Checked = True
		Me.opt24.Location = New System.Drawing.Point(56, 32)
		Me.opt24.Name = "opt24"
		Me.opt24.Size = New System.Drawing.Size(64, 22)
		Me.opt24.TabIndex = 0
		Me.opt24.TabStop = True
		Me.opt24.Text = "24mm"
		'
		'cmdCancel
		'
		Me.cmdCancel.BackgroundImage = CType(resources.GetObject("cmdCancel.BackgroundImage"), System.Drawing.Image)
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdCancel.Location = New System.Drawing.Point(208, 96)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.Size = New System.Drawing.Size(96, 29)
		Me.cmdCancel.TabIndex = 4
		Me.cmdCancel.Text = "Cancel"
		'
		'cmdOK
		'
		Me.cmdOK.BackgroundImage = CType(resources.GetObject("cmdOK.BackgroundImage"), System.Drawing.Image)
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdOK.Location = New System.Drawing.Point(104, 96)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(96, 29)
		Me.cmdOK.TabIndex = 3
		Me.cmdOK.Text = "OK"
		'
		'frmSelLabelWidth
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackgroundImage = My.Resources.Resources.whiteborder
		Me.ClientSize = New System.Drawing.Size(314, 133)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.GroupBox1)
		Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSelLabelWidth"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "ラベルの選択"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents opt36 As System.Windows.Forms.RadioButton
	Friend WithEvents opt24 As System.Windows.Forms.RadioButton
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents cmdOK As System.Windows.Forms.Button
#End Region
End Class
