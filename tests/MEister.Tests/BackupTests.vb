Imports System.Data.SqlClient
Imports System.IO
Imports AldaDex.Common.Base
Imports BackupUtil
Imports GlobalDefinitions
Imports Xunit

''' <summary>005 BackupUtil: back up and restore the database and the shared files through frmMenu.</summary>
Public Class BackupTests

    ''' <summary>
    ''' Every file a test touches lives under this one temp folder. The constructor deletes it and
    ''' builds it again, so each test starts from the same tree.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "meister-backuptest")
    Private Shared ReadOnly SharedDir As String = Path.Combine(Root, "shared")

    ''' <summary>
    ''' Sql opens its own short-lived connections with this string. It names the same server and
    ''' database that the constructor puts into Definitions.DBInfo for the menu.
    ''' </summary>
    Private Const Medb As String = "Data Source=(local)\MEister;Initial Catalog=medb;User ID=sa;Password=YOUR_SA_PASSWORD"

    ''' <summary>The menu as 004 embeds it (Startup.MainMenu_ShowDialog): the host has loaded the server
    ''' and the shared folder, which holds one file; the data password is "pw", the database holds a marker.</summary>
    Public Sub New()
        ' The menu runs embedded and takes its server and shared folder from Definitions.
        ' Buttons_AreDisabled_WithoutServerOrSharedFolder depends on this when it empties the
        ' server or removes the folder.
        Backup.IsStandAlone = False
        With Definitions.DBInfo
            .Server = "(local)\MEister"
            .DataBase = "medb"
            .UID = "sa"
            .PWD = "YOUR_SA_PASSWORD"
            .AuthorizationMode = Definitions.AuthoMode.SQLAuthorize
        End With
        ' xUnit makes a new instance for each test, so this runs before every test. It resets the
        ' folder tree, the one shared file and both database rows, undoing whatever the previous
        ' test restored or changed.
        If Directory.Exists(Root) Then Directory.Delete(Root, True)
        Directory.CreateDirectory(SharedDir)
        File.WriteAllText(Path.Combine(SharedDir, "a.txt"), "before")
        Definitions.PATHInfo.SharedFolder = SharedDir & Path.DirectorySeparatorChar
        ' The data password is stored encrypted. "pw" is the answer the restore tests type, and
        ' RestoreDB_RefusesAWrongDataPassword types "wrong" against it.
        Sql("UPDATE MM_GlobalSettings SET FieldValue = @v WHERE FieldName = 'DeletePassword'", LegacyDecrypter.Encrypt("pw"))
        ' DBVersion serves as the marker. Each test sets it to "after" once the backup is taken
        ' and expects a restore to bring "before" back.
        Sql("UPDATE MM_GlobalSettings SET FieldValue = @v WHERE FieldName = 'DBVersion'", "before")
        ' the command-processor stand-in that runs the batch files
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/cmd")) & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    Private Shared Function Sql(text As String, Optional value As String = Nothing) As Object
        Using cn As New SqlConnection(Medb), cmd As New SqlCommand(text, cn)
            If value IsNot Nothing Then cmd.Parameters.AddWithValue("@v", value)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Marker() As String
        Return CStr(Sql("SELECT FieldValue FROM MM_GlobalSettings WHERE FieldName = 'DBVersion'"))
    End Function

    ''' <summary>
    ''' Show is not modal, so the test keeps control. DoEvents handles the messages Show queued, so
    ''' the form has loaded and set its buttons before a test reads or clicks them.
    ''' </summary>
    Private Shared Function OpenMenu() As frmMenu
        Dim menu As New frmMenu
        menu.Show()
        Application.DoEvents()
        Return menu
    End Function

    ''' <summary>Runs a button's handler (the restore buttons are hidden in the embedded menu).</summary>
    Private Shared Sub Click(menu As Form, handler As String, ParamArray answers() As Object)
        ' The answers are set up for this one handler call and disposed as soon as it returns.
        Using d As New DialogAnswers(answers)
            ' The handler gets the menu as sender and empty EventArgs, as a real click would give
            ' it.
            CallPrivate(menu, handler, menu, EventArgs.Empty)
        End Using
    End Sub

    ''' <summary>
    ''' Answers the destination dialog by typing dir and pressing OK. Find(...)(0) throws if the
    ''' dialog lacks either control.
    ''' </summary>
    Private Shared Function Destination(dir As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.Find("txtDestination", True)(0).Text = dir
                   CType(f.Controls.Find("btnOK", True)(0), Button).PerformClick()
               End Sub
    End Function

    Private Shared Function BackupFile(dir As String) As String
        ' Backups sit in a subfolder named for today's date. Single throws unless exactly one
        ' stamped .bak is there, which is why each test backs up into its own folder.
        Return Directory.GetFiles(Path.Combine(dir, Now.ToString("yyyy年MM月dd日")), "medb_Backup_*.bak").Single()
    End Function

    <Fact>
    Public Sub BackupDB_ThenRestoreDB_BringsTheDataBack()
        Dim dest = Path.Combine(Root, "db")
        Using menu = OpenMenu()
            Click(menu, "btnBackup_DB_Click", Destination(dest), Nothing)
            ' The marker changes only after the backup, so the backup holds "before" and the
            ' database holds "after" until the restore.
            Sql("UPDATE MM_GlobalSettings SET FieldValue = @v WHERE FieldName = 'DBVersion'", "after")
            ' The restore's answers in the order they are passed: the data password, then the
            ' backup file taken from dest.
            Click(menu, "btnRestore_DB_Click", DialogAnswers.Enter("pw"), Nothing, BackupFile(dest), Nothing, Nothing)
        End Using
        Assert.Equal("before", Marker())
    End Sub

    <Fact>
    Public Sub RestoreDB_TakesABackupNamedWithoutAStamp()
        Dim dest = Path.Combine(Root, "plain")
        Using menu = OpenMenu()
            Click(menu, "btnBackup_DB_Click", Destination(dest), Nothing)
            Dim plain = Path.Combine(dest, "medb.bak")
            ' Renaming the file to medb.bak drops the stamp that BackupFile's pattern matches. The
            ' restore must still accept it when the file is picked by path.
            File.Move(BackupFile(dest), plain)
            Sql("UPDATE MM_GlobalSettings SET FieldValue = @v WHERE FieldName = 'DBVersion'", "after")
            Click(menu, "btnRestore_DB_Click", DialogAnswers.Enter("pw"), Nothing, plain, Nothing, Nothing)
        End Using
        Assert.Equal("before", Marker())
    End Sub

    <Fact>
    Public Sub BackupFiles_ThenRestoreFiles_BringsTheFilesBack()
        Dim dest = Path.Combine(Root, "files")
        Using menu = OpenMenu()
            Click(menu, "btnBackup_Files_Click", Destination(dest), Nothing)
            ' The files backup puts the shared folder's contents straight into dest, so a.txt is
            ' found at its top level.
            Assert.Equal("before", File.ReadAllText(Path.Combine(dest, "a.txt")))
            File.WriteAllText(Path.Combine(SharedDir, "a.txt"), "after")
            ' For the files restore, the answer is the backup folder itself.
            Click(menu, "btnRestore_Files_Click", dest, Nothing)
        End Using
        Assert.Equal("before", File.ReadAllText(Path.Combine(SharedDir, "a.txt")))
    End Sub

    <Fact>
    Public Sub FullBackup_ThenFullRestore_WithTheSettingsDestinations()
        ' Answers the settings dialog by giving the database and the files each their own
        ' destination under Root.
        Dim settings As Action(Of Form) =
            Sub(f)
                f.Controls.Find("txtBackupDestDir_DB", True)(0).Text = Path.Combine(Root, "fulldb")
                f.Controls.Find("txtBackupDestDir_Files", True)(0).Text = Path.Combine(Root, "fullfiles")
                CType(f.Controls.Find("btnOK", True)(0), Button).PerformClick()
            End Sub
        Using menu = OpenMenu()
            Click(menu, "btnBackup_Full_Click", settings, Nothing)
            Sql("UPDATE MM_GlobalSettings SET FieldValue = @v WHERE FieldName = 'DBVersion'", "after")
            File.WriteAllText(Path.Combine(SharedDir, "a.txt"), "after")
            ' The database answers come first (password, then backup file), and then the files
            ' backup folder, in the order the passed list gives them.
            Click(menu, "btnRestore_Full_Click", DialogAnswers.Enter("pw"), Nothing, BackupFile(Path.Combine(Root, "fulldb")), Nothing, Nothing, Path.Combine(Root, "fullfiles"), Nothing, Nothing)
        End Using
        Assert.Equal("before", Marker())
        Assert.Equal("before", File.ReadAllText(Path.Combine(SharedDir, "a.txt")))
    End Sub

    <Fact>
    Public Sub RestoreDB_RefusesAWrongDataPassword()
        ' answers stays open for the whole Using block, so its Messages can still be read after
        ' the handler returns.
        Using menu = OpenMenu(), answers As New DialogAnswers(DialogAnswers.Enter("wrong"), Nothing)
            CallPrivate(menu, "btnRestore_DB_Click", menu, EventArgs.Empty)
            ' Exactly one message must appear: the one for a data password that does not match.
            Assert.Equal({"データ操作用パスワードが一致しません。"}, answers.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Buttons_AreDisabled_WithoutServerOrSharedFolder()
        ' With the shared folder gone, the file and full backups are disabled, and the database
        ' backup stays enabled.
        Directory.Delete(SharedDir, True)
        Using menu = OpenMenu()
            Assert.False(menu.Controls.Find("btnBackup_Files", True)(0).Enabled)
            Assert.False(menu.Controls.Find("btnBackup_Full", True)(0).Enabled)
            Assert.True(menu.Controls.Find("btnBackup_DB", True)(0).Enabled)
        End Using
        ' With an empty server, the database and full backups are disabled. The next test's
        ' constructor sets the server again.
        Definitions.DBInfo.Server = ""
        Directory.CreateDirectory(SharedDir)
        Using menu = OpenMenu()
            Assert.False(menu.Controls.Find("btnBackup_DB", True)(0).Enabled)
            Assert.False(menu.Controls.Find("btnBackup_Full", True)(0).Enabled)
            Assert.True(menu.Controls.Find("btnBackup_Files", True)(0).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DBProcesses_ListsTheServerSessions()
        ' The value starts at -1, so the assertion fails if the answer never runs.
        Dim rows As Integer = -1
        Using menu = OpenMenu()
            ' Button1_Click opens a sessions form. The answer counts the rows of its dgvProcesses
            ' and closes it so the handler can return.
            Click(menu, "Button1_Click", Sub(f As Form)
                                             rows = CType(f.Controls.Find("dgvProcesses", True)(0), DataGridView).Rows.Count
                                             f.Close()
                                         End Sub)
        End Using
        Assert.True(rows > 0)
    End Sub

End Class
