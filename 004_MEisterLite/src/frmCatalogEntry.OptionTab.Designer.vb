Option Strict Off
Option Explicit On
Partial Class frmCatalogEntry
	Inherits System.Windows.Forms.Form
	Friend WithEvents Label25 As System.Windows.Forms.Label
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents btnEquipsUpdate As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
	Friend WithEvents tbpOption As System.Windows.Forms.TabPage
	Friend WithEvents cmdEditAdditinalInfoCaptions As System.Windows.Forms.Button
	Friend WithEvents txtAdditinalInfoValue10 As System.Windows.Forms.TextBox
    Friend WithEvents txtAdditinalInfoValue5 As System.Windows.Forms.TextBox
	Friend WithEvents lblAdditinalInfoCaption10 As System.Windows.Forms.Label
    Friend WithEvents txtAdditinalInfoValue9 As System.Windows.Forms.TextBox
	Friend WithEvents lblAdditinalInfoCaption5 As System.Windows.Forms.Label
	Friend WithEvents lblAdditinalInfoCaption9 As System.Windows.Forms.Label
	Friend WithEvents txtAdditinalInfoValue4 As System.Windows.Forms.TextBox
	Friend WithEvents txtAdditinalInfoValue8 As System.Windows.Forms.TextBox
	Friend WithEvents lblAdditinalInfoCaption4 As System.Windows.Forms.Label
	Friend WithEvents lblAdditinalInfoCaption8 As System.Windows.Forms.Label
    Friend WithEvents txtAdditinalInfoValue3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAdditinalInfoValue7 As System.Windows.Forms.TextBox
	Friend WithEvents lblAdditinalInfoCaption3 As System.Windows.Forms.Label
	Friend WithEvents lblAdditinalInfoCaption7 As System.Windows.Forms.Label
	Friend WithEvents txtAdditinalInfoValue2 As System.Windows.Forms.TextBox
	Friend WithEvents txtAdditinalInfoValue6 As System.Windows.Forms.TextBox
	Friend WithEvents lblAdditinalInfoCaption2 As System.Windows.Forms.Label
	Friend WithEvents lblAdditinalInfoCaption6 As System.Windows.Forms.Label
	Friend WithEvents txtAdditinalInfoValue1 As System.Windows.Forms.TextBox
	Friend WithEvents lblAdditinalInfoCaption1 As System.Windows.Forms.Label
	Friend WithEvents cmiSearch As System.Windows.Forms.MenuItem
End Class
