' Backs up and restores a SQL Server database and a shared folder of files. The two backup
' routines take their destination from saved settings when DoBackground is set and from a dialog
' otherwise. DoBackground also suppresses their result messages. Database restore first checks the
' data password, connects to master and finds master's data directory with GetDatabaseDir. It then
' drops medb and restores the chosen file into that directory. The file routines write a Shift-JIS
' batch script that runs robocopy or xcopy, run it through cmd and wait until it ends.
Imports System.Data.SqlClient
Imports BackupUtil.ADO
Imports GlobalDefinitions

Public Module Backup

#Region "Structures"

    ''' <summary>
    ''' Holds one row of per-session process information: session and database ids, name, host,
    ''' program, network address, login and last batch times, and status.
    ''' </summary>
    Public Structure DBProcessInfo
        Dim spid As Integer
        Dim dbid As Integer
        Dim name As String
        Dim hostname As String
        Dim program_name As String
        Dim net_address As String
        Dim login_time As Date
        Dim last_batch As Date
        Dim status As String
    End Structure

#End Region

#Region "Constants"

    Public Const DBName_Dep As String = "Depreciation"

#End Region

#Region "Variables"

    ''' <summary>
    ''' Set by Restore_DB from the answer to the .bak restore confirmation: False on Cancel, True on
    ''' OK. A .db_ restore leaves it unchanged.
    ''' </summary>
    Public ContinueOperation As Boolean

    ''' <summary>
    ''' Starts True. Startup.MainMenu_ShowDialog sets it to False before the menu opens.
    ''' </summary>
    Public IsStandAlone As Boolean = True

#End Region

    ''' <summary>
    ''' Returns the folder that holds master's primary data file, creating it if it is missing. On
    ''' any failure, or when no row comes back, it returns the system folder instead, so callers
    ''' compare the result with that path to detect failure.
    ''' </summary>
    Public Function GetDatabaseDir() As String

        Dim DT As New DataTable
        Dim Cmd As SqlCommand = Nothing
        Dim DA As SqlDataAdapter = Nothing
        Dim Conn As SqlConnection = Nothing

        Try

            ' Opens its own SQL-login connection to master from Definitions.DBInfo, separate from
            ' the DB_Connect connection that Restore_DB holds.
            Conn = New SqlConnection(New SqlConnectionStringBuilder With {.DataSource = Definitions.DBInfo.Server, .InitialCatalog = "master", .UserID = Definitions.DBInfo.UID, .Password = Definitions.DBInfo.PWD}.ConnectionString)

            Conn.Open()

            Dim SQL As String

            '************************************************
            'データベースのファイル名取得
            '************************************************

            SQL = String.Format("SELECT filename FROM sysdatabases WHERE name = '{0}'", "master")

            ' sysdatabases.filename is the full path of the data file, so the single cell read
            ' below is a file path rather than a directory.
            Cmd = New SqlCommand
            Cmd.Connection = Conn
            Cmd.CommandType = CommandType.Text
            Cmd.CommandText = SQL

            Cmd.ExecuteNonQuery()

            DA = New SqlDataAdapter(Cmd)
            DA.Fill(DT)

            Conn.Close()

            ' An empty result takes the same fallback as an exception, so callers cannot tell the
            ' two cases apart.
            If DT.Rows.Count = 0 Then
                Return Environment.GetFolderPath(Environment.SpecialFolder.System)
            End If

            Dim DatabaseDir As String = CStr(DT.Rows(0)(0))
            ' Keeps only the folder part. For example, "X:\SQLData\master.mdf" becomes
            ' "X:\SQLData".
            Dim DatabaseFile As String = IO.Path.GetDirectoryName(DatabaseDir)
            Dim Dir As String = DatabaseFile
            If IO.Directory.Exists(Dir) = False Then
                IO.Directory.CreateDirectory(Dir)
            End If
            Return Dir
        Catch ex As Exception
            ' Any exception, whether from connecting, querying or creating the directory, lands
            ' here.
            Return Environment.GetFolderPath(Environment.SpecialFolder.System)
        Finally
            ' Finally also runs after both Return statements, so every object created above is
            ' disposed on each exit path.
            If IsNothing(DT) = False Then
                DT.Dispose()
                DT = Nothing
            End If
            If IsNothing(DA) = False Then
                DA.Dispose()
                DA = Nothing
            End If
            If IsNothing(Cmd) = False Then
                Cmd.Dispose()
                Cmd = Nothing
            End If
            If IsNothing(Conn) = False Then
                Conn.Dispose()
                Conn = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' Backs up the database into a per-day subfolder of the destination. Cancelling the prompt
    ''' ends the call before anything is created.
    ''' </summary>
    Public Sub Backup_DB(ByVal DoBackground As Boolean)

        Dim BackupDestination As String
        Dim RC As Integer

        'バックアップ先ディレクトリを取得する。

        If DoBackground Then     'バックグランド処理の場合は設定値をセット
            BackupDestination = My.Settings.BackupDestDir_DB
        Else                    'それ以外の場合は画面から取得
            Using frm As New frmPrompt_DB
                If frm.ShowDialog() = DialogResult.OK Then
                    BackupDestination = frm.BackupDestination
                Else
                    Exit Sub
                End If
            End Using
        End If

        '日付用にバックアップフォルダーを掘り下げる。

        BackupDestination = BackupDestination & "\" & Now.ToString("yyyy年MM月dd日")

        ' The subfolder is named from today's date, so backups taken on the same day share one
        ' folder. CreateDirectory also creates any missing parent folders.
        If Not IO.Directory.Exists(BackupDestination) Then
            IO.Directory.CreateDirectory(BackupDestination)
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim Comment As String = Nothing
        ' RC 0 means success. Any other value is treated as failure.
        RC = BackUpDatabase(BackupDestination, Comment)

        Cursor.Current = Cursors.Default

        If RC = 0 Then
            ' Background runs report neither success nor failure.
            If DoBackground = False Then
                MessageBox.Show("データベースをバックアップしました。" & vbCrLf & vbCrLf & BackupDestination, "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            If DoBackground = False Then
                MessageBox.Show("データベースをバックアップできません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Copies the shared folder to a destination by mirroring it with robocopy through a generated
    ''' batch script.
    ''' </summary>
    Public Sub Backup_Files(ByVal DoBackground As Boolean)

        Dim ShareFolder As String = Definitions.PATHInfo.SharedFolder
        ' A shared-folder setting equal to the system folder is treated the same as a missing
        ' folder.
        If IO.Directory.Exists(ShareFolder) = False OrElse
            ShareFolder = Environment.GetFolderPath(Environment.SpecialFolder.System) Then
            MessageBox.Show("MEister LE 用フォルダが見つかりません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Trims one trailing separator, so the quoted path in the script ends with the folder name
        ' rather than a backslash before the closing quote.
        If ShareFolder(ShareFolder.Length - 1) = IO.Path.DirectorySeparatorChar Then
            ShareFolder = Left(ShareFolder, ShareFolder.Length - 1)
        End If

        Dim backupdest As String

        'バックアップ先ディレクトリを取得する。

        If DoBackground Then     'バックグランド処理の場合は設定値をセット
            backupdest = My.Settings.BackupDestDir_Files
        Else                    'それ以外の場合は画面から取得
            Using frm As New frmPrompt_Files
                If frm.ShowDialog() = DialogResult.OK Then
                    backupdest = frm.BackupDestination
                Else
                    Exit Sub
                End If
            End Using
        End If

        If backupdest(backupdest.Length - 1) = IO.Path.DirectorySeparatorChar Then
            backupdest = Left(backupdest, backupdest.Length - 1)
        End If

        Cursor.Current = Cursors.WaitCursor

        ' tempdir lies inside ShareFolder, so the script and the log written here are themselves
        ' under the mirrored source.
        Dim tempdir As String = IO.Path.Combine(Definitions.PATHInfo.SharedFolder, "BackupUtil")
        If IO.Directory.Exists(tempdir) = False Then
            IO.Directory.CreateDirectory(tempdir)
        End If

        Dim fpbat As String = IO.Path.Combine(tempdir, "backup_files.bat")
        ' Both files are removed first so the script and log reflect only this run.
        If IO.File.Exists(fpbat) Then
            IO.File.Delete(fpbat)
        End If

        Dim fplog As String = IO.Path.Combine(tempdir, "BackupLog_Files.log")
        If IO.File.Exists(fplog) Then
            IO.File.Delete(fplog)
        End If

        ' Written in Shift-JIS so the Japanese echo lines display correctly under a Japanese
        ' console code page.
        Dim sw As New IO.StreamWriter(fpbat, False, Text.Encoding.GetEncoding("SHIFT-JIS"))
        sw.WriteLine("rem ----------------------------------------------------------------------------")
        sw.WriteLine("rem MEister LE の添付ファイル等のコピーバックアップ処理")
        sw.WriteLine("rem ----------------------------------------------------------------------------")
        sw.WriteLine("@echo off")
        sw.WriteLine("cls")
        sw.WriteLine("echo 添付ファイル等のバックアップ処理をおこなっています...")
        sw.WriteLine("echo .")
        ' Each path is wrapped in double quotes so robocopy receives it whole even when it
        ' contains spaces.
        sw.WriteLine("set sourcedir=" & Chr(34) & ShareFolder & Chr(34))
        sw.WriteLine("set targetdir=" & Chr(34) & backupdest & Chr(34))
        sw.WriteLine("set logfile=" & Chr(34) & fplog & Chr(34))
        sw.WriteLine("echo [From] %sourcedir%")
        sw.WriteLine("echo [To  ] %targetdir%")
        ' /MIR copies subfolders and deletes target files missing from the source. /COPY:DAT keeps
        ' data, attributes and timestamps, and /R:0 /W:0 stops retries and waits on locked files.
        ' /NS /NC /NFL /NDL drop sizes, classes and file and directory lists from the output, and
        ' /TEE sends it to both the console and the log.
        sw.WriteLine("robocopy /MIR /COPY:DAT /TS /R:0 /W:0 %sourcedir% %targetdir% /log:%logfile% /NS /NC /NFL /NDL /TEE")
        sw.WriteLine("echo .")
        sw.WriteLine("echo Done: %sourcedir%")
        sw.WriteLine("echo .")
        sw.WriteLine("echo ミラーリング処理を終了します。")
        ' The script ends with exit code 0, and the caller reads no exit code, so completion here
        ' only means the script has finished.
        sw.WriteLine("exit 0")
        sw.Flush()
        sw.Close()

        Dim MEpro As New Process

        With MEpro
            ' Through the command processor, as Mono does not run a batch file itself. cmd /c drops
            ' the outer pair of quotes, so the path is quoted twice to stay whole when it holds
            ' spaces or parentheses (C:\Program Files (x86)\…).
            .StartInfo.FileName = "cmd" : .StartInfo.Arguments = "/c """"" & fpbat & """"""
            .Start()
            ' Blocks the calling thread until cmd exits; the wait cursor stays set the whole time.
            .WaitForExit()
        End With

        Cursor.Current = Cursors.Default

        If DoBackground = False Then
            MessageBox.Show("添付ファイル等をバックアップしました。" & vbCrLf & vbCrLf & backupdest, "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Replaces medb with the contents of a chosen backup (.bak) or initial database (.db_) file
    ''' after the password, file-name and confirmation checks.
    ''' </summary>
    Public Sub Restore_DB(ByVal DoBackground As Boolean)

        If EnterPassword("データ操作用パスワードを入力してください。") = False Then Exit Sub

        Dim BackupFile As String

        Using OFD As New OpenFileDialog
            With OFD
                .Filter = "バックアップファイル(*.bak)|*.bak|初期データベースファイル(*.db_)|*.db_|全てのファイル(*.*)|*.*"
                ' Offers a .bak name when medb is installed and the initial .db_ file when it is
                ' not, with the matching filter preselected.
                If DBInstalled_medb Then
                    .FileName = Definitions.DBInfo.DataBase & "_Backup_xxxx~.BAK"
                    .FilterIndex = 1
                Else
                    .FileName = "medb.db_"
                    .FilterIndex = 2
                End If
                .Multiselect = False
                .Title = "データベースのバックアップファイルを選択してください。"
                If .ShowDialog() = DialogResult.OK Then
                    BackupFile = .FileName
                Else
                    Exit Sub
                End If
            End With
        End Using

        ' The first four characters of the file name, lowercased, must be "medb". Otherwise
        ' nothing is changed.
        Dim ExistingDB As String = LCase(Mid$(IO.Path.GetFileName(BackupFile), 1, 4))
        If ExistingDB <> "medb" Then
            MessageBox.Show("選択されたファイルは正しくありません。" & vbCrLf & vbCrLf & BackupFile, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim ext As String = IO.Path.GetExtension(BackupFile)

        Dim backupdate As String
        If ext = ".db_" Then
            backupdate = ""
        Else
            Dim BackupName As String = IO.Path.GetFileName(BackupFile)
            ' Keeps the name from its first underscore onward. "medb_Backup_stamp.bak" has IndexOf
            ' 4, and Mid$ starts at 5, giving "_Backup_stamp.bak". With no underscore, IndexOf is
            ' -1, Max makes it 0, and the whole name is kept.
            backupdate = Mid$(BackupName, Math.Max(BackupName.IndexOf("_"), 0) + 1)
        End If

        If ext = ".db_" Then
            If MessageBox.Show("MEister LE のデータベースを作成します。" & vbCrLf & "よろしいですか？", "確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> DialogResult.OK Then Exit Sub
        Else
            ' Splitting "_Backup_yyyyMMddHHmm.bak" on "_" gives "", "Backup" and the stamp, so the
            ' stamp is index 2. A name with fewer than two underscores gives no stamp.
            Dim dt1 As String() = backupdate.Split("_"c)
            Dim dt2 As String = If(dt1.Length > 2, dt1(2), "")          'yyyyMMddHHmm.bak
            dt1 = dt2.Split("."c)
            Dim dt3 As String = dt1(0)
            ' Reformats a 12-digit stamp into "yyyy/MM/dd HH:mm" by fixed positions. If the stamp
            ' is shorter or not numeric, IsDate fails and the generic message is used.
            dt3 = Mid$(dt3, 1, 4) & "/" & Mid$(dt3, 5, 2) & "/" & Mid$(dt3, 7, 2) & " " &
                    Mid$(dt3, 9, 2) & ":" & Mid$(dt3, 11, 2)
            Dim msg As String
            If IsDate(dt3) Then
                msg = CType(dt3, Date).ToString("yyyy年M月d日 H時m分") & " のバックアップデータからデータベースを復元します。" & vbCrLf & "よろしいですか？"
            Else
                msg = "バックアップデータからデータベースを復元します。" & vbCrLf & "よろしいですか？"
            End If
            If MessageBox.Show(msg, "確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> DialogResult.OK Then
                ContinueOperation = False
                Exit Sub
            Else
                ContinueOperation = True
            End If
        End If

        Dim Comment As String = Nothing
        Dim RC As Integer

        Cursor.Current = Cursors.WaitCursor

        '************************************************
        '旧データベース(medb)の削除
        '************************************************
        RC = DB_Connect(DB.master, False)
        ' Nothing has been dropped yet, so a failed connection leaves medb untouched.
        If RC <> 0 Then
            Cursor.Current = Cursors.Default
            MessageBox.Show("データベースに接続できません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The restored data files go into the same directory as master's files. This is read
        ' before the drop. GetDatabaseDir answers the system folder when it fails, and then
        ' medb is left as it is.
        Dim DatabaseDir As String = GetDatabaseDir()
        If DatabaseDir = Environment.GetFolderPath(Environment.SpecialFolder.System) Then
            Cursor.Current = Cursors.Default
            MessageBox.Show("データベースに接続できません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DB_Close(DB.master)
            Exit Sub
        End If

        ' Results 0 and 1 continue to the restore. Any other result ends with master closed.
        RC = DropDatabase(DB.MEDB, Comment)
        Select Case RC
            Case 0, 1       '成功、またはデータベースが存在しないためスキップ
            Case Else
                Cursor.Current = Cursors.Default
                MessageBox.Show("旧データベース(medb)の削除に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DB_Close(DB.master)
                Exit Sub
        End Select

        '************************************************
        'データベースファイルのリストア
        '************************************************

        RC = RestoreDatabase(DB.MEDB, BackupFile, Comment, DatabaseDir)

        ' medb has already been dropped at this point, so a failed restore leaves the server
        ' without medb.
        If RC <> 0 Then
            Cursor.Current = Cursors.Default
            MessageBox.Show("データベース(medb)を復元できません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DB_Close(DB.master)
            Exit Sub
        End If

        ' DB_Close(DB.master) runs on each exit path after a successful connect.
        DB_Close(DB.master)

        Cursor.Current = Cursors.Default
        MessageBox.Show("データベースを復元しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Copies a chosen backup folder back into the shared folder with xcopy. The source folder is
    ''' always chosen in a dialog; DoBackground only suppresses the closing message.
    ''' </summary>
    Public Sub Restore_Files(ByVal DoBackground As Boolean)

        Dim ShareFolder As String = Definitions.PATHInfo.SharedFolder
        If IO.Directory.Exists(ShareFolder) = False OrElse
            ShareFolder = Environment.GetFolderPath(Environment.SpecialFolder.System) Then
            MessageBox.Show("MEister LE 用フォルダが見つかりません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Trims one trailing separator so exactly one is appended when the target is written into
        ' the script below.
        If ShareFolder(ShareFolder.Length - 1) = IO.Path.DirectorySeparatorChar Then
            ShareFolder = Left(ShareFolder, ShareFolder.Length - 1)
        End If

        Dim backupdest As String

        Using frm As New FolderBrowserDialog

            With frm
                .Description = "添付ファイル等がバックアップされているフォルダを指定してください。"
                If .ShowDialog() = DialogResult.OK Then
                    backupdest = .SelectedPath
                Else
                    Exit Sub
                End If
            End With

        End Using

        If backupdest(backupdest.Length - 1) = IO.Path.DirectorySeparatorChar Then
            backupdest = Left(backupdest, backupdest.Length - 1)
        End If

        Cursor.Current = Cursors.WaitCursor

        ' The script sits beside the executable, outside both the source and the target of the
        ' copy. Joined by Path.Combine: Mono reads the doubly quoted path given to cmd below as
        ' unquoted, and so drops a backslash in it.
        Dim fpbat As String = IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), "recover_files.bat")
        If IO.File.Exists(fpbat) Then
            IO.File.Delete(fpbat)
        End If

        Dim fplog As String = backupdest & "RecoverLog_Files.log"
        If IO.File.Exists(fplog) Then
            IO.File.Delete(fplog)
        End If


        ' Written in Shift-JIS for the Japanese echo lines, as in Backup_Files.
        Dim sw As New IO.StreamWriter(fpbat, False, Text.Encoding.GetEncoding("SHIFT-JIS"))
        sw.WriteLine("rem ----------------------------------------------------------------------------")
        sw.WriteLine("rem MEister LE の添付ファイル等のコピーバックアップ処理")
        sw.WriteLine("rem ----------------------------------------------------------------------------")
        sw.WriteLine("@echo off")
        sw.WriteLine("cls")
        sw.WriteLine("echo 添付ファイル等のバックアップ処理をおこなっています...")
        sw.WriteLine("echo .")
        sw.WriteLine("set sourcedir=" & Chr(34) & backupdest & Chr(34))
        sw.WriteLine("set targetdir=" & Chr(34) & ShareFolder & "\" & Chr(34))
        sw.WriteLine("set logfile=" & Chr(34) & fplog & Chr(34))
        ' /e copies subfolders including empty ones, and /i treats the target as a folder. /h /k
        ' /r include hidden and system files, keep attributes and overwrite read-only files. /c
        ' continues after errors, /y overwrites without asking, /f lists full names, and /z copies
        ' in restartable mode. Files in the shared folder that are absent from the backup stay in
        ' place. Output is appended to the log.
        sw.WriteLine("xcopy %sourcedir% %targetdir% /c /e /f /h /i /k /y /r /z >> %logfile%")
        sw.WriteLine("echo .")
        sw.WriteLine("echo バックアップ処理を終了します。")
        sw.Flush()
        sw.Close()

        Dim MEpro As New Process

        With MEpro
            ' Through the command processor, as Mono does not run a batch file itself. cmd /c drops
            ' the outer pair of quotes, so the path is quoted twice to stay whole when it holds
            ' spaces or parentheses (C:\Program Files (x86)\…).
            .StartInfo.FileName = "cmd" : .StartInfo.Arguments = "/c """"" & fpbat & """"""
            .Start()
            ' Blocks until the script ends. No exit code is read.
            .WaitForExit()
        End With

        Cursor.Current = Cursors.Default

        If DoBackground = False Then
            MessageBox.Show("添付ファイル等を復元しました。" & vbCrLf & vbCrLf & ShareFolder, "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

End Module
