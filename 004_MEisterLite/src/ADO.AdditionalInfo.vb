' Reads and writes equipment-related data through the shared connection GdbCONN. It counts
' equipment for a catalog code, works out what an attached file is linked to, loads and saves the
' ten additional-info captions held in the shared Additionalinfo, and saves per-equipment
' additional-info values, either all ten at once or one by index. It also checks the application
' version against the database. Each method runs one command, disposes what it created in Finally,
' and leaves GdbCONN open. Failures are never rethrown: they are logged with AppendLogFile and
' turned into a sentinel return value that callers must check. Option Strict Off lets Object
' values from parameters and rows convert implicitly to the declared return and field types.
Option Strict Off
Option Explicit On
Imports GlobalDefinitions.Definitions

Partial Module ADO

#Region "資産台帳"
	Public Function GetEquipsCountFromCatalogNo(ByVal CatalogNo As Integer) As Long

		Dim SQL As String

		Dim cmd As SqlClient.SqlCommand
		Dim prmCatalogCode As _
		    New SqlClient.SqlParameter("@CatalogCode", SqlDbType.SmallInt, 16, 1)
		Dim prmEQNum As SqlClient.SqlParameter

		Try
			' The empty Then branch means the connection is opened only when it is not already
			' open. Nothing here closes it, so it stays open for later calls.
			If GdbCONN.State = ConnectionState.Open Then
			Else
				GdbCONN.Open()
			End If

			'request parameter
			prmCatalogCode.Value = CatalogNo

			'response parameter
			prmEQNum = New SqlClient.SqlParameter
			prmEQNum.ParameterName = "@EquipsCount"
			prmEQNum.SqlDbType = SqlDbType.Int
			prmEQNum.Size = 8
			prmEQNum.Direction = ParameterDirection.Output

			SQL = "SP_GetEquipsCountPerCatalog"

			cmd = New SqlClient.SqlCommand

			With cmd
				.CommandText = SQL
				.CommandType = CommandType.StoredProcedure
				.Connection = GdbCONN

				.Parameters.Add(prmCatalogCode)	    'request parameter
				.Parameters.Add(prmEQNum)	        'response parameter

				Dim ret As Integer

				' The affected-row count is ignored. Only the output parameter matters, and it is
				' filled once execution finishes.
				ret = .ExecuteNonQuery()		    'execute query

				If IsDBNull(prmEQNum.Value) Then
					Return -1
				Else
					' Under Option Strict Off the Object value converts implicitly to Long, so a
					' returned count of 42 comes back as 42.
					Return prmEQNum.Value
				End If
			End With

		Catch ex As SqlClient.SqlException
			' Catching the exception also populates the Err object, so Err.Number and
			' Err.Description describe this failure. The " (SQLError)" suffix separates database
			' errors from other errors in the log.
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)

			Return -1
		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)

			Return -1
		Finally
			' cmd is still Nothing if the failure happened before the command was created, hence
			' the check.
			If IsNothing(cmd) = False Then
				cmd.Dispose()
			End If
		End Try

	End Function
#End Region

#Region "プリファレンス"
	''' <summary>
	''' Classifies what the attached file with this FileID is linked to by checking which key column
	''' in its row is non-null. Pass tx when the caller has a transaction open on GdbCONN. If no row
	''' is found, or all five columns are null, control falls off the end and the enum's default
	''' value is returned.
	''' </summary>
	Public Function GetRrelatedDataFromFileID(ByVal FileID As Long, Optional ByVal tx As SqlClient.SqlTransaction = Nothing) As RelationalMode

		Dim SQL As String

		Dim da As SqlClient.SqlDataAdapter
		Dim tbl As New DataTable

		Try
			SQL = "SELECT * FROM QM_AttachedFileList WHERE FileID = " & FileID.ToString
			da = New SqlClient.SqlDataAdapter(SQL, GdbCONN)
			' A transaction pending on GdbCONN must be attached, or SqlClient refuses the query.
			da.SelectCommand.Transaction = tx

			' The connection is not opened here. Fill opens a closed connection itself and closes
			' it again, and leaves an already open one as it is.
			da.Fill(tbl)

			If tbl.Rows.Count > 0 Then
				' The columns are tested in a fixed precedence. For example, a row with both
				' 修理履歴ID and 管理No set yields OrganEquipment, because the repair-history check
				' comes first.
				If IsDBNull(tbl.Rows(0)("日常点検履歴ID")) = False Then
					Return RelationalMode.DailyInspection

				ElseIf IsDBNull(tbl.Rows(0)("修理履歴ID")) = False Then
					Return RelationalMode.OrganEquipment

				ElseIf IsDBNull(tbl.Rows(0)("管理No")) = False Then
					Return RelationalMode.ManagementNumber

				ElseIf IsDBNull(tbl.Rows(0)("CategoryCode")) = False Then
					Return RelationalMode.Category

				ElseIf IsDBNull(tbl.Rows(0)("カタログコード")) = False Then
					Return RelationalMode.Catalog

				End If
			End If

		Catch ex As SqlClient.SqlException
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)

			' On a database error the file is reported as not related, the same as an explicit
			' NotRelational result, so callers cannot tell the two apart.
			Return RelationalMode.NotRelational

		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)

			Return RelationalMode.NotRelational
		Finally
			If IsNothing(tbl) = False Then
				tbl.Dispose()
				tbl = Nothing
			End If
			If IsNothing(da) = False Then
				da.Dispose()
				da = Nothing
			End If
		End Try

	End Function

	''' <summary>
	''' Copies Value1 to Value10 from the first row returned by SP_GetAdditionalInfoCaption into the
	''' shared Additionalinfo captions. It returns 0 on success and -1 on failure. An empty result
	''' throws at Rows(0) before any caption changes.
	''' </summary>
	Public Function GetAdditionalInfoCaption() As Integer
		Dim SQL As String

		Dim da As SqlClient.SqlDataAdapter
		Dim tbl As DataTable

		Try
			If GdbCONN.State = ConnectionState.Open Then
			Else
				GdbCONN.Open()
			End If

			' This runs as a text EXEC statement, unlike the other procedures in this module,
			' which use CommandType.StoredProcedure.
			SQL = "EXEC SP_GetAdditionalInfoCaption"
			da = New SqlClient.SqlDataAdapter(SQL, GdbCONN)
			tbl = New DataTable

			da.Fill(tbl)

			With Additionalinfo
				' The captions are assigned one by one. If a later assignment throws, the captions
				' before it have already been overwritten.
				.AdditionalInfoCaption1 = tbl.Rows(0).Item("Value1")
				.AdditionalInfoCaption2 = tbl.Rows(0).Item("Value2")
				.AdditionalInfoCaption3 = tbl.Rows(0).Item("Value3")
				.AdditionalInfoCaption4 = tbl.Rows(0).Item("Value4")
				.AdditionalInfoCaption5 = tbl.Rows(0).Item("Value5")
				.AdditionalInfoCaption6 = tbl.Rows(0).Item("Value6")
				.AdditionalInfoCaption7 = tbl.Rows(0).Item("Value7")
				.AdditionalInfoCaption8 = tbl.Rows(0).Item("Value8")
				.AdditionalInfoCaption9 = tbl.Rows(0).Item("Value9")
				.AdditionalInfoCaption10 = tbl.Rows(0).Item("Value10")
			End With

			Return 0

		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)

			Return -1

		Finally
			' Both objects are released, whichever step failed. tbl is Nothing only if the failure
			' came before the table was created.
			If IsNothing(da) = False Then
				da.Dispose()
				da = Nothing
			End If
			If IsNothing(tbl) = False Then
				tbl.Dispose()
				tbl = Nothing
			End If
		End Try

	End Function

	''' <summary>
	''' Writes the ten captions currently held in Additionalinfo back through
	''' SP_Update_AdditionalInfoCaption. Callers change Additionalinfo first and then call this;
	''' GetAdditionalInfoCaption reloads them. It returns 0 on success and -1 after logging a
	''' failure.
	''' </summary>
	Public Function SetAdditionalInfoCaption() As Integer

		Dim SQL As String

		Dim cmd As SqlClient.SqlCommand

		Dim prmValue1 As New SqlClient.SqlParameter("Value1", SqlDbType.NVarChar, 256, 1)
		Dim prmValue2 As New SqlClient.SqlParameter("Value2", SqlDbType.NVarChar, 256, 1)
		Dim prmValue3 As New SqlClient.SqlParameter("Value3", SqlDbType.NVarChar, 256, 1)
		Dim prmValue4 As New SqlClient.SqlParameter("Value4", SqlDbType.NVarChar, 256, 1)
		Dim prmValue5 As New SqlClient.SqlParameter("Value5", SqlDbType.NVarChar, 256, 1)
		Dim prmValue6 As New SqlClient.SqlParameter("Value6", SqlDbType.NVarChar, 256, 1)
		Dim prmValue7 As New SqlClient.SqlParameter("Value7", SqlDbType.NVarChar, 256, 1)
		Dim prmValue8 As New SqlClient.SqlParameter("Value8", SqlDbType.NVarChar, 256, 1)
		Dim prmValue9 As New SqlClient.SqlParameter("Value9", SqlDbType.NVarChar, 256, 1)
		Dim prmValue10 As New SqlClient.SqlParameter("Value10", SqlDbType.NVarChar, 256, 1)

		Try
			If GdbCONN.State = ConnectionState.Open Then
			Else
				GdbCONN.Open()
			End If

			SQL = "SP_Update_AdditionalInfoCaption"

			cmd = New SqlClient.SqlCommand   'instantiate command class

			' The captions are read at call time, so the values saved are whatever Additionalinfo
			' holds at this moment.
			With Additionalinfo
				prmValue1.Value = .AdditionalInfoCaption1
				prmValue2.Value = .AdditionalInfoCaption2
				prmValue3.Value = .AdditionalInfoCaption3
				prmValue4.Value = .AdditionalInfoCaption4
				prmValue5.Value = .AdditionalInfoCaption5
				prmValue6.Value = .AdditionalInfoCaption6
				prmValue7.Value = .AdditionalInfoCaption7
				prmValue8.Value = .AdditionalInfoCaption8
				prmValue9.Value = .AdditionalInfoCaption9
				prmValue10.Value = .AdditionalInfoCaption10
			End With

			With cmd
				.Connection = GdbCONN
				.CommandType = CommandType.StoredProcedure
				.CommandText = SQL

				.Parameters.Add(prmValue1)
				.Parameters.Add(prmValue2)
				.Parameters.Add(prmValue3)
				.Parameters.Add(prmValue4)
				.Parameters.Add(prmValue5)
				.Parameters.Add(prmValue6)
				.Parameters.Add(prmValue7)
				.Parameters.Add(prmValue8)
				.Parameters.Add(prmValue9)
				.Parameters.Add(prmValue10)

				Dim ret As Integer
				ret = .ExecuteNonQuery()
			End With

			Return 0

		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return -1
		Finally
			If IsNothing(cmd) = False Then
				cmd.Dispose()
				cmd = Nothing
			End If
		End Try
	End Function

	''' <summary>
	''' Saves all ten additional-info values of the equipment identified by AI.EquipNo in one call
	''' to SP_Update_AdditionalInfoValue. It returns 0 on success and -1 after logging a failure.
	''' </summary>
	Public Function SetAdditionalInfoValue(ByVal AI As typAddtionalInfo) As Integer

		Dim SQL As String

		Dim cmd As SqlClient.SqlCommand

		' EquipNo is sent as VarChar with size 17, while the values are NVarChar with size 256.
		Dim prmEquipNo As New SqlClient.SqlParameter("EquipNo", SqlDbType.VarChar, 17, 1)
		Dim prmValue1 As New SqlClient.SqlParameter("Value1", SqlDbType.NVarChar, 256, 1)
		Dim prmValue2 As New SqlClient.SqlParameter("Value2", SqlDbType.NVarChar, 256, 1)
		Dim prmValue3 As New SqlClient.SqlParameter("Value3", SqlDbType.NVarChar, 256, 1)
		Dim prmValue4 As New SqlClient.SqlParameter("Value4", SqlDbType.NVarChar, 256, 1)
		Dim prmValue5 As New SqlClient.SqlParameter("Value5", SqlDbType.NVarChar, 256, 1)
		Dim prmValue6 As New SqlClient.SqlParameter("Value6", SqlDbType.NVarChar, 256, 1)
		Dim prmValue7 As New SqlClient.SqlParameter("Value7", SqlDbType.NVarChar, 256, 1)
		Dim prmValue8 As New SqlClient.SqlParameter("Value8", SqlDbType.NVarChar, 256, 1)
		Dim prmValue9 As New SqlClient.SqlParameter("Value9", SqlDbType.NVarChar, 256, 1)
		Dim prmValue10 As New SqlClient.SqlParameter("Value10", SqlDbType.NVarChar, 256, 1)

		Try
			If GdbCONN.State = ConnectionState.Open Then
			Else
				GdbCONN.Open()
			End If

			SQL = "SP_Update_AdditionalInfoValue"

			cmd = New SqlClient.SqlCommand   'instantiate command class

			With AI
				prmEquipNo.Value = .EquipNo
				prmValue1.Value = .AdditionalInfoValue1
				prmValue2.Value = .AdditionalInfoValue2
				prmValue3.Value = .AdditionalInfoValue3
				prmValue4.Value = .AdditionalInfoValue4
				prmValue5.Value = .AdditionalInfoValue5
				prmValue6.Value = .AdditionalInfoValue6
				prmValue7.Value = .AdditionalInfoValue7
				prmValue8.Value = .AdditionalInfoValue8
				prmValue9.Value = .AdditionalInfoValue9
				prmValue10.Value = .AdditionalInfoValue10
			End With

			With cmd
				.Connection = GdbCONN
				.CommandType = CommandType.StoredProcedure
				.CommandText = SQL

				.Parameters.Add(prmEquipNo)
				.Parameters.Add(prmValue1)
				.Parameters.Add(prmValue2)
				.Parameters.Add(prmValue3)
				.Parameters.Add(prmValue4)
				.Parameters.Add(prmValue5)
				.Parameters.Add(prmValue6)
				.Parameters.Add(prmValue7)
				.Parameters.Add(prmValue8)
				.Parameters.Add(prmValue9)
				.Parameters.Add(prmValue10)

				Dim ret As Integer
				ret = .ExecuteNonQuery()
			End With

			Return 0

		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)

			Return -1
		Finally
			If IsNothing(cmd) = False Then
				cmd.Dispose()
				cmd = Nothing
			End If
		End Try
	End Function

	''' <summary>
	''' This overload updates a single value through SP_Update_AdditionalInfoValue_Individually.
	''' index is passed to the procedure without any check, so any range limit is up to the
	''' procedure.
	''' </summary>
	Public Function SetAdditionalInfoValue(ByVal EquipNo As String, ByVal index As Integer, ByVal value As String) As Integer

		Dim SQL As String

		Dim cmd As SqlClient.SqlCommand

		Dim prmEquipNo As New SqlClient.SqlParameter("@EquipNo", SqlDbType.VarChar, 17, 1)
		' index is declared as SmallInt. A value outside the Int16 range fails when the command
		' runs, and the method then returns -1.
		Dim prmIndex As New SqlClient.SqlParameter("@Index", SqlDbType.SmallInt, 16, 1)
		Dim prmValue As New SqlClient.SqlParameter("@Value", SqlDbType.NVarChar, 256, 1)

		Try
			If GdbCONN.State = ConnectionState.Open Then
			Else
				GdbCONN.Open()
			End If

			SQL = "SP_Update_AdditionalInfoValue_Individually"

			cmd = New SqlClient.SqlCommand   'instantiate command class

			prmEquipNo.Value = EquipNo
			prmIndex.Value = index
			prmValue.Value = value

			With cmd
				.Connection = GdbCONN
				.CommandType = CommandType.StoredProcedure
				.CommandText = SQL

				.Parameters.Add(prmEquipNo)
				.Parameters.Add(prmIndex)
				.Parameters.Add(prmValue)

				Dim ret As Integer
				ret = .ExecuteNonQuery()
			End With

			Return 0

		Catch ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)

			Return -1
		Finally
			If IsNothing(cmd) = False Then
				cmd.Dispose()
				cmd = Nothing
			End If
		End Try
	End Function

#End Region

	Public Function ChkVersion() As Boolean
		'Execute Query

		Dim cmd As SqlClient.SqlCommand
		Dim prmBit As SqlClient.SqlParameter
		Dim prmStr As SqlClient.SqlParameter

		Dim prmAppVer As _
		    New SqlClient.SqlParameter("@AppVersion", SqlDbType.VarChar, 20, 1)

		Try
			Dim strSQL As String = "SP_ChkVersion"

			' The command is bound to GdbCONN before the connection is opened. This works because
			' the connection only has to be open when the command executes.
			cmd = New SqlClient.SqlCommand(strSQL, GdbCONN)

			cmd.CommandType = CommandType.StoredProcedure

			prmBit = New SqlClient.SqlParameter
			prmBit.ParameterName = "@Result"
			prmBit.SqlDbType = SqlDbType.Bit
			prmBit.Size = 2
			prmBit.Direction = ParameterDirection.Output

			prmStr = New SqlClient.SqlParameter
			prmStr.ParameterName = "@DBVersion"
			prmStr.SqlDbType = SqlDbType.VarChar
			prmStr.Size = 20
			prmStr.Direction = ParameterDirection.Output

			'request parameter
			prmAppVer.Value = My.Application.Info.Version.ToString

			cmd.Parameters.Add(prmBit)
			cmd.Parameters.Add(prmStr)
			cmd.Parameters.Add(prmAppVer)

			'実行
			If GdbCONN.State = ConnectionState.Open Then
			Else
				GdbCONN.Open()
			End If

			Dim ret As Integer = cmd.ExecuteNonQuery()

			' DBVersion is set before @Result is converted. If the bit comes back NULL, CBool
			' fails and the general handler returns False, but DBVersion has already been updated.
			DBVersion = DBNull2ZeroStr(prmStr.Value)

			Dim blnRet As Boolean = CBool(prmBit.Value)

			Return blnRet

		Catch Ex As SqlClient.SqlException
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, Ex.StackTrace, True)

			' This value differs from the one returned for other errors, so a database error lets
			' the version check pass.
			Return True

		Catch Ex As Exception
			AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, Ex.StackTrace, True)

			Return False

		Finally
			If IsNothing(cmd) = False Then
				cmd.Dispose()
			End If

		End Try

	End Function
End Module
