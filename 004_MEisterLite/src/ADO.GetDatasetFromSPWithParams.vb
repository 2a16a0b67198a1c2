Option Strict Off
Option Explicit On
Imports System.Data.SqlClient

Imports GlobalDefinitions

Partial Module ADO
#Region "データグリッド用データセット取得（パラメータ付きストアドプロシージャ）"
	''' <summary>
	''' データグリッド用データセット取得（パラメータ付きストアドプロシージャ）
	''' </summary>
	''' <param name="PdsGridData">(OUT)グリッドにバインドするデータセット</param>
	''' <param name="PenmDataType">(IN)データ区分</param>
	''' <param name="PclsParam">(IN)パラメータクラス</param>
	''' <returns>取得レコード数（ -1:取得失敗 ）</returns>
	''' <remarks></remarks>
	Public Function GetDatasetFromSPWithParams(ByRef PdsGridData As DataSet _
																, ByVal PenmDataType As enmStoredProcWithParams _
																, ByVal PclsParam As Object _
																) As Integer

		' Every Case must set CommandText, CommandType and Connection on this one command and add
		' its parameters to it. The run after the Select uses whatever the matched Case left on
		' _Cmd.
		Dim _Cmd As SqlCommand = New SqlCommand
		' The adapter is created only after the first run of the command succeeds. Until then it
		' stays Nothing, and the Finally block clears it on every path.
		Dim _Adp As SqlDataAdapter
		Dim _RetCmd As Integer
		Dim _RetVal As Integer
		' _ProcName only feeds CommandText. Some Cases set it before their parameters and some
		' after. The order has no effect, because nothing reads it until that Case's With _Cmd
		' block.
		Dim _ProcName As String

		' -1 remains the result on every path that throws, so callers can tell a failure from an
		' empty result, which returns 0.
		_RetVal = -1

		'返り値パラメータセット
		Dim _PrmRet01 As SqlParameter = New SqlParameter("@RetSQL", SqlDbType.NVarChar)
		' 4000 is the largest length a sized NVarChar parameter can have.
		_PrmRet01.Size = 4000
		' With Direction ReturnValue this parameter carries no argument to the procedure.
		' SqlClient fills its Value with the procedure's RETURN status after the command runs, so
		' its name need not match anything the procedure declares. A SqlParameter can sit in only
		' one command's collection. That holds here because the parameter and _Cmd are both made
		' fresh on each call.
		_PrmRet01.Direction = ParameterDirection.ReturnValue


		' GdbCONN is the connection shared across the program. This function opens it when it is
		' not open, and never closes it, so it stays open for later callers.
		Try


			'接続が切れていた場合、再接続を試みる
			If GdbCONN.State <> ConnectionState.Open Then
				' Any state other than Open, Broken included, leads to a call to Open. If opening
				' fails, one of the handlers below logs the exception and the function returns -1
				' without touching PdsGridData.
				GdbCONN.Open()
			End If

			' Each Case casts PclsParam to the parameter class it expects. A different type throws
			' InvalidCastException; Nothing casts to Nothing and the first property read throws
			' NullReferenceException. Either one is logged below and the function returns -1. A
			' data type with no Case leaves CommandText empty, so ExecuteNonQuery throws and the
			' result is also -1.
			Select Case PenmDataType
				' The status-history search sends twenty-two filters plus the return-value
				' parameter. Six of them are dates, each tested on its own for an unset value. The
				' string and code fields go across unchanged, and the facility never comes from
				' the parameter object.
				Case enmStoredProcWithParams.enmStatusHistory					' ステータス変更履歴

					_ProcName = "SP_SchStatusHistory"
					' In every parameter below, the fourth argument "1" is the source column name,
					' used only when an adapter writes changes back; it sets no value. The size is
					' ignored for Int, SmallInt, DateTime, Money and Bit, because those types have
					' a fixed length. On VarChar and NVarChar a longer string is cut to the size
					' without an error. For example, "ABCDE" sent to @CategoryCode (size 4)
					' arrives as "ABCD".
					Dim _Prm01 As SqlParameter = New SqlParameter("@HistoryID", SqlDbType.Int, 8, "1")
					' SQL Server datetime keeps time only to about three milliseconds. A start or
					' end time whose milliseconds end in .001 therefore arrives rounded to .000,
					' which can matter when a range bound sits on a record's exact time.
					Dim _Prm02 As SqlParameter = New SqlParameter("@DateOfStart", SqlDbType.DateTime, 4, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@DateOfEnd", SqlDbType.DateTime, 4, "1")
					' @EquipCode is a VarChar of 17 while @EquipName is an NVarChar of 50. An
					' 18-character equipment code loses its last character before the procedure
					' sees it, and a 51-character name loses its last character too.
					Dim _Prm04 As SqlParameter = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm06_2 As SqlParameter = New SqlParameter("@CategoryCodeSub", SqlDbType.VarChar, 4, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@Model", SqlDbType.VarChar, 50, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@LotNo", SqlDbType.VarChar, 50, "1")
					Dim _Prm09 As SqlParameter = New SqlParameter("@SupplierName", SqlDbType.NVarChar, 40, "1")
					Dim _Prm10 As SqlParameter = New SqlParameter("@MakerName", SqlDbType.NVarChar, 20, "1")
					' @StatusCode and @StatusEnd are SmallInt, so each value must lie between
					' -32768 and 32767. A larger number is accepted by the Value property but
					' fails when the command runs, and the function then returns -1.
					Dim _Prm11 As SqlParameter = New SqlParameter("@StatusCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm12 As SqlParameter = New SqlParameter("@StatusEnd", SqlDbType.SmallInt, 16, "1")
					Dim _Prm13 As SqlParameter = New SqlParameter("@PostName", SqlDbType.NVarChar, 40, "1")
					Dim _Prm14 As SqlParameter = New SqlParameter("@DateOfRegistration", SqlDbType.DateTime, 4, "1")
					Dim _Prm15 As SqlParameter = New SqlParameter("@DateOfModify", SqlDbType.DateTime, 4, "1")
					Dim _Prm16 As SqlParameter = New SqlParameter("@UserName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm17 As SqlParameter = New SqlParameter("@LoginName", SqlDbType.VarChar, 50, "1")
					Dim _Prm19 As SqlParameter = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, "1")
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm21 As SqlParameter = New SqlParameter("@DateOfStartE", SqlDbType.DateTime, 4, "1")
					Dim _Prm22 As SqlParameter = New SqlParameter("@DateOfEndE", SqlDbType.DateTime, 4, "1")

					Dim _ClsHistoryParam As New SchStatusHistoryParams
					_ClsHistoryParam = CType(PclsParam, SchStatusHistoryParams)

					With _ClsHistoryParam

						' HistoryID goes into the Int parameter as it is, with no unset test. A
						' HistoryID of 0 is sent as the number 0, not as NULL, so the procedure
						' receives it as a real value.
						_Prm01.Value = .HistoryID
						' An unset Date equals CDate(Nothing), 0001-01-01, which is below the
						' range of SQL Server datetime (1753 onward) and fails if sent as is. This
						' Case sends DATETIME_NothingValue_ADO in its place, while other Cases
						' send DBNull.Value. The procedure may treat the two differently, so each
						' Case keeps the marker it sends now.
						If .DateOfStart = CDate(Nothing) Then
							_Prm02.Value = DATETIME_NothingValue_ADO
						Else
							_Prm02.Value = .DateOfStart
						End If
						If .DateOfEnd = CDate(Nothing) Then
							_Prm03.Value = DATETIME_NothingValue_ADO
						Else
							_Prm03.Value = .DateOfEnd
						End If
						' From here to @PostName the string and code properties are copied
						' straight across. A Nothing string is not changed into "" or DBNull.Value
						' in this Case, unlike SP_SchMaintenanceHistory's Case.
						_Prm04.Value = .EquipCode
						_Prm05.Value = .EquipName
						_Prm06.Value = .CategoryCode
						_Prm06_2.Value = .CategoryCodeSub
						_Prm07.Value = .Model
						_Prm08.Value = .LotNo
						_Prm09.Value = .SupplierName
						_Prm10.Value = .MakerName
						_Prm11.Value = .StatusCode
						_Prm12.Value = .StatusEnd
						_Prm13.Value = .PostName
						' The registration and modification dates use the same unset test as the
						' start and end dates. Each of the six dates in this Case is tested
						' separately, so leaving one unset does not change how the others are
						' sent.
						If .DateOfRegistration = CDate(Nothing) Then
							_Prm14.Value = DATETIME_NothingValue_ADO
						Else
							_Prm14.Value = .DateOfRegistration
						End If
						If .DateOfModify = CDate(Nothing) Then
							_Prm15.Value = DATETIME_NothingValue_ADO
						Else
							_Prm15.Value = .DateOfModify
						End If

						_Prm16.Value = .UserName
						_Prm17.Value = .LoginName
						_Prm19.Value = .Memo

						' The facility code comes from the global GSelectedFacilityCode, not from
						' the parameter object. So a caller cannot pick another facility through
						' this Case.
						_Prm20.Value = GSelectedFacilityCode
						' The E-suffixed pair is tested the same way and goes to @DateOfStartE and
						' @DateOfEndE. Nothing here compares the E dates with DateOfStart or
						' DateOfEnd, so any ordering between them is left to the procedure.
						If .DateOfStartE = CDate(Nothing) Then
							_Prm21.Value = DATETIME_NothingValue_ADO
						Else
							_Prm21.Value = .DateOfStartE
						End If
						If .DateOfEndE = CDate(Nothing) Then
							_Prm22.Value = DATETIME_NothingValue_ADO
						Else
							_Prm22.Value = .DateOfEndE
						End If

					End With

					' The With block first sets the command's text, type and connection, then
					' attaches the parameters. Nothing runs until after End Select, so the order
					' of these steps inside the block has no effect on the result.
					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						' With CommandType.StoredProcedure, SqlClient passes parameters by name.
						' So the Add order need not follow the procedure's declaration, but every
						' name must match one of its parameters. Only this Case and
						' enmStandbyHistory attach the return-value parameter.
						_Cmd.Parameters.Add(_PrmRet01)
						' _PrmRet01 was added just before, so it sits at index 0 and these filters
						' follow it. The general exception handler later reads Parameters(0),
						' which in this Case is the return-value parameter.
						_Cmd.Parameters.Add(_Prm01)
						_Cmd.Parameters.Add(_Prm02)
						_Cmd.Parameters.Add(_Prm03)
						_Cmd.Parameters.Add(_Prm04)
						_Cmd.Parameters.Add(_Prm05)
						_Cmd.Parameters.Add(_Prm06)
						_Cmd.Parameters.Add(_Prm06_2)
						_Cmd.Parameters.Add(_Prm07)
						_Cmd.Parameters.Add(_Prm08)
						_Cmd.Parameters.Add(_Prm09)
						_Cmd.Parameters.Add(_Prm10)
						_Cmd.Parameters.Add(_Prm11)
						_Cmd.Parameters.Add(_Prm12)
						_Cmd.Parameters.Add(_Prm13)
						_Cmd.Parameters.Add(_Prm14)
						_Cmd.Parameters.Add(_Prm15)
						_Cmd.Parameters.Add(_Prm16)
						_Cmd.Parameters.Add(_Prm17)
						_Cmd.Parameters.Add(_Prm19)
						_Cmd.Parameters.Add(_Prm20)
						_Cmd.Parameters.Add(_Prm21)
						_Cmd.Parameters.Add(_Prm22)
					End With

				' The department use-history search sends four values. The equipment number,
				' department code and post code come from the parameter object and the facility
				' comes from the global selection. No return-value parameter is attached.
				Case enmStoredProcWithParams.enmUseHistoryByDepartment			' 保守点検時対象機器履歴

					_ProcName = "SP_SchUseHistoryByDepartment"
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@DepartmentCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@PostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")

					' @EquipCode is filled from the EquipNo property of the parameter class.
					_Prm01.Value = CType(PclsParam, SchParams_UseHistoryByDepartment).EquipNo
					' Each property read repeats the cast of PclsParam, and all the casts resolve
					' to the same object. A wrong type therefore fails at the first cast, before
					' any value is set. DepartmentCode and PostCode go into SmallInt parameters,
					' so values above 32767 fail when the command runs.
					_Prm02.Value = CType(PclsParam, SchParams_UseHistoryByDepartment).DepartmentCode
					_Prm03.Value = CType(PclsParam, SchParams_UseHistoryByDepartment).PostCode
					_Prm20.Value = GSelectedFacilityCode

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
						.Parameters.Add(_Prm20)
					End With

				' The standby history search sends fifteen filters and attaches the return-value
				' parameter first. Only the two check dates get the unset test. Every other field,
				' codes and strings alike, is sent exactly as the object holds it.
				Case enmStoredProcWithParams.enmStandbyHistory					' 待機解除履歴

					_ProcName = "SP_SchStandbyHistory"
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@CategoryCodeSub", SqlDbType.VarChar, 4, "1")
					' @MakerCode is an Int here, while the status-history and maintenance Cases
					' filter by an NVarChar maker name. The standby procedure takes the maker as a
					' code, so callers must fill MakerCode rather than a name.
					Dim _Prm05 As SqlParameter = New SqlParameter("@MakerCode", SqlDbType.Int, 8, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@LotNo", SqlDbType.VarChar, 50, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@DispPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@UserCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm10 As SqlParameter = New SqlParameter("@StandbyDivCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm21 As SqlParameter = New SqlParameter("@Evaluation", SqlDbType.SmallInt, 16, "1")
					Dim _Prm22 As SqlParameter = New SqlParameter("@DateOfCheckedS", SqlDbType.DateTime, 4, "1")
					Dim _Prm23 As SqlParameter = New SqlParameter("@DateOfCheckedE", SqlDbType.DateTime, 4, "1")
					Dim _Prm24 As SqlParameter = New SqlParameter("@ClassDivCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm25 As SqlParameter = New SqlParameter("@EXMainteDivCode", SqlDbType.SmallInt, 16, "1")

					' The cast runs once, and every property below is read from _clsHistoryParam.
					' A wrong type throws on this line, before any parameter has a value.
					Dim _clsHistoryParam As SchParams_StandbyHistory = CType(PclsParam, SchParams_StandbyHistory)

					_Prm01.Value = _clsHistoryParam.EquipNo
					_Prm02.Value = _clsHistoryParam.EquipName
					_Prm03.Value = _clsHistoryParam.CategoryCode
					_Prm04.Value = _clsHistoryParam.CategoryCodeSub
					' MakerCode goes into an Int parameter, while DispPostCode, UserCode,
					' StandbyDivCode, Evaluation, ClassDivCode and EXMainteDivCode go into
					' SmallInt ones. A 0 in any of them is sent as 0, not as NULL.
					_Prm05.Value = _clsHistoryParam.MakerCode
					_Prm06.Value = _clsHistoryParam.LotNo
					_Prm07.Value = _clsHistoryParam.DispPostCode
					_Prm08.Value = _clsHistoryParam.UserCode
					_Prm10.Value = _clsHistoryParam.StandbyDivCode
					_Prm20.Value = GSelectedFacilityCode
					_Prm21.Value = _clsHistoryParam.Evaluation
					' The two check dates are the only fields in this Case tested for an unset
					' value, and each is tested on its own. If the caller sets only
					' DateOfCheckedE, the start bound still goes as the unset marker and the end
					' bound as the real date.
					If _clsHistoryParam.DateOfCheckedS = CDate(Nothing) Then
						_Prm22.Value = DATETIME_NothingValue_ADO
					Else
						_Prm22.Value = _clsHistoryParam.DateOfCheckedS
					End If
					If _clsHistoryParam.DateOfCheckedE = CDate(Nothing) Then
						_Prm23.Value = DATETIME_NothingValue_ADO
					Else
						_Prm23.Value = _clsHistoryParam.DateOfCheckedE
					End If
					_Prm24.Value = _clsHistoryParam.ClassDivCode
					_Prm25.Value = _clsHistoryParam.EXMainteDivCode

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						' Here too _PrmRet01 is added first, so it becomes Parameters(0) ahead of
						' @EquipNo.
						_Cmd.Parameters.Add(_PrmRet01)
						_Cmd.Parameters.Add(_Prm01)
						_Cmd.Parameters.Add(_Prm02)
						_Cmd.Parameters.Add(_Prm03)
						_Cmd.Parameters.Add(_Prm04)
						_Cmd.Parameters.Add(_Prm05)
						_Cmd.Parameters.Add(_Prm06)
						_Cmd.Parameters.Add(_Prm07)
						_Cmd.Parameters.Add(_Prm08)
						_Cmd.Parameters.Add(_Prm10)
						_Cmd.Parameters.Add(_Prm20)
						_Cmd.Parameters.Add(_Prm21)
						_Cmd.Parameters.Add(_Prm22)
						_Cmd.Parameters.Add(_Prm23)
						_Cmd.Parameters.Add(_Prm24)
						_Cmd.Parameters.Add(_Prm25)
					End With


				' The maintenance history search sends twenty-eight filters and no return-value
				' parameter. No other Case turns Nothing strings into "". Dates use
				' DATETIME_NothingValue_ADO when unset, and the facility comes from the global
				' selection.
				Case enmStoredProcWithParams.enmMaintenanceHistory		' 修理履歴

					_ProcName = "SP_SchMaintenanceHistory"
					Dim _Prm01 As SqlParameter = New SqlParameter("@MaintenanceID", SqlDbType.Int, 8, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@DateOfMaintenanceStart", SqlDbType.DateTime, 4, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@DateOfMaintenanceEnd", SqlDbType.DateTime, 4, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@SupplierName", SqlDbType.NVarChar, 40, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@MakerName", SqlDbType.NVarChar, 20, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm08_2 As SqlParameter = New SqlParameter("@CategoryCodeSub", SqlDbType.VarChar, 4, "1")
					Dim _Prm09 As SqlParameter = New SqlParameter("@Model", SqlDbType.VarChar, 50, "1")
					Dim _Prm10 As SqlParameter = New SqlParameter("@LotNo", SqlDbType.VarChar, 50, "1")
					Dim _Prm11 As SqlParameter = New SqlParameter("@YearyMainteContract", SqlDbType.SmallInt, 16, "1")
					Dim _Prm12 As SqlParameter = New SqlParameter("@ManagementPostName", SqlDbType.NVarChar, 40, "1")
					Dim _Prm13 As SqlParameter = New SqlParameter("@MainteEnd", SqlDbType.SmallInt, 16, "1")
					Dim _Prm14 As SqlParameter = New SqlParameter("@MaintenanceCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm15 As SqlParameter = New SqlParameter("@MakerRepair", SqlDbType.SmallInt, 16, "1")
					Dim _Prm16 As SqlParameter = New SqlParameter("@CauseCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm17 As SqlParameter = New SqlParameter("@CheckCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm18 As SqlParameter = New SqlParameter("@AbondonmentCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm19 As SqlParameter = New SqlParameter("@UserName", SqlDbType.NVarChar, 50, "1")
					' In this Case _Prm20 holds @PartsName and the facility code sits in _Prm21.
					' This differs from most other Cases, where _Prm20 is the facility, so
					' variable numbers cannot be matched across Cases by number alone.
					Dim _Prm20 As SqlParameter = New SqlParameter("@PartsName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm21 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm22 As SqlParameter = New SqlParameter("@DateOfMaintenanceStartE", SqlDbType.DateTime, 4, "1")
					Dim _Prm23 As SqlParameter = New SqlParameter("@DateOfMaintenanceEndE", SqlDbType.DateTime, 4, "1")
					Dim _Prm25 As SqlParameter = New SqlParameter("@MangPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm26 As SqlParameter = New SqlParameter("@DispPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm27 As SqlParameter = New SqlParameter("@ClassDivCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm28 As SqlParameter = New SqlParameter("@EXMainteDivCode", SqlDbType.SmallInt, 16, "1")

					Dim _ClsMainteHistoryParam As New SchMainteHistoryParams
					_ClsMainteHistoryParam = CType(PclsParam, SchMainteHistoryParams)

					With _ClsMainteHistoryParam

						' MaintenanceID goes into the Int parameter unchanged. A 0 is sent as 0,
						' not as NULL.
						_Prm01.Value = .MaintenanceID
						' The four maintenance dates are each tested against CDate(Nothing) on
						' their own. The E dates are filled in between the start and end dates,
						' which has no effect because nothing runs until the command is complete.
						If .DateOfMaintenanceStart = CDate(Nothing) Then
							_Prm02.Value = DATETIME_NothingValue_ADO
						Else
							_Prm02.Value = .DateOfMaintenanceStart
						End If
						If .DateOfMaintenanceStartE = CDate(Nothing) Then
							_Prm22.Value = DATETIME_NothingValue_ADO
						Else
							_Prm22.Value = .DateOfMaintenanceStartE
						End If
						If .DateOfMaintenanceEnd = CDate(Nothing) Then
							_Prm03.Value = DATETIME_NothingValue_ADO
						Else
							_Prm03.Value = .DateOfMaintenanceEnd
						End If
						If .DateOfMaintenanceEndE = CDate(Nothing) Then
							_Prm23.Value = DATETIME_NothingValue_ADO
						Else
							_Prm23.Value = .DateOfMaintenanceEndE
						End If

						' Strings that are Nothing are sent as "" here. Cases that pass strings
						' straight through leave a Nothing string as the parameter value.
						' SqlClient then sends no value for that parameter, so the procedure uses
						' its default or fails for a missing argument.
						If IsNothing(.SupplierName) Then _Prm04.Value = ""
						' Each string is tested twice, once for Nothing and once for not Nothing,
						' so exactly one line of each pair assigns. For example, SupplierName =
						' Nothing sends "" and SupplierName = "ABC" sends "ABC". An empty string
						' set by the caller is also sent as "".
						If Not IsNothing(.SupplierName) Then _Prm04.Value = .SupplierName
						If IsNothing(.MakerName) Then _Prm05.Value = ""
						If Not IsNothing(.MakerName) Then _Prm05.Value = .MakerName
						If IsNothing(.EquipCode) Then _Prm06.Value = ""
						If Not IsNothing(.EquipCode) Then _Prm06.Value = .EquipCode
						If IsNothing(.EquipName) Then _Prm07.Value = ""
						If Not IsNothing(.EquipName) Then _Prm07.Value = .EquipName
						' The category codes skip the Nothing test used on the strings around
						' them. A Nothing category code therefore stays as a Nothing value on its
						' parameter.
						_Prm08.Value = .CategoryCode
						_Prm08_2.Value = .CategoryCodeSub

						If IsNothing(.Model) Then _Prm09.Value = ""
						If Not IsNothing(.Model) Then _Prm09.Value = .Model
						If IsNothing(.LotNo) Then _Prm10.Value = ""
						If Not IsNothing(.LotNo) Then _Prm10.Value = .LotNo
						' YearyMainteContract and the codes after it, up to AbondonmentCode, go
						' into SmallInt parameters unchanged. Each must lie within -32768 to 32767
						' or the run fails and the function returns -1.
						_Prm11.Value = .YearyMainteContract
						If IsNothing(.ManagementPostName) Then _Prm12.Value = ""
						If Not IsNothing(.ManagementPostName) Then _Prm12.Value = .ManagementPostName
						_Prm13.Value = .MainteEnd
						_Prm14.Value = .MaintenanceCode
						_Prm15.Value = .MakerRepair
						_Prm16.Value = .CauseCode
						_Prm17.Value = .CheckCode
						_Prm18.Value = .AbondonmentCode
						If IsNothing(.UserName) Then _Prm19.Value = ""
						If Not IsNothing(.UserName) Then _Prm19.Value = .UserName
						If IsNothing(.PartsName) Then _Prm20.Value = ""
						If Not IsNothing(.PartsName) Then _Prm20.Value = .PartsName
						_Prm21.Value = GSelectedFacilityCode

						' The property names differ from the parameter names here:
						' ManagementPostCode feeds @MangPostCode and DispositionPostCode feeds
						' @DispPostCode. The other two codes keep matching names.
						_Prm25.Value = .ManagementPostCode
						_Prm26.Value = .DispositionPostCode
						_Prm27.Value = .ClassDivCode
						_Prm28.Value = .EXMainteDivCode

					End With

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						' No _PrmRet01 is attached in this Case, so Parameters(0) is
						' @MaintenanceID.
						_Cmd.Parameters.Add(_Prm01)
						_Cmd.Parameters.Add(_Prm02)
						_Cmd.Parameters.Add(_Prm03)
						_Cmd.Parameters.Add(_Prm04)
						_Cmd.Parameters.Add(_Prm05)
						_Cmd.Parameters.Add(_Prm06)
						_Cmd.Parameters.Add(_Prm07)
						_Cmd.Parameters.Add(_Prm08)
						_Cmd.Parameters.Add(_Prm08_2)
						_Cmd.Parameters.Add(_Prm09)
						_Cmd.Parameters.Add(_Prm10)
						_Cmd.Parameters.Add(_Prm11)
						_Cmd.Parameters.Add(_Prm12)
						_Cmd.Parameters.Add(_Prm13)
						_Cmd.Parameters.Add(_Prm14)
						_Cmd.Parameters.Add(_Prm15)
						_Cmd.Parameters.Add(_Prm16)
						_Cmd.Parameters.Add(_Prm17)
						_Cmd.Parameters.Add(_Prm18)
						_Cmd.Parameters.Add(_Prm19)
						_Cmd.Parameters.Add(_Prm20)
						_Cmd.Parameters.Add(_Prm21)
						_Cmd.Parameters.Add(_Prm22)
						_Cmd.Parameters.Add(_Prm23)
						_Cmd.Parameters.Add(_Prm25)
						_Cmd.Parameters.Add(_Prm26)
						_Cmd.Parameters.Add(_Prm27)
						_Cmd.Parameters.Add(_Prm28)
					End With

				' The parts-used search sends thirteen filters read from
				' SchRequiredPartsHistoryParams. It sends no facility code and no return-value
				' parameter, and unset dates go as DBNull.Value.
				Case enmStoredProcWithParams.enmRequiredParts		' 修理使用部品履歴

					_ProcName = "SP_SchRequiredParts"
					Dim _Prm01 As SqlParameter = New SqlParameter("@MaintenanceID", SqlDbType.Int, 8, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@DateOfMaintenanceStart", SqlDbType.DateTime, 4, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@DateOfMaintenanceEnd", SqlDbType.DateTime, 4, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@PartsCode", SqlDbType.Int, 8, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@MakerName", SqlDbType.NVarChar, 20, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@SupplierName", SqlDbType.NVarChar, 40, "1")
					Dim _Prm09 As SqlParameter = New SqlParameter("@PartsName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm10 As SqlParameter = New SqlParameter("@Spec", SqlDbType.NVarChar, 50, "1")
					Dim _Prm11 As SqlParameter = New SqlParameter("@Quantity", SqlDbType.SmallInt, 16, "1")
					' @Price and @AmountPrice use the Money type, which stores four decimal
					' places. The values are passed as the object holds them, with no test for 0
					' or unset.
					Dim _Prm12 As SqlParameter = New SqlParameter("@Price", SqlDbType.Money, 9, "1")
					Dim _Prm13 As SqlParameter = New SqlParameter("@AmountPrice", SqlDbType.Money, 9, "1")

					Dim _ClsRequiredPartsHistoryParam As New SchRequiredPartsHistoryParams
					_ClsRequiredPartsHistoryParam = CType(PclsParam, SchRequiredPartsHistoryParams)

					With _ClsRequiredPartsHistoryParam

						_Prm01.Value = .MaintenanceID
						' This procedure gets DBNull.Value for an unset date, while
						' SP_SchMaintenanceHistory gets DATETIME_NothingValue_ADO for the same
						' kind of field.
						If .DateOfMaintenanceStart = CDate(Nothing) Then
							_Prm02.Value = DBNull.Value
						Else
							_Prm02.Value = .DateOfMaintenanceStart
						End If
						If .DateOfMaintenanceEnd = CDate(Nothing) Then
							_Prm03.Value = DBNull.Value
						Else
							_Prm03.Value = .DateOfMaintenanceEnd
						End If
						' The strings in this Case have no Nothing or empty test. An empty string
						' arrives as "", and a Nothing string leaves its parameter without a
						' value.
						_Prm04.Value = .EquipCode
						_Prm05.Value = .EquipName
						' PartsCode, Quantity, Price and AmountPrice pass unchanged, so a 0 is
						' sent as 0 rather than NULL. Quantity is SmallInt and must stay within
						' -32768 to 32767.
						_Prm06.Value = .PartsCode
						_Prm07.Value = .MakerName
						_Prm08.Value = .SupplierName
						_Prm09.Value = .PartsName
						_Prm10.Value = .Spec
						_Prm11.Value = .Quantity
						_Prm12.Value = .Price
						_Prm13.Value = .AmountPrice
					End With
					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						_Cmd.Parameters.Add(_Prm01)
						_Cmd.Parameters.Add(_Prm02)
						_Cmd.Parameters.Add(_Prm03)
						_Cmd.Parameters.Add(_Prm04)
						_Cmd.Parameters.Add(_Prm05)
						_Cmd.Parameters.Add(_Prm06)
						_Cmd.Parameters.Add(_Prm07)
						_Cmd.Parameters.Add(_Prm08)
						_Cmd.Parameters.Add(_Prm09)
						_Cmd.Parameters.Add(_Prm10)
						_Cmd.Parameters.Add(_Prm11)
						_Cmd.Parameters.Add(_Prm12)
						_Cmd.Parameters.Add(_Prm13)
					End With

				' The periodic-check parts search has the same thirteen parameters as the
				' parts-used search except for the names of the first three. It fills them from
				' the same parameter class in the same way, DBNull.Value for unset dates included.
				Case enmStoredProcWithParams.enmRequiredParts_PeriodicCheck		' 定期点検部品使用履歴

					_ProcName = "SP_SchRequiredParts_PeriodicCheck"
					Dim _Prm01 As SqlParameter = New SqlParameter("@PeriodicCheckID", SqlDbType.Int, 8, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@DateOfCheckStart", SqlDbType.DateTime, 4, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@DateOfCheckEnd", SqlDbType.DateTime, 4, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@PartsCode", SqlDbType.Int, 8, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@MakerName", SqlDbType.NVarChar, 20, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@SupplierName", SqlDbType.NVarChar, 40, "1")
					Dim _Prm09 As SqlParameter = New SqlParameter("@PartsName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm10 As SqlParameter = New SqlParameter("@Spec", SqlDbType.NVarChar, 50, "1")
					Dim _Prm11 As SqlParameter = New SqlParameter("@Quantity", SqlDbType.SmallInt, 16, "1")
					Dim _Prm12 As SqlParameter = New SqlParameter("@Price", SqlDbType.Money, 9, "1")
					Dim _Prm13 As SqlParameter = New SqlParameter("@AmountPrice", SqlDbType.Money, 9, "1")

					Dim _clsPCPartsHistoryParam As New SchRequiredPartsHistoryParams
					_clsPCPartsHistoryParam = CType(PclsParam, SchRequiredPartsHistoryParams)

					With _clsPCPartsHistoryParam

						' This Case reuses SchRequiredPartsHistoryParams. @PeriodicCheckID is read
						' from MaintenanceID and the check dates from the maintenance date fields,
						' so callers must store the periodic check values there.
						_Prm01.Value = .MaintenanceID
						If .DateOfMaintenanceStart = CDate(Nothing) Then
							_Prm02.Value = DBNull.Value
						Else
							_Prm02.Value = .DateOfMaintenanceStart
						End If
						If .DateOfMaintenanceEnd = CDate(Nothing) Then
							_Prm03.Value = DBNull.Value
						Else
							_Prm03.Value = .DateOfMaintenanceEnd
						End If
						_Prm04.Value = .EquipCode
						_Prm05.Value = .EquipName
						_Prm06.Value = .PartsCode
						_Prm07.Value = .MakerName
						_Prm08.Value = .SupplierName
						_Prm09.Value = .PartsName
						_Prm10.Value = .Spec
						_Prm11.Value = .Quantity
						_Prm12.Value = .Price
						_Prm13.Value = .AmountPrice
					End With
					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						_Cmd.Parameters.Add(_Prm01)
						_Cmd.Parameters.Add(_Prm02)
						_Cmd.Parameters.Add(_Prm03)
						_Cmd.Parameters.Add(_Prm04)
						_Cmd.Parameters.Add(_Prm05)
						_Cmd.Parameters.Add(_Prm06)
						_Cmd.Parameters.Add(_Prm07)
						_Cmd.Parameters.Add(_Prm08)
						_Cmd.Parameters.Add(_Prm09)
						_Cmd.Parameters.Add(_Prm10)
						_Cmd.Parameters.Add(_Prm11)
						_Cmd.Parameters.Add(_Prm12)
						_Cmd.Parameters.Add(_Prm13)
					End With


				' The maintenance cost search sends fourteen filters. Its four day bounds take
				' DATETIME_NothingValue_ADO when unset, and its facility comes from the global
				' selection.
				Case enmStoredProcWithParams.enmMaintenanceCost		' 保守点検費用情報（機器）

					_ProcName = "SP_SchMaintenanceCost"
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm03_2 As SqlParameter = New SqlParameter("@CategoryCodeSub", SqlDbType.VarChar, 4, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@MakerCode", SqlDbType.Int, 8, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@ModelCode", SqlDbType.Int, 8, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@LotNo", SqlDbType.VarChar, 50, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@SDay", SqlDbType.DateTime, 4, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@EDay", SqlDbType.DateTime, 4, "1")
					Dim _Prm09 As SqlParameter = New SqlParameter("@SDayE", SqlDbType.DateTime, 4, "1")
					Dim _Prm10 As SqlParameter = New SqlParameter("@EDayE", SqlDbType.DateTime, 4, "1")
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm21 As SqlParameter = New SqlParameter("@MangPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm22 As SqlParameter = New SqlParameter("@DispPostCode", SqlDbType.SmallInt, 16, "1")

					Dim _clsRequiredCostByEquipParams As New SchRequiredCostByEquipParams
					_clsRequiredCostByEquipParams = CType(PclsParam, SchRequiredCostByEquipParams)

					With _clsRequiredCostByEquipParams

						_Prm01.Value = .EquipCode
						_Prm02.Value = .EquipName
						' ToString sends the text form of the category codes whatever their type.
						' The VarChar size then cuts that text to four characters, so a code whose
						' text is "01234" arrives as "0123". If a code field holds no object,
						' ToString throws and the function returns -1.
						_Prm03.Value = .CategoryCode.ToString
						_Prm03_2.Value = .CategoryCodeSub.ToString
						_Prm04.Value = .MakerCode
						_Prm05.Value = .ModelCode
						_Prm06.Value = .LotNo
						' @SDay, @EDay, @SDayE and @EDayE are each tested on their own. Leaving
						' one bound unset sends the marker for that bound only.
						If .SDay = CDate(Nothing) Then
							_Prm07.Value = DATETIME_NothingValue_ADO
						Else
							_Prm07.Value = .SDay
						End If
						If .EDay = CDate(Nothing) Then
							_Prm08.Value = DATETIME_NothingValue_ADO
						Else
							_Prm08.Value = .EDay
						End If
						_Prm20.Value = GSelectedFacilityCode
						If .SDayE = CDate(Nothing) Then
							_Prm09.Value = DATETIME_NothingValue_ADO
						Else
							_Prm09.Value = .SDayE
						End If
						If .EDayE = CDate(Nothing) Then
							_Prm10.Value = DATETIME_NothingValue_ADO
						Else
							_Prm10.Value = .EDayE
						End If
						' MangPostCode and DispPostCode go into SmallInt parameters with matching
						' names. Here the property names are the short forms, unlike the
						' maintenance history Case.
						_Prm21.Value = .MangPostCode
						_Prm22.Value = .DispPostCode
					End With

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						_Cmd.Parameters.Add(_Prm01)
						_Cmd.Parameters.Add(_Prm02)
						_Cmd.Parameters.Add(_Prm03)
						_Cmd.Parameters.Add(_Prm03_2)
						_Cmd.Parameters.Add(_Prm04)
						_Cmd.Parameters.Add(_Prm05)
						_Cmd.Parameters.Add(_Prm06)
						_Cmd.Parameters.Add(_Prm07)
						_Cmd.Parameters.Add(_Prm08)
						_Cmd.Parameters.Add(_Prm09)
						_Cmd.Parameters.Add(_Prm10)
						_Cmd.Parameters.Add(_Prm20)
						_Cmd.Parameters.Add(_Prm21)
						_Cmd.Parameters.Add(_Prm22)
					End With

				' The cost detail search takes only the equipment code and the four day bounds
				' from the same class as the cost search. Every other field on that object is
				' ignored, and no facility code is sent.
				Case enmStoredProcWithParams.enmMaintenanceCost_Detail		' 保守点検費用情報（機器）

					_ProcName = "SP_SchMaintenanceCost_Detail"
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@SDay", SqlDbType.DateTime, 4, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@EDay", SqlDbType.DateTime, 4, "1")
					Dim _Prm09 As SqlParameter = New SqlParameter("@SDayE", SqlDbType.DateTime, 4, "1")
					Dim _Prm10 As SqlParameter = New SqlParameter("@EDayE", SqlDbType.DateTime, 4, "1")

					' The cast in the With header runs once, and every property inside the block
					' is read from its result.
					With CType(PclsParam, SchRequiredCostByEquipParams)

						' EquipCode is sent without the ToString used by the cost Case, so it goes
						' in whatever type it has. The VarChar 17 parameter converts it to text
						' and cuts it at seventeen characters.
						_Prm01.Value = .EquipCode
						If .SDay = CDate(Nothing) Then
							_Prm07.Value = DATETIME_NothingValue_ADO
						Else
							_Prm07.Value = .SDay
						End If
						If .EDay = CDate(Nothing) Then
							_Prm08.Value = DATETIME_NothingValue_ADO
						Else
							_Prm08.Value = .EDay
						End If
						If .SDayE = CDate(Nothing) Then
							_Prm09.Value = DATETIME_NothingValue_ADO
						Else
							_Prm09.Value = .SDayE
						End If
						If .EDayE = CDate(Nothing) Then
							_Prm10.Value = DATETIME_NothingValue_ADO
						Else
							_Prm10.Value = .EDayE
						End If
					End With

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						_Cmd.Parameters.Add(_Prm01)
						_Cmd.Parameters.Add(_Prm07)
						_Cmd.Parameters.Add(_Prm08)
						_Cmd.Parameters.Add(_Prm09)
						_Cmd.Parameters.Add(_Prm10)
					End With

				' The dealer repair list sends ten filters. They are read from a
				' SchMainteHistoryParams, plus the facility from the global selection, and no
				' return-value parameter is attached.
				Case enmStoredProcWithParams.enmRepairStatusList_Dealer		' メーカー修理実績機器一覧

					_ProcName = "SP_RepairStatusList_Dealer"
					' @SupplierCode is SmallInt, so a SupplierCode above 32767 fails when the
					' command runs.
					Dim _Prm01 As SqlParameter = New SqlParameter("@SupplierCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm06_2 As SqlParameter = New SqlParameter("@CategoryCodeSub", SqlDbType.VarChar, 4, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@ModelName", SqlDbType.VarChar, 50, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm09 As SqlParameter = New SqlParameter("@SDay", SqlDbType.DateTime, 4, "1")
					Dim _Prm10 As SqlParameter = New SqlParameter("@EDay", SqlDbType.DateTime, 4, "1")
					Dim _Prm20 As SqlParameter = New SqlParameter("@EndOfRepair", SqlDbType.SmallInt, 16, "1")
					Dim _Prm21 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")

					' SchMainteHistoryParams is reused here. @EquipNo is read from EquipCode,
					' @ModelName from Model, and @EndOfRepair from MainteEnd.
					_Prm01.Value = CType(PclsParam, SchMainteHistoryParams).SupplierCode
					_Prm02.Value = CType(PclsParam, SchMainteHistoryParams).EquipCode
					_Prm06.Value = CType(PclsParam, SchMainteHistoryParams).CategoryCode
					_Prm06_2.Value = CType(PclsParam, SchMainteHistoryParams).CategoryCodeSub
					_Prm07.Value = CType(PclsParam, SchMainteHistoryParams).Model
					_Prm08.Value = CType(PclsParam, SchMainteHistoryParams).EquipName
					' Each access repeats the cast on the same object. The two dates take
					' DATETIME_NothingValue_ADO when unset, as in the maintenance history Case
					' that uses the same class.
					If CType(PclsParam, SchMainteHistoryParams).DateOfMaintenanceStart = CDate(Nothing) Then
						_Prm09.Value = DATETIME_NothingValue_ADO
					Else
						_Prm09.Value = CType(PclsParam, SchMainteHistoryParams).DateOfMaintenanceStart
					End If
					If CType(PclsParam, SchMainteHistoryParams).DateOfMaintenanceEnd = CDate(Nothing) Then
						_Prm10.Value = DATETIME_NothingValue_ADO
					Else
						_Prm10.Value = CType(PclsParam, SchMainteHistoryParams).DateOfMaintenanceEnd
					End If
					_Prm20.Value = CType(PclsParam, SchMainteHistoryParams).MainteEnd
					_Prm21.Value = GSelectedFacilityCode

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm06)
						.Parameters.Add(_Prm06_2)
						.Parameters.Add(_Prm07)
						.Parameters.Add(_Prm08)
						.Parameters.Add(_Prm09)
						.Parameters.Add(_Prm10)
						.Parameters.Add(_Prm20)
						.Parameters.Add(_Prm21)
					End With

				' The rent history search sends fourteen filters read from SchRentHistoryParams,
				' with the facility from the global selection. All four dates use
				' DATETIME_NothingValue_ADO when unset.
				Case enmStoredProcWithParams.enmRentHistory			' レンタル履歴

					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm06_2 As SqlParameter = New SqlParameter("@CategoryCodeSub", SqlDbType.VarChar, 4, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@Model", SqlDbType.VarChar, 50, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm11 As SqlParameter = New SqlParameter("@ManagementPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm12 As SqlParameter = New SqlParameter("@DispositionPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm13 As SqlParameter = New SqlParameter("@DateOfRent", SqlDbType.DateTime, 4, "1")
					Dim _Prm13_2 As SqlParameter = New SqlParameter("@DateOfRentE", SqlDbType.DateTime, 4, "1")
					Dim _Prm14_2 As SqlParameter = New SqlParameter("@DateOfReturnE", SqlDbType.DateTime, 4, "1")
					Dim _Prm14 As SqlParameter = New SqlParameter("@DateOfReturn", SqlDbType.DateTime, 4, "1")
					Dim _Prm15 As SqlParameter = New SqlParameter("@ReturnDivision", SqlDbType.SmallInt, 16, "1")
					Dim _Prm16 As SqlParameter = New SqlParameter("@DiseaseCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")
					_ProcName = "SP_SchRentHistory"

					With CType(PclsParam, SchRentHistoryParams)
						' ToString sends EquipCode as text. If EquipCode holds no object, the call
						' throws NullReferenceException and the function returns -1. So callers
						' must set it, even to "", when they want no equipment filter.
						_Prm01.Value = .EquipCode.ToString
						_Prm06.Value = .CategoryCode
						_Prm06_2.Value = .CategoryCodeSub
						_Prm07.Value = .Model
						_Prm08.Value = .EquipName
						_Prm11.Value = .ManagementPostCode
						_Prm12.Value = .DispositionPostCode
						' Inside this With block the date tests cast PclsParam again rather than
						' using the With reference. Both refer to the same object, so the result
						' is the same either way.
						If CType(PclsParam, SchRentHistoryParams).DateOfRent = CDate(Nothing) Then
							_Prm13.Value = DATETIME_NothingValue_ADO
						Else
							_Prm13.Value = CType(PclsParam, SchRentHistoryParams).DateOfRent
						End If
						If CType(PclsParam, SchRentHistoryParams).DateOfRentE = CDate(Nothing) Then
							_Prm13_2.Value = DATETIME_NothingValue_ADO
						Else
							_Prm13_2.Value = CType(PclsParam, SchRentHistoryParams).DateOfRentE
						End If
						' @DateOfReturnE is filled and added before @DateOfReturn. Because
						' parameters are matched by name, this order changes nothing.
						If CType(PclsParam, SchRentHistoryParams).DateOfReturnE = CDate(Nothing) Then
							_Prm14_2.Value = DATETIME_NothingValue_ADO
						Else
							_Prm14_2.Value = CType(PclsParam, SchRentHistoryParams).DateOfReturnE
						End If
						If CType(PclsParam, SchRentHistoryParams).DateOfReturn = CDate(Nothing) Then
							_Prm14.Value = DATETIME_NothingValue_ADO
						Else
							_Prm14.Value = CType(PclsParam, SchRentHistoryParams).DateOfReturn
						End If
						' @ReturnDivision is filled from EndOfRent.
						_Prm15.Value = .EndOfRent
						' DiseaseCode goes into a SmallInt parameter unchanged; 0 is sent as 0.
						_Prm16.Value = .DiseaseCode
						_Prm20.Value = GSelectedFacilityCode

					End With

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm06)
						.Parameters.Add(_Prm06_2)
						.Parameters.Add(_Prm07)
						.Parameters.Add(_Prm08)
						.Parameters.Add(_Prm11)
						.Parameters.Add(_Prm12)
						.Parameters.Add(_Prm13)
						.Parameters.Add(_Prm13_2)
						.Parameters.Add(_Prm14_2)
						.Parameters.Add(_Prm14)
						.Parameters.Add(_Prm15)
						.Parameters.Add(_Prm16)
						.Parameters.Add(_Prm20)
					End With

				' The overseas return alert list sends six filters and no facility code. None of
				' its values gets an unset or Nothing test.
				Case enmStoredProcWithParams.enmReturnAlert_Params		' 海外返却機器一覧

					_ProcName = "SP_SchReturnAlert"
					Dim _Prm01 As SqlParameter = New SqlParameter("@Mode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@DateOfLimit", SqlDbType.DateTime, 4, "1")
					' @CategoryCode has size 3 here and @ModelCode is a VarChar of 9, where other
					' Cases use size 4 and Int. A four-character category code is cut to its first
					' three characters.
					Dim _Prm06 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 3, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@ModelCode", SqlDbType.VarChar, 9, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@ManagementPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm09 As SqlParameter = New SqlParameter("@DispositionPostCode", SqlDbType.SmallInt, 16, "1")

					Dim _clsPrm As New SchReturnAlert_Params
					_clsPrm = CType(PclsParam, SchReturnAlert_Params)

					With _clsPrm

						' AlertMode feeds the SmallInt @Mode, so it must lie within -32768 to
						' 32767.
						_Prm01.Value = .AlertMode
						' DateOfLimit is sent without the unset-date check used in other Cases. An
						' unset value (0001-01-01) is outside the datetime range, so the run fails
						' and the function returns -1.
						_Prm02.Value = .DateOfLimit
						_Prm06.Value = .CategoryCode
						' A numeric ModelCode is sent to the VarChar 9 parameter as its text, so
						' 123 arrives as "123". Text of ten or more characters is cut to nine.
						_Prm07.Value = .ModelCode
						_Prm08.Value = .ManagementPostCode
						_Prm09.Value = .DispositionPostCode
					End With
					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm06)
						.Parameters.Add(_Prm07)
						.Parameters.Add(_Prm08)
						.Parameters.Add(_Prm09)
					End With

				' The periodic check schedule sends only the current date and no facility code.
				' The rent schedule below also sends the facility.
				Case enmStoredProcWithParams.enmPeriodicCheckSchedule		' 定期点検予定表（当日）取得

					_ProcName = "SP_Crs_T_PeriodicCheck"
					Dim _Prm01 As SqlParameter = New SqlParameter("@DateOfCurrent", SqlDbType.DateTime, 4, "1")

					Dim _clsParamsDayInfo As New SchParams_WeeklySchedule_PeriodicCheck
					_clsParamsDayInfo = CType(PclsParam, SchParams_WeeklySchedule_PeriodicCheck)

					With _clsParamsDayInfo

						' CurrentDate is sent without an unset-date check. An unset value is
						' outside the datetime range and makes the run fail with -1.
						_Prm01.Value = .CurrentDate
					End With
					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
					End With

				' The rent schedule sends the current date and the facility from the global
				' selection.
				Case enmStoredProcWithParams.enmRentSchedule			' レンタル予定表（当日）取得

					_ProcName = "SP_Crs_T_RentHistory"
					Dim _Prm01 As SqlParameter = New SqlParameter("@DateOfCurrent", SqlDbType.DateTime, 4, "1")
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")

					Dim _clsParamsDayInfo As New SchParams_WeeklySchedule_Rent
					_clsParamsDayInfo = CType(PclsParam, SchParams_WeeklySchedule_Rent)

					With _clsParamsDayInfo

						' CurrentDate is also sent here without an unset test, so an unset value
						' fails the run in the same way.
						_Prm01.Value = .CurrentDate
					End With

					_Prm20.Value = GSelectedFacilityCode

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm20)
					End With

				' The equipment list sends thirteen filters read from SchMEMachineListParams.
				' Among the list Cases, this one takes the facility from the object itself.
				Case enmStoredProcWithParams.enmMEMachineList			' 機器一覧

					_ProcName = "SP_SchMEMachine"
					' The size given for this Bit parameter has no effect. With a Boolean
					' EquipRange, True is sent as 1 and False as 0.
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipRange", SqlDbType.Bit, 2, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@PostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@StatusCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@AssetCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@MakerCode", SqlDbType.Int, 8, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@ModelCode", SqlDbType.Int, 8, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@ArticleCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm09 As SqlParameter = New SqlParameter("@MainCategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm09_2 As SqlParameter = New SqlParameter("@ClassDivCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm10 As SqlParameter = New SqlParameter("@ExMainteDivCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm11 As SqlParameter = New SqlParameter("@SupplierCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")

					Dim _clsMEMachineListParams As New SchMEMachineListParams
					_clsMEMachineListParams = CType(PclsParam, SchMEMachineListParams)

					With _clsMEMachineListParams

						' All the property values pass without conversion or unset tests. A code
						' of 0 is sent as 0 rather than NULL, so the procedure alone decides what
						' 0 selects.
						_Prm01.Value = .EquipRange
						_Prm02.Value = .PostCode
						_Prm03.Value = .StatusCode
						_Prm04.Value = .CategoryCode
						_Prm05.Value = .AssetCode
						_Prm06.Value = .MakerCode
						_Prm07.Value = .ModelCode
						_Prm08.Value = .ArticleCode
						_Prm09.Value = .MainCategoryCode
						_Prm09_2.Value = .ClassDivCode
						_Prm10.Value = .ExMainteDivCode
						_Prm11.Value = .SupplierCode
						' This list takes the facility code from the parameter object, not from
						' GSelectedFacilityCode as most other Cases do.
						_Prm20.Value = .FacilityCode

					End With

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
						.Parameters.Add(_Prm04)
						.Parameters.Add(_Prm05)
						.Parameters.Add(_Prm06)
						.Parameters.Add(_Prm07)
						.Parameters.Add(_Prm08)
						.Parameters.Add(_Prm09)
						.Parameters.Add(_Prm09_2)
						.Parameters.Add(_Prm10)
						.Parameters.Add(_Prm11)
						.Parameters.Add(_Prm20)
					End With

				' The third equipment list sends the same twelve filters as the first, read the
				' same way, plus @PostCode2.
				Case enmStoredProcWithParams.enmMEMachineList_3			' 機器一覧（2015/2/13～）

					_ProcName = "SP_SchMEMachine3"
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipRange", SqlDbType.Bit, 2, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@PostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@StatusCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@AssetCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@MakerCode", SqlDbType.Int, 8, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@ModelCode", SqlDbType.Int, 8, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@ArticleCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm09 As SqlParameter = New SqlParameter("@MainCategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm09_2 As SqlParameter = New SqlParameter("@ClassDivCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm10 As SqlParameter = New SqlParameter("@ExMainteDivCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm11 As SqlParameter = New SqlParameter("@SupplierCode", SqlDbType.SmallInt, 16, "1")
					' SP_SchMEMachine3 receives no facility code; it gets @PostCode2 in that
					' place.
					Dim _Prm12 As SqlParameter = New SqlParameter("@PostCode2", SqlDbType.SmallInt, 16, "1")

					Dim _clsMEMachineListParams As New SchMEMachineListParams
					_clsMEMachineListParams = CType(PclsParam, SchMEMachineListParams)

					With _clsMEMachineListParams

						_Prm01.Value = .EquipRange
						_Prm02.Value = .PostCode
						_Prm03.Value = .StatusCode
						_Prm04.Value = .CategoryCode
						_Prm05.Value = .AssetCode
						_Prm06.Value = .MakerCode
						_Prm07.Value = .ModelCode
						_Prm08.Value = .ArticleCode
						_Prm09.Value = .MainCategoryCode
						_Prm09_2.Value = .ClassDivCode
						_Prm10.Value = .ExMainteDivCode
						_Prm11.Value = .SupplierCode
						' PostCode2 is read only by this Case among the list Cases. FacilityCode
						' on the same object is not read here.
						_Prm12.Value = .PostCode2

					End With

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
						.Parameters.Add(_Prm04)
						.Parameters.Add(_Prm05)
						.Parameters.Add(_Prm06)
						.Parameters.Add(_Prm07)
						.Parameters.Add(_Prm08)
						.Parameters.Add(_Prm09)
						.Parameters.Add(_Prm09_2)
						.Parameters.Add(_Prm10)
						.Parameters.Add(_Prm11)
						.Parameters.Add(_Prm12)
					End With

				' SP_SchRentHistory2 gets the same filters as SP_SchRentHistory except
				' @DateOfRentE, @DiseaseCode and @FacilityCode. In particular it receives no
				' facility code.
				Case enmStoredProcWithParams.enmRentHistory_2			' リース等所有機器一覧

					' The owned-equipment search sends eleven filters from SchRentHistoryParams.
					' Its three dates use DATETIME_NothingValue_ADO when unset, as in the rent
					' history Case.
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm06_2 As SqlParameter = New SqlParameter("@CategoryCodeSub", SqlDbType.VarChar, 4, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@Model", SqlDbType.VarChar, 50, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm11 As SqlParameter = New SqlParameter("@ManagementPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm12 As SqlParameter = New SqlParameter("@DispositionPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm13 As SqlParameter = New SqlParameter("@DateOfRent", SqlDbType.DateTime, 4, "1")
					Dim _Prm14_2 As SqlParameter = New SqlParameter("@DateOfReturnE", SqlDbType.DateTime, 4, "1")
					Dim _Prm14 As SqlParameter = New SqlParameter("@DateOfReturn", SqlDbType.DateTime, 4, "1")
					Dim _Prm15 As SqlParameter = New SqlParameter("@ReturnDivision", SqlDbType.SmallInt, 16, "1")
					_ProcName = "SP_SchRentHistory2"

					With CType(PclsParam, SchRentHistoryParams)
						' As in the rent history Case, an EquipCode holding no object makes
						' ToString throw, and the function returns -1.
						_Prm01.Value = .EquipCode.ToString
						_Prm06.Value = .CategoryCode
						_Prm06_2.Value = .CategoryCodeSub
						_Prm07.Value = .Model
						_Prm08.Value = .EquipName
						_Prm11.Value = .ManagementPostCode
						_Prm12.Value = .DispositionPostCode
						If CType(PclsParam, SchRentHistoryParams).DateOfRent = CDate(Nothing) Then
							_Prm13.Value = DATETIME_NothingValue_ADO
						Else
							_Prm13.Value = CType(PclsParam, SchRentHistoryParams).DateOfRent
						End If
						If CType(PclsParam, SchRentHistoryParams).DateOfReturnE = CDate(Nothing) Then
							_Prm14_2.Value = DATETIME_NothingValue_ADO
						Else
							_Prm14_2.Value = CType(PclsParam, SchRentHistoryParams).DateOfReturnE
						End If
						If CType(PclsParam, SchRentHistoryParams).DateOfReturn = CDate(Nothing) Then
							_Prm14.Value = DATETIME_NothingValue_ADO
						Else
							_Prm14.Value = CType(PclsParam, SchRentHistoryParams).DateOfReturn
						End If
						' EndOfRent feeds @ReturnDivision here as well.
						_Prm15.Value = .EndOfRent

					End With

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm06)
						.Parameters.Add(_Prm06_2)
						.Parameters.Add(_Prm07)
						.Parameters.Add(_Prm08)
						.Parameters.Add(_Prm11)
						.Parameters.Add(_Prm12)
						.Parameters.Add(_Prm13)
						.Parameters.Add(_Prm14_2)
						.Parameters.Add(_Prm14)
						.Parameters.Add(_Prm15)
					End With


				' The subcategory equipment list sends fourteen parameters: the twelve filters of
				' the first list, the facility and the fixed subcategory mode.
				Case enmStoredProcWithParams.enmMEMachineList2			' 機器一覧（サブカテゴリ）

					_ProcName = "SP_SchMEMachine2"
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipRange", SqlDbType.Bit, 2, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@PostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@StatusCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@AssetCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@MakerCode", SqlDbType.Int, 8, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@ModelCode", SqlDbType.Int, 8, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@ArticleCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm09 As SqlParameter = New SqlParameter("@MainCategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm09_2 As SqlParameter = New SqlParameter("@ClassDivCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm10 As SqlParameter = New SqlParameter("@ExMainteDivCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm11 As SqlParameter = New SqlParameter("@SupplierCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm21 As SqlParameter = New SqlParameter("@SubcategoryMode", SqlDbType.SmallInt, 16, "1")

					Dim _clsMEMachineListParams As New SchMEMachineListParams
					_clsMEMachineListParams = CType(PclsParam, SchMEMachineListParams)

					With _clsMEMachineListParams

						_Prm01.Value = .EquipRange
						_Prm02.Value = .PostCode
						_Prm03.Value = .StatusCode
						_Prm04.Value = .CategoryCode
						_Prm05.Value = .AssetCode
						_Prm06.Value = .MakerCode
						_Prm07.Value = .ModelCode
						_Prm08.Value = .ArticleCode
						_Prm09.Value = .MainCategoryCode
						_Prm09_2.Value = .ClassDivCode
						_Prm10.Value = .ExMainteDivCode
						_Prm11.Value = .SupplierCode
						' Unlike the first equipment list, this Case takes the facility from
						' GSelectedFacilityCode. FacilityCode on the parameter object is ignored
						' here.
						_Prm20.Value = GSelectedFacilityCode

					End With

					' The subcategory mode is always 0 in this Case, whatever the parameter object
					' holds.
					_Prm21.Value = 0

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
						.Parameters.Add(_Prm04)
						.Parameters.Add(_Prm05)
						.Parameters.Add(_Prm06)
						.Parameters.Add(_Prm07)
						.Parameters.Add(_Prm08)
						.Parameters.Add(_Prm09)
						.Parameters.Add(_Prm09_2)
						.Parameters.Add(_Prm10)
						.Parameters.Add(_Prm11)
						.Parameters.Add(_Prm20)
						.Parameters.Add(_Prm21)
					End With

				' The group list sends only the facility code. PclsParam is never read, so Nothing
				' or an object of any type gives the same result.
				Case enmStoredProcWithParams.enmMEMachineGroup		' 機器一覧（グループ分類）

					_ProcName = "SP_SchMEMachineGroup"
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")
					_Prm20.Value = GSelectedFacilityCode

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm20)
					End With

				Case enmStoredProcWithParams.enmMEMachineList4			' 機器一覧（一周年）

					' No parameters are added and PclsParam is never read. The same holds for the
					' two FromTemp Cases below.
					_ProcName = "SP_SchMEMachine4"

					' The command runs with no parameters at all. Any value the procedure needs
					' must come from its own defaults or tables.
					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
					End With
				' The life-limit list sends a year and a subcategory code read from
				' SchParams_LifeLimit, and no facility code.
				Case enmStoredProcWithParams.enmEquipsLifeLimit1		' 現有台帳・耐用年数超過者一覧
					_ProcName = "SP_CrsEquipsLifeLimit1"

					Dim _Prm01 As SqlParameter = New SqlParameter("@TargetYear", SqlDbType.SmallInt, 16, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@SubCategoryCode", SqlDbType.VarChar, 4, "1")
					' TargetYear goes into a SmallInt, so any four-digit year fits, while values
					' above 32767 fail when the command runs.
					_Prm01.Value = CType(PclsParam, SchParams_LifeLimit).TargetYear
					_Prm02.Value = CType(PclsParam, SchParams_LifeLimit).SubCategoryCode
					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
					End With

				' The rental-limit list has the same two parameters as the life-limit list but
				' reads them from SchParams_RentalLimit.
				Case enmStoredProcWithParams.enmEquipsRentalLimit1		' レンタル借入台帳・限度額超過者一覧
					_ProcName = "SP_CrsEquipsRentalLimit1"

					Dim _Prm01 As SqlParameter = New SqlParameter("@TargetYear", SqlDbType.SmallInt, 16, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@SubCategoryCode", SqlDbType.VarChar, 4, "1")
					_Prm01.Value = CType(PclsParam, SchParams_RentalLimit).TargetYear
					_Prm02.Value = CType(PclsParam, SchParams_RentalLimit).SubCategoryCode
					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
					End With

				' This Case accepts a Nothing PclsParam and fills default values for it. Any other
				' value must be a SchParams_AttachedFileList, or the first cast throws.
				Case enmStoredProcWithParams.enmAttachedFiles1			' 添付ファイル一覧
					_ProcName = "SP_SchAttachedFileList"
					Dim _Prm01 As SqlParameter = New SqlParameter("@SubCategoryCode1", SqlDbType.VarChar, 4, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@SubCategoryCode2", SqlDbType.VarChar, 4, "1")
					' @FileExtension is a VarChar of 5, so a six-character value loses its last
					' character.
					Dim _Prm03 As SqlParameter = New SqlParameter("@FileExtension", SqlDbType.VarChar, 5, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@PeriodicCheckID", SqlDbType.Int, 8, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, "1")

					If IsNothing(PclsParam) Then
						_Prm01.Value = DBNull.Value
						_Prm02.Value = DBNull.Value
						_Prm03.Value = DBNull.Value
						' With no parameter object, every filter is DBNull.Value except
						' @PeriodicCheckID, which gets -99 instead of NULL.
						_Prm04.Value = -99
						_Prm05.Value = DBNull.Value
					Else
						' When an object is passed, every property is sent as given. The -99 and
						' DBNull.Value defaults apply only when no object is passed at all.
						_Prm01.Value = CType(PclsParam, SchParams_AttachedFileList).SubCategoryCode1
						_Prm02.Value = CType(PclsParam, SchParams_AttachedFileList).SubCategoryCode2
						_Prm03.Value = CType(PclsParam, SchParams_AttachedFileList).FileExtension
						_Prm04.Value = CType(PclsParam, SchParams_AttachedFileList).PeriodicCheckID
						_Prm05.Value = CType(PclsParam, SchParams_AttachedFileList).EquipNo
					End If
					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
						.Parameters.Add(_Prm04)
						.Parameters.Add(_Prm05)
					End With

				' The relational attachment list sends eight values. It adds @ListMode, @HistoryID
				' and @CatalogCode to the five filters of the plain attachment list.
				Case enmStoredProcWithParams.enmAttachedFiles2			' 添付ファイル一覧（リレーション）
					_ProcName = "SP_SchAttachedFileList2"
					Dim _Prm00 As SqlParameter = New SqlParameter("@ListMode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm01 As SqlParameter = New SqlParameter("@SubCategoryCode1", SqlDbType.VarChar, 4, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@SubCategoryCode2", SqlDbType.VarChar, 4, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@FileExtension", SqlDbType.VarChar, 5, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@PeriodicCheckID", SqlDbType.Int, 8, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@HistoryID", SqlDbType.Int, 8, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@CatalogCode", SqlDbType.SmallInt, 16, "1")

					If IsNothing(PclsParam) Then
						' With no parameter object, the list mode is RelationalMode.None, the
						' string filters are DBNull.Value, and the three integer keys get -99
						' instead of NULL.
						_Prm00.Value = RelationalMode.None
						_Prm01.Value = DBNull.Value
						_Prm02.Value = DBNull.Value
						_Prm03.Value = DBNull.Value
						_Prm04.Value = -99
						_Prm05.Value = DBNull.Value
						_Prm06.Value = -99
						_Prm07.Value = -99

					Else
						' RelatedData feeds @ListMode, and HistoryID and CatalogCode feed the two
						' extra keys. As in the plain list, none of them is replaced when the
						' caller leaves it at 0.
						_Prm00.Value = CType(PclsParam, SchParams_AttachedFileList).RelatedData
						_Prm01.Value = CType(PclsParam, SchParams_AttachedFileList).SubCategoryCode1
						_Prm02.Value = CType(PclsParam, SchParams_AttachedFileList).SubCategoryCode2
						_Prm03.Value = CType(PclsParam, SchParams_AttachedFileList).FileExtension
						_Prm04.Value = CType(PclsParam, SchParams_AttachedFileList).PeriodicCheckID
						_Prm05.Value = CType(PclsParam, SchParams_AttachedFileList).EquipNo
						_Prm06.Value = CType(PclsParam, SchParams_AttachedFileList).HistoryID
						_Prm07.Value = CType(PclsParam, SchParams_AttachedFileList).CatalogCode
					End If

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm00)
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
						.Parameters.Add(_Prm04)
						.Parameters.Add(_Prm05)
						.Parameters.Add(_Prm06)
						.Parameters.Add(_Prm07)
					End With

				' Here PclsParam is the equipment number itself rather than a parameter class.
				Case enmStoredProcWithParams.enmMEMachine_ParentNo		' 機器一覧（親機器No）

					_ProcName = "SP_SchMEMachine_ParentNo"
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, "1")

					' CStr accepts a String or any value VB can convert, so the number 123 becomes
					' "123". The result is cut at seventeen characters by the parameter size.
					_Prm01.Value = CStr(PclsParam)

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
					End With

				' The over-life list sends four filters from SchParams_OverLife and the facility
				' from the global selection.
				Case enmStoredProcWithParams.enmOverLifeMEMachine		' 耐用年数超過機器一覧

					_ProcName = "SP_SchMEMachine_OverLife"
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@MangPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@DispPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")


					With CType(PclsParam, SchParams_OverLife)

						_Prm01.Value = .EquipNo
						_Prm02.Value = .CategoryCode
						_Prm03.Value = .MangPostCode
						_Prm04.Value = .DispPostCode
					End With

					' The facility code is set outside the With block from GSelectedFacilityCode,
					' not from the parameter object.
					_Prm05.Value = GSelectedFacilityCode

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
						.Parameters.Add(_Prm04)
						.Parameters.Add(_Prm05)
					End With

				' The rental-limit-over list has the same five parameters as the over-life list
				' and reads them from SchParams_RentalLimitOverEquips. Its facility is also set
				' outside the With block.
				Case enmStoredProcWithParams.enmRentalLimitsOverMEMachine		' 限度額超過機器一覧

					_ProcName = "SP_SchMEMachine_RentalLimitOver"
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@MangPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@DispPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")

					With CType(PclsParam, SchParams_RentalLimitOverEquips)

						_Prm01.Value = .EquipNo
						_Prm02.Value = .CategoryCode
						_Prm03.Value = .MangPostCode
						_Prm04.Value = .DispPostCode
					End With

					_Prm05.Value = GSelectedFacilityCode

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
						.Parameters.Add(_Prm04)
						.Parameters.Add(_Prm05)
					End With

				' The periodic-overdue list sends five parameters. Its management post code is
				' read from the property MangePostCode, and its facility comes from the global
				' selection inside the With block.
				Case enmStoredProcWithParams.enmPeriodicOverMEMachine		' 定期点検期間超過機器一覧

					_ProcName = "SP_SchPeriodicOverEquips2"
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					' Size 2 here and 16 elsewhere make no difference, because the size of a
					' SmallInt is ignored.
					Dim _Prm03 As SqlParameter = New SqlParameter("@MangPostCode", SqlDbType.SmallInt, 2, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@DispPostCode", SqlDbType.SmallInt, 2, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")

					With CType(PclsParam, SchParams_PeriodicOverEquips)

						_Prm01.Value = .EquipNo
						_Prm02.Value = .CategoryCode
						_Prm03.Value = .MangePostCode
						_Prm04.Value = .DispPostCode
						_Prm05.Value = GSelectedFacilityCode
					End With

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
						.Parameters.Add(_Prm04)
						.Parameters.Add(_Prm05)
					End With

				' The return-date-over list sends the facility and an all-fields flag. PclsParam
				' is examined only for whether it is Nothing; its contents are never read.
				Case enmStoredProcWithParams.enmReturnDateOverMEMachine		' 返却予定期間超過機器一覧

					_ProcName = "SP_SchReturnDateOver"
					Dim _Prm01 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")
					_Prm01.Value = GSelectedFacilityCode

					Dim _Prm02 As SqlParameter = New SqlParameter("@AllFields", SqlDbType.Bit, 2, "1")
					' Any object that is not Nothing sets @AllFields to 1, whatever its type or
					' content; only Nothing gives 0.
					If Not IsNothing(PclsParam) Then
						_Prm02.Value = 1
					Else
						_Prm02.Value = 0
					End If

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
					End With

				Case enmStoredProcWithParams.enmMEMachine_CatalogRegist		' 機器一覧（カタログ登録済み機器管理No）

					_ProcName = "SP_SchMEMachine_CatalogRegist"
					' PclsParam is the catalog number itself. With Option Strict Off, CType to
					' Long also accepts an Integer or numeric text, so "42" becomes 42. Text that
					' is not a number throws, and the function returns -1.
					Dim _Prm01 As SqlParameter = New SqlParameter("@CatalogNo", SqlDbType.Int, 8, "1")
					' The Long goes into an Int parameter. A value outside the Int range fails
					' when the command runs, and the function returns -1.
					_Prm01.Value = CType(PclsParam, Long)

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
					End With

				' The catalog list sends a maker code and a category code read from
				' SchCatalogListParams, with no facility code.
				Case enmStoredProcWithParams.enmCatalogList			' カタログ一覧

					_ProcName = "SP_SchCatalog"
					Dim _Prm01 As SqlParameter = New SqlParameter("@MakerCode", SqlDbType.Int, 8, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")

					Dim _clsCatalogListParams As New SchCatalogListParams
					_clsCatalogListParams = CType(PclsParam, SchCatalogListParams)

					With _clsCatalogListParams

						_Prm01.Value = .MakerCode
						_Prm02.Value = .CategoryCode
					End With

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
					End With

				' The unused-equipment list declares and fills its five parameters inside the With
				' _Cmd block. Apart from where they are declared, it works like the other Cases,
				' with the facility from the global selection.
				Case enmStoredProcWithParams.enmNotUsedEquips	' 長期不使用機器一覧

					_ProcName = "SP_SchNotUsedEquips"

					With _Cmd
						Dim _Prm01 As SqlParameter = New SqlParameter("@UndeOperationTime", SqlDbType.Int, 8, "1")
						Dim _Prm02 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
						Dim _Prm03 As SqlParameter = New SqlParameter("@CategoryCodeSub", SqlDbType.VarChar, 4, "1")
						Dim _Prm04 As SqlParameter = New SqlParameter("@PostCode", SqlDbType.SmallInt, 16, "1")
						Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")

						' @UndeOperationTime is filled from LimitTime.
						_Prm01.Value = CType(PclsParam, SchParams_NotUsedEquips).LimitTime
						_Prm02.Value = CType(PclsParam, SchParams_NotUsedEquips).CategoryCode
						_Prm03.Value = CType(PclsParam, SchParams_NotUsedEquips).CategoryCodeSub
						_Prm04.Value = CType(PclsParam, SchParams_NotUsedEquips).PostCode
						_Prm20.Value = GSelectedFacilityCode

						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
						.Parameters.Add(_Prm04)
						.Parameters.Add(_Prm20)
					End With

				' The periodic check history search sends twenty parameters read from
				' SchParams_PeriodicHistory. Unset dates become DBNull.Value, and the facility
				' comes from the global selection.
				Case enmStoredProcWithParams.enmPeriodicCheckHistory			' 定期点検履歴

					_ProcName = "SP_SchPeriodicCheckHistory"
					Dim _Prm00 As SqlParameter = New SqlParameter("@PeriodicCheckID", SqlDbType.Int, 8, "1")
					Dim _Prm01 As SqlParameter = New SqlParameter("@DateOfMaintenanceStart", SqlDbType.DateTime, 4, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@DateOfMaintenanceEnd", SqlDbType.DateTime, 4, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm05_2 As SqlParameter = New SqlParameter("@CategoryCodeSub", SqlDbType.VarChar, 4, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@Model", SqlDbType.VarChar, 50, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@LotNo", SqlDbType.VarChar, 50, "1")
					Dim _Prm08 As SqlParameter = New SqlParameter("@CheckFinished", SqlDbType.SmallInt, 16, "1")
					Dim _Prm09 As SqlParameter = New SqlParameter("@ManagementPostCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm10 As SqlParameter = New SqlParameter("@UserName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm11 As SqlParameter = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, "1")
					Dim _Prm12 As SqlParameter = New SqlParameter("@Mode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm21 As SqlParameter = New SqlParameter("@Evaluation", SqlDbType.SmallInt, 16, "1")
					Dim _Prm22 As SqlParameter = New SqlParameter("@DateOfMaintenanceStartE", SqlDbType.DateTime, 4, "1")
					Dim _Prm23 As SqlParameter = New SqlParameter("@DateOfMaintenanceEndE", SqlDbType.DateTime, 4, "1")
					Dim _Prm24 As SqlParameter = New SqlParameter("@ClassDivCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm25 As SqlParameter = New SqlParameter("@EXMainteDivCode", SqlDbType.SmallInt, 16, "1")

					With CType(PclsParam, SchParams_PeriodicHistory)

						' The property .定期点検履歴ID feeds @PeriodicCheckID unchanged, so 0 is sent as
						' 0.
						_Prm00.Value = .定期点検履歴ID
						' .点検開始日 feeds @DateOfMaintenanceStart, .点検開始日_至 feeds
						' @DateOfMaintenanceStartE, .点検終了日 feeds @DateOfMaintenanceEnd and
						' .点検終了日_至 feeds @DateOfMaintenanceEndE. Each unset one becomes
						' DBNull.Value on its own.
						If .点検開始日 = CDate(Nothing) Then
							_Prm01.Value = DBNull.Value
						Else
							_Prm01.Value = .点検開始日
						End If
						If .点検開始日_至 = CDate(Nothing) Then
							_Prm22.Value = DBNull.Value
						Else
							_Prm22.Value = .点検開始日_至
						End If
						If .点検終了日 = CDate(Nothing) Then
							_Prm02.Value = DBNull.Value
						Else
							_Prm02.Value = .点検終了日
						End If
						If .点検終了日_至 = CDate(Nothing) Then
							_Prm23.Value = DBNull.Value
						Else
							_Prm23.Value = .点検終了日_至
						End If
						' .Length throws NullReferenceException when one of these strings is
						' Nothing, and the function returns -1. An empty string is sent as
						' DBNull.Value rather than as "".
						If .管理No.Length > 0 Then
							_Prm03.Value = .管理No
						Else
							_Prm03.Value = DBNull.Value
						End If
						If .機器名称.Length > 0 Then
							_Prm04.Value = .機器名称
						Else
							_Prm04.Value = DBNull.Value
						End If
						If .製造番号.Length > 0 Then
							_Prm07.Value = .製造番号
						Else
							_Prm07.Value = DBNull.Value
						End If
						' The two category codes skip the Length test used on the strings around
						' them. They are sent as given, Nothing included.
						_Prm05.Value = .カテゴリコード
						_Prm05_2.Value = .サブカテゴリコード
						If .型式.Length > 0 Then
							_Prm06.Value = .型式
						Else
							_Prm06.Value = DBNull.Value
						End If
						' .点検完了フラグ feeds @CheckFinished and .管理部署コード feeds @ManagementPostCode.
						' Both are SmallInt and pass unchanged.
						_Prm08.Value = .点検完了フラグ
						_Prm09.Value = .管理部署コード
						If .登録者ユーザ名.Length > 0 Then
							_Prm10.Value = .登録者ユーザ名
						Else
							_Prm10.Value = DBNull.Value
						End If
						If .備考.Length > 0 Then
							_Prm11.Value = .備考
						Else
							_Prm11.Value = DBNull.Value
						End If

						' .定期点検区分 feeds @Mode.
						_Prm12.Value = .定期点検区分
						_Prm20.Value = GSelectedFacilityCode

						' .点検結果評価 feeds @Evaluation, .クラス分類コード feeds @ClassDivCode and .特定保守管理コード
						' feeds @EXMainteDivCode. All are sent unchanged.
						_Prm21.Value = .点検結果評価

						_Prm24.Value = .クラス分類コード
						_Prm25.Value = .特定保守管理コード

					End With

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						_Cmd.Parameters.Add(_Prm00)
						_Cmd.Parameters.Add(_Prm01)
						_Cmd.Parameters.Add(_Prm02)
						_Cmd.Parameters.Add(_Prm03)
						_Cmd.Parameters.Add(_Prm04)
						_Cmd.Parameters.Add(_Prm05)
						_Cmd.Parameters.Add(_Prm05_2)
						_Cmd.Parameters.Add(_Prm06)
						_Cmd.Parameters.Add(_Prm07)
						_Cmd.Parameters.Add(_Prm08)
						_Cmd.Parameters.Add(_Prm09)
						_Cmd.Parameters.Add(_Prm10)
						_Cmd.Parameters.Add(_Prm11)
						_Cmd.Parameters.Add(_Prm12)
						_Cmd.Parameters.Add(_Prm20)
						_Cmd.Parameters.Add(_Prm21)
						_Cmd.Parameters.Add(_Prm22)
						_Cmd.Parameters.Add(_Prm23)
						_Cmd.Parameters.Add(_Prm24)
						_Cmd.Parameters.Add(_Prm25)
					End With

				' The per-post count sends only the facility code. PclsParam is never read, so any
				' value or Nothing may be passed.
				Case enmStoredProcWithParams.enmEquipsCountPerDepartment	'管理部署あたりの機器台数

					_ProcName = "SP_EquipsCountPerPost"
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")
					_Prm20.Value = GSelectedFacilityCode

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm20)
					End With

				' The per-category count works the same way: only the facility code is sent, and
				' PclsParam is ignored.
				Case enmStoredProcWithParams.enmEquipsCountPerCategory	'カテゴリ別機器台数

					_ProcName = "SP_EquipsCountPerCategory"
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")
					_Prm20.Value = GSelectedFacilityCode

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm20)
					End With

				' The per-asset count also sends only the facility code and ignores PclsParam.
				Case enmStoredProcWithParams.enmEquipsCountPerAsset		' 資産区分ごとの台数

					_ProcName = "SP_EquipsCountPerAsset"
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")
					_Prm20.Value = GSelectedFacilityCode

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm20)
					End With

				Case enmStoredProcWithParams.enmRentHistoryWindowFromTemp		' 外部取込用テーブル→レンタ機器情報

					_ProcName = "SP_SchRentHistory_FromTemp"

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
					End With

				Case enmStoredProcWithParams.enmPeroiodicCheckHistoryWindowFromTemp		' 外部取込用テーブル→定期点検履歴管理情報

					_ProcName = "SP_SchPeriodicCheckHistory_FromTemp"

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
					End With

				' The availability list sends five filters read from SchParams_AvailabilityList,
				' with no facility code. Unset dates go as DBNull.Value.
				Case enmStoredProcWithParams.enmAvailabilityList		' 使用可能期間別一覧

					_ProcName = "SP_GetAvailabitily"

					Dim _Prm01 As SqlParameter = New SqlParameter("@SDay", SqlDbType.DateTime, 4, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@EDay", SqlDbType.DateTime, 4, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@SubCategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, "1")
					' @ModelName is an NVarChar here, while the dealer repair Case sends a
					' parameter of the same name as a VarChar.
					Dim _Prm05 As SqlParameter = New SqlParameter("@ModelName", SqlDbType.NVarChar, 50, "1")

					With CType(PclsParam, SchParams_AvailabilityList)
						If .DateOfStart = CDate(Nothing) Then
							_Prm01.Value = DBNull.Value
						Else
							_Prm01.Value = .DateOfStart
						End If
						If .DateOfEnd = CDate(Nothing) Then
							_Prm02.Value = DBNull.Value
						Else
							_Prm02.Value = .DateOfEnd
						End If
						_Prm03.Value = .SubCategoryCode
						_Prm04.Value = .EquipName
						_Prm05.Value = .ModelName
					End With

					' CommandType is set before CommandText here. Neither is used until the run,
					' so the order has no effect.
					With _Cmd
						.CommandType = CommandType.StoredProcedure
						.CommandText = _ProcName
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
						.Parameters.Add(_Prm04)
						.Parameters.Add(_Prm05)
					End With

				' The status count sends a year, a month and a subcategory code read from
				' SchParams_EquipCountOfEachStatus, with no facility code.
				Case enmStoredProcWithParams.enmCountForEachStatus
					_ProcName = "SP_GetEquipCountOfEachStatus"

					Dim _Prm01 As SqlParameter = New SqlParameter("@TargetYear", SqlDbType.SmallInt, 16, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@TargetMonth", SqlDbType.SmallInt, 16, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@SubCategoryCode", SqlDbType.VarChar, 4, "1")

					With CType(PclsParam, SchParams_EquipCountOfEachStatus)
						_Prm01.Value = .TargetYear
						' TargetMonth goes into a SmallInt unchanged. No range test keeps it
						' within 1 to 12, so the procedure receives whatever the caller set.
						_Prm02.Value = .TargetMonth
						_Prm03.Value = .SubCategoryCode
					End With

					With _Cmd
						.CommandType = CommandType.StoredProcedure
						.CommandText = _ProcName
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
					End With

				Case enmStoredProcWithParams.enmDummy
					_ProcName = "xxx"


					Dim _Prm01 As SqlParameter = New SqlParameter("@DateOfCurrent", SqlDbType.DateTime, 4, "1")
					_Prm01.Value = CType(PclsParam, Date)
					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
					End With

				Case enmStoredProcWithParams.enmDailyPlan_PeriodicCheck		' 日別予定（定期点検）

					_ProcName = "SP_GetDailyPlan_PeriodicCheck"
					Dim _Prm01 As SqlParameter = New SqlParameter("@Date", SqlDbType.DateTime, 4, "1")
					' PclsParam must be a Date or a string that CDate can read; anything else
					' throws here and gives -1.
					_Prm01.Value = CDate(PclsParam)

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
					End With

				' The same CDate rule as the periodic check daily plan applies here: PclsParam
				' must be a Date or text CDate can read.
				Case enmStoredProcWithParams.enmDailyPlan_RentReturn		' 日別予定（レンタル返却）

					_ProcName = "SP_GetDailyPlan_RentReturn"
					Dim _Prm01 As SqlParameter = New SqlParameter("@Date", SqlDbType.DateTime, 4, "1")
					_Prm01.Value = CDate(PclsParam)

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
					End With

				' The daily report sends two day bounds read from SchParams_DailyReport, with no
				' facility code. Each bound becomes DBNull.Value when unset.
				Case enmStoredProcWithParams.enmDailyReport		' 日報

					_ProcName = "SP_SchDailyReport"
					Dim _Prm01 As SqlParameter = New SqlParameter("@SDay", SqlDbType.DateTime, 4, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@EDay", SqlDbType.DateTime, 4, "1")

					If CType(PclsParam, SchParams_DailyReport).SDay = CDate(Nothing) Then
						_Prm01.Value = DBNull.Value
					Else
						_Prm01.Value = CType(PclsParam, SchParams_DailyReport).SDay
					End If
					If CType(PclsParam, SchParams_DailyReport).EDay = CDate(Nothing) Then
						_Prm02.Value = DBNull.Value
					Else
						_Prm02.Value = CType(PclsParam, SchParams_DailyReport).EDay
					End If

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
					End With

				' The monthly report has the same two bounds as the daily report but reads them
				' from SchParams_MonthlyReport.
				Case enmStoredProcWithParams.enmMonthlyReport		' 月報

					_ProcName = "SP_SchMonthlyReport"
					Dim _Prm01 As SqlParameter = New SqlParameter("@SDay", SqlDbType.DateTime, 4, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@EDay", SqlDbType.DateTime, 4, "1")

					If CType(PclsParam, SchParams_MonthlyReport).SDay = CDate(Nothing) Then
						_Prm01.Value = DBNull.Value
					Else
						_Prm01.Value = CType(PclsParam, SchParams_MonthlyReport).SDay
					End If
					If CType(PclsParam, SchParams_MonthlyReport).EDay = CDate(Nothing) Then
						_Prm02.Value = DBNull.Value
					Else
						_Prm02.Value = CType(PclsParam, SchParams_MonthlyReport).EDay
					End If

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
					End With

				Case enmStoredProcWithParams.enmSumRentTimePerEquips		' 機器別貸出時間集計

					_ProcName = "SP_SUM_Renttime_PerEquips"
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@CategoryCodeSub", SqlDbType.VarChar, 4, "1")
					' @Model is an NVarChar here, while the history Cases send @Model as a
					' VarChar.
					Dim _Prm04 As SqlParameter = New SqlParameter("@Model", SqlDbType.NVarChar, 50, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@SDay", SqlDbType.DateTime, 4, "1")
					Dim _Prm07 As SqlParameter = New SqlParameter("@EDay", SqlDbType.DateTime, 4, "1")
					Dim _Prm20 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")

					' This Case reuses SchStatusHistoryParams. Only equipment number, category,
					' subcategory, model, name and the start and end dates are read, and unset
					' dates go as DBNull.Value.
					_Prm01.Value = CType(PclsParam, SchStatusHistoryParams).EquipCode
					_Prm02.Value = CType(PclsParam, SchStatusHistoryParams).CategoryCode
					_Prm03.Value = CType(PclsParam, SchStatusHistoryParams).CategoryCodeSub
					_Prm04.Value = CType(PclsParam, SchStatusHistoryParams).Model
					_Prm05.Value = CType(PclsParam, SchStatusHistoryParams).EquipName
					If CType(PclsParam, SchStatusHistoryParams).DateOfStart = CDate(Nothing) Then
						_Prm06.Value = DBNull.Value
					Else
						_Prm06.Value = CType(PclsParam, SchStatusHistoryParams).DateOfStart
					End If
					If CType(PclsParam, SchStatusHistoryParams).DateOfEnd = CDate(Nothing) Then
						_Prm07.Value = DBNull.Value
					Else
						_Prm07.Value = CType(PclsParam, SchStatusHistoryParams).DateOfEnd
					End If
					' The facility comes from the global selection, as in the status-history Case
					' that uses the same class.
					_Prm20.Value = GSelectedFacilityCode

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
						.Parameters.Add(_Prm04)
						.Parameters.Add(_Prm05)
						.Parameters.Add(_Prm06)
						.Parameters.Add(_Prm07)
						.Parameters.Add(_Prm20)
					End With

				Case enmStoredProcWithParams.enmSumRentTimePerEquips_Detail		' 機器別貸出時間集計（明細）

					_ProcName = "SP_SUM_Renttime_PerEquips_Detail"
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@SDay", SqlDbType.DateTime, 4, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@EDay", SqlDbType.DateTime, 4, "1")

					' Only EquipCode, SDay and EDay are read from this object, and no facility
					' code is sent.
					With CType(PclsParam, SchRequiredCostByEquipParams)

						' Unset dates go as DATETIME_NothingValue_ADO here, while the summary Case
						' above sends DBNull.Value for the same fields.
						_Prm01.Value = .EquipCode
						If .SDay = CDate(Nothing) Then
							_Prm02.Value = DATETIME_NothingValue_ADO
						Else
							_Prm02.Value = .SDay
						End If
						If .EDay = CDate(Nothing) Then
							_Prm03.Value = DATETIME_NothingValue_ADO
						Else
							_Prm03.Value = .EDay
						End If
					End With

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
					End With

				' The login history search sends a user code, a system name and four login bounds
				' read from SchParams_LoginHistory, with no facility code.
				Case enmStoredProcWithParams.enmLoginHistory		' ログイン履歴

					_ProcName = "SP_SchLoginHistory"
					Dim _Prm01 As SqlParameter = New SqlParameter("@UserCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@SystemName", SqlDbType.NVarChar, 50, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@LoginStartS", SqlDbType.DateTime, 4, "1")
					Dim _Prm04 As SqlParameter = New SqlParameter("@LoginStartE", SqlDbType.DateTime, 4, "1")
					Dim _Prm05 As SqlParameter = New SqlParameter("@LoginEndS", SqlDbType.DateTime, 4, "1")
					Dim _Prm06 As SqlParameter = New SqlParameter("@LoginEndE", SqlDbType.DateTime, 4, "1")

					With CType(PclsParam, SchParams_LoginHistory)

						' UserCode goes into a SmallInt unchanged, so 0 is sent as 0 rather than
						' NULL.
						_Prm01.Value = .UserCode
						' In VB a Nothing string compares equal to "", so both Nothing and an
						' empty name are sent as DBNull.Value.
						If .SystemName = "" Then
							_Prm02.Value = DBNull.Value
						Else
							_Prm02.Value = .SystemName
						End If
						' Each of the four login bounds is tested on its own and becomes
						' DBNull.Value when unset. A set bound keeps only datetime precision, so a
						' time ending in .001 seconds arrives as .000.
						If .LoginStartS = CDate(Nothing) Then
							_Prm03.Value = DBNull.Value
						Else
							_Prm03.Value = .LoginStartS
						End If
						If .LoginStartE = CDate(Nothing) Then
							_Prm04.Value = DBNull.Value
						Else
							_Prm04.Value = .LoginStartE
						End If
						If .LoginEndS = CDate(Nothing) Then
							_Prm05.Value = DBNull.Value
						Else
							_Prm05.Value = .LoginEndS
						End If
						If .LoginEndE = CDate(Nothing) Then
							_Prm06.Value = DBNull.Value
						Else
							_Prm06.Value = .LoginEndE
						End If
					End With

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
						.Parameters.Add(_Prm04)
						.Parameters.Add(_Prm05)
						.Parameters.Add(_Prm06)
					End With

				Case enmStoredProcWithParams.enmPeriodicCheckInterval		' 定期点検間隔

					_ProcName = "SP_SchPeriodicCheckInterval"
					Dim _Prm01 As SqlParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, "1")
					' The same Code property feeds either the VarChar 17 @EquipNo or the SmallInt
					' @CatalogCode, depending on Mode. In catalog mode a non-numeric Code fails
					' when the command runs. In equipment mode a numeric Code is sent as text.
					Dim _Prm02 As SqlParameter = New SqlParameter("@CatalogCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@Mode", SqlDbType.SmallInt, 16, "1")

					' Mode enmEquipNo sends the equipment number with a null catalog code and
					' @Mode 0. Mode enmCatalogCode sends the reverse with @Mode 1. Any other Mode
					' leaves all three values unset, so none of them is sent and the procedure
					' runs on its defaults or fails.
					Select Case CType(PclsParam, PeriodicCheckIntervalMasterInfo).Mode
						Case enmPeriodicCheckIntervalMaster.enmEquipNo
							_Prm01.Value = CType(PclsParam, PeriodicCheckIntervalMasterInfo).Code
							_Prm02.Value = DBNull.Value
							_Prm03.Value = 0
						Case enmPeriodicCheckIntervalMaster.enmCatalogCode
							_Prm01.Value = DBNull.Value
							_Prm02.Value = CType(PclsParam, PeriodicCheckIntervalMasterInfo).Code
							_Prm03.Value = 1
					End Select

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
					End With

				Case enmStoredProcWithParams.enmMEMachine_Arrangement		' 機器一覧（配置）

					_ProcName = "SP_SchMEMachine_Arrangement"
					Dim _Prm01 As SqlParameter = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, "1")
					' CInt accepts any convertible value, but @FacilityCode is SmallInt. A number
					' outside -32768 to 32767 fails when the command runs.
					_Prm01.Value = CInt(PclsParam)

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
					End With

				' The biohazard history search sends three filters read from
				' SchParams_BiohazardHistory, with no facility code.
				Case enmStoredProcWithParams.enmBiohazardHistory		' 感染症履歴

					_ProcName = "SP_SchBiohazardHistory"
					Dim _Prm01 As SqlParameter = New SqlParameter("@DiseaseCode", SqlDbType.SmallInt, 16, "1")
					Dim _Prm02 As SqlParameter = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, "1")
					Dim _Prm03 As SqlParameter = New SqlParameter("@SubCategoryCode", SqlDbType.VarChar, 4, "1")

					' .感染症コード feeds @DiseaseCode, .管理No feeds @EquipNo and .サブカテゴリコード feeds
					' @SubCategoryCode. All are sent unchanged.
					_Prm01.Value = CType(PclsParam, SchParams_BiohazardHistory).感染症コード
					_Prm02.Value = CType(PclsParam, SchParams_BiohazardHistory).管理No
					_Prm03.Value = CType(PclsParam, SchParams_BiohazardHistory).サブカテゴリコード

					With _Cmd
						.CommandText = _ProcName
						.CommandType = CommandType.StoredProcedure
						.Connection = GdbCONN
						.Parameters.Add(_Prm01)
						.Parameters.Add(_Prm02)
						.Parameters.Add(_Prm03)
					End With

			End Select

			With _Cmd
				' SqlClient rejects a command on a connection that has an open local transaction
				' unless the command is enlisted in it. So the transaction must be set before
				' either run. The adapter inherits it through _Cmd.
				If IsNothing(GdbTX) = False Then .Transaction = GdbTX
				' The procedure runs here once without its rows being read. The rows the screen
				' receives come from the second run inside Fill below.
				_RetCmd = .ExecuteNonQuery()
			End With

			' A new data set is assigned only after the first run succeeds. A failure before this
			' point leaves the caller's reference as it was passed in. A failure inside Fill
			' leaves the caller holding this new, possibly partly filled set.
			PdsGridData = New DataSet

			' The adapter reuses _Cmd with its connection, transaction and parameters, so Fill
			' runs the procedure a second time after ExecuteNonQuery above. Each result set the
			' procedure returns becomes one table in the data set.
			_Adp = New SqlDataAdapter(_Cmd)
			' The connection is already open at this point, so Fill leaves it open after loading,
			' and GdbCONN stays ready for later callers.
			With _Adp
				.Fill(PdsGridData)
			End With

			' Only the first result set is counted; any further result sets are loaded as
			' Tables(1) onward but add nothing to the count. If the procedure returns no result
			' set at all, Tables(0) does not exist and the access throws. The general Catch then
			' logs it and the function returns -1. A result set with no rows gives 0.
			_RetVal = PdsGridData.Tables(0).Rows.Count

		Catch ex As SqlException
			' Both handlers log through AppendLogFile and leave _RetVal at -1. The SQL handler
			' adds "(SQLError)" to the method name, so database errors can be told apart in the
			' log.
			AppendLogFile(Reflection.MethodBase.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
		Catch ex As Exception
			' This handler catches every non-SQL failure: wrong casts, Nothing parameter objects,
			' value conversions that fail at run time, and a missing Tables(0).
			AppendLogFile(Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
			' After logging, the value of the command's first parameter is copied into _PrmRet01.
			' In the two Cases that attach _PrmRet01 first, that first parameter is _PrmRet01
			' itself.
			If _Cmd.Parameters.Count > 0 Then _PrmRet01.Value = _Cmd.Parameters(0).Value
		Finally
			' Finally runs on success and failure alike. It drops the local references to the
			' adapter and command, while GdbCONN and GdbTX are left as they were.
			_Adp = Nothing
			_Cmd = Nothing
		End Try

		' The result is the row count of the first table or -1. For example, a procedure that
		' returns 25 rows gives 25, one that returns an empty result set gives 0, and any
		' exception gives -1.
		Return _RetVal

	End Function
#End Region


End Module
