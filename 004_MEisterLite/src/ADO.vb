Imports System.Data.SqlClient
Imports System.Reflection
Imports GlobalDefinitions.Definitions

Partial Module ADO

	''' <summary>
	''' DB_Connect builds a connection string from DBInfo, stores a new connection in the shared
	''' GdbCONN and opens it. It returns 0 on success, or -1 after showing an error box. Every other
	''' method in this module works through the GdbCONN created here.
	''' </summary>
	Public Function DB_Connect() As Integer

		Dim ConnectionString As String

		If GlobalDefinitions.Definitions.DBInfo.AuthorizationMode = AuthoMode.SQL Then
			' The builder quotes each value, so a password holding ";" or "=" stays whole.
			ConnectionString = New SqlConnectionStringBuilder With {.DataSource = If(GlobalDefinitions.Definitions.DBInfo.Server, ""),
																	.InitialCatalog = If(GlobalDefinitions.Definitions.DBInfo.DataBase, ""),
																	.PersistSecurityInfo = True,
																	.UserID = If(GlobalDefinitions.Definitions.DBInfo.UID, ""),
																	.Password = If(GlobalDefinitions.Definitions.DBInfo.PWD, "")}.ConnectionString
		Else
			' In the non-SQL mode the string is built by concatenation with
			' Trusted_Connection=Yes, so the Windows identity of the running process is used.
			' Server and DataBase are inserted as they stand, and UID carries the current Windows
			' user name.
			ConnectionString = "SERVER=" & GlobalDefinitions.Definitions.DBInfo.Server & ";" &
							   "DATABASE=" & GlobalDefinitions.Definitions.DBInfo.DataBase & ";" &
							   "UID=" & Environment.UserName & ";" &
							   "APP=MicrosoftR WindowsR Operating System;" &
							   "Trusted_Connection=Yes;"
		End If

		' This method overwrites any earlier GdbCONN reference without closing it.
		GlobalDefinitions.Definitions.GdbCONN = New SqlClient.SqlConnection(ConnectionString)

		Try
			GlobalDefinitions.Definitions.GdbCONN.Open()

			' The result is returned by assigning to the function name; 0 means the connection
			' opened.
			DB_Connect = 0
		Catch ex As Exception
			System.Windows.Forms.MessageBox.Show("データベースに接続できません。", "エラー", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
			DB_Connect = -1
		End Try

	End Function

	''' <summary>
	''' Any exception is discarded, including the one raised when GdbCONN is still Nothing, so
	''' DB_Close never throws to its caller.
	''' </summary>
	Public Sub DB_Close()
		Try
			GlobalDefinitions.Definitions.GdbCONN.Close()
		Catch ex As Exception

		End Try

	End Sub

	''' <summary>
	''' GetDataTable fills a new DataTable from cmd. It attaches GdbCONN only when cmd has no
	''' connection, and always replaces cmd's transaction with tx, which may be Nothing. On failure
	''' it logs and returns Nothing rather than an empty table. The adapter is disposed, but cmd is
	''' left to the caller.
	''' </summary>
	Public Function GetDataTable(cmd As SqlCommand, ByVal tx As SqlTransaction) As DataTable

		Dim dt As New Data.DataTable()

		Using da As New Data.SqlClient.SqlDataAdapter(cmd)
			If IsNothing(cmd.Connection) Then
				cmd.Connection = GlobalDefinitions.Definitions.GdbCONN
			End If

			' SqlClient requires a command's transaction to match any pending local transaction on
			' its connection, so tx must belong to cmd.Connection.
			cmd.Transaction = tx

			Try
				' Fill opens a closed connection itself and closes it again afterwards; a GdbCONN
				' that is already open stays open.
				da.Fill(dt)
				Return dt
			Catch ex As Exception
				AppendLogFile(MethodBase.GetCurrentMethod.Name, Err.Number, ex.Message, ex.StackTrace, True)
				Return Nothing
			End Try
		End Using

	End Function

	''' <summary>
	''' This overload wraps the text in a temporary SqlCommand, delegates to the command overload,
	''' and disposes the command after the value is read.
	''' </summary>
	Public Function ExecuteScalar(selectCommandText As String, ByVal tx As SqlTransaction) As Object
		' 引数として渡されたSQLコマンドを実行し、結果セットの最初の行の最初の列を返します。余分な列や行は無視されます。
		Using cmd As New SqlCommand(selectCommandText)
			Return ExecuteScalar(cmd, tx)
		End Using

	End Function

	''' <summary>
	''' No exception is caught here, so SQL errors reach the caller. ExecuteScalar returns Nothing
	''' for an empty result set and DBNull for a null first cell. It does not open the connection,
	''' so GdbCONN must already be open.
	''' </summary>
	Public Function ExecuteScalar(cmd As SqlCommand, ByVal tx As SqlTransaction) As Object
		' 引数として渡されたSQLコマンドを実行し、結果セットの最初の行の最初の列を返します。余分な列や行は無視されます。

		If IsNothing(cmd.Connection) Then
			cmd.Connection = GlobalDefinitions.Definitions.GdbCONN
		End If

		cmd.Transaction = tx

		Return cmd.ExecuteScalar()

	End Function

	''' <summary>
	''' Follows the same pattern as the string overload of ExecuteScalar: a temporary command is
	''' created, passed on and disposed.
	''' </summary>
	Public Function ExecuteNonQuery(cmdText As String, ByVal tx As SqlTransaction) As Integer
		' 主に、データベースに対して INSERT、UPDATE、またはDELETE文を実行する際に用いられる。
		Using cmd As New SqlCommand(cmdText)
			Return ExecuteNonQuery(cmd, tx)
		End Using

	End Function

	''' <summary>
	''' Returns the affected-row count reported by ExecuteNonQuery. Exceptions propagate, and the
	''' connection must already be open.
	''' </summary>
	Public Function ExecuteNonQuery(cmd As SqlCommand, ByVal tx As SqlTransaction) As Integer
		' 主に、データベースに対して INSERT、UPDATE、またはDELETE文を実行する際に用いられる。

		If IsNothing(cmd.Connection) Then
			cmd.Connection = GlobalDefinitions.Definitions.GdbCONN
		End If

		cmd.Transaction = tx

		Return cmd.ExecuteNonQuery()

	End Function

	''' <summary>
	''' ChkLogin looks up M_User by login name and then checks the password. It returns 0 on
	''' success, a LOGINERR value on a failed match, or -1 on any exception. Only the success path
	''' fills LOGINInfo and sets IsLimitationMode.
	''' </summary>
	Public Function ChkLogin(ByVal PstrLoginID As String, ByVal PstrPassword As String) As Integer

		Dim ds As DataSet
		Dim da As SqlDataAdapter
		Dim S As String
		Dim i As Integer

		ds = New DataSet

		Try
			' The empty Then branch means GdbCONN is opened only when its State is not Open.
			If GlobalDefinitions.Definitions.GdbCONN.State = ConnectionState.Open Then
			Else
				GlobalDefinitions.Definitions.GdbCONN.Open()
			End If

			S = "SELECT * FROM M_User WHERE LoginName = @LoginName"
			da = New SqlDataAdapter(S, GlobalDefinitions.Definitions.GdbCONN)
			' A Nothing login ID is turned into an empty string, so the parameter always carries a
			' value.
			da.SelectCommand.Parameters.AddWithValue("@LoginName", If(PstrLoginID, ""))

			da.Fill(ds)

			' Only row 0 is used from here on; if several rows match LoginName, the others are
			' ignored.
			i = ds.Tables(0).Rows.Count

			If i = 0 Then
				da = Nothing
				ds = Nothing
				Return GlobalDefinitions.Definitions.LOGINERR.ログインIDが見つからない
			End If

			If Not String.IsNullOrEmpty(PstrPassword) Then
				' Binary comparison is case-sensitive: a stored "abc" against an entered "ABC"
				' returns パスワードが一致しない. The stored value passes through DBNull2ZeroStr before the
				' comparison.
				If StrComp(DBNull2ZeroStr(ds.Tables(0).Rows(0).Item("Password")), PstrPassword, CompareMethod.Binary) <> 0 Then
					da = Nothing
					ds = Nothing
					Return GlobalDefinitions.Definitions.LOGINERR.パスワードが一致しない
				End If
			Else
				' With an empty or Nothing entered password, login succeeds only when the stored
				' Password is DBNull. A stored empty string counts as non-null and is rejected.
				If Not IsDBNull(ds.Tables(0).Rows(0).Item("Password")) AndAlso Not IsNothing(ds.Tables(0).Rows(0).Item("Password")) Then
					' Passwordがnullでなければ認証され得ない。
					da = Nothing
					ds = Nothing
					Return GlobalDefinitions.Definitions.LOGINERR.パスワードが一致しない
				End If
			End If

			' Of these fields, only Memo is passed through DBNull2ZeroStr; the others take the raw
			' column values.
			With GlobalDefinitions.Definitions.LOGINInfo
				.UserCode = ds.Tables(0).Rows(0).Item("UserCode")
				.UserName = ds.Tables(0).Rows(0).Item("UserName")
				.LoginName = ds.Tables(0).Rows(0).Item("LoginName")
				.AuthorityCode = ds.Tables(0).Rows(0).Item("AuthorityCode")
				.Memo = Common.DBNull2ZeroStr(ds.Tables(0).Rows(0).Item("Memo"))
			End With

			Dim nFlagLimit As Boolean = False
			' nFlagLimit starts at False and is ORed with a single test, so it simply equals
			' AuthorityCode = 管理限定ユーザ. The If below sets IsLimitationMode both ways, so a value
			' left from an earlier login does not carry over.
			nFlagLimit = nFlagLimit Or GlobalDefinitions.Definitions.LOGINInfo.AuthorityCode = 権限.管理限定ユーザ

			If nFlagLimit Then
				AppDefinitions.IsLimitationMode = True
			Else
				AppDefinitions.IsLimitationMode = False
			End If

			Return 0

		Catch ex As SqlException
			' Inside a Catch block, VB fills the Err object from the caught exception, so
			' Err.Number and Err.Description describe ex.
			AppendLogFile(MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
			Return -1

		Catch ex As Exception
			AppendLogFile(MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return -1
		Finally
		End Try

	End Function

	''' <summary>
	''' LoginHistory_Start gets a new HistoryID from GetNewKey and inserts a T_LoginHistory row with
	''' the login time and a NULL Time_Logout. It returns that ID, which LoginHistory_End needs
	''' later, or -1 on failure.
	''' </summary>
	Public Function LoginHistory_Start() As Long

		Dim SQL As String
		Dim cm As SqlCommand

		Try
			If GlobalDefinitions.Definitions.GdbCONN.State = ConnectionState.Open Then
			Else
				GlobalDefinitions.Definitions.GdbCONN.Open()
			End If

			Dim ID As Long
			ID = GetNewKey(enmマスタ.ログイン履歴)
			' GetNewKey returns Object, so the assignment converts it to Long; its -1 failure
			' result stops the insert here.
			If ID = -1 Then
				Return -1
			End If

			SQL = "INSERT INTO T_LoginHistory("
			SQL &= "HistoryID, SystemName, IPAddress, MachineName, UserCode, Time_Login, Time_Logout"
			SQL &= ") VALUES ("
			' ID, UserCode and the "yyyy/MM/dd HH:mm:ss" login time are concatenated into the SQL
			' text. The IP address and machine name are sent as parameters, each replaced by an
			' empty string when Nothing.
			SQL &= ID.ToString & ", '" &
				   "MEisterLE" & "', " &
				   "@IPAddress, " &
				   "@MachineName, " &
				   LOGINInfo.UserCode.ToString & ", '" &
				   Format(Now, "yyyy/MM/dd HH:mm:ss") & "', " &
				   "NULL" &
				   ")"

			cm = New SqlCommand()

			cm.Connection = GlobalDefinitions.Definitions.GdbCONN
			cm.CommandType = CommandType.Text
			cm.CommandText = SQL
			cm.Parameters.AddWithValue("@IPAddress", If(common.GetIPAddress(), ""))
			cm.Parameters.AddWithValue("@MachineName", If(Environment.MachineName, ""))

			cm.ExecuteNonQuery()

			Return ID

		Catch ex As Exception
			AppendLogFile(MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return -1
		Finally
			' cm is declared without New, so it is still Nothing if the failure happens before the
			' command is created; this check avoids disposing Nothing.
			If Not IsNothing(cm) Then
				cm.Dispose()
				cm = Nothing
			End If
		End Try

	End Function

	''' <summary>
	''' LoginHistory_End writes the current time to Time_Logout for HistoryID. It returns 0 even
	''' when no row matched, because the affected-row count is not checked.
	''' </summary>
	Public Function LoginHistory_End(HistoryID As Long) As Integer

		Dim SQL As String
		Dim cm As SqlCommand

		Try
			If GlobalDefinitions.Definitions.GdbCONN.State = ConnectionState.Open Then
			Else
				GlobalDefinitions.Definitions.GdbCONN.Open()
			End If

			SQL = "UPDATE T_LoginHistory SET "
			SQL &= "Time_Logout = '" & Format(Now, "yyyy/MM/dd HH:mm:ss") & "' "
			SQL &= "WHERE HistoryID = " & HistoryID.ToString

			cm = New SqlCommand()

			cm.Connection = GlobalDefinitions.Definitions.GdbCONN
			cm.CommandType = CommandType.Text
			cm.CommandText = SQL
			cm.ExecuteNonQuery()

			Return 0

		Catch ex As Exception
			AppendLogFile(MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return -1
		Finally
			If Not IsNothing(cm) Then
				cm.Dispose()
				cm = Nothing
			End If
		End Try

	End Function


	Public Function GetNewKey(master As GlobalDefinitions.Definitions.enmマスタ, _
							   Optional CategoryCode As String = "") As Object

		Dim cmdText As String
		Dim cm As SqlCommand

		Try
			If GlobalDefinitions.Definitions.GdbCONN.State = ConnectionState.Open Then
			Else
				GlobalDefinitions.Definitions.GdbCONN.Open()
			End If

			Dim parReturn As New SqlParameter
			parReturn.ParameterName = "@Result"
			parReturn.SqlDbType = SqlDbType.Int
			parReturn.Size = 8
			parReturn.Direction = ParameterDirection.Output

			Select Case master
				Case enmマスタ.設備情報
					cmdText = "SP_GetNewKey_MEquipment"
				Case enmマスタ.カタログ
					cmdText = "SP_GetNewKey_Catalog"
				Case enmマスタ.契約情報
					cmdText = ""
				Case enmマスタ.分類
					cmdText = "SP_GetNewKey_ClassDiv"
				Case enmマスタ.状態
					cmdText = "SP_GetNewKey_Status"
				Case enmマスタ.型式
					cmdText = "SP_GetNewKey_Model"
				Case enmマスタ.保守区分
					cmdText = "SP_GetNewKey_MaintenanceDivision"
				Case enmマスタ.保守
					cmdText = "SP_GetNewKey_Maintenance"
				Case enmマスタ.物品分類
					cmdText = "SP_GetNewKey_ArticleClass"
				Case enmマスタ.点検結果
					cmdText = "SP_GetNewKey_CheckResult"
				Case enmマスタ.廃棄理由
					cmdText = "SP_GetNewKey_AbondonmentReason"
				Case enmマスタ.点検間隔メモ
					cmdText = "SP_GetNewKey_PeriodicCheckIntervalMemo"
				Case enmマスタ.待機区分
					cmdText = "SP_GetNewKey_StandbyDivision"
				Case enmマスタ.外部保守区分
					cmdText = "SP_GetNewKey_ExMaintenanceDivision"
				Case enmマスタ.資産
					cmdText = "SP_GetNewKey_Asset"
				Case enmマスタ.添付ファイル一覧
					cmdText = "SP_GetNewKey_AttachedFileList"
				Case enmマスタ.ユーザー
					cmdText = "SP_GetNewKey_User"
				Case enmマスタ.部署
					cmdText = "SP_GetNewKey_Department"
				Case enmマスタ.部品
					cmdText = "SP_GetNewKey_Parts"
				Case enmマスタ.点検間隔
					cmdText = "SP_GetNewKey_PeriodicCheckInterval"
				Case enmマスタ.メーカー
					cmdText = "SP_GetNewKey_Maker"
				Case enmマスタ.サプライヤー
					cmdText = "SP_GetNewKey_Supplier"
				Case enmマスタ.役職
					cmdText = "SP_GetNewKey_Post"
				Case enmマスタ.施設
					cmdText = "SP_GetNewKey_Facilities"
				Case enmマスタ.傷病名
					cmdText = "SP_GetNewKey_Disease"
				Case enmマスタ.定期点検
					cmdText = "SP_GetNewKey_PeriodicCheck"
				Case enmマスタ.保守履歴
					cmdText = "SP_GetNewKey_MaintenanceHistory"
				Case enmマスタ.状態履歴
					cmdText = "SP_GetNewKey_StatusHistory"
				Case enmマスタ.ログイン履歴
					cmdText = "SP_GetNewKey_LoginHistory"
				Case enmマスタ.W_レンタル履歴
					cmdText = "SP_GetNewKey_W_RentHistory_Read"
				Case enmマスタ.W_定期点検履歴
					cmdText = "SP_GetNewKey_W_PeriodicCheckHistory_Read"
				Case Else
					Return -1
			End Select

			cm = New SqlCommand()

			cm.CommandText = cmdText
			cm.CommandType = CommandType.StoredProcedure
			cm.Connection = GlobalDefinitions.Definitions.GdbCONN

			Select Case master
				Case enmマスタ.設備情報
				Case Else

			End Select

			cm.Parameters.Add(parReturn)
			' The row count from the procedure is not used; only the @Result output carries the
			' key.
			Dim InsertResult As Integer = cm.ExecuteNonQuery()
			Dim NewID As Object = parReturn.Value

			' When the procedure leaves @Result as DBNull, the key returned is 1.
			If IsDBNull(NewID) Then
				NewID = 1
			End If

			Return NewID

		Catch ex As SqlException
			AppendLogFile(MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
			Return -1
		Catch ex As Exception
			AppendLogFile(MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return -1
		Finally
			If Not IsNothing(cm) Then
				cm.Dispose()
			End If
		End Try

	End Function

	''' <summary>
	''' GetNewKeyFromLastEquipNo derives the next equipment number from the EquipNo_Last value in
	''' MM_GlobalSettings. When that value is empty, or the row is missing and is inserted here, it
	''' falls back to GetNewKey(設備情報) padded to six digits. It returns Nothing on failure and does
	''' not write the result back to EquipNo_Last.
	''' </summary>
	Public Function GetNewKeyFromLastEquipNo() As String

		Dim NewNo As String = ""
		Dim dt As DataTable

		Try
			If GlobalDefinitions.Definitions.GdbCONN.State = ConnectionState.Open Then
			Else
				GlobalDefinitions.Definitions.GdbCONN.Open()
			End If

			Dim strSQL As String = "SELECT FieldName, FieldValue FROM MM_GlobalSettings WHERE FieldName = 'EquipNo_Last'"

			Using cm As New SqlCommand
				With cm
					.CommandType = CommandType.Text
					.CommandText = strSQL
					.Connection = GlobalDefinitions.Definitions.GdbCONN

					Using da As New SqlDataAdapter(cm)
						dt = New DataTable
						da.Fill(dt)
					End Using
				End With
			End Using

			Dim strLastEquipNo As String
			Dim lngNo As Long
			Dim lngNewNo As Long
			If dt.Rows.Count > 0 Then
				' データがあればそれをベースに取得する
				strLastEquipNo = DBNull2ZeroStr(dt.Rows(0)("FieldValue"))
				If strLastEquipNo <> "" Then
					'空でなければ
					lngNo = GetNumericValueFromString(strLastEquipNo, 文字列切り出し.数字取り出し)
					lngNewNo = lngNo + 1

					Dim s1 As String = ""
					Dim s2 As String = ""
					Dim s3 As String = ""
					' s3 collects the characters before the first numeric one. For example,
					' "AB0123" gives s3 = "AB".
					For i As Integer = 0 To (strLastEquipNo.Length - 1)
						s2 = Mid(strLastEquipNo, i + 1, 1)
						If IsNumeric(s2) Then
							Exit For
						End If
						s3 = s3 & s2
					Next

					' The pattern has 6 - prefix length - 1 zeros followed by "#". For "AB" it is
					' "000#", so 124 becomes "AB0124". A prefix of six or more characters makes
					' the count negative, the String constructor throws, and the method returns
					' Nothing through the general catch.
					Dim strFormat = New String("0"c, (6 - s3.Length - 1)) & "#"
					NewNo = (s3 & Format(lngNewNo, strFormat))

					' The "#" lets the number grow past the padding: "AB9999" gives "AB10000",
					' seven characters. The warning is shown, but the value is still returned.
					If NewNo.Length > 6 Then
						System.Windows.Forms.MessageBox.Show("自動取得できる範囲を超えました。" & vbCrLf &
															 "新規登録用管理Noを修正してください。" & vbCrLf & vbCrLf &
															 "自動取得された新規登録用管理Noは [" & NewNo & "] です。" & vbCrLf &
															 "管理Noは半角英数 6文字 で構成される必要があります。", "警告", MessageBoxButtons.OK,
																												   MessageBoxIcon.Warning)
					End If

					Return NewNo
				Else
					' データ未設定時の処理 (テーブルにフィールドはあるが値が未設定)
					Dim lngFirstID As Long
					' The Object result is converted to Long; -1 signals that GetNewKey failed.
					lngFirstID = GetNewKey(enmマスタ.設備情報)
					If lngFirstID = -1 Then
						Return Nothing
					End If

					' "00000#" yields at least six digits; for example, 42 becomes "000042".
					NewNo = Format(lngFirstID, "00000#")
					Return NewNo
				End If
			Else
				' データがなければレコードを追加し、初回データ登録
				strSQL = "INSERT INTO MM_GlobalSettings (FieldName, FieldValue) VALUES ('EquipNo_Last', Null)"

				' Inserting the row with a Null value means later calls find the row and do not
				' insert it again.
				Using cm As New SqlCommand
					With cm
						.CommandType = CommandType.Text
						.CommandText = strSQL
						.Connection = GlobalDefinitions.Definitions.GdbCONN
						.ExecuteNonQuery()
					End With
				End Using

				Dim lngFirstID As Long
				lngFirstID = GetNewKey(GlobalDefinitions.Definitions.enmマスタ.設備情報)
				If lngFirstID = -1 Then
					Return Nothing
				End If

				NewNo = Format(lngFirstID, "00000#")
				Return NewNo
			End If

		Catch ex As SqlException
			AppendLogFile(MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
			Return Nothing
		Catch ex As Exception
			AppendLogFile(MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return Nothing
		Finally
			' dt is Nothing if the failure happens before it is created, so disposal is guarded.
			If Not IsNothing(dt) Then
				dt.Dispose()
				dt = Nothing
			End If
		End Try

	End Function


End Module
