Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports GlobalDefinitions.Definitions
Imports AldaDex.Common

Partial Module ADO
    Public Function AddNewHistory(ByVal pParams As Object, ByVal HistoryType As enm履歴一覧) As Long

        ' One command object is created for each call. Exactly one Case branch fills in its
        ' procedure name and parameters, and the shared Try block below then executes it.
        Dim cmd As SqlCommand = New SqlCommand
        Dim strSQL As String
        Dim prmReturn As SqlParameter

        ' The open happens outside the Try block, so a connection failure reaches the caller as an
        ' exception rather than as -1. GdbCONN is shared and is not closed by this function.
        If GdbCONN.State <> ConnectionState.Open Then

            ' Opening here means that the first history write after a disconnect reconnects the
            ' shared connection. Every later query through GdbCONN then finds it already open.
            GdbCONN.Open()

        End If

        ' prmReturn is created once, before the Select. Each filled branch adds it to cmd, so
        ' every procedure reports its outcome through the same @Result parameter.
        prmReturn = New SqlParameter

        ' The name has to match the output parameter declared by every procedure called below.
        ' Binding is by name, so a procedure that names its output differently would not fill this
        ' value.
        prmReturn.ParameterName = "@Result"
        ' @Result is read back as a float and narrowed to the Long return value after execution.
        ' Size has no effect on this fixed-length type.
        prmReturn.DbType = DbType.Double
        prmReturn.Size = 8
        ' Because the direction is Output, SqlClient copies the procedure's value back into
        ' prmReturn.Value after the call. That value becomes the function's return value.
        prmReturn.Direction = ParameterDirection.Output

        ' The branch choice decides both the procedure name and the parameter set. The two
        ' families of branches are rent history (貸出履歴, 貸出TEMP, 貸出TEMP2Real) and periodic checks
        ' (定期点検STemp, 定期点検STemp2Real).
        Select Case HistoryType

            Case enm履歴一覧.貸出履歴

                Dim p As Params_RentHistory = New Params_RentHistory
                Dim EquipCodePrm As SqlParameter
                Dim ParentCodePrm As SqlParameter
                Dim SPD_CommodityCodePrm As SqlParameter
                Dim BihinNoPrm As SqlParameter
                Dim EquipNamePrm As SqlParameter
                Dim EquipPictPrm As SqlParameter
                Dim CategoryCodePrm As SqlParameter
                Dim CategoryNamePrm As SqlParameter
                Dim CategoryCodeSub1Prm As SqlParameter
                Dim CategoryNameSub1Prm As SqlParameter
                Dim CategoryCodeSub2Prm As SqlParameter
                Dim CategoryNameSub2Prm As SqlParameter
                Dim ModelCodePrm As SqlParameter
                Dim ModelPrm As SqlParameter
                Dim SeqNoPrm As SqlParameter
                Dim LotNoPrm As SqlParameter
                Dim SupplierCodePrm As SqlParameter
                Dim SupplierNamePrm As SqlParameter
                Dim SupplierKanaPrm As SqlParameter
                Dim MakerCodePrm As SqlParameter
                Dim MakerNamePrm As SqlParameter
                Dim MakerKanaPrm As SqlParameter
                Dim ManagementPostCodePrm As SqlParameter
                Dim ManagementPostNamePrm As SqlParameter
                Dim DispositionPostCodePrm As SqlParameter
                Dim DispositionPostNamePrm As SqlParameter
                Dim DepartmentCodePrm As SqlParameter
                Dim DepartmentNamePrm As SqlParameter
                Dim StatusCodePrm As SqlParameter
                Dim StatusNamePrm As SqlParameter
                Dim DateOfRentPrm As SqlParameter
                Dim DateOfReturnExpPrm As SqlParameter
                Dim DateOfReturnPrm As SqlParameter
                Dim ReturnedFlagPrm As SqlParameter
                Dim UserCodePrm As SqlParameter
                Dim UserNamePrm As SqlParameter
                Dim MemoPrm As SqlParameter
                Dim DiseaseCodePrm As SqlParameter
                Dim DiseaseNamePrm As SqlParameter

                ' The Object argument is converted late-bound to Params_RentHistory here. The New
                ' instance created above is replaced by it. A wrong argument type raises
                ' InvalidCastException at this line, outside the Try.
                p = pParams
                ' The branch calls this procedure name. Only the parameters added to cmd in this
                ' branch are sent with it.
                strSQL = "SP_AddNew_RentHistory"

                ' The sizes cap the VarChar and NVarChar values, and a longer string is truncated
                ' when sent. For example, an 18-character equipment code arrives as its first 17
                ' characters. The sizes given for SmallInt, Int, DateTime and Bit parameters have
                ' no effect.
                EquipCodePrm = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, ParameterDirection.Input)
                ' ParentCode uses the same 17-character width as EquipCode, so a parent equipment
                ' code must fit the same limit.
                ParentCodePrm = New SqlParameter("@ParentCode", SqlDbType.VarChar, 17, ParameterDirection.Input)
                ' SPD_CommodityCode is capped at 8 characters. An ordinary string value longer
                ' than that is sent shortened, in the same way as the equipment code.
                SPD_CommodityCodePrm = New SqlParameter("@SPD_CommodityCode", SqlDbType.VarChar, 8, ParameterDirection.Input)
                BihinNoPrm = New SqlParameter("@BihinNo", SqlDbType.VarChar, 50, ParameterDirection.Input)
                EquipNamePrm = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                EquipPictPrm = New SqlParameter("@EquipPict", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                ' The three category codes are each limited to 4 characters, while their names
                ' allow 50.
                CategoryCodePrm = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, ParameterDirection.Input)
                CategoryNamePrm = New SqlParameter("@CategoryName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                CategoryCodeSub1Prm = New SqlParameter("@CategoryCodeSub1", SqlDbType.VarChar, 4, ParameterDirection.Input)
                CategoryNameSub1Prm = New SqlParameter("@CategoryNameSub1", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                CategoryCodeSub2Prm = New SqlParameter("@CategoryCodeSub2", SqlDbType.VarChar, 4, ParameterDirection.Input)
                CategoryNameSub2Prm = New SqlParameter("@CategoryNameSub2", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                ' ModelCode allows 9 characters. Model, its display text, allows 50 Unicode
                ' characters.
                ModelCodePrm = New SqlParameter("@ModelCode", SqlDbType.VarChar, 9, ParameterDirection.Input)
                ModelPrm = New SqlParameter("@Model", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                ' SmallInt parameters accept only -32768 to 32767. A larger value fails when the
                ' command runs, and the function then returns -1.
                SeqNoPrm = New SqlParameter("@SeqNo", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                LotNoPrm = New SqlParameter("@LotNo", SqlDbType.VarChar, 50, ParameterDirection.Input)
                ' SupplierCode is SmallInt, while MakerCode below is Int. A supplier code must
                ' stay within the SmallInt range, but a maker code may go up to 2147483647.
                SupplierCodePrm = New SqlParameter("@SupplierCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                SupplierNamePrm = New SqlParameter("@SupplierName", SqlDbType.NVarChar, 40, ParameterDirection.Input)
                SupplierKanaPrm = New SqlParameter("@SupplierKana", SqlDbType.NVarChar, 40, ParameterDirection.Input)
                MakerCodePrm = New SqlParameter("@MakerCode", SqlDbType.Int, 8, ParameterDirection.Input)
                ' The maker name and its kana reading are both limited to 20 characters, half the
                ' width of the supplier fields.
                MakerNamePrm = New SqlParameter("@MakerName", SqlDbType.NVarChar, 20, ParameterDirection.Input)
                MakerKanaPrm = New SqlParameter("@MakerKana", SqlDbType.NVarChar, 20, ParameterDirection.Input)
                ' The management and disposition post codes are SmallInt in this procedure. The
                ' 貸出TEMP branch sends the same kind of code as Int under different parameter
                ' names.
                ManagementPostCodePrm = New SqlParameter("@ManagementPostCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                ManagementPostNamePrm = New SqlParameter("@ManagementPostName", SqlDbType.NVarChar, 40, ParameterDirection.Input)
                DispositionPostCodePrm = New SqlParameter("@DispositionPostCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                DispositionPostNamePrm = New SqlParameter("@DispositionPostName", SqlDbType.NVarChar, 40, ParameterDirection.Input)
                ' DepartmentCode and DepartmentName appear only in this branch. 貸出TEMP2Real builds
                ' the same record without them.
                DepartmentCodePrm = New SqlParameter("@DepartmentCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                DepartmentNamePrm = New SqlParameter("@DepartmentName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                StatusCodePrm = New SqlParameter("@StatusCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                ' StatusName allows only 16 characters. A longer status name is shortened when
                ' sent, which is the same rule as for the other string widths.
                StatusNamePrm = New SqlParameter("@StatusName", SqlDbType.NVarChar, 16, ParameterDirection.Input)
                DateOfRentPrm = New SqlParameter("@DateOfRent", SqlDbType.DateTime, 4, ParameterDirection.Input)
                DateOfReturnExpPrm = New SqlParameter("@DateOfReturnExp", SqlDbType.DateTime, 4, ParameterDirection.Input)
                DateOfReturnPrm = New SqlParameter("@DateOfReturn", SqlDbType.DateTime, 4, ParameterDirection.Input)
                ' A Bit parameter sends True as 1 and False as 0.
                ReturnedFlagPrm = New SqlParameter("@ReturnedFlag", SqlDbType.Bit, 2, ParameterDirection.Input)
                UserCodePrm = New SqlParameter("@UserCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                UserNamePrm = New SqlParameter("@UserName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                MemoPrm = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                ' DiseaseCode is SmallInt. The -1 sentinel checked below lies within that range,
                ' but it is replaced by NULL before sending.
                DiseaseCodePrm = New SqlParameter("@DiseaseCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                ' DiseaseName is VarChar here, while the other names in this branch are NVarChar.
                ' Its text is therefore sent as non-Unicode data.
                DiseaseNamePrm = New SqlParameter("@DiseaseName", SqlDbType.VarChar, 256, ParameterDirection.Input)

                With p

                    ' The values are copied field by field from the caller's object. A string
                    ' field left as Nothing makes Value null rather than DBNull, and SqlClient
                    ' then leaves that parameter out of the call. The procedure then uses its own
                    ' default, or fails if it has none.
                    EquipCodePrm.Value = .EquipCode
                    ParentCodePrm.Value = .ParentCode
                    SPD_CommodityCodePrm.Value = .SPD_CommodityCode
                    BihinNoPrm.Value = .BihinNo
                    EquipNamePrm.Value = .EquipName
                    EquipPictPrm.Value = .EquipPict
                    CategoryCodePrm.Value = .CategoryCode
                    CategoryNamePrm.Value = .CategoryName
                    CategoryCodeSub1Prm.Value = .CategoryCodeSub1
                    CategoryNameSub1Prm.Value = .CategoryNameSub1
                    CategoryCodeSub2Prm.Value = .CategoryCodeSub2
                    CategoryNameSub2Prm.Value = .CategoryNameSub2
                    ModelCodePrm.Value = .ModelCode
                    ModelPrm.Value = .Model
                    ' SeqNo goes into a SmallInt parameter. A value outside -32768 to 32767 fails
                    ' only when ExecuteNonQuery runs, inside the Try, so it ends in -1.
                    SeqNoPrm.Value = .SeqNo
                    LotNoPrm.Value = .LotNo
                    ' The supplier, maker and post codes are assigned as plain values. Unlike the
                    ' disease code, they have no NULL sentinel, so a missing code is sent as
                    ' whatever number the field holds.
                    SupplierCodePrm.Value = .SupplierCode
                    SupplierNamePrm.Value = .SupplierName
                    SupplierKanaPrm.Value = .SupplierKana
                    MakerCodePrm.Value = .MakerCode
                    MakerNamePrm.Value = .MakerName
                    MakerKanaPrm.Value = .MakerKana
                    ManagementPostCodePrm.Value = .ManagementPostCode
                    ManagementPostNamePrm.Value = .ManagementPostName
                    DispositionPostCodePrm.Value = .DispositionPostCode
                    DispositionPostNamePrm.Value = .DispositionPostName
                    DepartmentCodePrm.Value = .DepartmentCode
                    DepartmentNamePrm.Value = .DepartmentName
                    StatusCodePrm.Value = .StatusCode
                    StatusNamePrm.Value = .StatusName
                    ' DateOfRent has no NULL mapping, so it must hold a real date within the SQL
                    ' datetime range.
                    DateOfRentPrm.Value = .DateOfRent

                    ' An unset Date compares equal to Nothing, which is 0001-01-01. That lies
                    ' below the SQL datetime minimum of 1753-01-01, so the value is sent as NULL
                    ' instead.
                    If .DateOfReturnExp = Nothing Then
                        ' DBNull.Value is required here; Nothing would leave the parameter unsent,
                        ' as described above.
                        DateOfReturnExpPrm.Value = DBNull.Value
                    Else
                        DateOfReturnExpPrm.Value = .DateOfReturnExp
                    End If

                    ' The actual return date uses the same unset-to-NULL rule as the expected
                    ' return date, checked independently. Either date can be NULL while the other
                    ' is set.
                    If .DateOfReturn = Nothing Then
                        DateOfReturnPrm.Value = DBNull.Value
                    Else
                        DateOfReturnPrm.Value = .DateOfReturn
                    End If

                    ' The flag is sent as given. Nothing here ties it to whether DateOfReturn is
                    ' set.
                    ReturnedFlagPrm.Value = .ReturnedFlag
                    ' UserCode is a SmallInt, just as in every other branch that sends a user
                    ' code.
                    UserCodePrm.Value = .UserCode
                    UserNamePrm.Value = .UserName
                    ' Memo is sent as given, so empty text is stored as an empty string. The
                    ' temporary branches send NULL for an empty memo.
                    MemoPrm.Value = .Memo

                    ' -1 marks the absence of a disease. In that case the code and the name are
                    ' both sent as NULL, never just one of them.
                    If .DiseaseCode = -1 Then
                        ' Both disease parameters are set to DBNull.Value, so both are still sent
                        ' and the procedure receives explicit NULLs.
                        DiseaseCodePrm.Value = DBNull.Value
                        DiseaseNamePrm.Value = DBNull.Value
                    Else
                        DiseaseCodePrm.Value = .DiseaseCode
                        ' Any code other than -1 is sent with its name. For example, 0 is treated
                        ' as a real code and not as absence.
                        DiseaseNamePrm.Value = .DiseaseName
                    End If

                End With

                ' The parameters are attached only after every Value is set. If a value assignment
                ' above throws, cmd never has a half-built parameter list.
                With cmd

                    ' CommandText receives the name chosen at the top of this branch. CommandType
                    ' is set to StoredProcedure later, inside the Try.
                    .CommandText = strSQL
                    ' Each SqlParameter object here was created in this call. A SqlParameter can
                    ' belong to only one command's collection at a time, so the objects cannot be
                    ' reused across calls.
                    .Parameters.Add(EquipCodePrm)
                    .Parameters.Add(ParentCodePrm)
                    .Parameters.Add(SPD_CommodityCodePrm)
                    .Parameters.Add(BihinNoPrm)
                    .Parameters.Add(EquipNamePrm)
                    .Parameters.Add(EquipPictPrm)
                    .Parameters.Add(CategoryCodePrm)
                    .Parameters.Add(CategoryNamePrm)
                    .Parameters.Add(CategoryCodeSub1Prm)
                    .Parameters.Add(CategoryNameSub1Prm)
                    .Parameters.Add(CategoryCodeSub2Prm)
                    .Parameters.Add(CategoryNameSub2Prm)
                    .Parameters.Add(ModelCodePrm)
                    .Parameters.Add(ModelPrm)
                    .Parameters.Add(SeqNoPrm)
                    .Parameters.Add(LotNoPrm)
                    .Parameters.Add(SupplierCodePrm)
                    .Parameters.Add(SupplierNamePrm)
                    .Parameters.Add(SupplierKanaPrm)
                    .Parameters.Add(MakerCodePrm)
                    .Parameters.Add(MakerNamePrm)
                    .Parameters.Add(MakerKanaPrm)
                    .Parameters.Add(ManagementPostCodePrm)
                    .Parameters.Add(ManagementPostNamePrm)
                    .Parameters.Add(DispositionPostCodePrm)
                    .Parameters.Add(DispositionPostNamePrm)
                    .Parameters.Add(DepartmentCodePrm)
                    .Parameters.Add(DepartmentNamePrm)
                    .Parameters.Add(StatusCodePrm)
                    .Parameters.Add(StatusNamePrm)
                    .Parameters.Add(DateOfRentPrm)
                    .Parameters.Add(DateOfReturnExpPrm)
                    .Parameters.Add(DateOfReturnPrm)
                    .Parameters.Add(ReturnedFlagPrm)
                    .Parameters.Add(UserCodePrm)
                    .Parameters.Add(UserNamePrm)
                    .Parameters.Add(MemoPrm)
                    ' Here prmReturn sits before the disease parameters. With
                    ' CommandType.StoredProcedure, SqlClient passes parameters by name, so their
                    ' order in the collection does not matter. Each name must still match the
                    ' procedure's parameter names.
                    .Parameters.Add(prmReturn)
                    ' The disease parameters are added after prmReturn. Binding by name still
                    ' delivers them to @DiseaseCode and @DiseaseName.
                    .Parameters.Add(DiseaseCodePrm)
                    .Parameters.Add(DiseaseNamePrm)

                End With

            Case enm履歴一覧.定期点検履歴

            Case enm履歴一覧.更新履歴

            ' This branch writes a row to a temporary rent table through a shorter parameter list
            ' of equipment code, posts, dates, user and memo.
            Case enm履歴一覧.貸出TEMP

                ' Fields of RentHistory_Temp are read below by their own names (貸出ID, 管理No and so
                ' on). They are mapped one to one onto English-named procedure parameters.
                Dim p As RentHistory_Temp

                Dim RentID_TempPrm As SqlParameter
                Dim EquipCodePrm As SqlParameter
                Dim MangPostCodePrm As SqlParameter
                Dim DispPostCodePrm As SqlParameter
                Dim DateOfRentPrm As SqlParameter
                Dim DateOfReturnExpPrm As SqlParameter
                Dim DateOfReturnPrm As SqlParameter
                Dim UserCodePrm As SqlParameter
                Dim MemoPrm As SqlParameter

                ' The conversion happens before the Try here as well, so a mismatched argument
                ' type reaches the caller as an exception.
                p = pParams

                ' The temporary row's ID is passed in as an input parameter rather than generated
                ' on the client. @Result is the only value the procedure returns.
                RentID_TempPrm = New SqlParameter("@RentID_Temp", SqlDbType.Int, 8, ParameterDirection.Input)
                EquipCodePrm = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, ParameterDirection.Input)
                ' In this procedure the post codes are Int, under the names @MangPostCode and
                ' @DispPostCode, unlike the SmallInt @ManagementPostCode and @DispositionPostCode
                ' of the other branches.
                MangPostCodePrm = New SqlParameter("@MangPostCode", SqlDbType.Int, 8, ParameterDirection.Input)
                DispPostCodePrm = New SqlParameter("@DispPostCode", SqlDbType.Int, 8, ParameterDirection.Input)
                DateOfRentPrm = New SqlParameter("@DateOfRent", SqlDbType.DateTime, 4, ParameterDirection.Input)
                DateOfReturnExpPrm = New SqlParameter("@DateOfReturnExp", SqlDbType.DateTime, 4, ParameterDirection.Input)
                DateOfReturnPrm = New SqlParameter("@DateOfReturn", SqlDbType.DateTime, 4, ParameterDirection.Input)
                UserCodePrm = New SqlParameter("@UserCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                MemoPrm = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)

                With p

                    ' The procedure name is assigned inside the With block. It is still set before
                    ' CommandText is read below.
                    strSQL = "SP_AddNew_RentHistory_Temp"
                    RentID_TempPrm.Value = .貸出ID
                    ' 管理No is sent to @EquipCode, so it is held to the same 17-character limit as
                    ' the equipment code in 貸出履歴.
                    EquipCodePrm.Value = .管理No
                    MangPostCodePrm.Value = .管理部署コード
                    DispPostCodePrm.Value = .配備部署コード
                    ' The rent date has no NULL mapping in this branch either, so 貸出日 must be a
                    ' date the SQL datetime type accepts.
                    DateOfRentPrm.Value = .貸出日

                    If .返却予定日 = Nothing Then
                        ' An unset 返却予定日 becomes NULL for the same range reason as in the 貸出履歴
                        ' branch.
                        DateOfReturnExpPrm.Value = DBNull.Value
                    Else
                        DateOfReturnExpPrm.Value = .返却予定日
                    End If

                    If .返却日 = Nothing Then
                        ' 返却日 is checked separately, so an expected return date can be stored
                        ' while the actual one stays NULL.
                        DateOfReturnPrm.Value = DBNull.Value
                    Else
                        DateOfReturnPrm.Value = .返却日
                    End If

                    ' ユーザコード goes into a SmallInt parameter, so it must lie within -32768 to
                    ' 32767.
                    UserCodePrm.Value = .ユーザコード

                    ' In VB, a comparison with "" is also true for a Nothing string. Both empty
                    ' and missing remarks are therefore sent as NULL.
                    If .備考 = "" Then

                        MemoPrm.Value = DBNull.Value

                    Else

                        MemoPrm.Value = .備考

                    End If


                End With

                ' The parameters are added in the procedure's declared order. Binding is by name,
                ' so adding a new one anywhere in this list also works.
                With cmd

                    .CommandText = strSQL
                    .Parameters.Add(RentID_TempPrm)
                    .Parameters.Add(EquipCodePrm)
                    .Parameters.Add(MangPostCodePrm)
                    .Parameters.Add(DispPostCodePrm)
                    .Parameters.Add(DateOfRentPrm)
                    .Parameters.Add(DateOfReturnExpPrm)
                    .Parameters.Add(DateOfReturnPrm)
                    .Parameters.Add(UserCodePrm)
                    .Parameters.Add(MemoPrm)
                    ' Adding prmReturn last gives this branch the same @Result handling as the
                    ' other branches.
                    .Parameters.Add(prmReturn)

                End With

            ' This branch moves a temporary rent entry into the final history. It sends the same
            ' fields as 貸出履歴 except the department and disease parameters, which this procedure
            ' does not receive.
            Case enm履歴一覧.貸出TEMP2Real

                ' This branch reads the same Params_RentHistory type as 貸出履歴. A caller can fill
                ' one object and use it with either HistoryType.
                Dim p As Params_RentHistory

                p = New Params_RentHistory
                Dim EquipCodePrm As SqlParameter
                Dim ParentCodePrm As SqlParameter
                Dim SPD_CommodityCodePrm As SqlParameter
                Dim BihinNoPrm As SqlParameter
                Dim EquipNamePrm As SqlParameter
                Dim EquipPictPrm As SqlParameter
                Dim CategoryCodePrm As SqlParameter
                Dim CategoryNamePrm As SqlParameter
                Dim CategoryCodeSub1Prm As SqlParameter
                Dim CategoryNameSub1Prm As SqlParameter
                Dim CategoryCodeSub2Prm As SqlParameter
                Dim CategoryNameSub2Prm As SqlParameter
                Dim ModelCodePrm As SqlParameter
                Dim ModelPrm As SqlParameter
                Dim SeqNoPrm As SqlParameter
                Dim LotNoPrm As SqlParameter
                Dim SupplierCodePrm As SqlParameter
                Dim SupplierNamePrm As SqlParameter
                Dim SupplierKanaPrm As SqlParameter
                Dim MakerCodePrm As SqlParameter
                Dim MakerNamePrm As SqlParameter
                Dim MakerKanaPrm As SqlParameter
                Dim ManagementPostCodePrm As SqlParameter
                Dim ManagementPostNamePrm As SqlParameter
                Dim DispositionPostCodePrm As SqlParameter
                Dim DispositionPostNamePrm As SqlParameter
                Dim StatusCodePrm As SqlParameter
                Dim StatusNamePrm As SqlParameter
                Dim DateOfRentPrm As SqlParameter
                Dim DateOfReturnExpPrm As SqlParameter
                Dim DateOfReturnPrm As SqlParameter
                Dim ReturnedFlagPrm As SqlParameter
                Dim UserCodePrm As SqlParameter
                Dim UserNamePrm As SqlParameter
                Dim MemoPrm As SqlParameter

                strSQL = "SP_AddNew_RentHistory_Temp2Real"

                ' The widths and types match the 貸出履歴 branch parameter for parameter, so the two
                ' procedures accept the same value ranges.
                EquipCodePrm = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, ParameterDirection.Input)
                ParentCodePrm = New SqlParameter("@ParentCode", SqlDbType.VarChar, 17, ParameterDirection.Input)
                SPD_CommodityCodePrm = New SqlParameter("@SPD_CommodityCode", SqlDbType.VarChar, 8, ParameterDirection.Input)
                BihinNoPrm = New SqlParameter("@BihinNo", SqlDbType.VarChar, 50, ParameterDirection.Input)
                EquipNamePrm = New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                EquipPictPrm = New SqlParameter("@EquipPict", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                CategoryCodePrm = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, ParameterDirection.Input)
                CategoryNamePrm = New SqlParameter("@CategoryName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                CategoryCodeSub1Prm = New SqlParameter("@CategoryCodeSub1", SqlDbType.VarChar, 4, ParameterDirection.Input)
                CategoryNameSub1Prm = New SqlParameter("@CategoryNameSub1", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                CategoryCodeSub2Prm = New SqlParameter("@CategoryCodeSub2", SqlDbType.VarChar, 4, ParameterDirection.Input)
                CategoryNameSub2Prm = New SqlParameter("@CategoryNameSub2", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                ModelCodePrm = New SqlParameter("@ModelCode", SqlDbType.VarChar, 9, ParameterDirection.Input)
                ModelPrm = New SqlParameter("@Model", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                SeqNoPrm = New SqlParameter("@SeqNo", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                LotNoPrm = New SqlParameter("@LotNo", SqlDbType.VarChar, 50, ParameterDirection.Input)
                SupplierCodePrm = New SqlParameter("@SupplierCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                SupplierNamePrm = New SqlParameter("@SupplierName", SqlDbType.NVarChar, 40, ParameterDirection.Input)
                SupplierKanaPrm = New SqlParameter("@SupplierKana", SqlDbType.NVarChar, 40, ParameterDirection.Input)
                MakerCodePrm = New SqlParameter("@MakerCode", SqlDbType.Int, 8, ParameterDirection.Input)
                MakerNamePrm = New SqlParameter("@MakerName", SqlDbType.NVarChar, 20, ParameterDirection.Input)
                MakerKanaPrm = New SqlParameter("@MakerKana", SqlDbType.NVarChar, 20, ParameterDirection.Input)
                ManagementPostCodePrm = New SqlParameter("@ManagementPostCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                ManagementPostNamePrm = New SqlParameter("@ManagementPostName", SqlDbType.NVarChar, 40, ParameterDirection.Input)
                DispositionPostCodePrm = New SqlParameter("@DispositionPostCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                DispositionPostNamePrm = New SqlParameter("@DispositionPostName", SqlDbType.NVarChar, 40, ParameterDirection.Input)
                StatusCodePrm = New SqlParameter("@StatusCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                StatusNamePrm = New SqlParameter("@StatusName", SqlDbType.NVarChar, 16, ParameterDirection.Input)
                DateOfRentPrm = New SqlParameter("@DateOfRent", SqlDbType.DateTime, 4, ParameterDirection.Input)
                DateOfReturnExpPrm = New SqlParameter("@DateOfReturnExp", SqlDbType.DateTime, 4, ParameterDirection.Input)
                DateOfReturnPrm = New SqlParameter("@DateOfReturn", SqlDbType.DateTime, 4, ParameterDirection.Input)
                ReturnedFlagPrm = New SqlParameter("@ReturnedFlag", SqlDbType.Bit, 2, ParameterDirection.Input)
                UserCodePrm = New SqlParameter("@UserCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                UserNamePrm = New SqlParameter("@UserName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                MemoPrm = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)

                ' The caller's object replaces the instance created above. The type check happens
                ' here, before the Try.
                p = pParams

                strSQL = "SP_AddNew_RentHistory_Temp2Real"

                With p

                    EquipCodePrm.Value = .EquipCode
                    ParentCodePrm.Value = .ParentCode
                    SPD_CommodityCodePrm.Value = .SPD_CommodityCode
                    BihinNoPrm.Value = .BihinNo
                    EquipNamePrm.Value = .EquipName
                    EquipPictPrm.Value = .EquipPict
                    CategoryCodePrm.Value = .CategoryCode
                    CategoryNamePrm.Value = .CategoryName
                    CategoryCodeSub1Prm.Value = .CategoryCodeSub1
                    CategoryNameSub1Prm.Value = .CategoryNameSub1
                    CategoryCodeSub2Prm.Value = .CategoryCodeSub2
                    CategoryNameSub2Prm.Value = .CategoryNameSub2
                    ModelCodePrm.Value = .ModelCode
                    ModelPrm.Value = .Model
                    SeqNoPrm.Value = .SeqNo
                    LotNoPrm.Value = .LotNo
                    SupplierCodePrm.Value = .SupplierCode
                    SupplierNamePrm.Value = .SupplierName
                    SupplierKanaPrm.Value = .SupplierKana
                    MakerCodePrm.Value = .MakerCode
                    MakerNamePrm.Value = .MakerName
                    MakerKanaPrm.Value = .MakerKana
                    ManagementPostCodePrm.Value = .ManagementPostCode
                    ManagementPostNamePrm.Value = .ManagementPostName
                    DispositionPostCodePrm.Value = .DispositionPostCode
                    DispositionPostNamePrm.Value = .DispositionPostName
                    StatusCodePrm.Value = .StatusCode
                    StatusNamePrm.Value = .StatusName
                    ' DateOfRent is again sent without a NULL check. An unset date fails at
                    ' execution because the SQL datetime type rejects it, and the failure ends in
                    ' -1.
                    DateOfRentPrm.Value = .DateOfRent

                    If .DateOfReturnExp = Nothing Then
                        DateOfReturnExpPrm.Value = DBNull.Value
                    Else
                        DateOfReturnExpPrm.Value = .DateOfReturnExp
                    End If

                    If .DateOfReturn = Nothing Then
                        DateOfReturnPrm.Value = DBNull.Value
                    Else
                        DateOfReturnPrm.Value = .DateOfReturn
                    End If

                    ' ReturnedFlag and the return dates are copied unchanged from the caller.
                    ' Nothing in this branch derives one from the other.
                    ReturnedFlagPrm.Value = .ReturnedFlag
                    UserCodePrm.Value = .UserCode
                    UserNamePrm.Value = .UserName
                    ' The memo is sent as given, the same as in 貸出履歴. An empty memo is stored as
                    ' an empty string, while the 貸出TEMP branch would store NULL.
                    MemoPrm.Value = .Memo

                End With

                ' The parameter list mirrors the assignments above. Any field added to the With
                ' block also needs its own Parameters.Add here, or it is never sent.
                With cmd

                    .CommandText = strSQL

                    .Parameters.Add(EquipCodePrm)
                    .Parameters.Add(ParentCodePrm)
                    .Parameters.Add(SPD_CommodityCodePrm)
                    .Parameters.Add(BihinNoPrm)
                    .Parameters.Add(EquipNamePrm)
                    .Parameters.Add(EquipPictPrm)
                    .Parameters.Add(CategoryCodePrm)
                    .Parameters.Add(CategoryNamePrm)
                    .Parameters.Add(CategoryCodeSub1Prm)
                    .Parameters.Add(CategoryNameSub1Prm)
                    .Parameters.Add(CategoryCodeSub2Prm)
                    .Parameters.Add(CategoryNameSub2Prm)
                    .Parameters.Add(ModelCodePrm)
                    .Parameters.Add(ModelPrm)
                    .Parameters.Add(SeqNoPrm)
                    .Parameters.Add(LotNoPrm)
                    .Parameters.Add(SupplierCodePrm)
                    .Parameters.Add(SupplierNamePrm)
                    .Parameters.Add(SupplierKanaPrm)
                    .Parameters.Add(MakerCodePrm)
                    .Parameters.Add(MakerNamePrm)
                    .Parameters.Add(MakerKanaPrm)
                    .Parameters.Add(ManagementPostCodePrm)
                    .Parameters.Add(ManagementPostNamePrm)
                    .Parameters.Add(DispositionPostCodePrm)
                    .Parameters.Add(DispositionPostNamePrm)
                    .Parameters.Add(StatusCodePrm)
                    .Parameters.Add(StatusNamePrm)
                    .Parameters.Add(DateOfRentPrm)
                    .Parameters.Add(DateOfReturnExpPrm)
                    .Parameters.Add(DateOfReturnPrm)
                    .Parameters.Add(ReturnedFlagPrm)
                    .Parameters.Add(UserCodePrm)
                    .Parameters.Add(UserNamePrm)
                    .Parameters.Add(MemoPrm)
                    ' The output parameter is added last here, as in the temporary branches.
                    .Parameters.Add(prmReturn)

                End With


            ' This branch records a periodic check into a temporary table. The row ID, equipment
            ' number, dates, hours, cost, evaluation, user and memo are all read from
            ' PeriodicCheckHistory_Temp.
            Case enm履歴一覧.定期点検STemp

                Dim p As PeriodicCheckHistory_Temp
                Dim PeriodicCheckHistoryID_TempPrm As SqlParameter
                Dim EquipNoPrm As SqlParameter
                Dim PeriodicCheckCodePrm As SqlParameter
                Dim DateOfStartPrm As SqlParameter
                Dim DateOfEndPrm As SqlParameter
                Dim OperationHourPrm As SqlParameter
                Dim DivisionCodePrm As SqlParameter
                Dim CostPrm As SqlParameter
                Dim EvaluationPrm As SqlParameter
                Dim UserCodePrm As SqlParameter
                Dim MemoPrm As SqlParameter

                ' The argument must be a PeriodicCheckHistory_Temp. Any other type fails here,
                ' outside the Try.
                p = pParams
                strSQL = "SP_AddNew_PeriodicCheckHistory_Temp"

                ' The procedure parameter is named @ID_Temp, not after the variable, and binding
                ' uses this string.
                PeriodicCheckHistoryID_TempPrm = New SqlParameter("@ID_Temp", SqlDbType.Int, 8, ParameterDirection.Input)
                ' This procedure calls the equipment parameter @EquipNo, not @EquipCode. The
                ' 17-character width is the same.
                EquipNoPrm = New SqlParameter("@EquipNo", SqlDbType.VarChar, 17, ParameterDirection.Input)
                PeriodicCheckCodePrm = New SqlParameter("@PeriodicCheckCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                DateOfStartPrm = New SqlParameter("@DateOfStart", SqlDbType.DateTime, 4, ParameterDirection.Input)
                DateOfEndPrm = New SqlParameter("@DateOfEnd", SqlDbType.DateTime, 4, ParameterDirection.Input)
                ' OperationHour is Int, so operating hours up to 2147483647 fit. The later
                ' 定期点検STemp2Real branch sends the same kind of value as @OperationTime.
                OperationHourPrm = New SqlParameter("@OperationHour", SqlDbType.Int, 8, ParameterDirection.Input)
                DivisionCodePrm = New SqlParameter("@DivisionCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                ' Money keeps four decimal places, and the given Size has no effect on it.
                CostPrm = New SqlParameter("@Cost", SqlDbType.Money, 9, ParameterDirection.Input)
                EvaluationPrm = New SqlParameter("@Evaluation", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                UserCodePrm = New SqlParameter("@UserCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                MemoPrm = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)

                With p
                    ' 定期点検履歴ID goes to @ID_Temp as an Int input. The caller supplies the temporary
                    ' row ID.
                    PeriodicCheckHistoryID_TempPrm.Value = .定期点検履歴ID
                    EquipNoPrm.Value = .管理No
                    PeriodicCheckCodePrm.Value = .定期点検コード
                    ' The check start date has no NULL mapping, so 定期点検開始日 must be a valid SQL
                    ' datetime. The end date below may be unset.
                    DateOfStartPrm.Value = .定期点検開始日

                    If .定期点検終了日 = Nothing Then
                        ' An unfinished check, whose 定期点検終了日 is unset, is stored with a NULL end
                        ' date instead of the out-of-range 0001-01-01.
                        DateOfEndPrm.Value = DBNull.Value
                    Else
                        DateOfEndPrm.Value = .定期点検終了日
                    End If

                    OperationHourPrm.Value = .点検時運転時間
                    DivisionCodePrm.Value = .定期点検区分コード
                    ' 保守費用 is sent as Money, so a cost such as 1234.56789 is stored as 1234.5679.
                    CostPrm.Value = .保守費用
                    ' The evaluation is assigned without conversion here. The SmallInt range check
                    ' happens only when the command executes.
                    EvaluationPrm.Value = .点検結果評価
                    UserCodePrm.Value = .ユーザコード

                    If .備考 = "" Then
                        ' Both an empty remark and a Nothing remark end up as NULL, matching the
                        ' 貸出TEMP branch.
                        MemoPrm.Value = DBNull.Value
                    Else
                        MemoPrm.Value = .備考
                    End If

                End With

                ' This block attaches the parameters to the same cmd used by every branch. Only
                ' one branch runs per call, so no parameter name appears twice.
                With cmd
                    .CommandText = strSQL
                    .Parameters.Add(PeriodicCheckHistoryID_TempPrm)
                    .Parameters.Add(EquipNoPrm)
                    .Parameters.Add(PeriodicCheckCodePrm)
                    .Parameters.Add(DateOfStartPrm)
                    .Parameters.Add(DateOfEndPrm)
                    .Parameters.Add(OperationHourPrm)
                    .Parameters.Add(DivisionCodePrm)
                    .Parameters.Add(CostPrm)
                    .Parameters.Add(EvaluationPrm)
                    .Parameters.Add(UserCodePrm)
                    .Parameters.Add(MemoPrm)
                    ' @Result again carries the procedure's outcome back to the caller.
                    .Parameters.Add(prmReturn)
                End With

            ' This branch moves a periodic-check entry into the final history. The management and
            ' disposition post codes and names are read from the nested 機器情報, which must be
            ' populated before the call.
            Case enm履歴一覧.定期点検STemp2Real


                ' PeriodicHistory differs from PeriodicCheckHistory_Temp. It carries names as well
                ' as codes, the next check date, and a nested 機器情報 object for the post data.
                Dim p As PeriodicHistory
                strSQL = "SP_AddNew_PeriodicCheckHistory_Temp2Real"

                ' This instance is replaced when pParams is assigned below.
                p = New PeriodicHistory

                Dim EquipCodePrm As SqlParameter
                Dim PeriodicCheckCodePrm As SqlParameter
                Dim PeriodicCheckNamePrm As SqlParameter
                Dim DateOfCheckStartPrm As SqlParameter
                Dim DateOfCheckEndPrm As SqlParameter
                Dim DateOfNextCheckPrm As SqlParameter
                Dim ManagementPostCodePrm As SqlParameter
                Dim ManagementPostNamePrm As SqlParameter
                Dim DispositionPostCodePrm As SqlParameter
                Dim DispositionPostNamePrm As SqlParameter
                Dim UserCodePrm As SqlParameter
                Dim OperationTimePrm As SqlParameter
                Dim MemoPrm As SqlParameter
                Dim MemoIDPrm As SqlParameter
                Dim CostPrm As SqlParameter
                Dim EvaluationPrm As SqlParameter

                ' A pParams of any other type fails this conversion before the Try block starts.
                p = pParams

                EquipCodePrm = New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, ParameterDirection.Input)
                PeriodicCheckCodePrm = New SqlParameter("@PeriodicCheckCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                ' PeriodicCheckName allows 32 characters and is sent alongside the code, so the
                ' name is stored with the history row.
                PeriodicCheckNamePrm = New SqlParameter("@PeriodicCheckName", SqlDbType.NVarChar, 32, ParameterDirection.Input)
                DateOfCheckStartPrm = New SqlParameter("@DateOfCheckStart", SqlDbType.DateTime, 4, ParameterDirection.Input)
                DateOfCheckEndPrm = New SqlParameter("@DateOfCheckEnd", SqlDbType.DateTime, 4, ParameterDirection.Input)
                DateOfNextCheckPrm = New SqlParameter("@DateOfNextCheck", SqlDbType.DateTime, 4, ParameterDirection.Input)
                ManagementPostCodePrm = New SqlParameter("@ManagementPostCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                ManagementPostNamePrm = New SqlParameter("@ManagementPostName", SqlDbType.NVarChar, 40, ParameterDirection.Input)
                DispositionPostCodePrm = New SqlParameter("@DispositionPostCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                DispositionPostNamePrm = New SqlParameter("@DispositionPostName", SqlDbType.NVarChar, 40, ParameterDirection.Input)
                UserCodePrm = New SqlParameter("@UserCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                ' The hours parameter is @OperationTime here and Int, as @OperationHour was in the
                ' temporary branch.
                OperationTimePrm = New SqlParameter("@OperationTime", SqlDbType.Int, 8, ParameterDirection.Input)
                MemoPrm = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                ' @MemoID receives 定期点検区分ID below, as a SmallInt.
                MemoIDPrm = New SqlParameter("@MemoID", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                CostPrm = New SqlParameter("@Cost", SqlDbType.Money, 9, ParameterDirection.Input)
                EvaluationPrm = New SqlParameter("@Evaluation", SqlDbType.SmallInt, 16, ParameterDirection.Input)

                With p
                    ' 管理No goes to @EquipCode here, while the temporary periodic procedure names
                    ' it @EquipNo.
                    EquipCodePrm.Value = .管理No
                    PeriodicCheckCodePrm.Value = .定期点検コード
                    PeriodicCheckNamePrm.Value = .定期点検名
                    ' 点検開始日 is sent without a NULL check, so it must be a valid SQL datetime.
                    DateOfCheckStartPrm.Value = .点検開始日

                    If .点検終了日 = Nothing Then
                        ' An unset end date becomes NULL, which lets a check without an end date
                        ' be stored.
                        DateOfCheckEndPrm.Value = DBNull.Value
                    Else
                        DateOfCheckEndPrm.Value = .点検終了日
                    End If

                    ' Unlike the end date above, the next check date has no NULL mapping, so it
                    ' must be set.
                    DateOfNextCheckPrm.Value = .次回点検年月日
                    ' The post codes and names are copied from the equipment record the caller
                    ' attached. If they are stale, the history row keeps those stale values.
                    ManagementPostCodePrm.Value = .機器情報.管理部署コード
                    ManagementPostNamePrm.Value = .機器情報.管理部署名
                    DispositionPostCodePrm.Value = .機器情報.配備部署コード
                    DispositionPostNamePrm.Value = .機器情報.配備部署名
                    ' The user is taken from 登録者ユーザコード, which means the registering user. It does
                    ' not come from a general user field.
                    UserCodePrm.Value = .登録者ユーザコード
                    ' 点検時運転時間 goes into an Int parameter, so values up to 2147483647 fit.
                    OperationTimePrm.Value = .点検時運転時間

                    ' The memo goes through Common.DBNull2ZeroStr instead of the empty-to-NULL
                    ' check that 定期点検STemp uses.
                    MemoPrm.Value = Common.DBNull2ZeroStr(.定期点検履歴備考)

                    ' The 定期点検区分ID value is sent as @MemoID. The name mismatch has to be kept,
                    ' because binding uses the string "@MemoID".
                    MemoIDPrm.Value = .定期点検区分ID
                    ' The cost is rounded to four decimal places as Money, as in the temporary
                    ' branch.
                    CostPrm.Value = .保守費用
                    ' CInt narrows 評価 for the SmallInt parameter, so the value must fit within
                    ' -32768 to 32767.
                    EvaluationPrm.Value = CInt(.評価)
                End With

                ' This block attaches the sixteen parameters built above, followed by @Result.
                With cmd

                    .CommandText = strSQL
                    .Parameters.Add(EquipCodePrm)
                    .Parameters.Add(PeriodicCheckCodePrm)
                    .Parameters.Add(PeriodicCheckNamePrm)
                    .Parameters.Add(DateOfCheckStartPrm)
                    .Parameters.Add(DateOfCheckEndPrm)
                    .Parameters.Add(DateOfNextCheckPrm)
                    .Parameters.Add(ManagementPostCodePrm)
                    .Parameters.Add(ManagementPostNamePrm)
                    .Parameters.Add(DispositionPostCodePrm)
                    .Parameters.Add(DispositionPostNamePrm)
                    .Parameters.Add(UserCodePrm)
                    .Parameters.Add(OperationTimePrm)
                    .Parameters.Add(MemoPrm)
                    .Parameters.Add(MemoIDPrm)
                    .Parameters.Add(CostPrm)
                    .Parameters.Add(EvaluationPrm)
                    ' Without this line the procedure's @Result would not come back, and the
                    ' return value would not be set from it.
                    .Parameters.Add(prmReturn)

                End With

        End Select


        ' Only execution and reading @Result are protected. Parameter construction and argument
        ' conversion happen above, so their exceptions are not turned into -1.
        Try
            With cmd

                ' For a stored-procedure call, CommandText holds only the procedure name assigned
                ' in the branch above.
                .CommandType = CommandType.StoredProcedure
                ' The command uses the shared connection that was opened at the top of the
                ' function. It is left open afterward for other callers.
                .Connection = GlobalDefinitions.Definitions.GdbCONN
                ' ExecuteNonQuery runs the procedure. Output parameter values are filled only
                ' after it returns, so @Result can be read only after this line.
                AddNewHistory = .ExecuteNonQuery
                ' The caller receives the procedure's @Result output, not the affected-row count.
                ' Option Strict Off narrows the float to Long with banker's rounding, so 2.5
                ' becomes 2 and 3.5 becomes 4. If the procedure leaves @Result unset, its DBNull
                ' value cannot convert, and the general handler below returns -1.
                AddNewHistory = prmReturn.Value

            End With
        Catch ex As SqlException
            ' SqlException is caught before Exception because it derives from Exception. In the
            ' reverse order, database errors would reach the general handler instead. Inside a
            ' Catch, Err.Number and Err.Description reflect the caught exception.
            AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            ' The user sees a modal stop-icon dialog before -1 is returned. Callers that check for
            ' -1 therefore do not need to show their own message.
            MessageBox.Show("データベースの更新処理が失敗しました。", "処理の終了", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            ' Every error caught here ends in -1, after the log entry and the message box.
            AddNewHistory = -1
        Catch ex As Exception
            ' This handler catches failures that are not SqlExceptions. Examples are a DBNull
            ' @Result that cannot convert to Long, and a parameter value the client cannot convert
            ' to its declared type. The log entry carries only the method name, with no (SQLError)
            ' tag.
            AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            MessageBox.Show("データベースの更新処理が失敗しました。", "処理の終了", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            AddNewHistory = -1
        Finally
            ' The Finally block runs after success and after both handlers. It only clears the
            ' local reference and leaves GdbCONN open.
            cmd = Nothing
        End Try

    End Function

End Module
