<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPictureViewer
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tbrMain As System.Windows.Forms.ToolBar
    Friend WithEvents imgToolbar16 As System.Windows.Forms.ImageList
    Friend WithEvents tbbZoom As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbShowProperty As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSeparator1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents pctEquip As System.Windows.Forms.PictureBox
    Friend WithEvents stbInfo As System.Windows.Forms.StatusBar
    Friend WithEvents sbpFileName As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpImageFormat As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpImageSize As System.Windows.Forms.StatusBarPanel
    Friend WithEvents miClose As System.Windows.Forms.MenuItem

    'メモ: 以下のプロシージャは Windows フォーム デザイナに必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPictureViewer))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.miClose = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Line1 = New System.Windows.Forms.Label
        Me.tbrMain = New System.Windows.Forms.ToolBar
        Me.tbbSeparator1 = New System.Windows.Forms.ToolBarButton
        Me.tbbZoom = New System.Windows.Forms.ToolBarButton
        Me.tbbShowProperty = New System.Windows.Forms.ToolBarButton
        Me.imgToolbar16 = New System.Windows.Forms.ImageList(Me.components)
        Me.pctEquip = New System.Windows.Forms.PictureBox
        Me.stbInfo = New System.Windows.Forms.StatusBar
        Me.sbpFileName = New System.Windows.Forms.StatusBarPanel
        Me.sbpImageFormat = New System.Windows.Forms.StatusBarPanel
        Me.sbpImageSize = New System.Windows.Forms.StatusBarPanel
        Me.Panel1.SuspendLayout()
        CType(Me.sbpFileName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpImageFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpImageSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miClose})
        Me.MenuItem1.Text = "ファイル(&F)"
        '
        'miClose
        '
        Me.miClose.Index = 0
        Me.miClose.Shortcut = System.Windows.Forms.Shortcut.CtrlW
        Me.miClose.Text = "閉じる(&X)"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Line1)
        Me.Panel1.Controls.Add(Me.tbrMain)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(640, 26)
        Me.Panel1.TabIndex = 0
        '
        'Line1
        '
        Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line1.Location = New System.Drawing.Point(0, 24)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(640, 2)
        Me.Line1.TabIndex = 1
        '
        'tbrMain
        '
        Me.tbrMain.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tbrMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbSeparator1, Me.tbbZoom, Me.tbbShowProperty})
        Me.tbrMain.DropDownArrows = True
        Me.tbrMain.ImageList = Me.imgToolbar16
        Me.tbrMain.Location = New System.Drawing.Point(0, 0)
        Me.tbrMain.Name = "tbrMain"
        Me.tbrMain.ShowToolTips = True
        Me.tbrMain.Size = New System.Drawing.Size(640, 28)
        Me.tbrMain.TabIndex = 0
        Me.tbrMain.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'tbbSeparator1
        '
        Me.tbbSeparator1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbZoom
        '
        Me.tbbZoom.ImageIndex = 0
        Me.tbbZoom.Tag = "Zoom"
        Me.tbbZoom.Visible = False
        '
        'tbbShowProperty
        '
        Me.tbbShowProperty.ImageIndex = 1
        Me.tbbShowProperty.Tag = "Property"
        '
        'imgToolbar16
        '
        Me.imgToolbar16.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgToolbar16.ImageStream = CType(resources.GetObject("imgToolbar16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgToolbar16.TransparentColor = System.Drawing.Color.Transparent
        '
        'pctEquip
        '
        Me.pctEquip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pctEquip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pctEquip.Location = New System.Drawing.Point(0, 26)
        Me.pctEquip.Name = "pctEquip"
        Me.pctEquip.Size = New System.Drawing.Size(640, 480)
        Me.pctEquip.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctEquip.TabIndex = 1
        Me.pctEquip.TabStop = False
        '
        'stbInfo
        '
        Me.stbInfo.Location = New System.Drawing.Point(0, 506)
        Me.stbInfo.Name = "stbInfo"
        Me.stbInfo.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpFileName, Me.sbpImageFormat, Me.sbpImageSize})
        Me.stbInfo.ShowPanels = True
        Me.stbInfo.Size = New System.Drawing.Size(640, 22)
        Me.stbInfo.TabIndex = 2
        Me.stbInfo.Text = "StatusBar1"
        '
        'sbpFileName
        '
        Me.sbpFileName.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpFileName.Text = "StatusBarPanel1"
        Me.sbpFileName.Width = 101
        '
        'sbpImageFormat
        '
        Me.sbpImageFormat.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpImageFormat.Text = "StatusBarPanel1"
        Me.sbpImageFormat.Width = 101
        '
        'sbpImageSize
        '
        Me.sbpImageSize.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpImageSize.Text = "StatusBarPanel1"
        Me.sbpImageSize.Width = 101
        '
        'FC_PictureViewer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(640, 528)
        Me.Controls.Add(Me.pctEquip)
        Me.Controls.Add(Me.stbInfo)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "FC_PictureViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ピクチャービューワ"
        Me.Panel1.ResumeLayout(False)
        CType(Me.sbpFileName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpImageFormat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpImageSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
