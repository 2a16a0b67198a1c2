' Declares the fields of a WinForms window that shows and edits one catalog entry of type
' MECatalog. Some fields form the window frame: a MainMenu with save, delete and close items, a
' ToolBar with save, delete, undo, print and catalog buttons, and a StatusBar with info,
' registration-date and update-date panels. Others are a picture box with a select button and
' inputs for name, approval number, category, maker, supplier, model number, memo, price, life
' span, and sales and support dates. Beside the controls it keeps the entry being edited, an array
' of controls and an array of attached file IDs held as Long values.
Partial Public Class frmCatalogEntry
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field here is declared WithEvents, so a handler can bind to it with a Handles
    ''' clause, and that binding follows the field when it is reassigned. Friend lets any code in
    ''' the same assembly reach these controls.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents miSave As System.Windows.Forms.MenuItem
    Friend WithEvents miDelete As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents miClose As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents img16 As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnDelete As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnUndo As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnRefCatalog As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents sbpInfo As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpDateOfRegister As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpDateOfUpdate As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lblImage As System.Windows.Forms.Label
    Friend WithEvents cmdSelPict As System.Windows.Forms.Button
    Friend WithEvents pctCatalog As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEquipName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtApprovalNo As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' The category, maker, supplier and model number inputs are ComboBox fields, not TextBox
    ''' fields, so they can offer a list of entries, and whether free text is also accepted depends
    ''' on each box's DropDownStyle.
    ''' </summary>
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents cboMaker As System.Windows.Forms.ComboBox
    Friend WithEvents cboSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboModelNo As System.Windows.Forms.ComboBox
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents pnlTabs As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPurchaseEquips As System.Windows.Forms.Button
    Friend WithEvents chkPurchaseRecord As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nudLife As System.Windows.Forms.NumericUpDown
    Friend WithEvents dtpDateOfSalesBeginning As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtFixedPrice As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A DateTimePicker's Value is a non-nullable DateTime, so these CheckBox fields for end of
    ''' sales and end of support are what can record whether either end date applies at all.
    ''' </summary>
    Friend WithEvents chkEndOfSales As System.Windows.Forms.CheckBox
    Friend WithEvents chkEndOfSupport As System.Windows.Forms.CheckBox
    Friend WithEvents pnlEndOfSales As System.Windows.Forms.Panel
    Friend WithEvents lblEndOfSales As System.Windows.Forms.Label
    Friend WithEvents dtpDateOfSalesEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnlEndOfSupport As System.Windows.Forms.Panel
    Friend WithEvents lblSupportEnd As System.Windows.Forms.Label
    Friend WithEvents dtpDateOfSupportEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes this array Private, and it stays Nothing until it is assigned, so
    ''' any loop over it must first check for Nothing.
    ''' </summary>
    Dim BlinkControls As Control()

    '表示,編集中のカタログエントリ
    Private _CardSourceValue As MECatalog
    ''' <summary>
    ''' Public field of the same MECatalog type as the private _CardSourceValue. Because it is a
    ''' plain field, not a property, assigning it raises no event and runs no check, and it is
    ''' Nothing until set.
    ''' </summary>
    Public EdittedCardSource As MECatalog

    '各コンボボックスアイテム読込済みフラグ

    '添付ファイルのID一覧
    Dim _AttachedFileID As Long()

End Class
