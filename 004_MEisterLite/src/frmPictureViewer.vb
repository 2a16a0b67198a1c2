''' <summary>
''' Shows one image, described by the PictureInfo assigned to PictureSource before the form is
''' shown. On Load, PictureSource_Load opens the file and fills the caption, tooltip and status-bar
''' panels from that PictureInfo. It then sizes the window so the picture box matches the image,
''' shrunk to fit the primary screen's working area. If no source is set or the file cannot be
''' opened, the display is blanked instead. The Closed handler disposes whatever image was loaded.
''' </summary>
Public Class frmPictureViewer

#Region "フォーム内変数"
    ''' <summary>
    ''' Read only in PictureSource_Load, so assigning it after Load changes nothing on screen.
    ''' </summary>
    Private _PictureSource As PictureInfo
#End Region


#Region "プロパティ"

    Public Property PictureSource() As PictureInfo
        Get
            Return _PictureSource
        End Get
        Set(ByVal Value As PictureInfo)
            _PictureSource = Value
        End Set
    End Property
#End Region

    Public Sub New()

        MyBase.New()

        '---------------------------------------------------------------------
        '   通常のフォーム初期化処理
        '---------------------------------------------------------------------
        InitializeComponent()

        '---------------------------------------------------------------------
        '   フォーム変数の初期化
        '---------------------------------------------------------------------
        Me.Text = "ピクチャービューワ - MEister LE"

    End Sub


#Region "フォームロード/クローズ処理"
    Private Sub FC_PictureViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '---------------------------------------------------------------------
        '   フォーム初期化
        '---------------------------------------------------------------------
        Call PictureSource_Load()

    End Sub

    Private Sub FC_PictureViewer_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        '---------------------------------------------------------------------
        '   リソースの開放
        '---------------------------------------------------------------------
        If Not IsNothing(pctEquip.Image) Then
            ' pctEquip.Image stays Nothing when loading failed, which is why the check comes
            ' first.
            pctEquip.Image.Dispose()
        End If

    End Sub
#End Region

#Region "フォーム初期化処理"
    Private Sub PictureSource_Load()

        Dim iTooltip As New ToolTip
        Dim iImage As Image = Nothing

        If Not IsNothing(_PictureSource) Then
            ' Any exception from FromFile, such as a missing file or an unsupported format, is
            ' handled like an unset source.
            Try
                iImage = Image.FromFile(_PictureSource.FileFullName)
            Catch ex As Exception
                iImage = Nothing
            End Try
        End If

        ' With no source or no loadable image, the panels are blanked and the toolbar buttons disabled.
        If IsNothing(iImage) Then

            '---------------------------------------------------------------------
            '   PictureSourceがセットされていない場合は処理をスキップする
            '   （全ての表示が装置イメージNo Imageとなる）
            '---------------------------------------------------------------------
            pctEquip.Image = Nothing

            iTooltip.SetToolTip(Me.pctEquip, "画像を表示できません。")

            Me.Text = "ピクチャービューワ [画像を表示できません。]"
            sbpFileName.Text = ""
            sbpImageFormat.Text = ""
            sbpImageSize.Text = ""

            tbbShowProperty.Enabled = False
            tbbZoom.Enabled = False

            Exit Sub

        End If

        ' Image.FromFile keeps the file open until the image is disposed on close; a missing or
        ' unreadable file leaves the display blank above.
        pctEquip.Image = iImage

        iTooltip.SetToolTip(Me.pctEquip, _PictureSource.ImageFormat)

        Me.Text = "ピクチャービューワ [" & _PictureSource.FileFullName & "]"
        sbpFileName.Text = _PictureSource.FileName
        sbpImageFormat.Text = _PictureSource.ImageFormat
        ' The size shown comes from PictureInfo, not from the loaded image.
        sbpImageSize.Text = "W:" & _PictureSource.ImageWidth & " x H:" & _PictureSource.ImageHeight

        ' The form size minus the picture box size is the space taken by the borders and other
        ' controls, so adding it to the image size makes the picture box exactly image-sized; for
        ' example, an image 800 wide on a form 400 wide with a 384-wide box gives a form 816 wide.
        Me.Width = _PictureSource.ImageWidth + (Me.Width - pctEquip.Width)
        Me.Height = _PictureSource.ImageHeight + (Me.Height - pctEquip.Height)

        If Me.Width > Screen.PrimaryScreen.WorkingArea.Width Then
            Me.Width = Screen.PrimaryScreen.WorkingArea.Width
            ' For example, a 2000x1000 image on a 1280-wide working area gives a width of 1280 and
            ' a height of 1280 / 2000 * 1000 = 640, with the Double result rounded into the
            ' Integer property.
            Me.Height = Me.Width / _PictureSource.ImageWidth * _PictureSource.ImageHeight
            Me.Left = 0
            Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        End If
        ' Checked after the width pass, so a form narrowed above can still be shortened here.
        If Me.Height > Screen.PrimaryScreen.WorkingArea.Height Then
            Me.Height = Screen.PrimaryScreen.WorkingArea.Height
            Me.Width = Me.Height / _PictureSource.ImageHeight * _PictureSource.ImageWidth
            Me.Top = 0
            Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        End If

    End Sub
#End Region

#Region "フォームメニュー操作"
    Private Sub miClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miClose.Click

        ' Closing raises Closed, which disposes the image.
        Me.Close()

    End Sub
#End Region

#Region "フォームツールバー操作"
    Private Sub tbrMain_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbrMain.ButtonClick

        Select Case e.Button.Tag
            Case "Zoom"
            Case "Property"
        End Select

        Exit Sub

    End Sub
#End Region

End Class
