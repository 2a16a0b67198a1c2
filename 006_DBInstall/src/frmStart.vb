' Drives a one-window installer for the application's database. When first shown it checks that
' the SQL Server Express setup can be found and, depending on Util.GetSsmsType, a management-tool
' setup too, then waits for the user. Clicking install runs five numbered steps in order on the UI
' thread and stops at the first one that fails: unattended SQL Server setup, restore of the
' bundled database dump, saving connection details to the registry and DBInfo, writing initial
' settings and shared folders, and optionally the management tool. The start-up check, the options
' dialog and every step share the setup paths and the sa password held in fields, and the options
' dialog can replace them before install. _IsComplete decides both whether closing asks for
' confirmation and which DialogResult the close button returns.
#Region "Imports"

Imports System.IO
Imports IWshRuntimeLibrary

Imports GlobalDefinitions.Definitions
Imports GlobalDefinitions.Common

Imports GlobalDefinitions

Imports DBInstall.Classes

#End Region

Public Class frmStart


#Region "Fields"

  ''' <summary>
  ''' Setup file name only; the constructor sets a default and the options dialog overwrites it with
  ''' the name of whatever file it returns.
  ''' </summary>
  Private _SetupFile As String
  ''' <summary>
  ''' Full path to the SQL Server setup run by SQLEXPRESS_Install. Components_Check resolves it, and
  ''' the user can replace it through FileBrowse or the options dialog.
  ''' </summary>
  Private _SetupFileFullName As String
  ''' <summary>
  ''' Full path to the management-tool setup. It is empty when Util.GetSsmsType reports neither the
  ''' 2014 nor the 2017 kind, and an empty value makes btnSubmit_Click skip step 5.
  ''' </summary>
  Private _SetupFileFullName_SSMS As String
  Private _SetupFile_CRRuntimex86 As String
  ''' <summary>
  ''' Password for the sa login. It goes to SQL Server setup as /SAPWD, is used for the restore, is
  ''' stored encrypted in the registry and is kept plain in DBInfo; the options dialog can change
  ''' it.
  ''' </summary>
  Private _sapwd As String

  ''' <summary>
  ''' Handed to the options dialog as its ShowProgress setting and read back from it when the dialog
  ''' returns OK.
  ''' </summary>
  Private _DialogVisible As Boolean
  ''' <summary>
  ''' Set in Components_Check's Finally block, so the start-up check in frmStart_Shown runs at most
  ''' once.
  ''' </summary>
  Private _IsChecked As Boolean = False
  ''' <summary>
  ''' Becomes True only at the very end of a fully successful install; it controls the close
  ''' confirmation and btnCancel's DialogResult.
  ''' </summary>
  Private _IsComplete As Boolean = False

  ''' <summary>
  ''' Server and instance used for the restore and for DBInfo, combined as "(local)\" followed by
  ''' the instance name.
  ''' </summary>
  Private _DBServerName As String = "(local)"
  Private _DBInstanceName As String = "MEister"

  ''' <summary>
  ''' Set for the 2017 tool or after a 3010 exit from the database or tool setup.
  ''' </summary>
  Public NeedToReboot As Boolean = False


#End Region



#Region "Constructor/Destructor"

  ''' <summary>
  ''' コンストラクタ
  ''' </summary>
  ''' <remarks></remarks>
  Public Sub New()

    Me.InitializeComponent()
    ' Mono sized the window from ClientSize while Text was still empty and so left the caption
    ' out, which then took the buttons' row; set again, it keeps the designer's client area.
    Me.ClientSize = Me.ClientSize
    ' libgdiplus draws a line of text only in a box taller than the font's line, which the version
    ' label is not; it grows upward by the difference.
    Dim grow As Integer = Math.Max(0, Me.lblVersion.Font.Height + 1 - Me.lblVersion.Height)
    ' With a 15-pixel font line and a 13-pixel label, grow = 15 + 1 - 13 = 3. The label then moves
    ' up 3 and becomes 16 tall, so its bottom edge stays put. A label that is already tall enough
    ' gets grow = 0 and is left unchanged.
    Me.lblVersion.SetBounds(Me.lblVersion.Left, Me.lblVersion.Top - grow, Me.lblVersion.Width, Me.lblVersion.Height + grow)
    ' Shows the product version next to the assembly version.
    Me.lblVersion.Text = String.Format("Ver. {0} (build:{1})", Application.ProductVersion, My.Application.Info.Version)

    Me.lblMessage1.Text = "システム構成チェック"
    Me.lblMessage2.Text = ""
    Me.lblMessage3.Text = "状況を確認しています..."
    Me.lblMessage4.Text = ""

    ' The title-bar controls stay hidden, and the install and cancel buttons stay disabled, until
    ' the start-up check in frmStart_Shown has finished.
    Me.ControlBox = False

    Me.gbxCondition.Visible = False
    Me.btnOption.Visible = False
    Me.btnSubmit.Enabled = False
    Me.btnCancel.Enabled = False

    Me.lnkShowLog.Visible = False
    Me.lnkShowLog.Tag = Nothing

    ' Default setup file name; only the options dialog replaces it.
    Me._SetupFile = "ja_sql_server_2014_express_with_service_pack_2_x86_x64_9010279.exe"
    Me._sapwd = "YOUR_SA_PASSWORD"
    Me._DialogVisible = True

  End Sub

#End Region


  ''' <summary>
  ''' Any close before the install completes asks for confirmation, including a close through
  ''' btnCancel. Any answer other than Yes keeps the form open.
  ''' </summary>
  Private Sub frmStart_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    If Not Me._IsComplete Then
      If MessageBox.Show("インストール作業が完了していません。このまま終了しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) <> DialogResult.Yes Then
        e.Cancel = True
      End If
    End If
  End Sub

  Private Sub frmStart_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    ' Paints the "checking" message and pauses before the check. The check blocks the UI thread,
    ' so nothing repaints while it runs.
    Me.Refresh()
    System.Threading.Thread.Sleep(2000)

    If Not (Me._IsChecked) Then
      ' On success the install button is enabled. On failure only the options and cancel buttons
      ' are, so the user must supply files through the options dialog before installing.
      If Me.Components_Check() = True Then    ' 起動条件チェック
        Me.lblMessage1.Text = "インストールの確認"
        Me.lblMessage2.Text = "インストールを開始するには インストール ボタンをクリックしてください。"
        Me.lblMessage3.Text = ""
        Me.lblMessage4.Text = ""
        Me.ControlBox = True
        Me.btnOption.Enabled = True
        Me.btnSubmit.Enabled = True
        Me.btnCancel.Enabled = True
      Else
        Me.lblMessage1.Text = "システム構成チェック"
        Me.lblMessage2.Text = ""
        Me.lblMessage3.Text = "オプション ボタンをクリックしてインストールの詳細を確認してください。"
        Me.lblMessage4.Text = ""
        Me.btnOption.Enabled = True
        Me.btnCancel.Enabled = True
      End If
    End If
  End Sub

#Region "起動条件チェック "

  ''' <summary>
  ''' [起動条件チェック]
  ''' セットアッププログラム等ファイルのチェックを行います。
  ''' </summary>
  ''' <returns> True = 起動条件ＯＫ / False = NG</returns>
  ''' <remarks></remarks>
  Private Function Components_Check() As Boolean
    ' Resolves the setup file paths into the fields that the install steps read. It returns False
    ' when the SQL Server setup is missing, or when a missing management-tool setup is not
    ' replaced by an existing file.
    Cursor.Current = Cursors.WaitCursor

    Try

      ' Cleared before the GetFilePath lookups that follow.
      GlobalDefinitions.Definitions.InstallResourcesDirectory = String.Empty

      _SetupFileFullName = GetFilePath(InstallFileKindEnum.MSSqlServerSetupEXE)
      If Not File.Exists(_SetupFileFullName) Then
        Return False
      End If

      ' Chooses which management-tool setup to use. The 2017 kind marks a reboot as needed already
      ' at check time. Any other kind leaves the path empty, which later disables step 5.
      Select Case Util.GetSsmsType()
        Case Util.SSMSType.Use2014
          _SetupFileFullName_SSMS = GetFilePath(InstallFileKindEnum.SSMS_2014_Setup)
        Case Util.SSMSType.Use2017
          _SetupFileFullName_SSMS = GetFilePath(InstallFileKindEnum.SSMS_2017_Setup)
          Me.NeedToReboot = True
        Case Else
          _SetupFileFullName_SSMS = String.Empty
      End Select

      If Not File.Exists(_SetupFileFullName) Then
        If MessageBox.Show("データベースインストールプログラムが見つかりません。" & vbNewLine & _
                           _SetupFileFullName & vbNewLine & vbNewLine & _
                           "このファイルを他の場所から探しますか？", "エラー", MessageBoxButtons.YesNo, MessageBoxIcon.Hand) = DialogResult.Yes Then
          _SetupFileFullName = FileBrowse.SQLSetup(_SetupFileFullName, FileBrowse.FileKindEnum.MSSQL)
          If Not File.Exists(_SetupFileFullName) Then
            Return False
          End If
        Else
          Return False
        End If
      End If

      ' SSMS ファイルの場所を決定
      If Not String.IsNullOrEmpty(_SetupFileFullName_SSMS) AndAlso Not File.Exists(_SetupFileFullName_SSMS) Then
        If MessageBox.Show("データベース管理ツール インストールプログラムが見つかりません。" & vbNewLine & _
                           _SetupFileFullName_SSMS & vbNewLine & vbNewLine & _
                           "このファイルを他の場所から探しますか？", "エラー", MessageBoxButtons.YesNo, MessageBoxIcon.Hand) = DialogResult.Yes Then
          _SetupFileFullName_SSMS = FileBrowse.SQLSetup(_SetupFileFullName_SSMS, FileBrowse.FileKindEnum.SSMS)
          If Not File.Exists(_SetupFileFullName_SSMS) Then
            Return False
          End If
        Else
          Return False
        End If
      End If

    Catch ex As Exception
      ' Shows the exception message with its stack trace in a dialog.
      MessageBox.Show(ex.Message + vbNewLine + vbNewLine + ex.StackTrace, "コンポーネントチェックエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      Cursor.Current = Cursors.Default
      ' Done in Finally so that every exit path, including the early Return False cases, marks the
      ' check as done.
      Me._IsChecked = True
    End Try

    Return True
  End Function

#End Region

#Region "インストール"

  ''' <summary>
  ''' Runs the five install steps in a fixed order, because each depends on the previous one. The
  ''' restore needs the server, settings are saved through the connection set up in step 3, and the
  ''' shared folders use paths that SetStructure2Class assigns. A failing step writes its error text
  ''' to the labels, turns the cancel button into a close button and returns. _IsComplete then stays
  ''' False, so closing still asks for confirmation.
  ''' </summary>
  Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click

    Dim ssmsOptionAvailable As Boolean = True

    ' Holding exactly Ctrl, with no other modifier, while clicking offers a Yes/No/Cancel choice
    ' for the management tool, and Cancel aborts. Without Ctrl the tool is installed whenever a
    ' setup path was found.
    If System.Windows.Forms.Control.ModifierKeys = System.Windows.Forms.Keys.Control Then
      Select Case System.Windows.Forms.MessageBox.Show("データベースのインストールを開始します。" & vbNewLine + vbNewLine +
                                                       "SQL Server Management Studio も併せてインストールしますか？", "処理の確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        Case System.Windows.Forms.DialogResult.Yes
          ssmsOptionAvailable = True

        Case System.Windows.Forms.DialogResult.No
          ssmsOptionAvailable = False

        Case Else
          Return

      End Select
    Else
      If MessageBox.Show("データベースのインストールを開始します。よろしいですか？", "処理の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
        ' キャンセル時は中止
        Return
      End If
    End If

    Cursor.Current = Cursors.WaitCursor
    Me.Cursor = Cursors.WaitCursor

    Me.gbxCondition.Visible = True

    ' progressBar runs from 0 to 100 as a rough measure of overall work. progressBar2 counts
    ' finished steps and reaches 5 after step 5's increment.
    Dim TotalSteps As Integer = 5
    progressBar.Minimum = 0
    progressBar.Maximum = 100
    progressBar.Step = 1
    progressBar2.Minimum = 0
    progressBar2.Maximum = TotalSteps
    progressBar2.Step = 1
    Dim ret As FunctionReturn

    ' Step 1. Only 0 lets the install continue; -1, -2 and -3 (an exception) each end it with
    ' their own message.
    Select Case SQLEXPRESS_Install(1, TotalSteps)
      Case 0
        ' 正常終了
      Case -1
        ' SQL Server インストール失敗（バージョン不一致の可能性）
        Me.lblMessage1.Text = "インストールの失敗"
        Me.lblMessage2.Text = "インストール を継続できません。"
        Me.lblMessage3.Text = "セットアップ ログ ファイル を確認してください。"
        Me.lblMessage4.Text = ""
        With Me.btnSubmit
          .Enabled = False
        End With
        With Me.btnCancel
          .Enabled = True
          .Text = "閉じる"
        End With
        Me.Cursor = Cursors.Default
        Cursor.Current = Cursors.Default
        Return
      Case -2
        ' SQL Server インストール失敗（Setup ログファイルが見つかりません）
        Me.lblMessage1.Text = "インストールの失敗"
        Me.lblMessage2.Text = "インストール を継続できません。"
        Me.lblMessage3.Text = "セットアップ ログ ファイル を確認できません。"
        Me.lblMessage4.Text = ""
        With Me.btnSubmit
          .Enabled = False
        End With
        With Me.btnCancel
          .Enabled = True
          .Text = "閉じる"
        End With
        Me.Cursor = Cursors.Default
        Cursor.Current = Cursors.Default
        Return
      Case Else
        ' SQL Server インストール失敗
        Me.lblMessage1.Text = "インストールの失敗"
        Me.lblMessage2.Text = "インストール を継続できません。"
        Me.lblMessage3.Text = ""
        Me.lblMessage4.Text = ""
        With Me.btnSubmit
          .Enabled = False
        End With
        With Me.btnCancel
          .Enabled = True
          .Text = "閉じる"
        End With
        Me.Cursor = Cursors.Default
        Cursor.Current = Cursors.Default
        Return
    End Select


    ' Step 1 is done: overall progress goes to 40 and the step counter to 1 of 5.
    progressBar.Value = 40
    progressBar.Refresh()
    Me.progressBar2.Value += 1
    progressBar2.Refresh()
    Me.Update()
    Me.Refresh()
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(500)

    ' Step 2. The restore also receives progressBar, so it can move the bar while it runs.
    ret = MEisterDB_Restore(2, TotalSteps)
    If ret = FunctionReturn.ErrorOccured Then
      ' データベース作成失敗
      Me.lblMessage1.Text = "インストールの失敗"
      Me.lblMessage2.Text = "インストール を継続できません。"
      Me.lblMessage3.Text = "MEister のデータベース作成に失敗しました。"
      Me.lblMessage4.Text = ""
      With Me.btnCancel
        .Enabled = True
        .Text = "閉じる"
      End With
      Me.Refresh()
      My.Application.DoEvents()
      Me.Cursor = Cursors.Default
      Cursor.Current = Cursors.Default
      Return
    End If


    ' Step 2 is done: overall progress goes to 50 and the step counter to 2 of 5.
    progressBar.Value = 50
    progressBar.Refresh()
    Me.progressBar2.Value += 1
    progressBar2.Refresh()
    Me.Update()

    Me.Refresh()
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(500)

    Me.lblMessage1.Text = "インストールの実行"
    Me.lblMessage2.Text = String.Format("{0}/{1} 情報の保存", 3, TotalSteps)
    Me.lblMessage3.Text = "MEister のデータベース情報を保存しています..."
    Me.lblMessage4.Text = "MEister データベース情報 の保存中..."
    Me.Refresh()
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(500)

    ' Step 3 writes connection info to the registry. DBServer is built from DBServerName and
    ' DBInstanceName as they resolve through the imported modules, not from the form's underscore
    ' fields used for DBInfo below. Both pairs must name the same instance.
    REG.SaveRegInfo("DBServer", DBServerName + "\" + DBInstanceName)
    ' Mode 0 goes with the sa login and password stored right after it.
    REG.SaveRegInfo("AuthoMode", 0)
    REG.SaveRegInfo("UID", "sa")
    ' The registry gets only the encrypted form of the password, while DBInfo below keeps the
    ' plain value.
    REG.SaveRegInfo("PWD", AldaDex.Common.Base.LegacyDecrypter.Encrypt(_sapwd))

    REG.SaveRegInfo("DBName", "medb")

    ' With an empty instance name the server name is used on its own, for example "(local)";
    ' otherwise it becomes "(local)\" followed by the instance name.
    If String.IsNullOrEmpty(Me._DBInstanceName) Then
      DBInfo.Server = Me._DBServerName
    Else
      DBInfo.Server = Me._DBServerName + "\" + Me._DBInstanceName
    End If
    DBInfo.DataBase = "medb"
    DBInfo.UID = "sa"
    DBInfo.PWD = _sapwd
    DBInfo.AuthorizationMode = AuthoMode.SQLServerAcount

    ' Step 3 is done: overall progress goes to 55 and the step counter to 3 of 5.
    progressBar.Value = 55
    progressBar.Refresh()
    Me.progressBar2.Value += 1
    progressBar2.Refresh()
    Me.Update()
    Me.Refresh()
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(500)


    Me.lblMessage1.Text = "インストールの実行"
    Me.lblMessage2.Text = String.Format("{0}/{1} 初期設定の保存", 4, TotalSteps)
    Me.lblMessage3.Text = "初期設定 を保存しています..."
    Me.lblMessage4.Text = "貴院名 の保存中..."
    Me.Refresh()
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(500)

    ' [初期設定]貴院名
    Dim HospitalName As String = InputBox("貴院名を入力してください。" & vbNewLine & vbNewLine & _
                                               "貴院名は各種印刷帳票のフッターに「○×病院 MEセンター」のように表示されます。" & vbNewLine & _
                                               "(あとから「初期設定」で変更することができます。)" & vbNewLine & vbNewLine & _
                                               "例:○×病院", "貴院名の入力")
    ' Step 4. An empty or cancelled InputBox gives an empty name, so the report footer becomes
    ' just the fixed suffix with a leading space.
    Call Me.SetStructure2Class(HospitalName)

    ' Runs after SetStructure2Class, so Init and Data_Update(True) see the global settings just
    ' assigned, and after step 3, which filled in DBInfo.
    Dim EnSet As New GlobalDefinitions.EnvironmentSetting
    With EnSet
      .Init()
      .Data_Update(True)
    End With

    ' Must come after SetStructure2Class, which sets the PATHInfo folders that are created here.
    Call Me.SharedFolders_Create()

    ' Step 4 is done: overall progress goes to 60 and the step counter to 4 of 5.
    progressBar.Value = 60
    progressBar.Refresh()
    Me.progressBar2.Value += 1
    progressBar2.Refresh()
    Me.Update()
    Me.Refresh()
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(500)

    ' SSMS 有効時のインストール
    If String.IsNullOrEmpty(_SetupFileFullName_SSMS) Then
      ' An empty tool path (no tool kind found, see Components_Check) skips step 5 even when the
      ' user answered Yes under Ctrl.
      ssmsOptionAvailable = False
    End If

    If ssmsOptionAvailable Then
      ' Step 5. Both 0 and 3010 continue, and 3010 also marks a reboot as needed. -1 has its own
      ' message; -3 (exception) and -4 (tool setup still missing) both end in the Case Else
      ' branch.
      Select Case MANAGEMENTSTUDIO_Install(5, TotalSteps)
        Case 0
          ' 正常終了
        Case 3010
          ' 完了／再起動必要
          Me.NeedToReboot = True
        Case -1
          ' インストール失敗（SSMSバージョン不一致の可能性 など）
          Me.lblMessage1.Text = "インストールの失敗"
          Me.lblMessage2.Text = "インストール を継続できません。"
          Me.lblMessage3.Text = "セットアップ ログ ファイル を確認してください。"
          Me.lblMessage4.Text = ""
          With Me.btnSubmit
            .Enabled = False
          End With
          With Me.btnCancel
            .Enabled = True
            .Text = "閉じる"
          End With
          Me.Cursor = Cursors.Default
          Cursor.Current = Cursors.Default
          Return
        Case -2
          ' インストール失敗（Setup ログファイルが見つかりません）
          Me.lblMessage1.Text = "インストールの失敗"
          Me.lblMessage2.Text = "インストール を継続できません。"
          Me.lblMessage3.Text = "セットアップ ログ ファイル を確認できません。"
          Me.lblMessage4.Text = ""
          With Me.btnSubmit
            .Enabled = False
          End With
          With Me.btnCancel
            .Enabled = True
            .Text = "閉じる"
          End With
          Me.Cursor = Cursors.Default
          Cursor.Current = Cursors.Default
          Return
        Case Else
          ' インストール失敗
          Me.lblMessage1.Text = "インストールの失敗"
          Me.lblMessage2.Text = "インストール を継続できません。"
          Me.lblMessage3.Text = ""
          Me.lblMessage4.Text = ""
          With Me.btnSubmit
            .Enabled = False
          End With
          With Me.btnCancel
            .Enabled = True
            .Text = "閉じる"
          End With
          Me.Cursor = Cursors.Default
          Cursor.Current = Cursors.Default
          Return
      End Select

      Me.Refresh()
      My.Application.DoEvents()
      System.Threading.Thread.Sleep(500)
    Else
      ' SSMS インストール指定が Off の場合はインストール処理をスキップ

      Me.gbxCondition.Visible = True

      ' A skipped tool install is still shown as step 5 of 5, so the labels match the counter.
      Me.lblMessage1.Text = "インストールの実行"
      Me.lblMessage2.Text = String.Format("{0}/{1} 管理ツールのインストール", 5, TotalSteps)
      Me.lblMessage3.Text = "データベース管理ツールはインストールされません。" & vbNewLine & vbNewLine & _
                            "　全ての処理が完了するまで他の操作はしないでください。"
      Me.lblMessage4.Text = "SQL Server Management Studio のインストールをスキップ..."
      Me.Refresh()
      My.Application.DoEvents()
      System.Threading.Thread.Sleep(500)
    End If

    ' The step counter reaches 5 here on both branches.
    progressBar.Value = 85
    progressBar.Refresh()
    Me.progressBar2.Value += 1
    progressBar2.Refresh()
    Me.Update()
    Me.Refresh()
    My.Application.DoEvents()

    ' Both bars are forced to full, shown for a moment, and then hidden once the completion
    ' message appears.
    progressBar.Value = progressBar.Maximum
    progressBar.Visible = True
    progressBar2.Value = progressBar2.Maximum
    progressBar2.Visible = True

    Me.Update()
    Me.progressBar.Refresh()
    Me.progressBar2.Refresh()
    Me.Refresh()
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(1000)


    ' インストール完了
    Me.lblMessage1.Text = "インストールの完了"
    Me.lblMessage2.Text = ""
    Me.lblMessage3.Text = "MEister のデータベース セットアップが完了しました。"
    Me.lblMessage4.Text = ""
    Me.btnCancel.Enabled = True
    Me.btnCancel.Text = "閉じる"
    Me.gbxCondition.Visible = True
    Me.progressBar.Visible = False
    Me.progressBar2.Visible = False

    Me.Refresh()
    My.Application.DoEvents()

    If Me.NeedToReboot Then
    End If

    Cursor.Current = Cursors.Default
    Me.Cursor = Cursors.Default

    ' Set last, so only a run that passed every step lets the form close without confirmation and
    ' return OK.
    Me._IsComplete = True

  End Sub

#End Region

#Region "CrystalReportsRuntime_Install: CrystalReports ランタイムのインストール"

  ''' <summary>
  ''' Runs the x86 Crystal Reports runtime setup named by _SetupFile_CRRuntimex86 and waits for it
  ''' to finish. On a 32-bit OS it does nothing and returns Success. The exit code is not inspected:
  ''' any run that completes counts as Success, and only an exception from starting or waiting gives
  ''' ErrorOccured.
  ''' </summary>
  Private Function CrystalReportsRuntime_Install(ByVal currentStep As Integer, ByVal stepsCount As Integer) As Definitions.FunctionReturn

    ' 64bit OS でなければならない
    If Not Environment.Is64BitOperatingSystem Then
      Return FunctionReturn.Success
    End If

    ' Progress Update
    Me.lblMessage1.Text = "インストールの実行"
    Me.lblMessage2.Text = String.Format("{0}/{1} レポートモジュール (32bit) のインストール", currentStep, stepsCount)
    Me.lblMessage3.Text = "ランタイムを設定しています..."
    Me.lblMessage4.Text = "CrystalReports ランタイム のインストール中..."
    Me.Refresh()
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(500)

    ' ランタイムのインストール process 作成
    Dim pS As New Process
    With pS
      .StartInfo.FileName = Me._SetupFile_CRRuntimex86
      Try
        ' Install 開始
        .Start()

        ' インストール完了待ち
        .WaitForExit()

        .Close()

      Catch ex As Exception
        MessageBox.Show(ex.Message)
        Return FunctionReturn.ErrorOccured
      End Try

      Return FunctionReturn.Success
    End With

  End Function

#End Region    ' CrystalReportsRuntime_Install: ランタイム(x86)のインストール

  ''' <summary>
  ''' Deletes a directory tree if it exists and ignores any failure, so the caller cannot tell
  ''' whether the tree was actually removed.
  ''' </summary>
  Private Overloads Sub TryDeleteDirectory(ByVal path As String)
    If Directory.Exists(path) Then
      Try
        Directory.Delete(path, True)
      Catch ex As Exception
      End Try
    End If
  End Sub

  ''' <summary>
  ''' Step 2: restores the bundled dump to _DBServerName\_DBInstanceName as sa. If the dump from
  ''' GetFilePath is missing, the user picks a .db_ file, starting in the folder where the dump was
  ''' expected. Cancelling that dialog returns ErrorOccured without contacting the server.
  ''' </summary>
  Private Function MEisterDB_Restore(ByVal currentStep As Integer, ByVal stepsCount As Integer) As Definitions.FunctionReturn

    ' Progress Update
    Me.lblMessage1.Text = "インストールの実行"
    Me.lblMessage2.Text = String.Format("{0}/{1} データベースの作成", currentStep, stepsCount)
    Me.lblMessage3.Text = "MEister のデータベースを設定しています..."
    Me.lblMessage4.Text = "MEister データベース のインストール中..."
    Me.Refresh()
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(500)

    Dim MEisterDir As String = Application.StartupPath

    If MEisterDir(MEisterDir.Length - 1) <> Path.DirectorySeparatorChar Then
      MEisterDir &= Path.DirectorySeparatorChar
    End If

    Dim SetupBAK As String
    SetupBAK = GetFilePath(InstallFileKindEnum.MEisterDBDump)
    Dim dlgRes As DialogResult = System.Windows.Forms.DialogResult.Cancel

    If Not File.Exists(SetupBAK) Then
      Using opDlg As New OpenFileDialog
        opDlg.InitialDirectory = Path.GetDirectoryName(SetupBAK)
        opDlg.Title = "有効なデータベースファイルを選択してください。"
        opDlg.FileName = Path.GetFileName(SetupBAK)
        opDlg.Filter = "データベースファイル|*.db_|全てのファイル|*.*"
        opDlg.DefaultExt = "db_"
        dlgRes = opDlg.ShowDialog()
        If dlgRes = DialogResult.OK Then
          SetupBAK = opDlg.FileName
        Else
          Return FunctionReturn.ErrorOccured
        End If
      End Using
    End If


    ' The result of ADO.RestoreDatabase is returned unchanged. Its target comes from the form
    ' fields, whereas setup installed the instance named by
    ' GlobalDefinitions.Definitions.DBInstanceName; the two must agree.
    Return ADO.RestoreDatabase(_DBServerName + "\" + _DBInstanceName, AuthoMode.SQLServerAcount, "sa", _sapwd, SetupBAK, Me.progressBar)

  End Function

#Region "SQLEXPRESS_Install: SQL Server のインストール"

  ''' <summary>
  ''' Runs SQL Server Express setup unattended and blocks the UI thread until it exits. Returns 0 on
  ''' success or a 3010 exit (which sets NeedToReboot), -1 on any other non-zero exit, -2 when
  ''' Summary.txt is absent whatever the exit code,
  ''' and -3 on an exception while launching or waiting.
  ''' </summary>
  Private Function SQLEXPRESS_Install(ByVal currentStep As Integer, ByVal stepsCount As Integer) As Integer
    Try
      Me.gbxCondition.Visible = True

      Me.lblMessage1.Text = "インストールの実行"
      Me.lblMessage2.Text = String.Format("{0}/{1} データベースサーバのインストール", currentStep, stepsCount)
      Me.lblMessage3.Text = "データベースサーバをインストールしています..." & vbNewLine & vbNewLine & _
                            "　この処理には数分かかる場合があります。" & vbNewLine & _
                            "　全ての処理が完了するまで他の操作はしないでください。"
      Me.lblMessage4.Text = "SQL Server のインストール中..."
      Me.Refresh()
      My.Application.DoEvents()
      System.Threading.Thread.Sleep(500)

      Dim sArguments As String

      Dim sb As New System.Text.StringBuilder
      With sb
        .Length = 0
        ' Unattended command line for SQL Server setup: database engine only, SQL authentication
        ' with sa, a Japanese case-insensitive collation, and TCP and named pipes enabled.
        ' QUIETSIMPLE shows progress without prompting. Each value is wrapped in double quotes.
        .AppendFormat("/ACTION=""{0}""", "Install")
        .AppendFormat(" /ADDCURRENTUSERASSQLADMIN=""{0}""", "True")
        .AppendFormat(" /AGTSVCACCOUNT=""{0}""", "NT AUTHORITY\NETWORK SERVICE")
        .AppendFormat(" /AGTSVCSTARTUPTYPE=""{0}""", "Automatic")
        .AppendFormat(" /BROWSERSVCSTARTUPTYPE=""{0}""", "Automatic")
        .AppendFormat(" /COMMFABRICENCRYPTION=""{0}""", "0")
        .AppendFormat(" /COMMFABRICNETWORKLEVEL=""{0}""", "0")
        .AppendFormat(" /COMMFABRICPORT=""{0}""", "0")
        .AppendFormat(" /ENABLERANU=""{0}""", "True")
        .AppendFormat(" /ENU=""{0}""", "False")
        .AppendFormat(" /ERRORREPORTING=""{0}""", "false")
        .AppendFormat(" /FEATURES=""{0}""", "SQLENGINE")
        .AppendFormat(" /FILESTREAMLEVEL=""{0}""", "0")
        .AppendFormat(" /HELP=""{0}""", "False")
        .AppendFormat(" /IACCEPTSQLSERVERLICENSETERMS=""{0}""", "True")
        .AppendFormat(" /INDICATEPROGRESS=""{0}""", "False")
        .AppendFormat(" /INSTALLSHAREDDIR=""{0}""", "C:\Program Files\Microsoft SQL Server")
        .AppendFormat(" /INSTANCEDIR=""{0}""", "C:\Program Files\Microsoft SQL Server")
        ' Both the instance ID and the instance name come from Definitions.DBInstanceName.
        .AppendFormat(" /INSTANCEID=""{0}""", GlobalDefinitions.Definitions.DBInstanceName)
        .AppendFormat(" /INSTANCENAME=""{0}""", GlobalDefinitions.Definitions.DBInstanceName)
        .AppendFormat(" /ISSVCACCOUNT=""{0}""", "NT AUTHORITY\Network Service")
        .AppendFormat(" /ISSVCSTARTUPTYPE=""{0}""", "Automatic")
        .AppendFormat(" /NPENABLED=""{0}""", "1")
        .AppendFormat(" /QUIET=""{0}""", "False")
        .AppendFormat(" /QUIETSIMPLE=""{0}""", "True")
        .AppendFormat(" /ROLE=""{0}""", "AllFeatures_WithDefaults")
        .AppendFormat(" /SAPWD=""{0}""", _sapwd)
        .AppendFormat(" /SECURITYMODE=""{0}""", "SQL")
        .AppendFormat(" /SQLCOLLATION=""{0}""", "Japanese_CI_AS")
        ' The virtual service account follows the NT Service\MSSQL$<instance> pattern, so it has
        ' to change together with the instance name.
        .AppendFormat(" /SQLSVCACCOUNT=""{0}""", "NT Service\MSSQL$MEISTER")
        .AppendFormat(" /SQLSVCSTARTUPTYPE=""{0}""", "Automatic")
        .AppendFormat(" /SQMREPORTING=""{0}""", "false")
        .AppendFormat(" /TCPENABLED=""{0}""", "1")
        .AppendFormat(" /UpdateEnabled=""{0}""", "False")
        .AppendFormat(" /USEMICROSOFTUPDATE=""{0}""", "false")
        .AppendFormat(" /X86=""{0}""", "false")

        sArguments = .ToString
      End With

      ' インストール中はオプションを無効にする
      btnOption.Enabled = False
      ' && 実行ボタンも無効にする
      btnSubmit.Enabled = False
      ' && キャンセルも無効にする
      btnCancel.Enabled = False

      ' WaitForExit blocks the UI thread for the whole setup run, which is why the buttons were
      ' disabled first. The form does not repaint until setup exits.
      Using p As New Process
      With p
        .StartInfo.FileName = Me._SetupFileFullName
        .StartInfo.Arguments = sArguments
        ' Install 開始
        .Start()

        ' インストール完了待ち
        .WaitForExit()

        Dim ret As Integer = .ExitCode

        '戻り値異常
        Dim ProgFilesPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & IO.Path.DirectorySeparatorChar
        Dim logSubPath As String = "Microsoft SQL Server\120\Setup Bootstrap\LOG"
        Dim logFileName As String = "Summary.txt"
        ' Resolves to, for example, C:\Program Files\Microsoft SQL Server\120\Setup
        ' Bootstrap\LOG\Summary.txt.
        Dim logFile As String = Path.Combine(ProgFilesPath, logSubPath, logFileName)
        ' The log's presence is checked before the exit code. When the log exists, its path is
        ' stored in the link's Tag for lnkShowLog_Click and the link is shown.
        If File.Exists(logFile) Then
          With lnkShowLog
            .Visible = True
            .Tag = logFile
          End With
          If ret = 0 Then
            Return 0
          ElseIf ret = 3010 Then
            Me.NeedToReboot = True
            Return 0
          Else
            Return -1
          End If
        Else
          With lnkShowLog
            .Visible = False
            .Tag = Nothing
          End With
          Return -2
        End If


      End With
      End Using

    Catch ex As Exception
      MessageBox.Show(ex.Message + vbNewLine + vbNewLine + ex.StackTrace, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Return -3
    Finally

    End Try
  End Function

#End Region    ' SQLEXPRESS_Install: SQL Server のインストール

#Region "MANAGEMENTSTUDIO_Install: SSMS のインストール"

  ''' <summary>
  ''' Runs the management-tool setup unattended and blocks until it exits. If the setup file is
  ''' missing the user may browse for it; declining, or choosing a file that does not exist, returns
  ''' -4 without running anything. Otherwise it returns 0 for exit 0, 3010 for exit 3010, -1 for any
  ''' other exit code, and -3 after showing an exception.
  ''' </summary>
  Private Function MANAGEMENTSTUDIO_Install(ByVal currentStep As Integer, ByVal stepsCount As Integer) As Integer
    If Not File.Exists(_SetupFileFullName_SSMS) Then
      If MessageBox.Show("データベース管理ツール インストールプログラムが見つかりません。" & vbNewLine & _
                         Path.GetFileName(_SetupFileFullName_SSMS) & vbNewLine & vbNewLine & _
                         "このファイルを他の場所から探しますか？", "エラー", MessageBoxButtons.YesNo, MessageBoxIcon.Hand) = DialogResult.Yes Then
        _SetupFileFullName_SSMS = FileBrowse.SQLSetup(_SetupFileFullName_SSMS, FileBrowse.FileKindEnum.SSMS)
        If Not File.Exists(_SetupFileFullName_SSMS) Then
          Return -4
        End If
      Else
        Return -4
      End If
    End If

    Try
      Me.gbxCondition.Visible = True

      Me.lblMessage1.Text = "インストールの実行"
      Me.lblMessage2.Text = String.Format("{0}/{1} 管理ツールのインストール", currentStep, stepsCount)
      Me.lblMessage3.Text = "データベース管理ツールをインストールしています..." & vbNewLine & vbNewLine & _
                            "　この処理には数分かかる場合があります。" & vbNewLine & _
                            "　全ての処理が完了するまで他の操作はしないでください。"
      Me.lblMessage4.Text = "SQL Server Management Studio のインストール中..."
      Me.Refresh()
      My.Application.DoEvents()
      System.Threading.Thread.Sleep(500)


      Dim sOptions As New System.Text.StringBuilder
      With sOptions
        .Length = 0
        .AppendFormat("/ACTION=""{0}""", "Install")
        .AppendFormat(" /ENU=""{0}""", "False")
        .AppendFormat(" /ERRORREPORTING=""{0}""", "false")
        .AppendFormat(" /FEATURES=""{0}""", "SSMS")
        .AppendFormat(" /IACCEPTSQLSERVERLICENSETERMS=""{0}""", "True")
        .AppendFormat(" /INDICATEPROGRESS=""{0}""", "False")
        ' The Japanese 2014 setup takes /QS in place of the QUIET/QUIETSIMPLE pair. Both sides are
        ' lowered before comparing, so a name such as "ssms-setup-jpn.exe" also matches.
        If Path.GetFileName(_SetupFileFullName_SSMS).ToLower = "SSMS-Setup-JPN.exe".ToLower Then
          ' 2014 版日本語(SQLなどのインストールオプションが無い）
          .Append(" /QS")
        Else
          ' 2016 版およびオリジナル英語 2014 用引数
          .AppendFormat(" /QUIET=""{0}""", "False")
          .AppendFormat(" /QUIETSIMPLE=""{0}""", "True")
        End If
        .AppendFormat(" /SQMREPORTING=""{0}""", "false")
        .AppendFormat(" /UpdateEnabled=""{0}""", "False")
      End With

      ' インストール中はオプションを無効にする
      btnOption.Enabled = False
      ' && 実行ボタンも無効にする
      btnSubmit.Enabled = False
      ' && キャンセルも無効にする
      btnCancel.Enabled = False


      ' SSMSインストール
      Dim p As New Process
      With p
        .StartInfo.FileName = Me._SetupFileFullName_SSMS
        .StartInfo.Arguments = sOptions.ToString
        ' Install 開始
        .Start()

        ' インストール完了待ち
        .WaitForExit()

        ' 3010 is passed up unchanged, and btnSubmit_Click turns it into NeedToReboot.
        Dim ret As Integer = .ExitCode

        '戻り値
        Select Case ret

          Case 0
            ' 完了
            Return 0

          Case 3010
            '再起動必要
            Return 3010

          Case Else
            '異常終了
            Return -1

        End Select
      End With


    Catch ex As Exception
      MessageBox.Show(ex.Message + vbNewLine + vbNewLine + ex.StackTrace, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Return -3
    Finally

    End Try

  End Function

#End Region   ' MANAGEMENTSTUDIO_Install:  ManagementStudio インストール

  ''' <summary>
  ''' Opens the setup log recorded by SQLEXPRESS_Install through the shell. It does nothing if Tag
  ''' is empty, is not a string, or points to a file that no longer exists.
  ''' </summary>
  Private Sub lnkShowLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkShowLog.Click
    If Not IsNothing(lnkShowLog.Tag) Then
      If TypeOf (Me.lnkShowLog.Tag) Is String Then
        If File.Exists(CType(Me.lnkShowLog.Tag, String)) Then
          Process.Start(Me.lnkShowLog.Tag)
        End If
      End If
    End If
  End Sub

  ''' <summary>
  ''' Returns OK only after a completed install and Cancel otherwise. Close then goes through
  ''' frmStart_FormClosing, which asks for confirmation in the Cancel case.
  ''' </summary>
  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    If Me._IsComplete Then
      Me.DialogResult = Windows.Forms.DialogResult.OK
    Else
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End If
    Me.Close()
  End Sub

  ''' <summary>
  ''' Lets the user change the setup file, the sa password and the progress setting. On OK the
  ''' values are copied back and the install button is enabled, which is the only way to install
  ''' after a failed start-up check. Any other result changes nothing.
  ''' </summary>
  Private Sub btnOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOption.Click
    Dim op As New frmOption
    With op
      .SQL_SetupFile = Me._SetupFileFullName
      .SAPassword = Me._sapwd
      .ShowProgress = Me._DialogVisible

      If .ShowDialog() = Windows.Forms.DialogResult.OK Then
        ' _SetupFile keeps only the file name, while _SetupFileFullName keeps the full path.
        Me._SetupFile = Path.GetFileName(.SQL_SetupFile)
        Me._SetupFileFullName = .SQL_SetupFile
        Me._sapwd = .SAPassword
        Me._DialogVisible = .ShowProgress
        Me.lblMessage1.Text = "インストールの確認"
        Me.lblMessage2.Text = "インストールを開始するには インストール ボタンをクリックしてください。"
        Me.lblMessage3.Text = ""
        Me.lblMessage4.Text = ""
        Me.ControlBox = True
        Me.btnOption.Enabled = True
        Me.btnSubmit.Enabled = True
        Me.btnCancel.Enabled = True
      End If
    End With
  End Sub

  ''' <summary>
  ''' Expects its argument as "program|arguments" and runs that program to completion. The result is
  ''' a fixed completion message, whatever the exit code.
  ''' </summary>
  Private Sub bgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
    ' インストールコマンドを受ける
    Dim sCmd As String
    sCmd = CType(e.Argument, String)

    Dim bg As System.ComponentModel.BackgroundWorker
    bg = CType(sender, System.ComponentModel.BackgroundWorker)

    Me.lblMessage4.Text = "SQL Server のインストール中..."
    Dim res As Integer

    Dim p As New Process
    With p
      ' The text before the first '|' is the program and the text after it, up to any second '|',
      ' is the arguments; for example "setup.exe|/Q" gives setup.exe and /Q. An argument with no
      ' '|' makes the index 1 lookup throw.
      .StartInfo.FileName = sCmd.Split("|")(0)
      .StartInfo.Arguments = sCmd.Split("|")(1)
      ' Install 開始
      .Start()

      ' インストール完了待ち
      .WaitForExit()

      res = .ExitCode
    End With

    e.Result = "SQL Server のインストールが完了"

  End Sub

  ''' <summary>
  ''' The percentage goes straight into progressBar, whose range btnSubmit_Click sets to 0–100.
  ''' </summary>
  Private Sub bgWorker_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
    Dim mes As String
    mes = e.ProgressPercentage & "％完了"
    Me.lblMessage4.Text = mes
    progressBar.Value = e.ProgressPercentage
  End Sub

  Private Sub bgWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
    ' Shows the string that bgWorker_DoWork left in e.Result.
    Me.lblMessage4.Text = e.Result.ToString()
    MessageBox.Show("正常に完了")
  End Sub

  ''' <summary>
  ''' Reads the whole log and returns True at the first line that contains the success phrase. It
  ''' returns False if no line does, including for an empty file, and a missing file makes
  ''' ReadAllLines throw.
  ''' </summary>
  Private Function InstallLog_Check(ByVal LogFile As String) As Boolean
    Dim Lines() As String = File.ReadAllLines(LogFile)

    For Each Line As String In Lines

      If InStr(Line, "インストールが正常に完了しました。") > 0 Then
        Return True
      End If
    Next
    Return False

  End Function

  ''' <summary>
  ''' Fills the global settings structures with first-install defaults, taking the footer text from
  ''' HospitalName. Nothing is saved here; btnSubmit_Click then calls EnvironmentSetting's Init and
  ''' Data_Update(True), and SharedFolders_Create uses the PATHInfo folders set here.
  ''' </summary>
  Private Sub SetStructure2Class(ByVal HospitalName As String)

#Region "[システム] ウィンドウ状態"
    Call Definitions_DetermineConfigFileName()
#End Region


#Region "[詳細設定] 共有フォルダ"
    ' All the other folders derive from this root. Each path ends with a separator, so names can
    ' be appended directly.
    PATHInfo.SharedFolder = SYSTEMDRIVE & "MEister\MEisterLE\Files\"
#End Region


#Region "[詳細設定] スタートアップ設定"
    ' For example, a root R gives the pictures folder R & "Pictures\" and the default image R &
    ' "Pictures\_default.png".
    PATHInfo.EquipPict = PATHInfo.SharedFolder & "Pictures\"
    PATHInfo.DefaultPict = PATHInfo.EquipPict & "_default.png"
    PATHInfo.AttachedFileDir = PATHInfo.SharedFolder & "AttachedFiles\"
    PATHInfo.CheckListDir = PATHInfo.SharedFolder & "CheckLists\"
#End Region

#Region "[詳細設定] 連携設定"
    COLLABOInfo.Collaborate = False
    COLLABOInfo.CollaborationDir = ""
    COLLABOInfo.Collaborate_DailyCheck = False
    COLLABOInfo.Collaborate_PeriodicCheck = False
#End Region

#Region "[詳細設定] メールアラート設定"
    ALERTInfo.BeforeLimit = "1"
#End Region

#Region "[検索項目設定] 検索設定"
    POSTInfo.FacirityCode = 0
    POSTInfo.UseFacility = False
    POSTInfo.SortType = SortedBy.byJIS    ' 2015/03/17 既定を例規順へ変更
    POSTInfo.DefaultManagementPostCode = 1

#End Region

#Region "[初期設定] 帳票設定"
    ' For example, a name "X" gives a footer of "X" followed by a space and the fixed suffix.
    REPORTInfo.FooterText = HospitalName & " MEセンター"
    REPORTInfo.RentReciept = 貸出伝票.なし
    REPORTInfo.CheckLabel = 定期点検済ラベル.出力する
    REPORTInfo.DailyCheckLabel = 日常点検済ラベル.出力する
    REPORTInfo.AbandonedLabel = 廃棄済ラベル.出力する
#End Region

#Region "[初期設定] スタートアップ設定"
    STARTUPInfo.StartUpWindow = スタートアップウィンドウ.なし
#End Region

#Region "[初期設定] インポート設定"
    IMPORTInfo.ImportSheetName = "インポート用"
#End Region    ' [初期設定] インポート設定

#Region "[初期設定] セキュリティ設定"
    LOGINInfo.EncryptedLoginBarcode = False
#End Region

#Region "[初期設定] サポートURL設定"
    SUPPORTInfo.SupportURL = "http://www.support.example/MEisterLE/"
#End Region

#Region "[初期設定] [検索項目設定]"
    LOGINInfo.EncryptedLoginBarcode = False
    SUPPORTInfo.SupportURL = SUPPORTInfo.SupportURL
    POSTInfo.SortType = SortedBy.byJIS    ' 2015/03/17 既定を例規順へ変更
#End Region

#Region "メイン画面"

    REGInfo._Combobox_DropDownHeightMode = DropDownHeightMode.Default
    ' Takes the default drop-down height of a newly created ComboBox.
    REGInfo._Combobox_DropDownHeight = (New ComboBox).DropDownHeight

#End Region

#Region "デイリーレポート"

    REGInfo._DailyReport_AutoCreate = False
    REGInfo._DailyReport_CreateTime = "00:00"

#End Region

#Region "全体設定"

#Region "[全体設定] 削除パスワード設定"
    GLOBALSETTINGSInfo.DeletePassword = "0000"
#End Region

#Region "[全体設定] 機器No. 設定"
    GLOBALSETTINGSInfo.EquipNo_Auto = False
    GLOBALSETTINGSInfo.EquipNo_Last = GLOBALSETTINGSInfo.EquipNo_Last
#End Region

#End Region


  End Sub


  ''' <summary>
  ''' Creates the shared root and its subfolders from PATHInfo, each one only when it is missing,
  ''' and then adds the desktop shortcuts. The Exists checks only avoid redundant calls, since
  ''' CreateDirectory also builds any missing parent folders.
  ''' </summary>
  Private Sub SharedFolders_Create()
    With PATHInfo
      ' System Root
      If Not Directory.Exists(.SharedFolder) Then
        Directory.CreateDirectory(.SharedFolder)
      End If

      ' AttachedFile dir
      If Not Directory.Exists(.AttachedFileDir) Then
        Directory.CreateDirectory(.AttachedFileDir)
      End If

      ' CheckListDir
      If Not Directory.Exists(.CheckListDir) Then
        Directory.CreateDirectory(.CheckListDir)
      End If

      If Not Directory.Exists(.CheckListDir & "Templates\") Then
        Directory.CreateDirectory(.CheckListDir & "Templates\")
      End If

      ' EquipPictures
      If Not Directory.Exists(.EquipPict) Then
        Directory.CreateDirectory(.EquipPict)
      End If

      ' デスクトップにショートカット作成
      CreateShortCutFilesToDeskTop()

    End With
  End Sub

  ''' <summary>
  ''' Creates a desktop folder, or reuses it because CreateDirectory does not fail on an existing
  ''' folder, and puts two shortcuts in it: one to the attached-file folder and one to the checklist
  ''' folder.
  ''' </summary>
  Public Sub CreateShortCutFilesToDeskTop()

    Dim DesktopPath As String
    DesktopPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)

    Dim ShortcutDir As String
    ShortcutDir = DesktopPath & "\MEister用フォルダ"

    Directory.CreateDirectory(ShortcutDir)

    Call CreateShortCutFile(PATHInfo.AttachedFileDir, "添付ファイル用フォルダ", ShortcutDir)
    Call CreateShortCutFile(PATHInfo.CheckListDir, "点検記録簿用フォルダ", ShortcutDir)

  End Sub


  ''' <summary>
  ''' Builds a WSH shortcut named after Description inside TargetDirectory; for example, Description
  ''' "X" gives TargetDirectory\X.lnk. The working directory is the folder that holds the shortcut,
  ''' not the target itself.
  ''' </summary>
  Private Sub CreateShortCutFile(ByVal TargetPath As String, ByVal Description As String, ByVal TargetDirectory As String)

    Dim Shell As New WshShellClass
    Dim filePath As String = TargetDirectory & "\" & Description & ".lnk"
    Dim sc As IWshRuntimeLibrary.WshShortcut
    sc = CType(Shell.CreateShortcut(filePath), WshShortcut)

    With sc
      .TargetPath = TargetPath
      .Description = Description & "へのショートカット"
      .WorkingDirectory = TargetDirectory

      .Save()
    End With

  End Sub

End Class
