Partial Public NotInheritable Class frmSplashScreen
    ''' <summary>
    ''' Update repaints the label and then the form at once, so a new message shows even while the
    ''' UI thread is still busy with startup work.
    ''' </summary>
    Public WriteOnly Property ProgressMsg() As String
        Set(ByVal Value As String)
            Me.Label1.Text = Value
            Me.Label1.Update()

            Me.Update()
        End Set
    End Property

    Private Sub frmSplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'タイトル（ApplicationTitle）にアセンブリ タイトルがある場合は、それ以外の場合はアプリケーション名をタイトルとして設定
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        'バージョン（Version）のラベル文字列を整形してバージョンを表示
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Dim VerString As String = Classes.UiUtil.GetVersionString()
        Version.Text = System.String.Format("Ver. {0}", VerString)
        Copyright.Text = My.Application.Info.Copyright

        ' GfrmSplash is set only on Load, so it stays Nothing until this form has been shown.
        AppDefinitions.GfrmSplash = Me
    End Sub

    ''' <summary>
    ''' CheckForIllegalCrossThreadCalls is shared, so this turns the check off for every control in
    ''' the process, not only this form.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows Form フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Cursor = Cursors.WaitCursor

        ' クロススレッドからの呼び出しの場合に、
        ' 例外をスローしない。
        Control.CheckForIllegalCrossThreadCalls = False

    End Sub

End Class
