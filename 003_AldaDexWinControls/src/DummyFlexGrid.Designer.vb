<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DummyFlexGrid
	Inherits System.Windows.Forms.UserControl

	'UserControl overrides dispose to clean up the component list.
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
		Me.FlexGridBase1 = New FlexGrid()
		CType(Me.FlexGridBase1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'FlexGridBase1
		'
		Me.FlexGridBase1.ColumnInfo = "10,1,0,0,0,90,Columns:"
		Me.FlexGridBase1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.FlexGridBase1.Location = New System.Drawing.Point(0, 0)
		Me.FlexGridBase1.Name = "FlexGridBase1"
		Me.FlexGridBase1.Rows.DefaultSize = 18
		Me.FlexGridBase1.Size = New System.Drawing.Size(150, 150)
		Me.FlexGridBase1.TabIndex = 0
		'
		'FlexGrid2
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.FlexGridBase1)
		Me.Name = "FlexGrid2"
		CType(Me.FlexGridBase1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents FlexGridBase1 As FlexGrid

End Class
