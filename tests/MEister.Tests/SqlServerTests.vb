Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports Xunit

''' <summary>
''' The SQL Server stand-in (stubs/SqlServer) through Mono's own SqlClient, reached as (local)\MEister
''' like the programs do. stubs/SqlServer/start.sh must have run; the tests work in scratch databases.
''' </summary>
Public Class SqlServerTests
    ''' <summary>
    ''' SaPassword is read once, when the class is first used. The logins file comes from
    ''' SQLSTANDIN_LOGINS or, if that is unset, from .sqlstandin/logins under the user profile. The
    ''' first line starting with "sa" and a tab gives the password: everything after those three
    ''' characters. A missing file or no such line makes the type initializer throw, which fails
    ''' every test in the class.
    ''' </summary>
    Private Shared ReadOnly SaPassword As String = File.ReadAllLines(If(Environment.GetEnvironmentVariable("SQLSTANDIN_LOGINS"),
        Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".sqlstandin", "logins"))).
        First(Function(l) l.StartsWith("sa" & vbTab)).Substring(3)
    ''' <summary>
    ''' Shared fields initialize in declaration order, so SaPassword is set before MakeDatabase
    ''' reaches Conn. The scratch database is rebuilt once per run, and each test that calls Fresh
    ''' shares it.
    ''' </summary>
    Private Shared ReadOnly Scratch As String = MakeDatabase("sqlserver_tests")

    ''' <summary>
    ''' The caller owns the returned open connection and must dispose it. Passing a password
    ''' replaces SaPassword, which is how the login-failure case gets a wrong one.
    ''' </summary>
    Private Shared Function Conn(db As String, Optional password As String = Nothing) As SqlConnection
        Dim c As New SqlConnection("Data Source=(local)\MEister;Initial Catalog=" & db & ";User ID=sa;Password=" & If(password, SaPassword))
        c.Open()
        Return c
    End Function

    ''' <summary>
    ''' Returns the rows affected. While the connection has a pending transaction, SqlClient refuses
    ''' a command that is not given that transaction, so callers inside one must pass tx.
    ''' </summary>
    Private Shared Function Exec(c As SqlConnection, sql As String, Optional tx As SqlTransaction = Nothing) As Integer
        Using cmd As New SqlCommand(sql, c, tx)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' Returns the first column of the first row: Nothing when there are no rows, and DBNull.Value
    ''' for a NULL.
    ''' </summary>
    Private Shared Function Scalar(c As SqlConnection, sql As String, Optional tx As SqlTransaction = Nothing) As Object
        Using cmd As New SqlCommand(sql, c, tx)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Any leftover database from an earlier run is dropped before the CREATE.
    ''' </summary>
    Private Shared Function MakeDatabase(name As String) As String
        Using m = Conn("master")
            Try
                ' Only error 3701 from the DROP is ignored, so a server without the database still
                ' reaches the CREATE. Every other failure propagates.
                Exec(m, "DROP DATABASE " & name)
            Catch ex As SqlException When ex.Number = 3701
            End Try
            Exec(m, "CREATE DATABASE " & name)
        End Using
        Return name
    End Function

    ''' <summary>A fresh M_Maker table in the scratch database: (1, Alpha, 2024/01/02 03:04:05), (2, beta, NULL).</summary>
    Private Shared Function Fresh() As SqlConnection
        ' Returns an open connection that the caller disposes.
        Dim c = Conn(Scratch)
        ' CASCADE also drops what depends on M_Maker, such as the foreign key of the M_Model table
        ' that Errors_CarrySqlServerNumbers creates. Without it, the next Fresh would fail to drop
        ' the table.
        Exec(c, "DROP TABLE IF EXISTS M_Maker CASCADE")
        ' DateOfUpdate holds a date and time: the CONVERT and CDate checks read it as one.
        Exec(c, "CREATE TABLE M_Maker (MakerCode smallint PRIMARY KEY, MakerName varchar(20), DateOfUpdate timestamp)")
        ' The mixed case of 'Alpha' and the NULL date of 'beta' are what the LIKE and ISNULL
        ' ordering checks depend on.
        Exec(c, "INSERT INTO M_Maker VALUES (1, 'Alpha', '2024/01/02 03:04:05'), (2, 'beta', NULL)")
        Return c
    End Function

    <Fact>
    Public Sub ParameterizedSelect_FillsTypedRowsUnderTheStatementsNames()
        ' Only the row named 'beta' matches, so exactly one row is expected.
        Using c = Fresh(), cmd As New SqlCommand("SELECT MakerCode, MakerName FROM M_Maker WHERE MakerName = @Name", c)
            cmd.Parameters.AddWithValue("@Name", "beta")
            Dim dt As New DataTable
            Call New SqlDataAdapter(cmd).Fill(dt)
            Assert.Equal(1, dt.Rows.Count)
            ' MakerCode comes back as Int16 because the column is smallint. A plain 2 would be an
            ' Int32 and would not compare equal as an Object.
            Assert.Equal(CShort(2), dt.Rows(0)("MakerCode"))
            Assert.Equal("MakerName", dt.Columns(1).ColumnName)
        End Using
    End Sub

    <Fact>
    Public Sub StoredProcedure_GivesOutputParameterReturnValueAndRowsAffected()
        Using c = Fresh()
            ' The command's @ names are expected to reach these lowercase p_ parameters. INOUT
            ' p_oldname feeds @OldName, return_value feeds the ReturnValue parameter, and
            ' rows_affected becomes ExecuteNonQuery's count.
            Exec(c, "CREATE OR REPLACE FUNCTION SP_Rename_Maker(p_makercode smallint DEFAULT NULL, p_newname varchar DEFAULT NULL, " &
                 "INOUT p_oldname varchar DEFAULT NULL, OUT return_value integer, OUT rows_affected integer) LANGUAGE plpgsql AS $$ BEGIN " &
                 "SELECT MakerName INTO p_oldname FROM M_Maker WHERE MakerCode = p_makercode; " &
                 "UPDATE M_Maker SET MakerName = p_newname WHERE MakerCode = p_makercode; GET DIAGNOSTICS rows_affected = ROW_COUNT; " &
                 "return_value := CASE WHEN rows_affected = 0 THEN -1 ELSE 0 END; END $$")
            Using cmd As New SqlCommand("SP_Rename_Maker", c) With {.CommandType = CommandType.StoredProcedure}
                Dim ret = cmd.Parameters.Add(New SqlParameter("@RetVal", SqlDbType.Int) With {.Direction = ParameterDirection.ReturnValue})
                cmd.Parameters.Add("@MakerCode", SqlDbType.SmallInt).Value = 1
                cmd.Parameters.Add("@NewName", SqlDbType.NVarChar, 20).Value = "Gamma"
                Dim old = cmd.Parameters.Add(New SqlParameter("@OldName", SqlDbType.VarChar, 20) With {.Direction = ParameterDirection.Output})
                ' MakerCode 1 exists, so the UPDATE touches 1 row. That gives return_value 0, and
                ' p_oldname picks up 'Alpha' before the rename.
                Assert.Equal(1, cmd.ExecuteNonQuery())
                Assert.Equal("Alpha", old.Value)
                Assert.Equal(0, ret.Value)
                ' The same command is reused with only the key changed. Code 9 matches no row, so
                ' rows_affected is 0 and return_value is -1.
                cmd.Parameters("@MakerCode").Value = 9
                Assert.Equal(0, cmd.ExecuteNonQuery())
                Assert.Equal(-1, ret.Value)
            End Using
            ' The rename is still there on a new command, so the procedure call was not left in an
            ' open transaction.
            Assert.Equal("Gamma", Scalar(c, "SELECT MakerName FROM M_Maker WHERE MakerCode = 1"))
        End Using
    End Sub

    <Fact>
    Public Sub Transaction_RolledBack_KeepsRowsAndOutlivesAFailedStatement()
        Using c = Fresh()
            Dim tx = c.BeginTransaction()
            Assert.Equal(1, Exec(c, "UPDATE M_Maker SET MakerName = 'x' WHERE MakerCode = 1", tx))
            ' Key 2 already exists, so this INSERT fails inside the transaction.
            Assert.Throws(Of SqlException)(Sub() Exec(c, "INSERT INTO M_Maker (MakerCode) VALUES (2)", tx))
            ' The earlier update is still visible through the same transaction, so the failed
            ' statement must not have aborted it.
            Assert.Equal("x", Scalar(c, "SELECT MakerName FROM M_Maker WHERE MakerCode = 1", tx))
            ' Rolling back undoes the 'x', and the row reads 'Alpha' again.
            tx.Rollback()
            Assert.Equal("Alpha", Scalar(c, "SELECT MakerName FROM M_Maker WHERE MakerCode = 1"))
        End Using
    End Sub

    <Fact>
    Public Sub Errors_CarrySqlServerNumbers()
        Using c = Fresh()
            Exec(c, "DROP TABLE IF EXISTS M_Model")
            Exec(c, "CREATE TABLE M_Model (ModelCode integer PRIMARY KEY, MakerCode smallint REFERENCES M_Maker)")
            ' Runs sql, requires a SqlException, and hands back its Number.
            Dim number = Function(sql As String) Assert.Throws(Of SqlException)(Sub() Exec(c, sql)).Number
            ' The four cases are: a duplicate key 1, a MakerCode 7 with no maker row, a table that
            ' does not exist, and a misspelt keyword.
            Assert.Equal(2627, number("INSERT INTO M_Maker (MakerCode, MakerName) VALUES (1, 'dup')"))
            Assert.Equal(547, number("INSERT INTO M_Model VALUES (1, 7)"))
            Assert.Equal(208, number("SELECT * FROM M_NoSuchTable"))
            Assert.Equal(102, number("SELEC 1"))
        End Using
        ' The wrong password fails inside Conn's Open, before any connection exists to dispose.
        Assert.Equal(18456, Assert.Throws(Of SqlException)(Sub() Conn(Scratch, "wrong" & SaPassword)).Number)
    End Sub

    <Fact>
    Public Sub TSqlForms_AreRewrittenForPostgreSql()
        Using c = Fresh()
            ' [brackets], WITH (NOLOCK), TOP, ISNULL
            Assert.Equal("beta", Scalar(c, "SELECT top 1 [MakerName] FROM M_Maker WITH (NOLOCK) ORDER BY ISNULL(DateOfUpdate, '9999/12/31') DESC"))
            ' CONVERT styles 111 and 114, string +, CAST, RIGHT (StatusHistory's sort keys)
            Assert.Equal("2024/01/02 03:04:05:000|0000000001", Scalar(c, "SELECT CONVERT(varchar, DateOfUpdate, 111) + ' ' + " &
                "CONVERT(varchar, DateOfUpdate, 114) + '|' + RIGHT('0000000000' + CAST(MakerCode AS varchar), 10) FROM M_Maker WHERE MakerCode = 1"))
            ' INSERT without INTO, N'..', CHAR, GETDATE()
            Assert.Equal(1, Exec(c, "INSERT M_Maker (MakerCode, MakerName, DateOfUpdate) VALUES (3, N'三' + CHAR(65), GETDATE())"))
            ' N'三' joined with CHAR(65) yields "三A".
            Assert.Equal("三A", Scalar(c, "SELECT MakerName FROM M_Maker WHERE MakerCode = 3"))
            ' GETDATE() is checked only to within a day either side of the test's local Now, which
            ' allows for any offset between the server clock and the client clock.
            Assert.InRange(CDate(Scalar(c, "SELECT DateOfUpdate FROM M_Maker WHERE MakerCode = 3")), Now.AddDays(-1), Now.AddDays(1))
            ' LIKE ignores case as Japanese_CI_AS does; COUNT comes back as int
            Assert.Equal(1, Scalar(c, "SELECT COUNT(MakerCode) FROM M_Maker WHERE MakerName LIKE 'ALP%'"))
            ' a DECLARE / SELECT @v = batch run with ExecuteScalar, as StatusHistory sends them
            Assert.Equal(CShort(2), Scalar(c, "DECLARE @Code int = 1SELECT MakerCode FROM M_Maker WHERE MakerCode > @Code ORDER BY MakerCode"))
            ' Trace: @Code is 1, so @Name becomes 'Alpha'. The first code whose name differs is 2,
            ' and that goes into @Code. The last SELECT returns that int variable, so a plain 2 is
            ' expected here rather than a smallint.
            Assert.Equal(2, Scalar(c, "DECLARE @Code int = 1" & vbCrLf & "DECLARE @Name varchar(20)" & vbCrLf &
                "SELECT @Name = MakerName FROM M_Maker WHERE MakerCode = @Code" & vbCrLf &
                "SELECT top 1 @Code = MakerCode FROM M_Maker WHERE MakerName <> @Name ORDER BY MakerCode" & vbCrLf & "SELECT @Code AS nextCode"))
            ' EXEC name args: a literal and a text parameter for a smallint procedure parameter
            Exec(c, "CREATE OR REPLACE FUNCTION SP_GetMaster_Maker(p_key smallint DEFAULT NULL) RETURNS TABLE(MakerCode smallint, MakerName varchar) " &
                 "LANGUAGE sql AS $$ SELECT MakerCode, MakerName FROM M_Maker WHERE p_key IS NULL OR MakerCode = p_key ORDER BY 1 $$")
            ' The literal 2 binds to p_key. The only row is (2, 'beta'), and its smallint
            ' MakerCode is the scalar.
            Assert.Equal(CShort(2), Scalar(c, "EXEC SP_GetMaster_Maker 2"))
            Using cmd As New SqlCommand("EXEC SP_GetMaster_Maker @Key", c)
                ' The key is sent as the text "1" and must still match the smallint p_key.
                cmd.Parameters.AddWithValue("@Key", "1")
                Dim dt As New DataTable
                Call New SqlDataAdapter(cmd).Fill(dt)
                ' Single() fails unless exactly one row came back.
                Assert.Equal("Alpha", dt.Rows.Cast(Of DataRow).Single()("MakerName"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub RestoreThenBackup_RoundTripsAPlainSqlFile()
        ' This temp folder is shared with RestoreFileListOnly_NamesTheLogicalFilesTheFileCarries.
        Dim dir = Path.Combine(Path.GetTempPath(), "sqlserver_tests")
        Directory.CreateDirectory(dir)
        ' The .db_ file is a plain SQL script, while the .bak file is produced by BACKUP further
        ' down.
        Dim dump = Path.Combine(dir, "tiny.db_"), bak = Path.Combine(dir, "tiny_Backup.bak")
        File.WriteAllText(dump, "CREATE TABLE M_Post (PostCode smallint PRIMARY KEY, PostName varchar(40));" & vbLf & "INSERT INTO M_Post VALUES (1, '内科');" & vbLf)
        ' Deleting the old backup means restoring from it can only succeed if this run's BACKUP
        ' wrote it.
        If File.Exists(bak) Then File.Delete(bak)
        ' The restore sends both statements in one batch: RESTORE FILELISTONLY, then RESTORE
        ' DATABASE, moving the logical files medbLE_dat and medbLE_log into the temp folder. It
        ' runs twice, the second time onto the database the first one created.
        Dim restore = Sub(file As String)
                          ' the batch 006's RestoreDatabase sends
                          Using m = Conn("master"), cmd As New SqlCommand(" RESTORE FILELISTONLY" & vbCrLf & " FROM DISK = @bkfile_medb" & vbCrLf &
                                " RESTORE DATABASE sqlserver_tests_restore" & vbCrLf & " FROM DISK = @bkfile_medb" & vbCrLf &
                                " WITH MOVE 'medbLE_dat' TO @mdf_file, " & vbCrLf & " MOVE 'medbLE_log' TO @ldf_file" & vbCrLf, m)
                              cmd.Parameters.AddWithValue("@bkfile_medb", file)
                              cmd.Parameters.AddWithValue("@mdf_file", Path.Combine(dir, "medbLE_dat.mdf"))
                              cmd.Parameters.AddWithValue("@ldf_file", Path.Combine(dir, "medbLE_log.ldf"))
                              cmd.ExecuteNonQuery()
                          End Using
                      End Sub
        ' The first restore creates the database from the script, holding row 1 = '内科'.
        restore(dump)
        Using c = Conn("sqlserver_tests_restore")
            ' The name is changed so that the round trip can only pass if the backup carries this
            ' update and not the dump's value.
            Assert.Equal(1, Exec(c, "UPDATE M_Post SET PostName = '外科' WHERE PostCode = 1"))
        End Using
        Using m = Conn("master")
            ' WITH INIT overwrites any backup set already in the file.
            Exec(m, "BACKUP DATABASE sqlserver_tests_restore TO DISK = N'" & bak & "' WITH INIT")
        End Using
        restore(bak)
        Using c = Conn("sqlserver_tests_restore")
            ' '外科' shows that the second restore came from the backup.
            Assert.Equal("外科", Scalar(c, "SELECT PostName FROM M_Post WHERE PostCode = 1"))
        End Using
        Using m = Conn("master")
            ' After two restores there is still exactly one database of that name.
            Assert.Equal(1, Scalar(m, "SELECT COUNT(*) FROM sysdatabases WHERE name = 'sqlserver_tests_restore'"))
            ' Appending ".missing" names a file that does not exist. The restore must fail with
            ' 3201.
            Assert.Equal(3201, Assert.Throws(Of SqlException)(Sub() Exec(m, "RESTORE DATABASE sqlserver_tests_restore FROM DISK = '" & dump & ".missing'")).Number)
            ' The database is dropped only when every assertion above has passed.
            Exec(m, "DROP DATABASE sqlserver_tests_restore")
        End Using
    End Sub

    ''' <summary>
    ''' Produces one "LogicalName Type" entry per file the backup lists, joined with ", ", for
    ''' example "medbLE_dat D, medbLE_log L".
    ''' </summary>
    Private Shared Function FileList(file As String) As String
        ' FileList opens its own master connection, so it can run while the caller's master
        ' connection is open.
        Using m = Conn("master"), cmd As New SqlCommand("RESTORE FILELISTONLY FROM DISK = @file", m)
            cmd.Parameters.AddWithValue("@file", file)
            Dim dt As New DataTable
            Call New SqlDataAdapter(cmd).Fill(dt)
            Return String.Join(", ", dt.Rows.Cast(Of DataRow).Select(Function(r) r("LogicalName") & " " & r("Type")))
        End Using
    End Function

    <Fact>
    Public Sub RestoreFileListOnly_NamesTheLogicalFilesTheFileCarries()
        ' The file checked is the product database file under Install beside the test assembly,
        ' named by Definitions.DBFILE_medb.
        Dim product = Path.Combine(Path.GetDirectoryName(GetType(SqlServerTests).Assembly.Location), "Install", GlobalDefinitions.Definitions.DBFILE_medb)
        Assert.Equal("medbLE_dat D, medbLE_log L", FileList(product))
        ' a backup names the files of the file its database was restored from, else SQL Server's defaults
        Dim dir = Path.Combine(Path.GetTempPath(), "sqlserver_tests")
        Directory.CreateDirectory(dir)
        Dim dump = Path.Combine(dir, "files.db_"), bak = Path.Combine(dir, "files.bak")
        ' The script's "-- files:" first line names the logical files that a database restored
        ' from it is expected to carry.
        File.WriteAllText(dump, "-- files: tiny_dat D, tiny_log L" & vbLf & "CREATE TABLE M_Post (PostCode smallint PRIMARY KEY);" & vbLf)
        Using m = Conn("master")
            Exec(m, "RESTORE DATABASE sqlserver_tests_files FROM DISK = N'" & dump & "'")
            Exec(m, "BACKUP DATABASE sqlserver_tests_files TO DISK = N'" & bak & "' WITH INIT")
            ' The backup of the restored database reports the names taken from the script.
            Assert.Equal("tiny_dat D, tiny_log L", FileList(bak))
            Exec(m, "BACKUP DATABASE " & Scratch & " TO DISK = N'" & bak & "' WITH INIT")
            ' Scratch was made by CREATE DATABASE rather than restored, so its backup lists the
            ' default names, for example "sqlserver_tests D, sqlserver_tests_log L".
            Assert.Equal(Scratch & " D, " & Scratch & "_log L", FileList(bak))
            Exec(m, "DROP DATABASE sqlserver_tests_files")
        End Using
    End Sub
End Class
