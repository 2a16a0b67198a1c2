' Restores the medb database from a backup file onto a SQL Server instance and moves a caller's
' progress bar from 41 to 45 along the way. RestoreDatabase opens a connection to master and finds
' a target folder, through GetDatabaseDir for SQL authentication and by its own query otherwise.
' It then deletes old data and log files there and runs RESTORE with MOVE so both files land in
' that folder. GetDatabaseDir puts the folder under master's data directory, or under the system
' drive root when the lookup returns no row or throws.
Imports System.Data.SqlClient

Module ADO
	''' <summary>
	''' データーベースをリストアする
	''' </summary>
	''' <param name="ServerName">リストア先のSQLServerのインスタンス名</param>
	''' <param name="AuthoMode"></param>
	''' <param name="UID"></param>
	''' <param name="PWD"></param>
	''' <param name="DBFile_medb"></param>
	''' <param name="ProgressRate"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Function RestoreDatabase( _
	  ByVal ServerName As String, _
	  ByVal AuthoMode As Definitions.AuthoMode, ByVal UID As String, ByVal PWD As String, _
	  ByVal DBFile_medb As String, _
	  ByRef ProgressRate As ProgressBar _
	) As Definitions.FunctionReturn
		Dim con As SqlConnection 'データベース接続
		Dim cmd As SqlCommand 'コマンド
		Try
			' Windows mode connects as the current Windows account through Trusted_Connection, and
			' UID and PWD are not used on that branch.
			If AuthoMode = Definitions.AuthoMode.SQLAuthorize Then
				con = New SqlConnection(MasterConnectionString(ServerName, UID, PWD))
			Else
				con = New SqlConnection( _
				  "SERVER=" & ServerName & ";" & _
				  "DATABASE=master;" & _
				  "UID=" & Environment.UserName & ";" & _
				  "APP=MicrosoftR WindowsR Operating System;" & _
				  "Trusted_Connection=Yes;" _
				)
			End If
			con.Open()
			' Each progress step repaints the bar, lets queued UI messages run and pauses 200 ms.
			ProgressRate.Value = 41 : ProgressRate.Refresh() : My.Application.DoEvents() : System.Threading.Thread.Sleep(200)
			Dim strsql As String
			Dim recadd As Integer

			' SQL authentication looks the folder up with UID and PWD, and a failed lookup falls
			' back to a folder on the system drive. Other modes query it on the open connection.
			Dim strDatabasePath As String
			If AuthoMode = Definitions.AuthoMode.SQLAuthorize Then
				strDatabasePath = GetDatabaseDir(ServerName, UID, PWD)
			Else
				Using dirCmd As New SqlCommand("SELECT filename FROM sysdatabases WHERE name = 'master'", con)
					' Example: if master's file is D:\Data\master.mdf, the folder becomes D:\Data\
					' plus the subfolder, which is created below when absent.
					strDatabasePath = System.IO.Path.GetDirectoryName(CStr(dirCmd.ExecuteScalar())) & "\MEister\"
				End Using
				If Not System.IO.Directory.Exists(strDatabasePath) Then System.IO.Directory.CreateDirectory(strDatabasePath)
			End If

			ProgressRate.Value = 43 : ProgressRate.Refresh() : My.Application.DoEvents() : System.Threading.Thread.Sleep(200)
			'リストア元のmdfファイル名,ldfファイル名
			Dim mdf_file As String = strDatabasePath & "medbLE_dat" & ".mdf"
			Dim ldf_file As String = strDatabasePath & "medbLE_log" & ".ldf"
			Dim bkfile_medb As String

			' Files left at these paths are deleted first; if one is locked, Delete throws and the
			' general handler below returns ErrorOccured with no message.
			If IO.File.Exists(mdf_file) Then IO.File.Delete(mdf_file)
			If IO.File.Exists(ldf_file) Then IO.File.Delete(ldf_file)

			'リストア
			bkfile_medb = DBFile_medb
			' The batch runs two statements: FILELISTONLY yields a result set that ExecuteNonQuery
			' discards, then RESTORE maps the backup's logical files medbLE_dat and medbLE_log to
			' the paths above, and those names must match the backup or the restore fails.
			strsql = " RESTORE FILELISTONLY" & ControlChars.CrLf & _
						 " FROM DISK = @bkfile_medb" & ControlChars.CrLf & _
						 " RESTORE DATABASE medb" & ControlChars.CrLf & _
						 " FROM DISK = @bkfile_medb" & ControlChars.CrLf & _
						 " WITH MOVE 'medbLE_dat' TO @mdf_file, " & ControlChars.CrLf & _
						 " MOVE 'medbLE_log' TO @ldf_file" & ControlChars.CrLf
			cmd = New SqlCommand(strsql, con)
			cmd.Parameters.AddWithValue("@bkfile_medb", bkfile_medb)
			cmd.Parameters.AddWithValue("@mdf_file", mdf_file)
			cmd.Parameters.AddWithValue("@ldf_file", ldf_file)
			' Allows five minutes instead of the 30-second default, since a restore can outlast
			' it.
			cmd.CommandTimeout = 300
			recadd = cmd.ExecuteNonQuery()

			ProgressRate.Value = 45 : ProgressRate.Refresh() : My.Application.DoEvents() : System.Threading.Thread.Sleep(200)
		Catch oEx As SqlClient.SqlException
			' Numbers 18456 and 17 show only the number and message, while any other number adds a
			' header and the stack trace; every SQL error ends with ErrorOccured.
			Select Case oEx.Number
				Case 18456	'SQL認証エラー
					MessageBox.Show("[#" & oEx.Number.ToString & "] " & oEx.Message, "SQLServerエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Case 17		'SQLインスタンスがない(SQLがインストールされていない)
					MessageBox.Show("[#" & oEx.Number.ToString & "] " & oEx.Message, "SQLServerエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Case Else
					MessageBox.Show( _
					  "データベースを作成する際にエラーが発生しました。" & ControlChars.NewLine & ControlChars.NewLine & _
					  "[#" & oEx.Number.ToString & "] " & ControlChars.NewLine & _
					  "[Message] " & ControlChars.NewLine & oEx.Message & ControlChars.NewLine & _
					  "[StackTrace]" & ControlChars.NewLine & oEx.StackTrace, _
					  "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			End Select
			Return Definitions.FunctionReturn.ErrorOccured
		Catch ex As Exception
			' Any other exception returns ErrorOccured without a message. When nothing throws, the
			' function ends with no Return and yields the enum default 0, which is Success.
			Return Definitions.FunctionReturn.ErrorOccured
		Finally
			If Not IsNothing(cmd) Then cmd.Dispose() : cmd = Nothing
			If Not IsNothing(con) AndAlso con.State = ConnectionState.Open Then con.Close()
		End Try
	End Function

	''' <summary>
	''' The connection string for master with SQL authentication. The builder quotes each value,
	''' so a password holding ";" or "=" stays whole.
	''' </summary>
	Private Function MasterConnectionString(ByVal ServerName As String, ByVal UID As String, ByVal PWD As String) As String
		Return New SqlConnectionStringBuilder With {.DataSource = ServerName, .InitialCatalog = "master", .UserID = UID, .Password = PWD}.ConnectionString
	End Function

	''' <summary>
	''' データベースのファイル位置を返す
	''' </summary>
	''' <param name="ServerName"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function GetDatabaseDir(ByVal ServerName As String, ByVal UID As String, ByVal PWD As String) As String
		Dim dt As New DataTable
		Dim cmd As SqlCommand
		Dim adp As SqlDataAdapter
		Dim sqlconn As SqlConnection

		Try
			'マスターのパスを取得
			sqlconn = New SqlConnection(MasterConnectionString(ServerName, UID, PWD))
			sqlconn.Open()

			'テーブルを選択するSQL文を生成  
			Dim strSelect As String
			strSelect = "SELECT filename FROM sysdatabases WHERE name = 'master'"

			'SqlCommandオブジェクトの作成  
			cmd = New SqlCommand()
			cmd.Connection = sqlconn
			cmd.CommandType = CommandType.Text
			cmd.CommandText = strSelect
			' The SELECT runs here and again inside Fill below; only the rows Fill puts in dt are
			' read.
			cmd.ExecuteNonQuery()
			adp = New SqlDataAdapter(cmd)
			adp.Fill(dt)

			sqlconn.Close()
			If dt.Rows.Count = 0 Then
				'【2】ローカルドライブにDBディレクトリを作る場合
				Dim WinDir As String = System.IO.Path.GetPathRoot( _
					System.Environment.GetFolderPath(Environment.SpecialFolder.System) & IO.Path.DirectorySeparatorChar)
				' GetPathRoot of C:\Windows\System32\ gives C:\, which already ends with a
				' separator, so only the relative part is appended; otherwise a separator is added
				' first.
				If WinDir.Chars(WinDir.Length - 1) = System.IO.Path.DirectorySeparatorChar Then
					WinDir &= "MEister\DB\"
				Else
					WinDir &= "\MEister\DB\"
				End If
				If Not System.IO.Directory.Exists(WinDir) Then
					System.IO.Directory.CreateDirectory(WinDir)
				End If
				Return WinDir
			Else
				'【１】SQLフォルダ／MEisterフォルダにDBディレクトリを作る場合
				Dim MasterDBPath As String = CType(dt.Rows(0).Item(0), String)
				Dim dr As String = System.IO.Path.GetDirectoryName(MasterDBPath)
				Dim DBPath As String = dr & "\MEister\"

				If Not System.IO.Directory.Exists(DBPath) Then
					System.IO.Directory.CreateDirectory(DBPath)
				End If

				Return DBPath
			End If
		Catch ex As Exception
			'【2】ローカルドライブにDBディレクトリを作る場合
			Dim WinDir As String = System.IO.Path.GetPathRoot( _
				System.Environment.GetFolderPath(Environment.SpecialFolder.System) & IO.Path.DirectorySeparatorChar)
			' Any failure above, such as a refused login, lands here and builds the same
			' drive-root folder; a failure to create it propagates to the caller.
			If WinDir.Chars(WinDir.Length - 1) = System.IO.Path.DirectorySeparatorChar Then
				WinDir &= "MEister\DB\"
			Else
				WinDir &= "\MEister\DB\"
			End If
			If Not System.IO.Directory.Exists(WinDir) Then
				System.IO.Directory.CreateDirectory(WinDir)
			End If
			Return WinDir

		Finally
			' Frees the table, adapter and command on both return paths.
			If Not IsNothing(dt) Then dt.Dispose() : dt = Nothing
			If Not IsNothing(adp) Then adp.Dispose() : adp = Nothing
			If Not IsNothing(cmd) Then cmd.Dispose() : cmd = Nothing

		End Try
	End Function

End Module
