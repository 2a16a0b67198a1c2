' Writes maintenance-card data to the repair history through stored procedures on the shared
' connection GdbCONN, and reads whether a repair's status row is marked finished. The insert and
' update functions each turn a MaintenanceCard into typed SQL parameters and run one procedure.
' They then pass the history ID and the card's parts text to AddMaintenanceParts. Both return 0
' for success, -2 when the parts step returns less than 1, and -1 when an exception is caught and
' logged. GdbCONN is opened when needed and is not closed by these functions.
Option Explicit On

Imports System.Reflection
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports MEisterLite.GlobalDefinitions
Imports AldaDex.Common.Base
Imports MEisterLite.MEisterLiteAPI
Imports MEisterLite.GlobalDefinitions.Definitions
Imports system.data.sqlclient

Partial Module ADO

	''' <summary>
	''' パラメータをよみ、T_RepairHistoryへ登録します
	''' </summary>
	''' <param name="Params">内容</param>
	''' <returns>成否</returns>
	''' <remarks>日時等各種設定をここで行い、レコード追加を行うため、パラメータの設定についてはここで行われているため直接呼び出すべきではない</remarks>
	Public Function InsertHistoryOnly_RepairHistory(ByVal Params As MaintenanceCard) As Integer
		Dim ReturnID As Integer
		Dim ret As Integer
		Dim DBParam As SqlParameter
		' This parameter receives the procedure's RETURN value. It is read only after
		' ExecuteNonQuery, as the ID of the new history row that the parts rows are attached to.
		DBParam = New SqlParameter("@RetVal", SqlDbType.Int)

		Try
			' The connection is opened only if it is not already open, and it stays open after the
			' function ends, so the module's other calls can reuse it.
			If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
			Using MyComm As New SqlCommand
				With MyComm
					.CommandType = CommandType.StoredProcedure
					.CommandText = "SP_AddNew_RepairHistory_AsOldData"
					.Connection = GdbCONN
					' CDate converts the card's start and end values. A value that cannot be
					' converted throws before the procedure runs, and the general Catch turns that
					' into -1.
					.Parameters.Add("@DateOfMaintenanceStart", SqlDbType.DateTime).Value = CDate(Params.保守開始日)
					.Parameters.Add("@DateOfMaintenanceEnd", SqlDbType.DateTime).Value = CDate(Params.保守終了日)
					.Parameters.Add("@DateOfLastMaintenanced", SqlDbType.DateTime).Value = Params.前回点検実施年月日
					.Parameters.Add("@DateOfScheduledMaintenance", SqlDbType.DateTime).Value = Params.予定されていた点検年月日
					.Parameters.Add("@TimeOfScheduledMaintenance", SqlDbType.Int).Value = Params.予定されていた点検運転時間
					.Parameters.Add("@EquipCode", SqlDbType.VarChar, 17).Value = Params.管理No
					.Parameters.Add("@YearyMainteContract", SqlDbType.Bit).Value = Params.年間保守契約有無
					.Parameters.Add("@YearyMainteCost", SqlDbType.Money).Value = Params.年間保守費用
					.Parameters.Add("@ManagementPostCode", SqlDbType.SmallInt).Value = Params.管理部署コード
					.Parameters.Add("@ManagementPostName", SqlDbType.NVarChar, 50).Value = Params.管理部署名
					.Parameters.Add("@DispositionPostCode", SqlDbType.SmallInt).Value = Params.配備部署コード
					.Parameters.Add("@DispositionPostName", SqlDbType.NVarChar, 50).Value = Params.配備部署名
					.Parameters.Add("@NeededDays", SqlDbType.SmallInt).Value = Params.保守日数
					' @NeededHours is sent as Money, which keeps fractional hours, while the
					' accumulated totals below are sent as Int.
					.Parameters.Add("@NeededHours", SqlDbType.Money).Value = Params.保守時間
					.Parameters.Add("@NeededCost", SqlDbType.Money).Value = Params.保守費用
					.Parameters.Add("@TotalMaintenanceDays", SqlDbType.Int).Value = Params.累計保守日数
					.Parameters.Add("@TotalMaintenanceHours", SqlDbType.Int).Value = Params.累計保守時間
					.Parameters.Add("@TotalMaintenanceCost", SqlDbType.Money).Value = Params.累計保守費用
					.Parameters.Add("@MakerEstimateCost", SqlDbType.Money).Value = Params.メーカー見積金額
					.Parameters.Add("@MakerNeededCost", SqlDbType.Money).Value = Params.メーカー修理金額
					.Parameters.Add("@DifferenceCost", SqlDbType.Money).Value = Params.メーカー見積と保守費用の差額
					.Parameters.Add("@OperationTime", SqlDbType.Int).Value = Params.運転時間
					.Parameters.Add("@TimeCode", SqlDbType.SmallInt).Value = Params.運転時間単位コード
					' The periodic counters here and the abandonment fields further down are
					' always sent as NULL by this insert. The update procedure is given neither
					' set.
					.Parameters.Add("@PeriodicA", SqlDbType.Int).Value = DBNull.Value
					.Parameters.Add("@LastPeriodicA", SqlDbType.Int).Value = DBNull.Value
					.Parameters.Add("@PeriodicB", SqlDbType.Int).Value = DBNull.Value
					.Parameters.Add("@MaintenanceCode", SqlDbType.SmallInt).Value = Params.対応区分コード
					.Parameters.Add("@MaintenanceDivision", SqlDbType.NVarChar, 32).Value = Params.対応区分
					.Parameters.Add("@MakerRepairFlag", SqlDbType.Bit).Value = Params.メーカー修理フラグ
					.Parameters.Add("@CauseCode", SqlDbType.SmallInt).Value = Params.発生原因コード
					.Parameters.Add("@CauseOfGeneration", SqlDbType.NVarChar, 32).Value = Params.発生原因
					.Parameters.Add("@MainteDivCode", SqlDbType.SmallInt).Value = Params.保守モード
					.Parameters.Add("@CheckCode", SqlDbType.SmallInt).Value = Params.対応結果コード
					.Parameters.Add("@CheckResult", SqlDbType.NVarChar, 32).Value = Params.対応結果
					.Parameters.Add("@AbondonmentCode", SqlDbType.SmallInt).Value = DBNull.Value
					.Parameters.Add("@AbondonmentReason", SqlDbType.NVarChar, 32).Value = DBNull.Value
					.Parameters.Add("@UserCode", SqlDbType.SmallInt).Value = Params.登録ユーザコード
					' An empty memo and a Nothing memo are both stored as NULL rather than as an
					' empty string.
					If String.IsNullOrEmpty(Params.備考) Then
						.Parameters.Add("@Memo", SqlDbType.NVarChar, 256).Value = DBNull.Value
					Else
						.Parameters.Add("@Memo", SqlDbType.NVarChar, 256).Value = Params.備考
					End If

					' With the ReturnValue direction, DBParam holds the value of the procedure's
					' RETURN statement once the command has finished.
					DBParam.Direction = ParameterDirection.ReturnValue
					.Parameters.Add(DBParam)
					' The affected-row count is not used, because ret is overwritten by the parts
					' result below.
					ret = .ExecuteNonQuery()
				End With
			End Using

			' Parts are written only when the card lists some. For example, 使用部品 = "" returns 0
			' without calling AddMaintenanceParts. A non-empty list whose parts call returns 0
			' gives -2, and by then the history row has already been added.
			If Params.使用部品 <> "" Then
				ret = AddMaintenanceParts(CLng(DBParam.Value), Params.使用部品)
				If ret < 1 Then
					ReturnID = -2
				Else
					ReturnID = 0
				End If
			Else
				ReturnID = 0
			End If

		Catch SQLex As SqlException
			AppendLogFile(MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, SQLex.StackTrace, True)
			ReturnID = -1
		Catch ex As Exception
			AppendLogFile(MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
			ReturnID = -1
		End Try

		Return ReturnID
	End Function

	''' <summary>
	''' Returns True only when T_StatusHistory has a row for this maintenance ID whose StatusEnd
	''' compares equal to True. No row, a false value, or any logged exception all give False.
	''' </summary>
	Public Function IsFinishedStatus_Repair(ByVal RepairID As Long) As Boolean
		Dim MySQL As String
		Dim MyTable As DataTable

		Try
			If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
			MySQL = "SELECT StatusEnd FROM T_StatusHistory WHERE MaintenanceID = " & RepairID.ToString
			Using MyAdapter As New SqlDataAdapter(MySQL, GdbCONN)
				MyTable = New DataTable
				MyAdapter.Fill(MyTable)
				' An ID with no status row counts as not finished.
				If MyTable.Rows.Count = 0 Then
					Return False
				Else
					' Only the first returned row is checked. The query has no ORDER BY, so when
					' one ID has several status rows, the row used is whichever the database
					' returns first.
					If MyTable.Rows(0).Item(0) = True Then
						Return True
					Else
						Return False
					End If
				End If

			End Using
		Catch SQLex As SqlException
			AppendLogFile(MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, SQLex.StackTrace, True)
			Return False
		Catch ex As Exception
			AppendLogFile(MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return False
		End Try


	End Function

	''' <summary>
	''' パラメータをよみ、T_RepairHistoryへ登録します
	''' </summary>
	''' <param name="Params">内容</param>
	''' <returns>成否</returns>
	''' <remarks>日時等各種設定をここで行い、レコード更新を行うため、パラメータの設定についてはここで行われているため直接呼び出すべきではない</remarks>
	Public Function UpdateHistoryOnly_RepairHistory(ByVal Params As MaintenanceCard) As Integer
		' Holds the AddMaintenanceParts result, which decides between returning 0 and -2.
		Dim ret As Integer

		Try
			If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
			Using MyComm As New SqlCommand
				With MyComm
					.CommandType = CommandType.StoredProcedure
					.CommandText = "SP_Update_RepairHistoryOnly"
					.Connection = GdbCONN
					' This ID selects the existing history row to change. No new ID comes back
					' from this procedure, so the same value is passed on to the parts step.
					.Parameters.Add("@MaintenanceID", SqlDbType.Int).Value = Params.保守履歴ID
					.Parameters.Add("@EquipCode", SqlDbType.VarChar, 17).Value = Params.管理No
					.Parameters.Add("@DateOfMaintenanceStart", SqlDbType.DateTime).Value = CDate(Params.保守開始日)
					.Parameters.Add("@DateOfMaintenanceEnd", SqlDbType.DateTime).Value = CDate(Params.保守終了日)
					.Parameters.Add("@ManagementPostCode", SqlDbType.SmallInt).Value = Params.管理部署コード
					.Parameters.Add("@ManagementPostName", SqlDbType.NVarChar, 50).Value = Params.管理部署名
					.Parameters.Add("@DispositionPostCode", SqlDbType.SmallInt).Value = Params.配備部署コード
					.Parameters.Add("@DispositionPostName", SqlDbType.NVarChar, 50).Value = Params.配備部署名
					.Parameters.Add("@NeededDays", SqlDbType.SmallInt).Value = Params.保守日数
					.Parameters.Add("@NeededHours", SqlDbType.Money).Value = Params.保守時間
					.Parameters.Add("@NeededCost", SqlDbType.Money).Value = Params.保守費用
					.Parameters.Add("@TotalMaintenanceDays", SqlDbType.Int).Value = Params.累計保守日数
					.Parameters.Add("@TotalMaintenanceHours", SqlDbType.Int).Value = Params.累計保守時間
					.Parameters.Add("@TotalMaintenanceCost", SqlDbType.Money).Value = Params.累計保守費用
					.Parameters.Add("@MakerEstimateCost", SqlDbType.Money).Value = Params.メーカー見積金額
					.Parameters.Add("@MakerNeededCost", SqlDbType.Money).Value = Params.メーカー修理金額
					.Parameters.Add("@DifferenceCost", SqlDbType.Money).Value = Params.メーカー見積と保守費用の差額
					.Parameters.Add("@MaintenanceCode", SqlDbType.SmallInt).Value = Params.対応区分コード
					.Parameters.Add("@MaintenanceDivision", SqlDbType.NVarChar, 32).Value = Params.対応区分
					.Parameters.Add("@MakerRepairFlag", SqlDbType.Bit).Value = Params.メーカー修理フラグ
					.Parameters.Add("@MainteDivCode", SqlDbType.SmallInt).Value = Params.保守モード
					.Parameters.Add("@CauseCode", SqlDbType.SmallInt).Value = Params.発生原因コード
					.Parameters.Add("@CauseOfGeneration", SqlDbType.NVarChar, 32).Value = Params.発生原因
					.Parameters.Add("@CheckCode", SqlDbType.SmallInt).Value = Params.対応結果コード
					.Parameters.Add("@CheckResult", SqlDbType.NVarChar, 32).Value = Params.対応結果
					.Parameters.Add("@UserCode", SqlDbType.SmallInt).Value = Params.登録ユーザコード
					If String.IsNullOrEmpty(Params.備考) Then
						.Parameters.Add("@Memo", SqlDbType.NVarChar, 256).Value = DBNull.Value
					Else
						.Parameters.Add("@Memo", SqlDbType.NVarChar, 256).Value = Params.備考
					End If

					' The affected-row count is discarded. An ID that matches no row therefore
					' still goes on to the parts step and can still end with 0.
					.ExecuteNonQuery()
				End With
			End Using

			' The parts list is replaced by deleting every parts row for this ID and adding the
			' new list. AddMaintenanceParts does both in one transaction, so a result of -2 leaves
			' the old parts.
			' Unlike the insert, this runs even when the parts text is empty.
			' AddMaintenanceParts's result for empty input then decides between 0 and -2.
			ret = AddMaintenanceParts(Params.保守履歴ID, Params.使用部品)
			' A -2 is returned after the history update has already run, and the shown code does
			' not undo that update.
			If ret < 1 Then
				Return -2
			Else
				Return 0
			End If

		Catch SQLex As SqlException
			' Err.Number and Err.Description take their values from the exception just caught, so
			' the log entry matches the error that led to -1.
			AppendLogFile(MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, SQLex.StackTrace, True)
			Return -1
		Catch ex As Exception
			AppendLogFile(MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
			Return -1
		End Try

	End Function


End Module
