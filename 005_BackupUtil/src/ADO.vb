Imports System.Data.SqlClient
Imports GlobalDefinitions
Imports AldaDex.Common.Base

''' <summary>
''' The connections of the backup utility: master for backup, drop and restore, medb for the data
''' operation password.
''' </summary>
Public Module ADO

    Public Enum DB
        master
        MEDB
    End Enum

    ''' <summary>True when the server holds medb (set by DBExistCheck).</summary>
    Public DBInstalled_medb As Boolean

    ''' <summary>
    ''' One connection per target; DB_Connect stores it here and DB_Close closes it and removes the
    ''' entry, so commands fetch it by target.
    ''' </summary>
    Private ReadOnly Connections As New Dictionary(Of DB, SqlConnection)

    ''' <summary>
    ''' Reads the settings file and the registry when the utility runs on its own, then records
    ''' whether medb exists on the server.
    ''' </summary>
    Public Sub DBExistCheck()
        ' When IsStandAlone is set, the definitions and registry information are loaded here
        ' before any connection is made.
        If IsStandAlone Then
            Definitions.Definitions_Load()
            Definitions.RegInfo_Load()
        End If
        ' Reset first so that every early exit below leaves the flag False.
        DBInstalled_medb = False
        ' With no server name there is nothing to connect to, and the flag stays False.
        If String.IsNullOrEmpty(Definitions.DBInfo.Server) Then Exit Sub
        If DB_Connect(DB.master, False) <> 0 Then Exit Sub
        Try
            ' The database name goes in as a parameter; a count above 0 means it exists.
            Using cmd As New SqlCommand("SELECT COUNT(*) FROM sysdatabases WHERE name = @name", Connections(DB.master))
                cmd.Parameters.AddWithValue("@name", Definitions.DBName_medb)
                DBInstalled_medb = CInt(cmd.ExecuteScalar()) > 0
            End Using
        Catch ex As SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Number, ex.Message, ex.StackTrace, False)
        Finally
            ' Master is closed whether the query succeeds or throws.
            DB_Close(DB.master)
        End Try
    End Sub

    ''' <summary>データベースに接続する (0:成功 -1:失敗)</summary>
    Public Function DB_Connect(ByVal target As DB, Optional ByVal ShowMessage As Boolean = True) As Integer
        ' The builder quotes each value, so a password holding ";" or "=" stays whole.
        Dim Builder As New SqlConnectionStringBuilder With {.DataSource = If(Definitions.DBInfo.Server, ""),
                                                            .InitialCatalog = If(target = DB.master, "master", Definitions.DBName_medb)}
        ' SQL authentication takes the stored user ID and password; any other mode uses Windows
        ' integrated security.
        If Definitions.DBInfo.AuthorizationMode = Definitions.AuthoMode.SQLAuthorize Then
            Builder.UserID = If(Definitions.DBInfo.UID, "") : Builder.Password = If(Definitions.DBInfo.PWD, "")
        Else
            Builder.IntegratedSecurity = True
        End If
        Try
            Connections(target) = New SqlConnection(Builder.ConnectionString)
            Connections(target).Open()
            Return 0
        Catch ex As Exception
            If ShowMessage Then MessageBox.Show("データベースに接続できません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End Try
    End Function

    Public Sub DB_Close(ByVal target As DB)
        If Connections.ContainsKey(target) Then
            Connections(target).Close()
            Connections.Remove(target)
        End If
    End Sub

    ''' <summary>medb を BackupDestination に medb_Backup_yyyyMMddHHmm.bak として保存する (0:成功)</summary>
    Public Function BackUpDatabase(ByVal BackupDestination As String, ByRef Comment As String) As Integer
        If DB_Connect(DB.master, False) <> 0 Then Return -1
        Try
            ' The stamp runs to the minute, so two backups in the same minute share one file name.
            Dim file As String = IO.Path.Combine(BackupDestination, Definitions.DBName_medb & "_Backup_" & Now.ToString("yyyyMMddHHmm") & ".bak")
            ' WITH INIT overwrites any backup sets already in the target file.
            Using cmd As New SqlCommand("BACKUP DATABASE medb TO DISK = @file WITH INIT", Connections(DB.master))
                cmd.Parameters.AddWithValue("@file", file)
                ' Backup and restore get 300 seconds each instead of the default command timeout.
                cmd.CommandTimeout = 300
                cmd.ExecuteNonQuery()
            End Using
            Return 0
        Catch ex As SqlException
            Comment = ex.Message
            Return -1
        Finally
            DB_Close(DB.master)
        End Try
    End Function

    ''' <summary>データベースを削除する (0:成功 1:存在しない -1:失敗)。master に接続済みであること。</summary>
    Public Function DropDatabase(ByVal target As DB, ByRef Comment As String) As Integer
        ' The caller must have opened master; this function neither opens nor closes it.
        Try
            Using cmd As New SqlCommand("SELECT COUNT(*) FROM sysdatabases WHERE name = @name", Connections(DB.master))
                cmd.Parameters.AddWithValue("@name", Definitions.DBName_medb)
                ' Returns 1 before dropping when the database is absent.
                If CInt(cmd.ExecuteScalar()) = 0 Then Return 1
            End Using
            ' This program's own pooled connections would keep medb in use.
            SqlConnection.ClearAllPools()
            Using cmd As New SqlCommand("DROP DATABASE medb", Connections(DB.master))
                cmd.ExecuteNonQuery()
            End Using
            Return 0
        Catch ex As SqlException
            Comment = ex.Message
            Return -1
        End Try
    End Function

    ''' <summary>バックアップファイルからデータベースを復元する (0:成功)。master に接続済みであること。</summary>
    Public Function RestoreDatabase(ByVal target As DB, ByVal BackupFile As String, ByRef Comment As String, ByVal DatabaseDir As String) As Integer
        Try
            ' MOVE places the logical files medbLE_dat and medbLE_log as .mdf and .ldf files in
            ' DatabaseDir.
            Using cmd As New SqlCommand("RESTORE DATABASE medb FROM DISK = @file WITH MOVE 'medbLE_dat' TO @mdf_file, MOVE 'medbLE_log' TO @ldf_file", Connections(DB.master))
                cmd.Parameters.AddWithValue("@file", BackupFile)
                cmd.Parameters.AddWithValue("@mdf_file", IO.Path.Combine(DatabaseDir, "medbLE_dat.mdf"))
                cmd.Parameters.AddWithValue("@ldf_file", IO.Path.Combine(DatabaseDir, "medbLE_log.ldf"))
                cmd.CommandTimeout = 300
                cmd.ExecuteNonQuery()
            End Using
            Return 0
        Catch ex As SqlException
            Comment = ex.Message
            Return -1
        End Try
    End Function

    ''' <summary>入力されたパスワードがデータ操作用パスワード (MM_GlobalSettings.DeletePassword) と一致するか</summary>
    Public Function IsMatch_EnteredPassword(ByVal Password As String, Optional ByVal tx As SqlTransaction = Nothing) As Boolean
        ' With a transaction its connection is used and left open; without one, medb is opened
        ' here and closed in Finally.
        If IsNothing(tx) AndAlso DB_Connect(DB.MEDB, False) <> 0 Then Return False
        Try
            Using cmd As New SqlCommand("SELECT FieldValue FROM MM_GlobalSettings WHERE FieldName = 'DeletePassword'", If(IsNothing(tx), Connections(DB.MEDB), tx.Connection), tx)
                Dim value As Object = cmd.ExecuteScalar()
                ' A missing row or NULL value gives False; otherwise the decrypted stored value
                ' must equal the entered password exactly.
                Return Not IsNothing(value) AndAlso Not IsDBNull(value) AndAlso Password = LegacyDecrypter.Decrypt(CStr(value))
            End Using
        Catch ex As SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Number, ex.Message, ex.StackTrace, False)
            Return False
        Finally
            If IsNothing(tx) Then DB_Close(DB.MEDB)
        End Try
    End Function

    ''' <summary>サーバーのセッション一覧 (sp_who)</summary>
    Public Function GetDBProcesses() As DataTable
        Dim dt As New DataTable
        ' Connects with the error message shown; on failure an empty table is returned.
        If DB_Connect(DB.master) <> 0 Then Return dt
        Try
            ' Errors from Fill are not caught here, but Finally still closes master.
            Using da As New SqlDataAdapter("EXEC sp_who", Connections(DB.master))
                da.Fill(dt)
            End Using
        Finally
            DB_Close(DB.master)
        End Try
        Return dt
    End Function

End Module
