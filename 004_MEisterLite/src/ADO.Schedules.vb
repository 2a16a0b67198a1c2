' These functions read and write maintenance, rental and master data through the shared connection
' GdbCONN, opening it first whenever it is not already open. Most follow one pattern: build a
' command (literal SQL or a stored procedure with typed parameters), run it, then hand the same
' command to a SqlDataAdapter to fill a DataTable or DataSet. Failures are logged through
' AppendLogFile with the method name and turned into a sentinel result (-1, -2, Nothing, "" or
' False), and commands and adapters are disposed in Finally. Several procedures are filtered by
' the global GSelectedFacilityCode, which must be set before those calls. GetRentHistoryAnalyze2
' stages its results in the work table W_RentHistory_Analyze2, clearing it, filling it day by day
' and reading it back.
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Runtime.InteropServices
Imports AldaDex.Common.Base
Imports GlobalDefinitions.Definitions
Imports C1.Win.C1FlexGrid
Imports AldaDex.Win.Controls

Partial Module ADO

	''' <summary>
	''' Updates the T_StatusHistory row whose HistoryID matches and returns the affected-row count
	''' from ExecuteNonQuery, so 0 means no such row. Any error, SQL or other, returns -2.
	''' </summary>
	Public Function UpdateStandbyHistory(ByVal HistoryID As Int64, ByVal StandbyCode As Integer, _
							   ByVal UserCode As Integer, ByVal Memo As String, _
							   ByVal DailyCheckID As Int64) As Integer

		Dim SQL As String
		' Locals start as Nothing, so the Finally check also covers a failure in Open, before the
		' command exists.
		Dim or_cmd As SqlCommand

		Try
			'データベースをオープンする
			If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
			'SQL 文の準備をする
			SQL = "UPDATE T_StatusHistory "
			' Example: StandbyCode 3, UserCode 12, DailyCheckID 0 and HistoryID 500 give "UPDATE
			' T_StatusHistory  SET StandbyCode = 3, UserCode = 12, Memo = @Memo, DailyCheckID = 0
			' WHERE HistoryID = 500". Only the memo text goes through a parameter.
			SQL = SQL & " SET StandbyCode = " & StandbyCode.ToString
			SQL = SQL & ", UserCode = " & UserCode.ToString
			SQL = SQL & ", Memo = @Memo, "
			SQL = SQL & "DailyCheckID = " & DailyCheckID.ToString
			SQL = SQL & " WHERE HistoryID = " & HistoryID.ToString

			or_cmd = New SqlCommand
			'SQLの発行
			With or_cmd
				.Connection = GdbCONN
				.CommandType = CommandType.Text
				.CommandText = SQL
				' A Nothing memo is stored as an empty string rather than passed as a Nothing
				' parameter value.
				.Parameters.AddWithValue("@Memo", If(Memo, String.Empty))
				UpdateStandbyHistory = .ExecuteNonQuery
			End With

		Catch exSQL As SqlException
			' Err.Number and Err.Description are filled from the caught exception by the VB
			' runtime when the Catch block is entered.
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name + " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
			Return -2
		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return -2
		Finally
			If Not IsNothing(or_cmd) Then
				or_cmd.Dispose()
				or_cmd = Nothing
			End If
		End Try

	End Function


	''' <summary>
	''' Runs SP_Crs_LifeLimitInfo_Month for the year, sub category and selected facility, and
	''' returns its result set in a new dtRet. Returns 0 on success, -1 on SqlException and -2 on
	''' other errors. If the failure comes before the table is created, the caller's dtRet keeps its
	''' earlier value.
	''' </summary>
	Public Function GetLifeLimitSchedule_YearlySum_Month(ByVal Year As Integer, ByVal SubCategoryCode As String, ByRef dtRet As DataTable) As Integer

		Dim SQL As String
		Dim or_cmd As SqlCommand
		Dim or_da As SqlDataAdapter

		Try

			'データベースをオープンする
			If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
			'SQL 文の準備をする
			SQL = "SP_Crs_LifeLimitInfo_Month"

			' Year travels as SmallInt, so values outside -32768 to 32767 fail when the command
			' runs and come back as an error code.
			Dim para_Year As New SqlParameter("@TargetYear", SqlDbType.SmallInt, 16, 1)
			' The parameter size is 4, so longer sub category codes are cut to their first four
			' characters before they are sent.
			Dim para_SubCategoryCode As New SqlParameter("@SubCategoryCode", SqlDbType.VarChar, 4, 1)
			Dim para_FacilityCode As New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, 1)

			para_Year.Value = Year
			para_SubCategoryCode.Value = SubCategoryCode
			' The facility filter comes from the global selection, not from the arguments.
			para_FacilityCode.Value = GSelectedFacilityCode

			or_cmd = New SqlCommand
			With or_cmd
				.Connection = GdbCONN
				.CommandType = CommandType.StoredProcedure
				.CommandText = SQL
				.Parameters.Add(para_Year)
				.Parameters.Add(para_SubCategoryCode)
				.Parameters.Add(para_FacilityCode)
				' The adapter below reuses this command and its parameters. The Fill count
				' overwrites this value, and the explicit Return 0 then replaces both.
				GetLifeLimitSchedule_YearlySum_Month = .ExecuteNonQuery
			End With

			dtRet = New DataTable
			or_da = New SqlDataAdapter(or_cmd)
			GetLifeLimitSchedule_YearlySum_Month = or_da.Fill(dtRet)

			Return 0

		Catch exSQL As SqlException
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name + " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
			Return -1
		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return -2
		Finally
			If Not IsNothing(or_da) Then
				or_da.Dispose()
				or_da = Nothing
			End If
			If Not IsNothing(or_cmd) Then
				or_cmd.Dispose()
				or_cmd = Nothing
			End If
		End Try

	End Function

	''' <summary>
	''' Same steps, parameters and return codes as the life-limit version, but runs
	''' SP_Crs_RentalLimitInfo_Month and fills dtret.
	''' </summary>
	Public Function GetRentalLimitSchedule_YearlySum_Month(ByVal Year As Integer, ByVal SubCategoryCode As String, ByRef dtret As DataTable) As Integer

		Dim SQL As String
		Dim or_cmd As SqlCommand
		Dim or_da As SqlDataAdapter

		Try

			'データベースをオープンする
			If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
			'SQL 文の準備をする
			SQL = "SP_Crs_RentalLimitInfo_Month"

			Dim para_Year As New SqlParameter("@TargetYear", SqlDbType.SmallInt, 16, 1)
			Dim para_SubCategoryCode As New SqlParameter("@SubCategoryCode", SqlDbType.VarChar, 4, 1)
			Dim para_FacilityCode As New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, 1)

			para_Year.Value = Year
			para_SubCategoryCode.Value = SubCategoryCode
			para_FacilityCode.Value = GSelectedFacilityCode

			or_cmd = New SqlCommand
			With or_cmd
				.Connection = GdbCONN
				.CommandType = CommandType.StoredProcedure
				.CommandText = SQL
				.Parameters.Add(para_Year)
				.Parameters.Add(para_SubCategoryCode)
				.Parameters.Add(para_FacilityCode)
				GetRentalLimitSchedule_YearlySum_Month = .ExecuteNonQuery
			End With

			dtret = New DataTable
			or_da = New SqlDataAdapter(or_cmd)
			GetRentalLimitSchedule_YearlySum_Month = or_da.Fill(dtret)

			Return 0

		Catch exSQL As SqlException
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name + " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
			Return -1
		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return -2
		Finally
			If Not IsNothing(or_da) Then
				or_da.Dispose()
				or_da = Nothing
			End If
			If Not IsNothing(or_cmd) Then
				or_cmd.Dispose()
				or_cmd = Nothing
			End If
		End Try

	End Function

	''' <summary>
	''' 貸出実績データの統計取得
	''' </summary>
	''' <param name="params"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function GetRentHistoryAnalyze2(ByVal params As SchRentHistoryParams) As DataTable

		Dim SQL As String
		Dim or_cmd As SqlCommand = Nothing
		Dim or_da As SqlDataAdapter = Nothing

		'チェック追加 2011/01/11------------------------------------
		If params.DateOfRent = Nothing Or params.DateOfRentE = Nothing Then
			' Either date left at its default stops the method before any database work and
			' returns Nothing after showing the message.
			MessageBox.Show("期間を設定してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return Nothing
		End If

		' These first instances are never sent; the loop builds fresh ones for each day.
		Dim para_TargetDay As New SqlParameter("@TargetDay", SqlDbType.DateTime, 4, 1)
		Dim para_DispPostCode As New SqlParameter("@DispPostCode", SqlDbType.SmallInt, 16, 1)
		Dim para_CategoryCodeSub As New SqlParameter("@SubCategoryCode", SqlDbType.VarChar, 4, 1)

		Try
			'データベースをオープンする
			If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

			Dim DispostionPostName As String
			' The department name is looked up once and written into every row inserted below.
			DispostionPostName = GetNameByKey(params.DispositionPostCode, enmマスタ.部署マスタ)
			'-----------------------------------------------------------------------

			'W_RentHistory_Analyze2のテーブルクリア
			SQL = "DELETE FROM W_RentHistory_Analyze2"
			' The whole work table is emptied without a filter, so the table returned at the end
			' holds only the rows from this run.
			or_cmd = New SqlCommand
			With or_cmd
				.CommandType = CommandType.Text
				.CommandText = SQL
				.Connection = GdbCONN
				.ExecuteNonQuery()
				.Dispose()
			End With

			Dim RetVal As Integer
			Dim DateDiffValue As Integer
			Dim CountFromProc As Integer
			Dim ProcName As String

			Dim para_Result As SqlParameter
			ProcName = "SP_GetRentingEquipsCount"

			' The loop runs from 0 to the day difference inclusive. An end date two days after the
			' start gives DateDiffValue 2 and three iterations. An end before the start gives a
			' negative value, no iterations and an empty result table.
			DateDiffValue = CInt((DateDiff(DateInterval.Day, params.DateOfRent, params.DateOfRentE)))

			For i As Integer = 0 To DateDiffValue
				' New parameter objects are made each day because a SqlParameter cannot belong to
				' two commands' collections at once.
				para_TargetDay = New SqlParameter("@TargetDay", SqlDbType.DateTime, 4, 1)
				para_DispPostCode = New SqlParameter("@DispPostCode", SqlDbType.SmallInt, 16, 1)
				para_CategoryCodeSub = New SqlParameter("@SubCategoryCode", SqlDbType.VarChar, 4, 1)
				para_Result = New SqlParameter
				With para_Result
					.ParameterName = "@Result"
					.SqlDbType = SqlDbType.SmallInt
					.Size = 16
					' The stored procedure writes the count of items for that day into this output
					' parameter.
					.Direction = ParameterDirection.Output
				End With

				para_TargetDay.Value = DateAdd(DateInterval.Day, i, params.DateOfRent)
				para_DispPostCode.Value = params.DispositionPostCode
				para_CategoryCodeSub.Value = params.CategoryCodeSub

				or_cmd = New SqlCommand
				With or_cmd
					.CommandType = CommandType.StoredProcedure
					.CommandText = ProcName
					.Connection = GdbCONN
					.Parameters.Add(para_TargetDay)
					.Parameters.Add(para_DispPostCode)
					.Parameters.Add(para_CategoryCodeSub)
					.Parameters.Add(para_Result)
					RetVal = .ExecuteNonQuery
				End With

				' The output value is read only after the command has run. A DBNull result makes
				' CInt throw, and the method then returns Nothing.
				CountFromProc = CInt(para_Result.Value)
				or_cmd.Dispose()

				SQL = "INSERT INTO W_RentHistory_Analyze2("
				SQL &= "DispositionPostCode, DispositionPostName, TargetDay, Amount) "
				' Only the day of the month goes into TargetDay. Starting on the 30th of a 30-day
				' month, i = 2 falls on the 2nd of the next month and is stored as 2, so ranges
				' that cross a month can repeat day numbers.
				SQL &= "VALUES(" & params.DispositionPostCode.ToString & ", @DispositionPostName, " & DateAdd(DateInterval.Day, i, params.DateOfRent).Day & ", " & CountFromProc & ") "

				or_cmd = New SqlCommand
				With or_cmd
					.CommandType = CommandType.Text
					.CommandText = SQL
					.Connection = GdbCONN
					.Parameters.AddWithValue("@DispositionPostName", If(DispostionPostName, String.Empty))
				End With

				RetVal = or_cmd.ExecuteNonQuery()
				or_cmd.Dispose()

			Next

			' The rows written above are read back through the same connection and returned as one
			' table.
			SQL = "SELECT * FROM W_RentHistory_Analyze2"

			or_cmd = New SqlCommand
			With or_cmd
				.CommandType = CommandType.Text
				.CommandText = SQL
				.Connection = GdbCONN
				.ExecuteNonQuery()
			End With

			Dim dt As New DataTable

			or_da = New SqlDataAdapter(or_cmd)
			or_da.Fill(dt)

			Return dt


		Catch ex As Exception
			' Every failure, including SQL errors, ends here and returns Nothing. Rows inserted
			' before the failure stay in the work table until the next call clears it.
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return Nothing
		Finally
			If Not IsNothing(or_da) Then
				or_da.Dispose()
				or_da = Nothing
			End If
			If Not IsNothing(or_cmd) Then
				or_cmd.Dispose()
				or_cmd = Nothing
			End If
		End Try
	End Function


	''' <summary>
	''' 部署コードから電話番号を取得する
	''' </summary>
	''' <param name="PostCode"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function GetPhoneNoFromPostCode(ByVal PostCode As Integer) As String

		' Returns the PhoneNo of the M_Post row with the given PostCode, passed through
		' Common.DBNull2ZeroStr. When no row matches, Rows(0) throws, the error is logged, and the
		' method returns "".
		Dim SQL As String
		Dim or_cmd As SqlCommand
		Dim or_da As SqlDataAdapter

		Try
			'データベースをオープンする
			If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
			'SQL 文の準備をする
			SQL = "SELECT PhoneNo FROM M_Post WHERE PostCode = " & PostCode.ToString

			or_cmd = New SqlCommand
			With or_cmd
				.Connection = GdbCONN
				.CommandType = CommandType.Text
				.CommandText = SQL
				.ExecuteNonQuery()
			End With

			or_da = New SqlDataAdapter(or_cmd)
			Dim dt As New DataTable
			or_da.Fill(dt)
			Return Common.DBNull2ZeroStr(dt.Rows(0)(0))

		Catch exSQL As SqlException
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name + " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
			Return ""
		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return ""
		Finally
			If Not IsNothing(or_da) Then
				or_da.Dispose()
				or_da = Nothing
			End If
			If Not IsNothing(or_cmd) Then
				or_cmd.Dispose()
				or_cmd = Nothing
			End If
		End Try

	End Function


	''' <summary>
	''' 該当年度の定期点検スケジュール一覧を取得する
	''' </summary>
	''' <param name="dt"></param>
	''' <param name="params"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function GetSchedule_Periodic_Yearly(ByRef dt As DataTable, ByVal params As SchParams_MaintenanceSchedule_Yearly) As Integer

		' Runs SP_SchPeriodicCheckSchedule with the year, sub category, memo ID and selected
		' facility, and fills a new dt. Returns 0 on success, -1 on SqlException and -2 on other
		' errors.
		Dim SQL As String
		Dim or_cmd As SqlCommand
		Dim or_da As SqlDataAdapter
		Dim para_TargetYear As New SqlParameter("@TargetYear", SqlDbType.SmallInt, 16, 1)
		Dim para_SubCategoryCode As New SqlParameter("@SubCategoryCode", SqlDbType.VarChar, 4, 1)
		Dim para_MemoID As New SqlParameter("@MemoID", SqlDbType.SmallInt, 16, 1)
		Dim para_FacilityCode As New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, 1)

		Try
			'データベースをオープンする
			If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
			'SQL 文の準備をする
			SQL = "SP_SchPeriodicCheckSchedule"

			' All values come from the params object except the facility code, which is read from
			' the global selection.
			para_TargetYear.Value = params.TargetYear
			para_SubCategoryCode.Value = params.SubCategoryCode
			para_MemoID.Value = params.MemoID
			para_FacilityCode.Value = GSelectedFacilityCode

			or_cmd = New SqlCommand
			With or_cmd
				.Connection = GdbCONN
				.CommandType = CommandType.StoredProcedure
				.CommandText = SQL
				.Parameters.Add(para_TargetYear)
				.Parameters.Add(para_SubCategoryCode)
				.Parameters.Add(para_MemoID)
				.Parameters.Add(para_FacilityCode)
				.ExecuteNonQuery()
			End With

			dt = New DataTable
			or_da = New SqlDataAdapter(or_cmd)
			Call or_da.Fill(dt)

			Return 0

		Catch exSQL As SqlException
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name + " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
			Return -1
		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return -2
		Finally
			If Not IsNothing(or_da) Then
				or_da.Dispose()
				or_da = Nothing
			End If
			If Not IsNothing(or_cmd) Then
				or_cmd.Dispose()
				or_cmd = Nothing
			End If
		End Try

	End Function


	''' <summary>
	''' マスタ類のDataTableをひとまとめでDataSetに詰めて返す DataSet 2008/11/12,2008/11/13
	''' </summary>
	''' <param name="Master"></param>
	''' <param name="ds"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function GetMaster2DataSet(ByVal Master As enmマスタ, ByRef ds As DataSet) As Int64

		'オープンされていない場合にはデータベースに接続する
		If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

		' Each listed master maps either to a table query ordered by its key or to an EXEC of a
		' stored procedure. The Open call above sits outside the Try, so a connection failure
		' reaches the caller instead of returning -1.
		Dim SQL As String
		Select Case Master
			Case enmマスタ.機器データ
				SQL = "SELECT * FROM QM_Equips ORDER BY 管理コード"
			Case enmマスタ.装置区分
				SQL = "EXEC SP_GetMaster_Category 0"
			Case enmマスタ.サブカテゴリマスタ
				SQL = "EXEC SP_GetMaster_Category 1"
			Case enmマスタ.型式マスタ
				SQL = "SELECT * FROM M_Model ORDER BY ModelCode"
			Case enmマスタ.品目分類
				SQL = "SELECT * FROM M_ArticleClass ORDER BY ArticleCode"
			Case enmマスタ.ステータスマスタ
				SQL = "EXEC SP_GetMaster_Status"
			Case enmマスタ.資産区分
				SQL = "EXEC SP_GetMaster_Asset"
			Case enmマスタ.判定区分
				SQL = "EXEC SP_GetMaster_ClassDiv"
			Case enmマスタ.ユーザーマスタ
				SQL = "EXEC SP_GetMaster_User"
			Case enmマスタ.点検結果マスタ
				SQL = "EXEC SP_GetMaster_CheckResult"
			Case enmマスタ.条件区分
				SQL = "EXEC SP_GetMaster_StandbyDivision"
			Case enmマスタ.発生原因区分マスタ
				SQL = "EXEC SP_GetMaster_CauseOfGeneration"
			Case enmマスタ.保守点検区分マスタ
				SQL = "EXEC SP_GetMaster_ExMaintenanceDivision"
			Case enmマスタ.定期点検区分マスタ
				SQL = "EXEC SP_GetMaster_PeriodicCheckDivision"
			Case enmマスタ.保守点検結果マスタ
				SQL = "EXEC SP_GetMaster_Maintenance"
			Case enmマスタ.保守点検項目マスタ
				SQL = "EXEC SP_GetMaster_MaintenanceDivision"
			Case enmマスタ.中止理由マスタ
				SQL = "EXEC SP_GetMaster_AbondonmentReason"
			Case enmマスタ.部品マスタ
				SQL = "EXEC SP_GetMaster_Parts"
			Case enmマスタ.製造元マスタ
				SQL = "EXEC SP_GetMaster_Maker"
			Case enmマスタ.仕入先マスタ
				SQL = "EXEC SP_GetMaster_Supplier"
			Case enmマスタ.郵便番号マスタ
				SQL = "EXEC SP_GetMaster_Post"
			Case enmマスタ.施設マスタ
				SQL = "EXEC SP_GetMaster_Facilities"
			Case enmマスタ.根本原因区分マスタ
				SQL = "EXEC SP_GetMaster_Disease"
			Case enmマスタ.保険者マスタ
				SQL = "EXEC SP_GetMaster_Authority"
			Case enmマスタ.部署マスタ
				SQL = "EXEC SP_GetMaster_Department"
		End Select

		Dim or_cmd As SqlCommand
		Dim or_da As SqlDataAdapter
		Dim RetVal As Long

		Try
			or_cmd = New SqlCommand
			With or_cmd
				.CommandText = SQL
				.CommandType = CommandType.Text
				.Connection = GdbCONN
				' The adapter runs this same command again when it fills the DataSet, so the
				' command text must already be complete here.
				.ExecuteNonQuery()
			End With

			or_da = New SqlDataAdapter(or_cmd)

			'DataSet の作成
			or_da.Fill(ds)
			' Fill puts the rows into the DataSet's default table, and the count returned is from
			' its first table. For a new empty DataSet and a query returning 25 rows, the result
			' is 25.
			Return ds.Tables(0).Rows.Count

		Catch exSQL As SqlException
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
			' Both error paths return -1, so callers cannot tell SQL errors from other errors by
			' the value alone.
			RetVal = -1
			Return RetVal
		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
			RetVal = -1
			Return RetVal
		Finally
			If Not IsNothing(or_da) Then
				or_da.Dispose()
			End If
		End Try

	End Function


	''' <summary>
	''' 入力されたパスワードと一致しているかどうかを返す
	''' </summary>
	''' <param name="Password"></param>
	''' <param name="tx">トランザクション</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function IsMatch_EnteredPassword(ByVal Password As String, Optional ByVal tx As SqlTransaction = Nothing) As Boolean

		' Reads the DeletePassword setting from MM_GlobalSettings, decrypts it with
		' LegacyDecrypter.Decrypt and compares it with the entered text using the VB = operator.
		' Returns False when the row is missing, the texts differ or any error occurs.
		Dim SQL As String
		Dim or_cmd As SqlCommand
		Dim or_da As SqlDataAdapter
		Dim or_dt As DataTable

		Try
			'データーベースに接続する
			If IsNothing(GdbCONN) Then
				' When the shared connection has not yet been created, DB_Connect is called before
				' the state check below uses it.
				Call DB_Connect()
			End If

			'データベースをオープンする
			If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

			SQL = "SELECT FieldName, FieldValue FROM MM_GlobalSettings WHERE FieldName = 'DeletePassword'"
			or_cmd = New SqlCommand
			With or_cmd
				.CommandType = CommandType.Text
				.CommandText = SQL
				.Connection = GdbCONN
				' When the caller has a transaction open on GdbCONN, the command must be enlisted
				' in it or SqlClient refuses to run it.
				If Not IsNothing(tx) Then .Transaction = tx
			End With

			or_da = New SqlDataAdapter(or_cmd)
			or_dt = New DataTable
			Call or_da.Fill(or_dt)
			If or_dt.Rows.Count > 0 Then
				' A DBNull FieldValue makes CStr throw, which is caught and returns False.
				Dim strPassword As String = LegacyDecrypter.Decrypt(CStr(or_dt.Rows(0).Item("FieldValue")))
				If Password = strPassword Then
					Return True
				Else
					Return False
				End If
			Else
				Return False
			End If

		Catch exSQL As SqlException
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name + " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
			Return False
		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return False
		Finally
			If Not IsNothing(or_dt) Then
				or_dt.Dispose()
				or_dt = Nothing
			End If
			If Not IsNothing(or_da) Then
				or_da.Dispose()
				or_da = Nothing
			End If
			If Not IsNothing(or_cmd) Then
				or_cmd.Dispose()
				or_cmd = Nothing
			End If
		End Try

	End Function


	''' <summary>
	''' 機器データを削除する。
	''' </summary>
	''' <param name="EquipNo"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function Equip_Delete(ByVal EquipNo As String) As Integer

		' Deletes one item through SP_Delete_Equip and returns the affected-row count reported by
		' ExecuteNonQuery. Any exception returns -1.
		Dim SQL As String
		Dim or_cmd As SqlCommand
		Dim para_EquipNo As New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, 1)

		Try
			'データベースをオープンする
			If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
			'SQL 文の準備をする
			SQL = "SP_Delete_Equip"

			' The parameter size is 17, so longer item numbers are cut to their first 17
			' characters before they reach the procedure.
			para_EquipNo.Value = EquipNo

			or_cmd = New SqlCommand(SQL)
			or_cmd.CommandType = CommandType.StoredProcedure
			or_cmd.Connection = GdbCONN
			or_cmd.Parameters.Add(para_EquipNo)
			Equip_Delete = or_cmd.ExecuteNonQuery

		Catch exSQL As SqlException
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name + " (SQLError)", Err.Number, Err.Description, exSQL.StackTrace, True)
			Return -1
		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return -1
		Finally
			If Not IsNothing(or_cmd) Then
				or_cmd.Dispose()
			End If
		End Try

	End Function

End Module
