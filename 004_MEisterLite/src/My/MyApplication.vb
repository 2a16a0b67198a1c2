' Runs the application's startup sequence before the main form opens. The sequence reads the
' /debug and /setup switches, clears temporary icon files, and runs date and license checks. It
' then loads settings from the INI file and the registry. When the setup switch is given or no
' server is configured, it installs or configures the database, then connects to it and loads
' master and global settings. Progress goes to the splash screen as one growing text, and on
' shutdown the database connection is closed.
Imports GlobalDefinitions
Imports MEisterLite.ADO
Imports System.Diagnostics

Namespace My
Partial Friend Class MyApplication

    ''' <summary>
    ''' Closes the connection opened by DB_Connect during startup.
    ''' </summary>
    Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
        ' データベースとの接続を解消
        DB_Close()
    End Sub

    Private Sub MyApplication_StartupNextInstance(sender As Object, e As ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
    End Sub

    ' Windows フォーム アプリケーションの起動イベント
    '       * このイベントハンドラーは、MyApplication の最初のインスタンスが起動された場合にのみ実行されます。
    Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        ' Holds every splash line written so far; each step appends to it and resends the whole
        ' text.
        Dim message As String
        Dim connect As Integer
        Dim RetryCount As Integer
        Dim CommandLineEx As String
        Dim drvRoot As String           ' システムドライブの文字表現
        Dim FirstBootFilename As String ' 初回起動ログファイル"FirstBoot.xml"
        Dim mustRestart As Boolean

        '---------------------------------------------------------------------------------------
        ' デバッグモードチェック
        '---------------------------------------------------------------------------------------
        Definitions.IsDebugging = False
        ' The first element is the executable path, so it never matches. Only an exact "/debug" or
        ' "/setup" is recognised, in any letter case.
        For Each CommandLineEx In Environment.GetCommandLineArgs
            ' コマンドライン設定文字列表記を変換
            If CommandLineEx.ToLower = "/debug" Then
                Definitions.IsDebugging = True
            ElseIf CommandLineEx.ToLower = "/setup" Then
                Definitions.DoSetup = True
            End If
        Next
        If Definitions.IsDebugging Then
            MessageBox.Show("デバッグフラグが指定されています。",
                            "デバッグ情報",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.None)
        End If

        If Definitions.DoSetup Then
            MessageBox.Show("セットアップ実行フラグが指定されています。",
                            "デバッグ情報",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.None)
        End If

        '---------------------------------------------------------------------------------------
        ' クリーンアップ処理
        '---------------------------------------------------------------------------------------
        CleanUp()

        '---------------------------------------------------------------------------------------
        ' 初期設定情報の読み込み
        '---------------------------------------------------------------------------------------
        message = ""
        mustRestart = False

        ' Pauses 100 ms before the date checks.
        System.Threading.Thread.Sleep(100)

        '-------------------------------------------------------
        '   値の取得を試みる。改ざんされているようなら終了する
        '-------------------------------------------------------
        If Authorizer.Main.DateCheck_OnBoot() = False Then
            ' A failed check ends the process at once, before any settings are loaded.
            MessageBox.Show("起動できません。" & vbCrLf & vbCrLf & "(エラーコード: -2759)", "MEisterLE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End If

        '以下の日付取得でエラーとなるため、この位置で日付チェックのみを実行するようにした
        If Authorizer.Main.DateCheck_LastBoot() = False Then
            MessageBox.Show("起動できません。" & vbCrLf & vbCrLf & "(エラーコード: -2700)", "MEisterLE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End If

        message &= "初期設定情報(1) を読み込み中……" & vbCrLf
        SplashScreen_MessageAdd(message)
        ' Runs before the license and database steps, since DBInfo.Server and the flags tested
        ' below are read after this call and RegInfo_Load.
        Definitions_Load()              ' 初期設定情報を読み込み
        message &= "初期設定情報(1) を読み込みました。" & vbCrLf
        SplashScreen_MessageAdd(message)

        message &= "初期設定情報(2) を読み込み中……" & vbCrLf
        SplashScreen_MessageAdd(message)
        RegInfo_Load()                  ' レジストリ設定情報を読み込み
        message &= "初期設定情報(2) を読み込みました。" & vbCrLf
        SplashScreen_MessageAdd(message)

        message &= "ライセンス認証チェック中……" & vbCrLf
        SplashScreen_MessageAdd(message)
        If Definitions.DoSetup Then
            ' セットアップ時のみ
        Else
            ' Without the setup switch, a failed authorization ends the process without a message
            ' of its own. With the switch, the check is skipped entirely.
            If Not Authorizer.Main.IsAuthorized Then
                End
            End If
        End If
        message &= "ライセンス認証 をチェックしました。" & vbCrLf
        SplashScreen_MessageAdd(message)

        If Definitions.DoSetup Then             ' セットアップフラグを付与してあるときは体験版として扱う
            ' A setup run always shows the trial banner below, with RemainDays as its figure.
            IsDemoRun = True
        End If
        If IsDemoRun Then     ' 体験版
            message &= vbCrLf
            message &= "★★★★★★★★★★★★★" & vbCrLf
            message &= "★　これは体験版です" & vbCrLf & "★　残り使用可能日数 " & RemainDays.ToString & "日" & vbCrLf
            message &= "★★★★★★★★★★★★★" & vbCrLf
            message &= vbCrLf
            SplashScreen_MessageAdd(message)
            ' Keeps the trial banner on screen for 1.5 seconds.
            System.Threading.Thread.Sleep(1500)
        End If

        '-------------------------------------------------------
        '   ○データベースの設定
        ' IniFile が破損していた場合、IniFile を生成しなおす＝インストールされていないと判定される
        '-------------------------------------------------------
        If Definitions.DoSetup OrElse String.IsNullOrEmpty(DBInfo.Server) Then
            ' Reached only with the setup switch or an empty server name, which a rebuilt INI file
            ' leaves behind.
            message &= "データベースを調べています..." & vbCrLf
            SplashScreen_MessageAdd(message)

            ' The setup switch forces the install branch even if SQL Server is already present.
            If Definitions.DoSetup OrElse Not DBInstall.Common.IsSQLServerInstalled() Then
                '----- 未インストール -----
                message &= "データベースはインストールされていません。" & vbCrLf
                SplashScreen_MessageAdd(message)
                ' Without administrator rights, the install cannot run, so the user is told to
                ' restart as administrator. Environment.Exit(-1) then ends the process, and the
                ' End after it is not reached.
                If Not Common.IsAdministrator Then
                    ' 今、管理者権限で実行していないときは警告を表示
                    Dim sb As New System.Text.StringBuilder
                    sb.Length = 0
                    sb.AppendFormat("{0} をインストールしていただき、ありがとうございます。", "MEisterLE").AppendLine.AppendLine()
                    sb.Append("初期設定をおこなう必要があります。").AppendLine()
                    sb.Append("一旦このプログラムが終了しますので、管理者としてプログラムを実行してください。").AppendLine()
                    sb.Append("その時にデータベースをインストールし、初期設定を完了します。")

                    MessageBox.Show(sb.ToString, String.Format("{0} へようこそ", "MEisterLE"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Environment.Exit(-1)
                    End
                End If
                message &= "データベースをインストールしています……" & vbCrLf
                SplashScreen_MessageAdd(message)
                ' OK continues startup; Retry means installed but a reboot is pending; any other
                ' result ends the program.
                Select Case DBInstall.Main.StartUpForm_ShowDialog
                    Case DialogResult.OK
                        message &= "データベースのインストールが完了しました。" & vbCrLf & vbCrLf
                    Case DialogResult.Retry
                        mustRestart = True
                        message &= "データベースのインストールが完了しました。" & vbCrLf
                        message &= "★ 再起動が必要です ★" & vbCrLf & vbCrLf
                    Case Else
                        End
                End Select
                SplashScreen_MessageAdd(message)

                '----------------------------------
                '   レポート用モジュールのインストール
                '----------------------------------
                If Common.IsAdministrator AndAlso Environment.Is64BitOperatingSystem Then
                    ' レポート用モジュール 32bit
                    message &= "レポートモジュール (32bit) をインストールしています……" & vbCrLf
                    SplashScreen_MessageAdd(message)
                    ' If the installer is not at the expected path, the user may browse for it.
                    ' Declining sets an empty path, so the File.Exists test below fails and the
                    ' step is skipped.
                    Dim report As String = GetFilePath(Definitions.InstallFileKindEnum.ReportX32)
                    If IO.File.Exists(report) Then
                        ' 秘密のフォルダーにセットアップファイルがある
                    Else
                        If MessageBox.Show("レポート生成用ランタイムインストーラーが見つかりません。" & vbCrLf _
                                & report & vbCrLf & vbCrLf _
                                & "このファイルを他の場所から探しますか？", "エラー", _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.Yes Then
                            report = DBInstall.FileBrowse.SQLSetup(report,
                                                                   DBInstall.FileBrowse.FileKindEnum.SetupExecutable)
                        Else
                            report = String.Empty
                        End If
                    End If
                    If IO.File.Exists(report) Then
                        Dim instmod As New Process
                        instmod.StartInfo.FileName = report
                        Try
                            instmod.Start()
                            ' Blocks startup until the runtime installer exits.
                            instmod.WaitForExit()
                            instmod.Close()
                            message &= "レポートモジュール (32bit) のインストールが完了しました。" & vbCrLf
                            SplashScreen_MessageAdd(message)
                        Catch ex As Exception
                            ' Install failure is not fatal; startup goes on to environment setup.
                            MessageBox.Show(ex.Message)
                            message &= "レポートモジュール (32bit) はインストールされません。" & vbCrLf
                            SplashScreen_MessageAdd(message)
                        End Try
                    End If
                End If

                ' Cancelling environment setup ends the program; any other result continues.
                If EnvironmentSetting() = DialogResult.Cancel Then  ' 環境設定プログラムを実行
                    MessageBox.Show("終了します。", My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End
                End If

            Else
                '----- インストール済み -----
                message &= "データベースはインストールされています。" & vbCrLf
                ' An existing installation still goes through environment setup.
                SplashScreen_MessageAdd(message)
                If EnvironmentSetting() = DialogResult.Cancel Then
                    MessageBox.Show("終了します。", My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End
                End If
            End If
        End If

        '-----------------------------------------------------------
        ' 再起動が必要な処理があった
        '-----------------------------------------------------------
        If mustRestart Then
            ' Set only by the Retry result above. In either answer the process then ends, so a
            ' restarted run reaches the database connection.
            Dim clickResult As DialogResult
            clickResult = MessageBox.Show("コンピューターの再起動が必要です。" & vbCrLf & "今すぐコンピューターを再起動しますか？", "MEisterLE", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If clickResult = DialogResult.Yes Then
                Dim shutdown As New Process
                shutdown.StartInfo.FileName = "shutdown"
                ' Reboots immediately with no delay.
                shutdown.StartInfo.Arguments = "/r /t 0"
                shutdown.Start()
            Else
                MessageBox.Show("終了します。", "MEisterLE", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            End
        End If

        '---------------------------------------------------------------------------------------
        ' データベースとの接続の試行
        '---------------------------------------------------------------------------------------
        RetryCount = 0
' Retry jumps back here, so each attempt appends another "connecting" line to the splash text.
DBRETRY: message &= "データベースに 接続しています……" & vbCrLf
        SplashScreen_MessageAdd(message)
        If Definitions.IsDebugging Then
            ' Debug mode shows the server and database names being used.
            message &= "    Server:[" & DBInfo.Server & "]" & vbCrLf & "    DataBase:[" & DBInfo.DataBase & "]" & vbCrLf
            SplashScreen_MessageAdd(message)
        End If
        connect = DB_Connect()              ' データベースとの接続を開始
        ' Only -1 is treated as failure; every other return value proceeds as connected.
        If connect = -1 Then
            RetryCount += 1
            ' RetryCount counts failures. Failures 1 to 3 show the dialog. On the 4th failure,
            ' RetryCount is 4, so the dialog is skipped and the program ends.
            If RetryCount < 4 Then
                AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod().Name, 9999, "データベースとの接続に失敗しました。", "", False)

                Select Case MessageBox.Show("データベースとの接続に失敗しました。" & vbCrLf & vbCrLf & "処理を中止するには [ 中止 ] ボタンを、" & vbCrLf & _
                                           "再度処理を実行するには [ 再試行 ] ボタンを、" & vbCrLf & _
                                           "このまま処理を続行するには [ 無視 ] ボタンをクリックして下さい。", "データベースエラー", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
                    ' Abort falls out of the Select to the termination message below.
                    Case Windows.Forms.DialogResult.Abort
                    Case Windows.Forms.DialogResult.Retry
                        GoTo DBRETRY
                    Case Windows.Forms.DialogResult.Ignore
                        ' Ignore, or closing the dialog, continues startup without a connection.
                        GoTo DB_SKIP
                    Case Else
                        GoTo DB_SKIP
                End Select
            End If
            MessageBox.Show("処理を終了します。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End If
' Both a successful connection and an ignored failure continue from here.
DB_SKIP:
        message &= "データベースに 接続しました。" & vbCrLf
        SplashScreen_MessageAdd(message)

        message &= "初期設定情報(3) を読み込み中……" & vbCrLf
        SplashScreen_MessageAdd(message)

        ' 追加情報のマスタを読み込み
        GetAdditionalInfoCaption()
        message &= "初期設定情報(3) を読み込みました。" & vbCrLf
        SplashScreen_MessageAdd(message)

        message &= "初期設定情報(4) を読み込み中……" & vbCrLf
        SplashScreen_MessageAdd(message)
        ' グローバル設定を読み込み
        Select Case Configuration.ADO.GetGlobalSettings_Get
            ' 0 and any unlisted value continue. -11, -1 and -2 end the program silently.
            Case 0
            Case -11
                End     ' エラーのため終了しますよ
            Case -1
                End     ' エラーのため終了しますよ
            Case -2
                End     ' エラーのため終了しますよ
            Case Else
        End Select
        message &= "初期設定情報(4) を読み込みました。" & vbCrLf
        SplashScreen_MessageAdd(message)

        System.Threading.Thread.Sleep(10)

        'Initialize FirstBoot Log File.
        '   初期起動時刻保存用XMLファイルの初期化
        '   すでに記録されているときは初期化をおこなわない（初回起動時の値の保存）
        drvRoot = IO.Path.GetPathRoot(Environment.GetFolderPath(Environment.SpecialFolder.System) & IO.Path.DirectorySeparatorChar)	' システムドライブを取得する	
        ' The file is written only when absent, so the first run's time and startup folder are
        ' kept on every later start.
        FirstBootFilename = XML.GetFilename_FirstBootLog(True)													' ファイル名を取得する
        If Not IO.File.Exists(FirstBootFilename) Then
            Dim fbi As New FirstBootInfo      ' 起動時刻記録クラスを生成する
            fbi.FirstBoot = Now()                                           ' 初回起動日を記録する
            ' Adds a trailing backslash so the stored folder can be joined directly with file
            ' names.
            fbi.StartupDir = System.Windows.Forms.Application.StartupPath & "\"                      ' 起動ディレクトリを記録する
            XML.Serialize_FirstBootInfo(fbi)                              ' シリアライズする
        End If

    End Sub

    ''' <summary> ソフト起動前にゴミをクリーンアップする </summary>
    Private Sub CleanUp()
        ' Runs before any settings are read, so temporary files left by an earlier run are removed
        ' first.
        Classes.IconUtil.ClearTempFolder()
    End Sub

    ''' <summary> スプラッシュスクリーンにメッセージ記述 </summary>
    ''' <param name="message"></param>
    Private Sub SplashScreen_MessageAdd(ByVal message As String)
        ' Without a splash form, messages are dropped and no delay is added.
        If IsNothing(GfrmSplash) Then
            ' Do nothing
        Else
            ' Receives the whole accumulated text, not just the newest line.
            GfrmSplash.ProgressMsg = message
            ' Startup runs on the UI thread, so DoEvents lets the splash repaint. The 100 ms sleep
            ' then keeps each message visible.
            My.Application.DoEvents()
            System.Threading.Thread.Sleep(100)
        End If
    End Sub

    '非同期例外が発生した時のイベント
    Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        ' Records the exception message and stack trace. The final True argument is passed as
        ' given.
        AppendLogFile("MyApplication_UnhandledException", -1, e.Exception.Message, e.Exception.StackTrace, True)
    End Sub

    ''' <summary>
    ''' Builds the settings file path under a MEister folder on the system drive and reports whether
    ''' that file exists. As a side effect, it stores the path in the shared SETTINGFILE.
    ''' </summary>
    Private Function IsSettingCompleted() As Boolean

        Dim drvRoot As String = IO.Path.GetPathRoot(Environment.GetFolderPath(Environment.SpecialFolder.System) & IO.Path.DirectorySeparatorChar)	' システムドライブを取得する	

        ' GetPathRoot normally returns a root such as "C:\", which takes the first branch. A root
        ' without a trailing separator gets one added in the second branch.
        If drvRoot.Chars(drvRoot.Length - 1) = IO.Path.DirectorySeparatorChar Then
            SETTINGFILE = drvRoot & "MEister\" & SETTINGXML			' ファイル名を取得する
        Else
            SETTINGFILE = drvRoot & "\MEister\" & SETTINGXML
        End If
        If IO.File.Exists(SETTINGFILE) Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
End Namespace
