' Writes one master record to SQL Server through a stored procedure chosen by the master kind. For
' newly added category records, it then seeds a colour row. UpdateMaster casts the untyped params
' object to the card type that matches the master kind. It fills named input parameters, turning
' most empty text fields into DBNull, and runs the procedure on the shared connection
' Definitions.GdbCONN, opening it first if it is not open. Any exception in that phase is logged
' through [Error].AppendLogFile and gives a result of -1. Otherwise the affected-row count from
' ExecuteNonQuery is returned. Only after a successful call does a second, unguarded step insert
' an M_CategoryColor row with R, G and B all 0 for a new S_Category or SubCategory code, reusing
' the connection the first step left open.
Imports System.Data.SqlClient
Imports GlobalDefinitions
Imports System.Reflection
Imports AldaDex.Win.Controls

Partial Module ADO

    ''' <summary>
    ''' マスタへの登録・更新を行う。但し、ユーザー設定項目Y方向などの更新は行わない。
    ''' </summary>
    ''' <param name="params">マスタにより、内容は異なる。</param>
    ''' <param name="master">マスタの種類を指定する。</param>
    ''' <returns>返り値は、影響された行数である。</returns>
    Public Function UpdateMaster(params As Object, master As Definitions.enmマスタ) As Integer
        ' Switches the mouse pointer to the wait cursor while the database calls below block the
        ' calling thread.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Set by whichever Case runs and applied as the command text only after the Select, so
        ' every branch that does not return must assign it before falling through.
        Dim procName As String
        Dim cmd As SqlCommand = Nothing
        ' Holds either the row count from ExecuteNonQuery or -1 after a caught exception; this
        ' single value is what the function hands back.
        Dim ret As Integer
        ' Becomes True only once ExecuteNonQuery has returned without throwing. It gates the
        ' colour-row step after the Try, so a failed call or an unsupported master never seeds a
        ' colour row.
        Dim succeeded As Boolean = False
        Try
            ' The connection is a shared global that this function opens on demand and leaves
            ' open. The colour insert after the Try depends on that, because it reuses the same
            ' connection without checking its state.
            If Definitions.GdbCONN.State <> ConnectionState.Open Then
                Definitions.GdbCONN.Open()
            End If
            ' One command object serves the whole procedure call. It is disposed in the Finally
            ' whether the call succeeds, throws, or the Case Else returns early.
            cmd = New SqlCommand
            cmd.Connection = Definitions.GdbCONN
            ' With StoredProcedure the command text is only the procedure name set after the
            ' Select. SqlClient binds each parameter to the procedure by its @name, not by the
            ' order of the Parameters.Add calls, so the differing orders in the branches below do
            ' not matter.
            cmd.CommandType = CommandType.StoredProcedure

            ' Each Case casts params to the card type it expects. Passing an object of another
            ' type makes DirectCast throw InvalidCastException, which the general Catch logs and
            ' turns into -1 before any SQL runs.
            Select Case master
                Case Definitions.enmマスタ.S_Category
                    procName = "SP_Update_Category"

                    ' Category codes go over as VarChar(4) text rather than a number, so the code
                    ' reaches the procedure exactly as the card holds it.
                    Dim prmCategoryCode = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, ParameterDirection.Input)
                    Dim prmCategoryName = New SqlParameter("@CategoryName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    ' Every branch sends the add/update choice as a Bit named @IsAddNew; the
                    ' procedure decides from it whether to insert or update.
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' ToString keeps the code as text. If the card holds "0012", the procedure
                    ' receives "0012", whereas the Integer.Parse branches further down would send
                    ' 12. A string longer than the declared Size of 4 is cut to its first four
                    ' characters by SqlClient.
                    prmCategoryCode.Value = DirectCast(params, CodeNameMemo).Code.ToString
                    prmCategoryName.Value = DirectCast(params, CodeNameMemo).Name
                    ' An empty memo is sent as SQL NULL instead of an empty string. Memo.Length is
                    ' read directly, so a memo of Nothing raises NullReferenceException here and
                    ' ends in the general Catch with a result of -1.
                    If DirectCast(params, CodeNameMemo).Memo.Length = 0 Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CodeNameMemo).Memo
                    End If
                    ' True asks the procedure to insert a new row and False to update an existing
                    ' one. After the Try, the same flag decides whether a colour row is inserted
                    ' for this code.
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmCategoryCode)
                    cmd.Parameters.Add(prmCategoryName)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.SubCategory
                    ' Sub-categories use the same @CategoryCode, @CategoryName and @Memo names as
                    ' S_Category but read them from a CategoryCard and add @SortOrder.
                    procName = "SP_Update_SubCategory"

                    Dim prmCategoryCode = New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, ParameterDirection.Input)
                    Dim prmCategoryName = New SqlParameter("@CategoryName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmSortOrder = New SqlParameter("@SortOrder", SqlDbType.Int, 8, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' As with S_Category, the code goes over as text. The CategoryCard read here
                    ' is also what the colour-row step after the Try reads for this master.
                    prmCategoryCode.Value = DirectCast(params, CategoryCard).CategoryCode.ToString
                    prmCategoryName.Value = DirectCast(params, CategoryCard).CategoryName
                    ' Same empty-to-NULL rule as above; a Nothing memo throws at .Length before
                    ' the procedure is called.
                    If DirectCast(params, CategoryCard).Memo.Length = 0 Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CategoryCard).Memo
                    End If
                    ' SortOrder is passed through exactly as the card holds it; nothing here
                    ' checks or renumbers it.
                    prmSortOrder.Value = DirectCast(params, CategoryCard).SortOrder
                    prmIsAddNew.Value = DirectCast(params, CategoryCard).IsAddNew


                    cmd.Parameters.Add(prmCategoryCode)
                    cmd.Parameters.Add(prmCategoryName)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmSortOrder)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.From機種マスタ
                    ' Model master: besides the memo, it is the only branch here with two further
                    ' optional text fields, each sent as NULL when empty.
                    procName = "SP_Update_Model"

                    ' Model and maker codes are Int parameters, unlike the SmallInt codes used for
                    ' most other masters in this function.
                    Dim prmModelCode = New SqlParameter("@ModelCode", SqlDbType.Int, 8, ParameterDirection.Input)
                    Dim prmName = New SqlParameter("@ModelName", SqlDbType.VarChar, 50, ParameterDirection.Input)
                    Dim prmMakerCode = New SqlParameter("@MakerCode", SqlDbType.Int, 8, ParameterDirection.Input)
                    Dim prmCurrentNo = New SqlParameter("@CurrentSeqNo", SqlDbType.Int, 8, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmCheckAfterReturn = New SqlParameter("@CheckAfterReturn", SqlDbType.Bit, 2, ParameterDirection.Input)
                    Dim prmTemplate_Periodic = New SqlParameter("@Template_PeriodicCheck", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmTemplate_Daily = New SqlParameter("@Template_DailyCheck", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' Values are filled in a different order from the declarations and the Add
                    ' calls. Because binding is by name, the order has no effect on what the
                    ' procedure receives.
                    prmMakerCode.Value = DirectCast(params, ModelCard).MakerCode
                    prmModelCode.Value = DirectCast(params, ModelCard).ModelCode
                    prmName.Value = DirectCast(params, ModelCard).ModelName
                    prmCheckAfterReturn.Value = DirectCast(params, ModelCard).CheckAfterReturn
                    ' The card's CurrentNo is what the procedure receives as @CurrentSeqNo.
                    prmCurrentNo.Value = DirectCast(params, ModelCard).CurrentNo
                    If DirectCast(params, ModelCard).Memo.Length = 0 Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, ModelCard).Memo
                    End If
                    ' Both template fields follow the memo rule: "" becomes NULL, and a Nothing
                    ' value throws at .Length, which ends the call with -1 before anything is
                    ' executed.
                    If DirectCast(params, ModelCard).Template_PeriodicCheck.Length = 0 Then
                        prmTemplate_Periodic.Value = DBNull.Value
                    Else
                        prmTemplate_Periodic.Value = DirectCast(params, ModelCard).Template_PeriodicCheck
                    End If
                    If DirectCast(params, ModelCard).Template_DailyCheck.Length = 0 Then
                        prmTemplate_Daily.Value = DBNull.Value
                    Else
                        prmTemplate_Daily.Value = DirectCast(params, ModelCard).Template_DailyCheck
                    End If
                    ' The add flag for models comes from the ModelCard. No colour row or other
                    ' follow-up step exists for this master after the Try.
                    prmIsAddNew.Value = DirectCast(params, ModelCard).IsAddNew

                    ' Add order differs from both the declaration and value order above; each
                    ' parameter still reaches the procedure under its own @name.
                    cmd.Parameters.Add(prmModelCode)
                    cmd.Parameters.Add(prmName)
                    cmd.Parameters.Add(prmMakerCode)
                    cmd.Parameters.Add(prmCheckAfterReturn)
                    cmd.Parameters.Add(prmCurrentNo)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmTemplate_Periodic)
                    cmd.Parameters.Add(prmTemplate_Daily)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.M_ClassDiv
                    ' From here on, several masters share the CodeNameMemo card but need a numeric
                    ' code, so they parse the card's Code text first.
                    procName = "SP_Update_ClassDiv"

                    ' SmallInt codes accept -32768 to 32767; larger parsed values cannot be sent
                    ' through this parameter.
                    Dim prmClassDivCode = New SqlParameter("@ClassDivCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmClassDivName = New SqlParameter("@ClassDivName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' Integer.Parse turns the text code into a number. "7" and " 7 " both give 7,
                    ' since surrounding white space is allowed, but "" or "A7" throws
                    ' FormatException, caught below as -1. A value such as 40000 parses but fails
                    ' when SqlClient converts it to SmallInt at execution.
                    prmClassDivCode.Value = Integer.Parse(DirectCast(params, CodeNameMemo).Code)
                    prmClassDivName.Value = DirectCast(params, CodeNameMemo).Name
                    If DirectCast(params, CodeNameMemo).Memo.Length = 0 Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CodeNameMemo).Memo
                    End If
                    ' The add flag is read from the same card as the code, so one CodeNameMemo
                    ' instance fully describes the row.
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmClassDivCode)
                    cmd.Parameters.Add(prmClassDivName)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)


                Case Definitions.enmマスタ.M_Status
                    ' Status master, same shape as ClassDiv except that the name is sent as
                    ' @Status.
                    procName = "SP_Update_Status"

                    Dim prmStatusCode = New SqlParameter("@StatusCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    ' @Status is declared NVarChar(16), narrower than the 50 used for most name
                    ' parameters here. SqlClient cuts a longer status name to its first 16
                    ' characters.
                    Dim prmStatusName = New SqlParameter("@Status", SqlDbType.NVarChar, 16, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' Same parse rule as ClassDiv: a non-numeric code throws before any parameter
                    ' is added to the command.
                    prmStatusCode.Value = Integer.Parse(DirectCast(params, CodeNameMemo).Code)
                    prmStatusName.Value = DirectCast(params, CodeNameMemo).Name
                    If DirectCast(params, CodeNameMemo).Memo.Length = 0 Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CodeNameMemo).Memo
                    End If
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmStatusCode)
                    cmd.Parameters.Add(prmStatusName)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.M_MaintenanceDivision
                    ' MaintenanceDivision reuses CodeNameMemo but maps the card's fields
                    ' differently from the other CodeNameMemo masters.
                    procName = "SP_Update_MaintenanceDivision"

                    Dim prmMainteDivCode = New SqlParameter("@MainteDivCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    ' Both text parameters are limited to 20 characters, and SqlClient cuts longer
                    ' values to that length.
                    Dim prmMainteDivName = New SqlParameter("@MainteDivision", SqlDbType.NVarChar, 20, ParameterDirection.Input)
                    Dim prmCauseDivName = New SqlParameter("@CauseDivision", SqlDbType.NVarChar, 20, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' The code is parsed the same way as for ClassDiv, so " 3" becomes 3 and "x3"
                    ' ends the call with -1.
                    prmMainteDivCode.Value = Integer.Parse(DirectCast(params, CodeNameMemo).Code)
                    prmMainteDivName.Value = DirectCast(params, CodeNameMemo).Name
                    ' For this master the card's Memo carries the cause division rather than a
                    ' free memo. It is sent as it stands with no empty-to-NULL step, so an empty
                    ' memo is stored as an empty string.
                    prmCauseDivName.Value = DirectCast(params, CodeNameMemo).Memo
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmMainteDivCode)
                    cmd.Parameters.Add(prmMainteDivName)
                    cmd.Parameters.Add(prmCauseDivName)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.M_Maintenance
                    ' Maintenance master: the code is parsed to SmallInt, and the card's Name is
                    ' sent as @MaintenanceDivision, limited to 32 characters.
                    procName = "SP_Update_Maintenance"

                    Dim prmMainteCode = New SqlParameter("@MaintenanceCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmMainteDivision = New SqlParameter("@MaintenanceDivision", SqlDbType.NVarChar, 32, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    prmMainteCode.Value = Integer.Parse(DirectCast(params, CodeNameMemo).Code)
                    prmMainteDivision.Value = DirectCast(params, CodeNameMemo).Name
                    ' Optional memo handled like the other masters: empty becomes NULL, and
                    ' Nothing throws.
                    If DirectCast(params, CodeNameMemo).Memo.Length = 0 Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CodeNameMemo).Memo
                    End If
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmMainteCode)
                    cmd.Parameters.Add(prmMainteDivision)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.ArticleClass
                    ' ArticleClass master: numeric code, a name of up to 32 characters sent as
                    ' @ArticleClass, and an optional memo.
                    procName = "SP_Update_ArticleClass"

                    Dim prmArticleCode = New SqlParameter("@ArticleCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmArticleClass = New SqlParameter("@ArticleClass", SqlDbType.NVarChar, 32, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' A code such as "015" is parsed to 15, so leading zeros are not kept for this
                    ' master.
                    prmArticleCode.Value = Integer.Parse(DirectCast(params, CodeNameMemo).Code)
                    prmArticleClass.Value = DirectCast(params, CodeNameMemo).Name
                    If DirectCast(params, CodeNameMemo).Memo.Length = 0 Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CodeNameMemo).Memo
                    End If
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmArticleCode)
                    cmd.Parameters.Add(prmArticleClass)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.M_CheckResult
                    ' CheckResult master: the card's Name is what the procedure receives as
                    ' @CheckResult.
                    procName = "SP_Update_CheckResult"

                    Dim prmCheckCode = New SqlParameter("@CheckCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmResult = New SqlParameter("@CheckResult", SqlDbType.NVarChar, 32, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' Parsed like the other SmallInt codes; the value must fit -32768 to 32767 by
                    ' the time SqlClient converts it.
                    prmCheckCode.Value = Integer.Parse(DirectCast(params, CodeNameMemo).Code)
                    prmResult.Value = DirectCast(params, CodeNameMemo).Name
                    If DirectCast(params, CodeNameMemo).Memo.Length = 0 Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CodeNameMemo).Memo
                    End If
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmCheckCode)
                    cmd.Parameters.Add(prmResult)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.M_AbondonmentReason
                    ' The procedure and parameter names in this branch must match the database
                    ' objects exactly as written here; changing either side alone breaks the call.
                    procName = "SP_Update_AbondonmentReason"

                    Dim prmAbondonCode = New SqlParameter("@AbondonmentCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmAbondonReason = New SqlParameter("@AbondonmentReason", SqlDbType.NVarChar, 32, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' Numeric code parsed from text, the same as the preceding CodeNameMemo
                    ' masters.
                    prmAbondonCode.Value = Integer.Parse(DirectCast(params, CodeNameMemo).Code)
                    prmAbondonReason.Value = DirectCast(params, CodeNameMemo).Name
                    If DirectCast(params, CodeNameMemo).Memo.Length = 0 Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CodeNameMemo).Memo
                    End If
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmAbondonCode)
                    cmd.Parameters.Add(prmAbondonReason)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.StandbyDivision
                    ' StandbyDivision keeps its code as text, like the category masters, rather
                    ' than parsing it.
                    procName = "SP_Update_StandbyDivision"

                    ' VarChar(3): SqlClient cuts a code longer than three characters to its first
                    ' three.
                    Dim prmStandbyCode = New SqlParameter("@StandbyCode", SqlDbType.VarChar, 3, ParameterDirection.Input)
                    Dim prmStandbyDivision = New SqlParameter("@StandbyDivision", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' ToString keeps leading zeros, so "007" reaches the procedure as "007", not
                    ' 7.
                    prmStandbyCode.Value = DirectCast(params, CodeNameMemo).Code.ToString
                    prmStandbyDivision.Value = DirectCast(params, CodeNameMemo).Name
                    If DirectCast(params, CodeNameMemo).Memo.Length = 0 Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CodeNameMemo).Memo
                    End If
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmStandbyCode)
                    cmd.Parameters.Add(prmStandbyDivision)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.S_PeriodicCheckDivision
                    ' The PeriodicCheckDivision card carries a display colour as three separate
                    ' components alongside its memo fields.
                    procName = "SP_Update_PeriodicCheckDivision"

                    Dim prmMemoID = New SqlParameter("@MemoID", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmMemoDivision = New SqlParameter("@MemoDivision", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    ' Each colour channel is sent as a SmallInt. The values are passed as the card
                    ' holds them, with no range check in this function.
                    Dim prmColor_R = New SqlParameter("@Color_R", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmColor_G = New SqlParameter("@Color_G", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmColor_B = New SqlParameter("@Color_B", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' MemoID is turned into text although the parameter is SmallInt; SqlClient
                    ' converts it back to a number when the command runs, so 5 becomes "5" and
                    ' then 5.
                    prmMemoID.Value = DirectCast(params, PeriodicCheckDivisionCard).MemoID.ToString
                    prmMemoDivision.Value = DirectCast(params, PeriodicCheckDivisionCard).MemoDivision
                    If DirectCast(params, PeriodicCheckDivisionCard).Memo.Length = 0 Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, PeriodicCheckDivisionCard).Memo
                    End If
                    ' The add flag is set before the colours, but the assignment order has no
                    ' effect on the call.
                    prmIsAddNew.Value = DirectCast(params, PeriodicCheckDivisionCard).IsAddNew
                    prmColor_R.Value = DirectCast(params, PeriodicCheckDivisionCard).Color_R
                    prmColor_G.Value = DirectCast(params, PeriodicCheckDivisionCard).Color_G
                    prmColor_B.Value = DirectCast(params, PeriodicCheckDivisionCard).Color_B

                    cmd.Parameters.Add(prmMemoID)
                    cmd.Parameters.Add(prmMemoDivision)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmColor_R)
                    cmd.Parameters.Add(prmColor_G)
                    cmd.Parameters.Add(prmColor_B)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.ExMaintenanceDivision
                    ' ExMaintenanceDivision follows the ClassDiv pattern: parsed numeric code, a
                    ' name of up to 50 characters, and an optional memo.
                    procName = "SP_Update_ExMaintenanceDivision"

                    Dim prmExMainteDivCode = New SqlParameter("@ExMainteDivCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmExMainteDivision = New SqlParameter("@ExMainteDivision", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' A blank or non-numeric code throws FormatException here and ends the call
                    ' with -1.
                    prmExMainteDivCode.Value = Integer.Parse(DirectCast(params, CodeNameMemo).Code)
                    prmExMainteDivision.Value = DirectCast(params, CodeNameMemo).Name
                    If DirectCast(params, CodeNameMemo).Memo.Length = 0 Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CodeNameMemo).Memo
                    End If
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmExMainteDivCode)
                    cmd.Parameters.Add(prmExMainteDivision)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.Asset
                    ' Asset master, again the parsed-code, name and optional-memo pattern on a
                    ' CodeNameMemo card.
                    procName = "SP_Update_Asset"

                    Dim prmAssetCode = New SqlParameter("@AssetCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmAssetName = New SqlParameter("@AssetName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' The code must be numeric text; "12" becomes 12 for the SmallInt parameter.
                    prmAssetCode.Value = Integer.Parse(DirectCast(params, CodeNameMemo).Code)
                    prmAssetName.Value = DirectCast(params, CodeNameMemo).Name
                    If DirectCast(params, CodeNameMemo).Memo.Length = 0 Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CodeNameMemo).Memo
                    End If
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmAssetCode)
                    cmd.Parameters.Add(prmAssetName)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.CauseOfGeneration
                    procName = "SP_Update_CauseOfGeneration"


                Case Definitions.enmマスタ.User
                    ' User master. Here the empty-string handling for the name, password and memo
                    ' goes through Common.ZeroStr2DBNull instead of an inline test.
                    procName = "SP_Update_User"

                    Dim prmUserCode = New SqlParameter("@UserCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmUserName = New SqlParameter("@UserName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                    Dim prmLoginName = New SqlParameter("@LoginName", SqlDbType.VarChar, 50, ParameterDirection.Input)
                    Dim prmPassword = New SqlParameter("@Password", SqlDbType.VarChar, 50, ParameterDirection.Input)
                    Dim prmAuthorityCode = New SqlParameter("@AuthorityCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmPostCode = New SqlParameter("@PostCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmDisabled = New SqlParameter("@Disabled", SqlDbType.Bit, 2, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' UserCode is assigned from the card unchanged into a SmallInt parameter.
                    prmUserCode.Value = DirectCast(params, UserCard).UserCode
                    prmUserName.Value = Common.ZeroStr2DBNull(DirectCast(params, UserCard).UserName)
                    ' LoginID is sent as it stands, with no empty-string conversion, to the
                    ' parameter named @LoginName.
                    prmLoginName.Value = DirectCast(params, UserCard).LoginID
                    ' The procedure receives the card's EncodedPassword, passed through the same
                    ' helper as the name and memo.
                    prmPassword.Value = Common.ZeroStr2DBNull(DirectCast(params, UserCard).EncodedPassword)
                    prmAuthorityCode.Value = DirectCast(params, UserCard).AuthorityCode
                    prmPostCode.Value = DirectCast(params, UserCard).PostCode
                    prmMemo.Value = Common.ZeroStr2DBNull(DirectCast(params, UserCard).Memo)
                    ' Disabled goes over as a Bit next to IsAddNew, so an update can switch a user
                    ' off without removing the row.
                    prmDisabled.Value = DirectCast(params, UserCard).Disabled
                    prmIsAddNew.Value = DirectCast(params, UserCard).IsAddNew

                    cmd.Parameters.Add(prmUserCode)
                    cmd.Parameters.Add(prmUserName)
                    cmd.Parameters.Add(prmLoginName)
                    cmd.Parameters.Add(prmPassword)
                    cmd.Parameters.Add(prmAuthorityCode)
                    cmd.Parameters.Add(prmPostCode)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmDisabled)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.MakerInfo
                    ' Maker master, built from a MakerCard. Every optional text field is tested
                    ' with = "" rather than by length.
                    procName = "SP_Update_Maker"

                    ' The maker code is Int here, matching the @MakerCode type in the model
                    ' branch.
                    Dim prmMakerCode = New SqlParameter("@MakerCode", SqlDbType.Int, 8, ParameterDirection.Input)
                    Dim prmMakerName = New SqlParameter("@MakerName", SqlDbType.NVarChar, 20, ParameterDirection.Input)
                    Dim prmMakerKana = New SqlParameter("@MakerKana", SqlDbType.NVarChar, 20, ParameterDirection.Input)
                    Dim prmZIPCode = New SqlParameter("@ZIPCode", SqlDbType.VarChar, 8, ParameterDirection.Input)
                    Dim prmAddress = New SqlParameter("@Address", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                    Dim prmPhoneNo = New SqlParameter("@PhoneNo", SqlDbType.NVarChar, 13, ParameterDirection.Input)
                    Dim prmFAXNo = New SqlParameter("@FAXNo", SqlDbType.NVarChar, 13, ParameterDirection.Input)
                    Dim prmPerson = New SqlParameter("@PersonInCharge", SqlDbType.NVarChar, 32, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmMail = New SqlParameter("@Mail", SqlDbType.VarChar, 256, ParameterDirection.Input)
                    Dim prmURL = New SqlParameter("@URL", SqlDbType.VarChar, 256, ParameterDirection.Input)
                    Dim prmSortOrder = New SqlParameter("@SortOrder", SqlDbType.Int, 8, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    prmMakerCode.Value = DirectCast(params, MakerCard).MakerCode
                    ' In VB, comparing a string with "" also treats Nothing as equal. A Nothing
                    ' field therefore becomes NULL here instead of throwing, as the .Length tests
                    ' in earlier branches would.
                    If DirectCast(params, MakerCard).MakerName = "" Then
                        prmMakerName.Value = DBNull.Value
                    Else
                        prmMakerName.Value = DirectCast(params, MakerCard).MakerName
                    End If
                    If DirectCast(params, MakerCard).MakerKana = "" Then
                        prmMakerKana.Value = DBNull.Value
                    Else
                        prmMakerKana.Value = DirectCast(params, MakerCard).MakerKana
                    End If
                    ' ZIP code is VarChar(8); a longer value is cut to eight characters by
                    ' SqlClient.
                    If DirectCast(params, MakerCard).ZIPCode = "" Then
                        prmZIPCode.Value = DBNull.Value
                    Else
                        prmZIPCode.Value = DirectCast(params, MakerCard).ZIPCode
                    End If
                    If DirectCast(params, MakerCard).Address = "" Then
                        prmAddress.Value = DBNull.Value
                    Else
                        prmAddress.Value = DirectCast(params, MakerCard).Address
                    End If
                    If DirectCast(params, MakerCard).PhoneNo = "" Then
                        prmPhoneNo.Value = DBNull.Value
                    Else
                        prmPhoneNo.Value = DirectCast(params, MakerCard).PhoneNo
                    End If
                    If DirectCast(params, MakerCard).FAXNo = "" Then
                        prmFAXNo.Value = DBNull.Value
                    Else
                        prmFAXNo.Value = DirectCast(params, MakerCard).FAXNo
                    End If
                    If DirectCast(params, MakerCard).PersonInCharge = "" Then
                        prmPerson.Value = DBNull.Value
                    Else
                        prmPerson.Value = DirectCast(params, MakerCard).PersonInCharge
                    End If
                    If DirectCast(params, MakerCard).Memo = "" Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, MakerCard).Memo
                    End If
                    If DirectCast(params, MakerCard).Mail = "" Then
                        prmMail.Value = DBNull.Value
                    Else
                        prmMail.Value = DirectCast(params, MakerCard).Mail
                    End If
                    If DirectCast(params, MakerCard).URL = "" Then
                        prmURL.Value = DBNull.Value
                    Else
                        prmURL.Value = DirectCast(params, MakerCard).URL
                    End If
                    ' SortOrder and IsAddNew are the only values besides the code that skip the
                    ' empty-to-NULL test; they are sent unchanged.
                    prmSortOrder.Value = DirectCast(params, MakerCard).SortOrder
                    prmIsAddNew.Value = DirectCast(params, MakerCard).IsAddNew

                    ' The Add order follows the declarations; binding by name would tolerate any
                    ' order.
                    cmd.Parameters.Add(prmMakerCode)
                    cmd.Parameters.Add(prmMakerName)
                    cmd.Parameters.Add(prmMakerKana)
                    cmd.Parameters.Add(prmZIPCode)
                    cmd.Parameters.Add(prmAddress)
                    cmd.Parameters.Add(prmPhoneNo)
                    cmd.Parameters.Add(prmFAXNo)
                    cmd.Parameters.Add(prmPerson)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmMail)
                    cmd.Parameters.Add(prmURL)
                    cmd.Parameters.Add(prmSortOrder)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.SupplierInfo
                    ' Supplier master, parallel to the maker branch but with a SmallInt code and
                    ' wider name fields.
                    procName = "SP_Update_Supplier"

                    Dim prmSupplierCode = New SqlParameter("@SupplierCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmSupplierName = New SqlParameter("@SupplierName", SqlDbType.NVarChar, 40, ParameterDirection.Input)
                    Dim prmSupplierKana = New SqlParameter("@SupplierKana", SqlDbType.NVarChar, 40, ParameterDirection.Input)
                    Dim prmZIPCode = New SqlParameter("@ZIPCode", SqlDbType.VarChar, 8, ParameterDirection.Input)
                    Dim prmAddress = New SqlParameter("@Address", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    ' Phone and fax are VarChar(14) here, while the maker branch declares them
                    ' NVarChar(13).
                    Dim prmPhoneNo = New SqlParameter("@PhoneNo", SqlDbType.VarChar, 14, ParameterDirection.Input)
                    Dim prmFAXNo = New SqlParameter("@FAXNo", SqlDbType.VarChar, 14, ParameterDirection.Input)
                    Dim prmClerk = New SqlParameter("@PersonInCharge", SqlDbType.NVarChar, 32, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmMail = New SqlParameter("@Mail", SqlDbType.VarChar, 256, ParameterDirection.Input)
                    Dim prmURL = New SqlParameter("@URL", SqlDbType.VarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' The supplier code is sent unchanged; its SmallInt type matches @SupplierCode
                    ' in the parts branch.
                    prmSupplierCode.Value = DirectCast(params, SupplierCard).SupplierCode
                    ' The same = "" test as for makers applies, so both "" and Nothing become
                    ' NULL.
                    If DirectCast(params, SupplierCard).SupplierName = "" Then
                        prmSupplierName.Value = DBNull.Value
                    Else
                        prmSupplierName.Value = DirectCast(params, SupplierCard).SupplierName
                    End If
                    If DirectCast(params, SupplierCard).SupplierKana = "" Then
                        prmSupplierKana.Value = DBNull.Value
                    Else
                        prmSupplierKana.Value = DirectCast(params, SupplierCard).SupplierKana
                    End If
                    If DirectCast(params, SupplierCard).ZIPCode = "" Then
                        prmZIPCode.Value = DBNull.Value
                    Else
                        prmZIPCode.Value = DirectCast(params, SupplierCard).ZIPCode
                    End If
                    If DirectCast(params, SupplierCard).Address = "" Then
                        prmAddress.Value = DBNull.Value
                    Else
                        prmAddress.Value = DirectCast(params, SupplierCard).Address
                    End If
                    If DirectCast(params, SupplierCard).PhoneNo = "" Then
                        prmPhoneNo.Value = DBNull.Value
                    Else
                        prmPhoneNo.Value = DirectCast(params, SupplierCard).PhoneNo
                    End If
                    If DirectCast(params, SupplierCard).FAXNo = "" Then
                        prmFAXNo.Value = DBNull.Value
                    Else
                        prmFAXNo.Value = DirectCast(params, SupplierCard).FAXNo
                    End If
                    ' The card's Clerk field fills @PersonInCharge, the same parameter name the
                    ' maker branch fills from MakerCard.PersonInCharge.
                    If DirectCast(params, SupplierCard).Clerk = "" Then
                        prmClerk.Value = DBNull.Value
                    Else
                        prmClerk.Value = DirectCast(params, SupplierCard).Clerk
                    End If
                    If DirectCast(params, SupplierCard).Memo = "" Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, SupplierCard).Memo
                    End If
                    If DirectCast(params, SupplierCard).Mail = "" Then
                        prmMail.Value = DBNull.Value
                    Else
                        prmMail.Value = DirectCast(params, SupplierCard).Mail
                    End If
                    If DirectCast(params, SupplierCard).URL = "" Then
                        prmURL.Value = DBNull.Value
                    Else
                        prmURL.Value = DirectCast(params, SupplierCard).URL
                    End If
                    ' Only the code and the add flag are sent without the empty-to-NULL step.
                    prmIsAddNew.Value = DirectCast(params, SupplierCard).IsAddNew

                    cmd.Parameters.Add(prmSupplierCode)
                    cmd.Parameters.Add(prmSupplierName)
                    cmd.Parameters.Add(prmSupplierKana)
                    cmd.Parameters.Add(prmZIPCode)
                    cmd.Parameters.Add(prmAddress)
                    cmd.Parameters.Add(prmPhoneNo)
                    cmd.Parameters.Add(prmFAXNo)
                    cmd.Parameters.Add(prmClerk)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmMail)
                    cmd.Parameters.Add(prmURL)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.M_Facility
                    ' Facility master. The procedure name is used exactly as written and must
                    ' match the database object.
                    procName = "SP_Update_Facilitiy"

                    Dim prmCode = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmName = New SqlParameter("@FacilityName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' Code is assigned without Integer.Parse, leaving its conversion to SmallInt
                    ' to SqlClient at execution. A value it cannot convert fails inside
                    ' ExecuteNonQuery and is caught below, giving -1.
                    prmCode.Value = DirectCast(params, CodeNameMemo).Code
                    prmName.Value = DirectCast(params, CodeNameMemo).Name
                    ' The = "" test here also maps a Nothing memo to NULL.
                    If DirectCast(params, CodeNameMemo).Memo = "" Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CodeNameMemo).Memo
                    End If
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmCode)
                    cmd.Parameters.Add(prmName)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.Disease
                    ' Disease master: the name may be up to 256 characters, far wider than the
                    ' other name parameters in this function.
                    procName = "SP_Update_Disease"

                    Dim prmCode = New SqlParameter("@DiseaseCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmName = New SqlParameter("@DiseaseName", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' As with facilities, the code is left for SqlClient to convert to SmallInt
                    ' when the command runs.
                    prmCode.Value = DirectCast(params, CodeNameMemo).Code
                    prmName.Value = DirectCast(params, CodeNameMemo).Name
                    If DirectCast(params, CodeNameMemo).Memo = "" Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CodeNameMemo).Memo
                    End If
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmCode)
                    cmd.Parameters.Add(prmName)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.PostInfo
                    ' Post master, built from a PostCard that links the post to a facility by
                    ' FacilityCode.
                    procName = "SP_Update_Post"

                    Dim prmPostCode = New SqlParameter("@PostCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmPostName = New SqlParameter("@PostName", SqlDbType.NVarChar, 40, ParameterDirection.Input)
                    Dim prmPhoneNo = New SqlParameter("@PhoneNo", SqlDbType.VarChar, 14, ParameterDirection.Input)
                    Dim prmSortOrder = New SqlParameter("@SortOrder", SqlDbType.Int, 8, ParameterDirection.Input)
                    Dim prmFacilityCode = New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' The post code is sent unchanged as a SmallInt, the same type the user branch
                    ' sends as @PostCode.
                    prmPostCode.Value = DirectCast(params, PostCard).PostCode
                    If DirectCast(params, PostCard).PostName = "" Then
                        prmPostName.Value = DBNull.Value
                    Else
                        prmPostName.Value = DirectCast(params, PostCard).PostName
                    End If
                    If DirectCast(params, PostCard).PhoneNo = "" Then
                        prmPhoneNo.Value = DBNull.Value
                    Else
                        prmPhoneNo.Value = DirectCast(params, PostCard).PhoneNo
                    End If
                    ' SortOrder and FacilityCode are sent as given. Whether that facility exists
                    ' is not checked in this function.
                    prmSortOrder.Value = DirectCast(params, PostCard).SortOrder
                    prmFacilityCode.Value = DirectCast(params, PostCard).FacilityCode
                    If DirectCast(params, PostCard).Memo = "" Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, PostCard).Memo
                    End If
                    prmIsAddNew.Value = DirectCast(params, PostCard).IsAddNew

                    ' @Memo is added before @SortOrder here, unlike the assignment order; binding
                    ' by name makes the difference harmless.
                    cmd.Parameters.Add(prmPostCode)
                    cmd.Parameters.Add(prmPostName)
                    cmd.Parameters.Add(prmPhoneNo)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmSortOrder)
                    cmd.Parameters.Add(prmFacilityCode)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.DepartmentInfo
                    ' Department master, same shape as Facility: unparsed code, name, and a memo
                    ' that becomes NULL when empty.
                    procName = "SP_Update_Department"

                    Dim prmCode = New SqlParameter("@DepartmentCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmName = New SqlParameter("@DepartmentName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' The code goes in unparsed; SqlClient converts it to SmallInt during
                    ' ExecuteNonQuery.
                    prmCode.Value = DirectCast(params, CodeNameMemo).Code
                    prmName.Value = DirectCast(params, CodeNameMemo).Name
                    If DirectCast(params, CodeNameMemo).Memo = "" Then
                        prmMemo.Value = DBNull.Value
                    Else
                        prmMemo.Value = DirectCast(params, CodeNameMemo).Memo
                    End If
                    prmIsAddNew.Value = DirectCast(params, CodeNameMemo).IsAddNew

                    cmd.Parameters.Add(prmCode)
                    cmd.Parameters.Add(prmName)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Definitions.enmマスタ.PartsInfo
                    ' Parts master, read from a PartsInfo card whose members carry Japanese names.
                    procName = "SP_Update_Parts"

                    Dim prmPartsCode = New SqlParameter("@PartsCode", SqlDbType.Int, 8, ParameterDirection.Input)
                    Dim prmSupplierCode = New SqlParameter("@SupplierCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
                    Dim prmMakerCode = New SqlParameter("@MakerCode", SqlDbType.Int, 8, ParameterDirection.Input)
                    Dim prmPartsName = New SqlParameter("@PartsName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                    Dim prmSpec = New SqlParameter("@Spec", SqlDbType.NVarChar, 50, ParameterDirection.Input)
                    ' Price is sent as Money; the card's 単価 value is passed as it stands.
                    Dim prmPrice = New SqlParameter("@Price", SqlDbType.Money, 9, ParameterDirection.Input)
                    Dim prmMemo = New SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
                    Dim prmIsAddNew = New SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

                    ' Supplier and maker codes link the part to those masters. Their types,
                    ' SmallInt and Int, match the supplier and maker branches above.
                    prmPartsCode.Value = DirectCast(params, PartsInfo).部品コード
                    prmSupplierCode.Value = DirectCast(params, PartsInfo).仕入先コード
                    prmMakerCode.Value = DirectCast(params, PartsInfo).メーカコード
                    prmPartsName.Value = DirectCast(params, PartsInfo).部品名
                    prmSpec.Value = DirectCast(params, PartsInfo).規格
                    prmPrice.Value = DirectCast(params, PartsInfo).単価
                    ' 備考 is assigned directly, without the empty-to-NULL step used for memos
                    ' elsewhere, so an empty value reaches the procedure as an empty string.
                    prmMemo.Value = DirectCast(params, PartsInfo).備考
                    ' In this card the add/update flag is the member 新規登録.
                    prmIsAddNew.Value = DirectCast(params, PartsInfo).新規登録

                    cmd.Parameters.Add(prmPartsCode)
                    cmd.Parameters.Add(prmSupplierCode)
                    cmd.Parameters.Add(prmMakerCode)
                    cmd.Parameters.Add(prmPartsName)
                    cmd.Parameters.Add(prmSpec)
                    cmd.Parameters.Add(prmPrice)
                    cmd.Parameters.Add(prmMemo)
                    cmd.Parameters.Add(prmIsAddNew)

                Case Else
                    ' An unsupported master kind returns -1 at once. Nothing is executed or
                    ' logged, the Finally still disposes the command, and the colour step after
                    ' the Try is skipped.
                    Return -1

            End Select
            ' procName is applied only now, after the chosen Case has added all of its parameters.
            cmd.CommandText = procName
            ' ExecuteNonQuery returns the number of rows the procedure reports as affected, and
            ' that count becomes the function's result.
            ret = cmd.ExecuteNonQuery()
            ' Reached only when the call returned normally, so the colour step below runs only
            ' after a completed procedure call.
            succeeded = True

        Catch ex As SqlException
            ' SqlException is caught first because it derives from Exception; with the order
            ' reversed the general clause would take it. The " (SQLError)" suffix marks database
            ' errors in the log, and Err.Number and Err.Description reflect the exception just
            ' caught.
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)",
                Err.Number, Err.Description, ex.StackTrace, True)
            ' -1 signals failure to the caller. The exception is logged but not rethrown.
            ret = -1

        Catch ex As Exception
            ' Every other exception is logged under the bare method name. This includes
            ' InvalidCastException from a wrong card type, FormatException from Integer.Parse and
            ' NullReferenceException from a Nothing field.
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name,
                Err.Number, Err.Description, ex.StackTrace, True)
            ret = -1
            ' Breaks into an attached debugger for non-SQL errors only. With no debugger attached,
            ' execution continues and returns -1.
            If System.Diagnostics.Debugger.IsAttached Then System.Diagnostics.Debugger.Break()
        Finally
            ' cmd is still Nothing if opening the connection threw before the command was created,
            ' so the check avoids a second exception in the Finally.
            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
        End Try
        ' This step runs after the Try only when the procedure call completed without an
        ' exception. It has no handler of its own, so an exception raised here goes to the
        ' caller. An update (IsAddNew False) leaves any existing colour row untouched.
        If succeeded Then
            ' Only the two category masters have follow-up work; for every other master, ret is
            ' returned as it stands.
            Select Case master
                Case Definitions.enmマスタ.S_Category
                    ' Gated on the add flag, so the colour row is inserted only when the category
                    ' code is first created.
                    If DirectCast(params, CodeNameMemo).IsAddNew = True Then
                        ' Inserts a colour row for the new code with R, G and B all 0. The code is
                        ' bound as a parameter rather than spliced into the SQL text.
                        Dim sqlStr = "INSERT INTO M_CategoryColor(CategoryCode, R, G, B) VALUES(@CategoryCode, 0, 0, 0)"
                        ' A fresh command is needed because the first one was disposed in the
                        ' Finally above.
                        cmd = New SqlCommand
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = sqlStr
                        ' AddWithValue infers the parameter type from the String, so the code is
                        ' sent as text, the same form the procedure received as @CategoryCode.
                        cmd.Parameters.AddWithValue("@CategoryCode", DirectCast(params, CodeNameMemo).Code.ToString)
                        ' Relies on the shared connection still being open from the procedure
                        ' call; it is neither checked nor reopened here.
                        cmd.Connection = Definitions.GdbCONN
                        Try
                            ' ret keeps the procedure's count; the row added by this insert is not
                            ' included in the result.
                            cmd.ExecuteNonQuery()
                        Finally
                            ' The command is disposed even when the insert throws, and the
                            ' exception then continues to the caller.
                            cmd.Dispose()
                        End Try
                    End If
                Case Definitions.enmマスタ.SubCategory
                    ' SubCategory seeds the same M_CategoryColor table, keyed by the
                    ' CategoryCard's code.
                    If DirectCast(params, CategoryCard).IsAddNew = True Then
                        Dim sqlStr = "INSERT INTO M_CategoryColor(CategoryCode, R, G, B) VALUES(@CategoryCode, 0, 0, 0)"
                        cmd = New SqlCommand
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = sqlStr
                        ' Same text form as the @CategoryCode sent to SP_Update_SubCategory, so
                        ' the master row and the colour row share one key value.
                        cmd.Parameters.AddWithValue("@CategoryCode", DirectCast(params, CategoryCard).CategoryCode.ToString)
                        cmd.Connection = Definitions.GdbCONN
                        Try
                            cmd.ExecuteNonQuery()
                        Finally
                            cmd.Dispose()
                        End Try
                    End If
            End Select
        End If
        ' Returns the procedure's affected-row count on success, or -1 after a caught exception or
        ' for a master kind with no Case.
        Return ret

    End Function


End Module
