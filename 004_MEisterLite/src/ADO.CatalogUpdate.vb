' Writes a catalog record to the database through one stored procedure, and pushes a catalog's
' selected fields down to every device registered under it. UpdateCatalog turns an MECatalog into
' typed parameters, sending empty or sentinel values as DBNull. It runs the procedure on the
' shared connection GdbCONN and returns 0 or -1. CorrespondedEquips_UpdateByCatalog loads the
' devices for the catalog number and fills one MEMachine per row. It hands each to
' EquipInfo_UpdateByCatalogInfo, then writes each selected custom field value and counts the
' devices that succeeded. EquipInfo_UpdateByCatalogInfo copies only the fields flagged in
' UpdateFields, may write periodic check intervals first, and saves through UpdateEquip.
Imports System.Data.SqlClient
Imports GlobalDefinitions.Definitions
Partial Module ADO

#Region "【機種マスタ】更新"
    ''' <summary>
    ''' Returns 0 when the procedure reports at least one affected row and -1 otherwise. Every
    ''' caught exception also gives -1 and is logged through AppendLogFile first. The connection is
    ''' opened if needed and left open for later callers.
    ''' </summary>
    Public Function UpdateCatalog(pCatalog As MECatalog) As Integer

        Dim SP As String = ""
        Dim cmd As SqlClient.SqlCommand
        ' returnval first holds the row count from ExecuteNonQuery and is then reused for the 0 or
        ' -1 result.
        Dim returnval As Integer, AffectedCount As Integer

        Dim RETVAL As New SqlClient.SqlParameter("@RetVal", SqlDbType.SmallInt)
        RETVAL.Direction = ParameterDirection.ReturnValue

        ' With CommandType.StoredProcedure, SqlClient binds parameters by name, so each name here
        ' must match the procedure's declared parameter. A string longer than its declared Size,
        ' e.g. a 60-character name for @CatalogName (50), is cut to that size rather than
        ' rejected.
        Dim paramCatalogCode As New SqlClient.SqlParameter("@CatalogCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
        Dim paramCatalogName As New SqlClient.SqlParameter("@CatalogName", SqlDbType.NVarChar, 50, ParameterDirection.Input)
        Dim paramCategoryCode As New SqlClient.SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, ParameterDirection.Input)
        Dim paramCategoryCodeSub1 As New SqlClient.SqlParameter("@CategoryCodeSub1", SqlDbType.VarChar, 4, ParameterDirection.Input)
        Dim paramCategoryCodeSub2 As New SqlClient.SqlParameter("@CategoryCodeSub2", SqlDbType.VarChar, 4, ParameterDirection.Input)
        Dim paramModelCode As New SqlClient.SqlParameter("@ModelCode", SqlDbType.VarChar, 9, ParameterDirection.Input)
        Dim paramSupplierCode As New SqlClient.SqlParameter("@SupplierCode", SqlDbType.Int, 8, ParameterDirection.Input)
        Dim paramMakerCode As New SqlClient.SqlParameter("@MakerCode", SqlDbType.Int, 8, ParameterDirection.Input)
        Dim paramApprovalNo As New SqlClient.SqlParameter("@ApprovalNo", SqlDbType.VarChar, 50, ParameterDirection.Input)
        Dim paramDateOfSalesBegin As New SqlClient.SqlParameter("@DateOfSalesBegin", SqlDbType.DateTime, 4, ParameterDirection.Input)
        Dim paramEndOfSales As New SqlClient.SqlParameter("@EndOfSales", SqlDbType.Bit, 2, ParameterDirection.Input)
        Dim paramDateOfSalesEnd As New SqlClient.SqlParameter("@DateOfSalesEnd", SqlDbType.DateTime, 4, ParameterDirection.Input)
        Dim paramEndOfSupport As New SqlClient.SqlParameter("@EndOfSupport", SqlDbType.Bit, 2, ParameterDirection.Input)
        Dim paramDateOfSupportEnd As New SqlClient.SqlParameter("@DateOfSupportEnd", SqlDbType.DateTime, 4, ParameterDirection.Input)
        Dim paramBoughtF As New SqlClient.SqlParameter("@BoughtF", SqlDbType.Bit, 2, ParameterDirection.Input)
        Dim paramFixedPrice As New SqlClient.SqlParameter("@FixedPrice", SqlDbType.Money, 9, ParameterDirection.Input)
        Dim paramMainteContract As New SqlClient.SqlParameter("@MainteContract", SqlDbType.Bit, 2, ParameterDirection.Input)
        Dim paramContractInterval As New SqlClient.SqlParameter("@ContractInterval", SqlDbType.SmallInt, 16, ParameterDirection.Input)
        Dim paramContractCost As New SqlClient.SqlParameter("@ContractCost", SqlDbType.Money, 9, ParameterDirection.Input)
        Dim paramLife As New SqlClient.SqlParameter("@Life", SqlDbType.SmallInt, 16, ParameterDirection.Input)
        Dim paramPeriodicCheckA As New SqlClient.SqlParameter("@PeriodicCheckA", SqlDbType.Int, 8, ParameterDirection.Input)
        Dim paramPeriodicCheckB As New SqlClient.SqlParameter("@PeriodicCheckB", SqlDbType.SmallInt, 16, ParameterDirection.Input)
        Dim paramPictPath As New SqlClient.SqlParameter("@EquipPict", SqlDbType.NVarChar, 512, ParameterDirection.Input)
        Dim paramClassDivCode As New SqlClient.SqlParameter("@ClassDivCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
        Dim paramExMainteDivCode As New SqlClient.SqlParameter("@ExMainteDivCode", SqlDbType.SmallInt, 16, ParameterDirection.Input)
        Dim paramCapacitance As New SqlClient.SqlParameter("@Capacitance", SqlDbType.VarChar, 50, ParameterDirection.Input)
        Dim paramMemo As New SqlClient.SqlParameter("@Memo", SqlDbType.NVarChar, 256, ParameterDirection.Input)
        Dim paramDateOfRegistration As New SqlClient.SqlParameter("@DateOfRegistration", SqlDbType.DateTime, 4, ParameterDirection.Input)
        Dim paramDateOfUpdate As New SqlClient.SqlParameter("@DateOfUpdate", SqlDbType.DateTime, 4, ParameterDirection.Input)
        Dim paramIsAddNew As New SqlClient.SqlParameter("@IsAddNew", SqlDbType.Bit, 2, ParameterDirection.Input)

        Try
            ' GdbCONN is shared by the module. It is opened here only when not already open, and
            ' nothing in this method closes it.
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            cmd = New SqlClient.SqlCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = GdbCONN

            With pCatalog
                ' CatalogNo goes to a SmallInt parameter, so a number outside -32768 to 32767
                ' fails when the command executes. The Catch blocks then turn that failure into
                ' -1.
                paramCatalogCode.Value = .CatalogNo
                paramCatalogName.Value = .CatalogName
                paramCategoryCode.Value = .CategoryCode
                paramCategoryCodeSub1.Value = .CategoryCodeSub1


                ' The strings "-1", "-99" and "-100", and Nothing, become DBNull; any other text,
                ' including an empty string, is sent as is. E.g. "-99" gives NULL, while "12"
                ' gives "12". The And operators do not short-circuit, but VB compares Nothing as
                ' an empty string, so the earlier comparisons do not fail on Nothing.
                If .CategoryCodeSub2 <> (-1).ToString _
                    And .CategoryCodeSub2 <> (-99).ToString _
                    And .CategoryCodeSub2 <> (-100).ToString _
                    And Not .CategoryCodeSub2 Is Nothing Then
                    paramCategoryCodeSub2.Value = .CategoryCodeSub2
                Else
                    paramCategoryCodeSub2.Value = DBNull.Value
                End If

                paramModelCode.Value = .ModelCode
                ' PurchaceCode feeds @SupplierCode; the value is passed unchanged despite the
                ' different names.
                paramSupplierCode.Value = .PurchaceCode
                paramMakerCode.Value = .MakerCode

                ' Nothing, an empty string and the literal text "<NULL>" are all stored as DBNull.
                ' VB's = already treats Nothing as "", so the IsNothing test adds no new case.
                ' PictPath, Capacitance and Memo below follow the same rule.
                If .ApprovalNo = "" Or IsNothing(.ApprovalNo) Or .ApprovalNo = "<NULL>" Then
                    paramApprovalNo.Value = DBNull.Value
                Else
                    paramApprovalNo.Value = .ApprovalNo
                End If

                ' The sales start date is sent as is, with no default-value check like the one
                ' used for the registration date.
                paramDateOfSalesBegin.Value = .DateOfSalesBeginning

                ' The end date is sent only while the end flag is set. A catalog with EndOfSales
                ' False therefore stores NULL as the end date, even if it still carries a date.
                If .EndOfSales = True Then
                    paramEndOfSales.Value = True
                    paramDateOfSalesEnd.Value = .DateOfSalesEnd
                Else
                    paramEndOfSales.Value = False
                    paramDateOfSalesEnd.Value = DBNull.Value
                End If

                ' Same pairing for support: the end date reaches the database only when
                ' EndOfSupport is True.
                If .EndOfSupport = True Then
                    paramEndOfSupport.Value = True
                    paramDateOfSupportEnd.Value = .DateOfSupportEnd
                Else
                    paramEndOfSupport.Value = False
                    paramDateOfSupportEnd.Value = DBNull.Value
                End If

                paramBoughtF.Value = .Purchased

                paramFixedPrice.Value = .FixedPrice

                ' Without a maintenance contract, interval and cost are sent as 0 rather than
                ' NULL. The values in the catalog object are then ignored.
                If .MainteContract = True Then
                    paramMainteContract.Value = True
                    paramContractInterval.Value = .ContractInterval
                    paramContractCost.Value = .ContractCost
                Else
                    paramMainteContract.Value = False
                    paramContractInterval.Value = 0
                    paramContractCost.Value = 0
                End If

                paramLife.Value = .Life

                paramPeriodicCheckA.Value = .PeriodicCheckA
                paramPeriodicCheckB.Value = .PeriodicCheckB

                If .PictPath = "" Or IsNothing(.PictPath) Or .PictPath = "<NULL>" Then
                    paramPictPath.Value = DBNull.Value
                Else
                    paramPictPath.Value = .PictPath
                End If

                paramClassDivCode.Value = .ClassDivCode
                paramExMainteDivCode.Value = .ExMainteDivCode

                If .Capacitance = "" Or IsNothing(.Capacitance) Or .Capacitance = "<NULL>" Then
                    paramCapacitance.Value = DBNull.Value
                Else
                    paramCapacitance.Value = .Capacitance
                End If

                If .Memo = "" Or IsNothing(.Memo) Or .Memo = "<NULL>" Then
                    paramMemo.Value = DBNull.Value
                Else
                    paramMemo.Value = .Memo
                End If

                ' A registration date equal to the default Date (#12:00:00 AM#, midnight of 1
                ' January year 1) or to DATETIME_NothingValue_ADO is replaced with Now. A record
                ' with no registration date therefore gets the client's current time.
                If .DateOfRegistration = #12:00:00 AM# _
                Or IsNothing(.DateOfRegistration) _
                Or .DateOfRegistration = DATETIME_NothingValue_ADO Then
                    paramDateOfRegistration.Value = Now
                Else
                    paramDateOfRegistration.Value = .DateOfRegistration
                End If

                ' The update date gets no such fallback: a default or DATETIME_NothingValue_ADO
                ' value goes to the procedure as NULL.
                If .DateOfUpdate = #12:00:00 AM# _
                Or IsNothing(.DateOfUpdate) _
                Or .DateOfUpdate = DATETIME_NothingValue_ADO Then
                    paramDateOfUpdate.Value = DBNull.Value
                Else
                    paramDateOfUpdate.Value = .DateOfUpdate
                End If

                ' The add-new flag is sent to the Bit parameter as -1 for True and 0 for False.
                If .AddNew = True Then
                    paramIsAddNew.Value = -1
                Else
                    paramIsAddNew.Value = 0
                End If

            End With

            SP = "SP_Update_Catalog"

            With cmd 'Edit 20120207
                ' Parameters are added in this order, but SqlClient matches them to the stored
                ' procedure by name. The order matters only for index access such as
                ' Parameters(0).
                .Parameters.Add(paramCatalogCode)
                .Parameters.Add(paramCatalogName)
                .Parameters.Add(paramCategoryCode)
                .Parameters.Add(paramCategoryCodeSub1)
                .Parameters.Add(paramCategoryCodeSub2)
                .Parameters.Add(paramModelCode)
                .Parameters.Add(paramSupplierCode)
                .Parameters.Add(paramMakerCode)
                .Parameters.Add(paramApprovalNo)
                .Parameters.Add(paramDateOfSalesBegin)
                .Parameters.Add(paramEndOfSales)
                .Parameters.Add(paramDateOfSalesEnd)
                .Parameters.Add(paramEndOfSupport)
                .Parameters.Add(paramDateOfSupportEnd)
                .Parameters.Add(paramBoughtF)
                .Parameters.Add(paramFixedPrice)
                .Parameters.Add(paramMainteContract)
                .Parameters.Add(paramContractInterval)
                .Parameters.Add(paramContractCost)
                .Parameters.Add(paramLife)
                .Parameters.Add(paramPeriodicCheckA)
                .Parameters.Add(paramPeriodicCheckB)
                .Parameters.Add(paramPictPath)
                .Parameters.Add(paramClassDivCode)
                .Parameters.Add(paramExMainteDivCode)
                .Parameters.Add(paramCapacitance)
                .Parameters.Add(paramMemo)
                .Parameters.Add(paramDateOfRegistration)
                .Parameters.Add(paramDateOfUpdate)
                .Parameters.Add(paramIsAddNew)
                ' cmd.Connection is GdbCONN, which was opened above, so this only reopens it if it
                ' closed in between.
                If .Connection.State = ConnectionState.Closed Then .Connection.Open()
                .CommandText = SP
                ' ExecuteNonQuery returns the number of rows affected. It returns -1 when the
                ' procedure reports no count, for example under SET NOCOUNT ON.
                returnval = .ExecuteNonQuery()
                AffectedCount = CType(.Parameters(0).Value, Integer)

            End With


            ' Maps the row count to this module's convention. E.g. 1 row gives 0 (success), while
            ' 0 rows or a -1 from a no-count procedure give -1 (failure).
            If returnval > 0 Then
                returnval = 0
            Else
                returnval = -1
            End If
        Catch ex As SqlException
            ' VB fills Err.Number and Err.Description when the exception is caught. SQL errors get
            ' " (SQLError)" after the method name so the log tells them apart from other failures.
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            returnval = -1
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            returnval = -1
        Finally
            ' cmd is still Nothing if opening GdbCONN threw before it was created, hence the check
            ' before Dispose.
            If cmd IsNot Nothing Then cmd.Dispose()
        End Try

        Return returnval

    End Function
#End Region

#Region "【機種マスタ】更新 --> 機器マスタ側更新（現在の運用は台帳上更新なし）"
    ''' <summary>
    ''' 既存機器情報に対し、関連する機器マスタ項目を更新する
    ''' </summary>
    Public Function CorrespondedEquips_UpdateByCatalog _
        (params As MECatalog, _
         UpdateFields As UpdateFields_MEquipment, _
         dtPeriodicCheckInterval As DataTable) As Integer

        ' A single MEMachine instance is passed to GetData2Class and to the update on every pass
        ' of the loop.
        Dim DS As New DataSet, cls As New MEMachine
        Dim intResult As Integer, intCount As Integer = 0

        ' Selects the devices linked to this catalog number; the first table of the result is read
        ' below, one row per device. The result of this call is not checked.
        intResult = GetDatasetFromSPWithParams(DS, enmStoredProcWithParams.CorrespondedEquips_SelectByCatalog, params.CatalogNo)

        ' When no device is linked, the loop body never runs and the method returns 0.
        For i As Integer = 0 To DS.Tables(0).Rows.Count - 1
            ' The row's first column is passed to GetData2Class. Its result is overwritten on the
            ' next line, so the update runs whatever this load returned.
            intResult = GetData2Class(DS.Tables(0).Rows(i).Item(0), cls, クラス名.機器マスタ, Nothing)
            ' cls is passed ByRef, so changes made there stay on cls for the custom-field writes
            ' below, which key on cls.管理No.
            intResult = EquipInfo_UpdateByCatalogInfo(cls, params, UpdateFields, dtPeriodicCheckInterval)
            ' The main update result is kept separately because intResult is reused by every
            ' custom-field write that follows.
            Dim intEquipResult As Integer = intResult
            ' Each of the ten custom field values is written only when its flag is set, with slot
            ' numbers 1 to 10 matching AdditionalInfoValue1 to 10. These writes run even when the
            ' main device update failed. Each failure shows a modal error box, so many devices can
            ' raise many boxes in one run.
            If UpdateFields.AdditionalInfo1 Then
                intResult = SetAdditionalInfoValue(cls.管理No, 1, params.AdditionalInfo.AdditionalInfoValue1)
                If intResult <> 0 Then
                    MessageBox.Show("汎用項目(1)の登録に失敗しました。", "登録時エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            If UpdateFields.AdditionalInfo2 Then
                intResult = SetAdditionalInfoValue(cls.管理No, 2, params.AdditionalInfo.AdditionalInfoValue2)
                If intResult <> 0 Then
                    MessageBox.Show("汎用項目(2)の登録に失敗しました。", "登録時エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            If UpdateFields.AdditionalInfo3 Then
                intResult = SetAdditionalInfoValue(cls.管理No, 3, params.AdditionalInfo.AdditionalInfoValue3)
                If intResult <> 0 Then
                    MessageBox.Show("汎用項目(3)の登録に失敗しました。", "登録時エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            If UpdateFields.AdditionalInfo4 Then
                intResult = SetAdditionalInfoValue(cls.管理No, 4, params.AdditionalInfo.AdditionalInfoValue4)
                If intResult <> 0 Then
                    MessageBox.Show("汎用項目(4)の登録に失敗しました。", "登録時エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            If UpdateFields.AdditionalInfo5 Then
                intResult = SetAdditionalInfoValue(cls.管理No, 5, params.AdditionalInfo.AdditionalInfoValue5)
                If intResult <> 0 Then
                    MessageBox.Show("汎用項目(5)の登録に失敗しました。", "登録時エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            If UpdateFields.AdditionalInfo6 Then
                intResult = SetAdditionalInfoValue(cls.管理No, 6, params.AdditionalInfo.AdditionalInfoValue6)
                If intResult <> 0 Then
                    MessageBox.Show("汎用項目(6)の登録に失敗しました。", "登録時エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            If UpdateFields.AdditionalInfo7 Then
                intResult = SetAdditionalInfoValue(cls.管理No, 7, params.AdditionalInfo.AdditionalInfoValue7)
                If intResult <> 0 Then
                    MessageBox.Show("汎用項目(7)の登録に失敗しました。", "登録時エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            If UpdateFields.AdditionalInfo8 Then
                intResult = SetAdditionalInfoValue(cls.管理No, 8, params.AdditionalInfo.AdditionalInfoValue8)
                If intResult <> 0 Then
                    MessageBox.Show("汎用項目(8)の登録に失敗しました。", "登録時エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            If UpdateFields.AdditionalInfo9 Then
                intResult = SetAdditionalInfoValue(cls.管理No, 9, params.AdditionalInfo.AdditionalInfoValue9)
                If intResult <> 0 Then
                    MessageBox.Show("汎用項目(9)の登録に失敗しました。", "登録時エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            If UpdateFields.AdditionalInfo10 Then
                intResult = SetAdditionalInfoValue(cls.管理No, 10, params.AdditionalInfo.AdditionalInfoValue10)
                If intResult <> 0 Then
                    MessageBox.Show("汎用項目(10)の登録に失敗しました。", "登録時エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            ' intResult holds only the last call made for this device. That is the last selected
            ' custom field, or EquipInfo_UpdateByCatalogInfo when none is selected. A device
            ' counts as updated when its main update and that last step both returned 0, even if
            ' an earlier custom field failed.
            If intResult = 0 AndAlso intEquipResult = 0 Then intCount += 1
        Next

        ' Count of devices treated as updated: 0 when none are linked or all of them failed.
        Return intCount

    End Function

    ''' <summary>
    ''' 機器台帳情報に対し、機種マスタの更新情報を基に更新をかける
    ''' </summary>
    ''' <param name="EquipInfo">更新対象となる機器マスタインスタンス</param>
    ''' <param name="CatalogInfo">機種マスタインスタンス</param>
    ''' <param name="UpdateFields">更新項目マスタ</param>
    ''' <returns>0：成功 -1：失敗</returns>
    Public Function EquipInfo_UpdateByCatalogInfo _
        (ByRef EquipInfo As MEMachine, _
         CatalogInfo As MECatalog, _
         UpdateFields As UpdateFields_MEquipment, _
        dtPeriodicCheckInterval As DataTable) As Integer

        ' Any exception while copying fields, building the interval table or saving returns -1,
        ' without the logging that UpdateCatalog does.
        Try
            With EquipInfo
                ' Each catalog value overwrites the device's own value only when its UpdateFields
                ' flag is True; unflagged fields keep what the device already had.
                If UpdateFields.ApprovalNo = True Then .医療用承認番号 = CatalogInfo.ApprovalNo
                If UpdateFields.Capacitance = True Then .電気容量 = CatalogInfo.Capacitance
                If UpdateFields.Name = True Then .機器名称 = CatalogInfo.CatalogName
                If UpdateFields.Category = True Then .カテゴリコード = CatalogInfo.CategoryCode
                If UpdateFields.CategorySub1 = True Then .サブカテゴリコード1 = CatalogInfo.CategoryCodeSub1
                If UpdateFields.CategorySub2 = True Then .サブカテゴリコード2 = CatalogInfo.CategoryCodeSub2
                If UpdateFields.ClassDiv = True Then .クラス分類コード = CatalogInfo.ClassDivCode
                If UpdateFields.ContractCost = True Then .年間保守費用 = CatalogInfo.ContractCost
                If UpdateFields.ExMainteDiv = True Then .特定保守管理区分コード = CatalogInfo.ExMainteDivCode
                If UpdateFields.FixedPrice = True Then .定価 = CatalogInfo.FixedPrice
                If UpdateFields.Life = True Then .耐用年数 = CatalogInfo.Life
                If UpdateFields.MainteContract = True Then .年間保守契約有無 = CatalogInfo.MainteContract
                If UpdateFields.Maker = True Then .メーカーコード = CatalogInfo.MakerCode
                If UpdateFields.Model = True Then .型式コード = CatalogInfo.ModelCode
                If UpdateFields.PeriodicCheckA = True Then .n時間運転毎点検 = CatalogInfo.PeriodicCheckA
                ' Periodic check B drives two things: the months value is copied, and the given
                ' interval table, if any, is written for this device.
                If UpdateFields.PeriodicCheckB = True Then


                    'インターバル情報を更新する
                    .nヶ月毎点検 = CatalogInfo.PeriodicCheckB

                    ' If dtPeriodicCheckInterval is Nothing or has no rows, only the months value
                    ' changes and no interval rows are written.
                    If Not IsNothing(dtPeriodicCheckInterval) AndAlso dtPeriodicCheckInterval.Rows.Count > 0 Then
                        Dim _dt As New DataTable
                        Dim _dr As DataRow
                        Dim _dc(0) As DataColumn
                        ' The loop below fills columns by position, so indexes 3 to 6 here must
                        ' line up with the same indexes in dtPeriodicCheckInterval.
                        _dt.Columns.Add("IntervalID", GetType(Long))
                        _dt.Columns.Add("EquipNo", GetType(String))
                        _dt.Columns.Add("CatalogCode", GetType(Integer))
                        _dt.Columns.Add("PeriodicCheckInterval", GetType(Integer))
                        _dt.Columns.Add("MemoID", GetType(Integer))
                        _dt.Columns.Add("DateOfLastChecked", GetType(Date))
                        _dt.Columns.Add("DateOfNextCheck", GetType(Date))

                        ' MemoID is the primary key of this local table. Two source rows with the
                        ' same MemoID, or a null MemoID, make Rows.Add throw, and the Catch
                        ' returns -1 before anything is written. E.g. source rows with MemoID 5
                        ' and 5 fail on the second add.
                        _dc(0) = _dt.Columns("MemoID")
                        _dt.PrimaryKey = _dc

                        For j As Integer = 0 To dtPeriodicCheckInterval.Rows.Count - 1
                            ' IntervalID is never set and stays DBNull. CatalogCode is set to
                            ' DBNull explicitly, so each row carries only the device number as its
                            ' owner.
                            _dr = _dt.NewRow
                            _dr(1) = EquipInfo.管理No
                            _dr(2) = DBNull.Value
                            _dr(3) = dtPeriodicCheckInterval.Rows(j).Item(3)
                            _dr(4) = dtPeriodicCheckInterval.Rows(j).Item(4)
                            _dr(5) = dtPeriodicCheckInterval.Rows(j).Item(5)
                            _dr(6) = dtPeriodicCheckInterval.Rows(j).Item(6)
                            _dt.Rows.Add(_dr)
                        Next


                        ' The intervals are written before UpdateEquip runs, so they stay saved
                        ' even if the device update fails. A failed result returns -1 before
                        ' UpdateEquip is reached.
                        Dim intResult As Integer = _
                            UpdatePeriodicCheckInterval(_dt, False, True)
                        If intResult <> 0 Then Return -1
                    End If
            End If
                If UpdateFields.Pict = True Then .機器画像パス = CatalogInfo.PictPath
                If UpdateFields.Purchace = True Then .仕入先コード = CatalogInfo.PurchaceCode
                '汎用項目の更新。一気に来るか否かが不明のため、NothingにしなければOKとする。 20201008
                Dim _info As New typAddtionalInfo
                ' Captions are merged slot by slot into a new typAddtionalInfo. A flagged slot
                ' takes the catalog's caption, and every other slot keeps the device's current
                ' caption. E.g. with only AdditionalInfo3 flagged, slot 3 comes from the catalog
                ' and slots 1, 2 and 4 to 10 from .汎用項目.
                If UpdateFields.AdditionalInfo1 = True _
                    Then _info.AdditionalInfoCaption1 = CatalogInfo.AdditionalInfo.AdditionalInfoCaption1 _
                    Else _info.AdditionalInfoCaption1 = .汎用項目.AdditionalInfoCaption1
                If UpdateFields.AdditionalInfo2 = True _
                    Then _info.AdditionalInfoCaption2 = CatalogInfo.AdditionalInfo.AdditionalInfoCaption2 _
                    Else _info.AdditionalInfoCaption2 = .汎用項目.AdditionalInfoCaption2
                If UpdateFields.AdditionalInfo3 = True _
                    Then _info.AdditionalInfoCaption3 = CatalogInfo.AdditionalInfo.AdditionalInfoCaption3 _
                    Else _info.AdditionalInfoCaption3 = .汎用項目.AdditionalInfoCaption3
                If UpdateFields.AdditionalInfo4 = True _
                    Then _info.AdditionalInfoCaption4 = CatalogInfo.AdditionalInfo.AdditionalInfoCaption4 _
                    Else _info.AdditionalInfoCaption4 = .汎用項目.AdditionalInfoCaption4
                If UpdateFields.AdditionalInfo5 = True _
                    Then _info.AdditionalInfoCaption5 = CatalogInfo.AdditionalInfo.AdditionalInfoCaption5 _
                    Else _info.AdditionalInfoCaption5 = .汎用項目.AdditionalInfoCaption5
                If UpdateFields.AdditionalInfo6 = True _
                    Then _info.AdditionalInfoCaption6 = CatalogInfo.AdditionalInfo.AdditionalInfoCaption6 _
                    Else _info.AdditionalInfoCaption6 = .汎用項目.AdditionalInfoCaption6
                If UpdateFields.AdditionalInfo7 = True _
                    Then _info.AdditionalInfoCaption7 = CatalogInfo.AdditionalInfo.AdditionalInfoCaption7 _
                    Else _info.AdditionalInfoCaption7 = .汎用項目.AdditionalInfoCaption7
                If UpdateFields.AdditionalInfo8 = True _
                    Then _info.AdditionalInfoCaption8 = CatalogInfo.AdditionalInfo.AdditionalInfoCaption8 _
                    Else _info.AdditionalInfoCaption8 = .汎用項目.AdditionalInfoCaption8
                If UpdateFields.AdditionalInfo9 = True _
                    Then _info.AdditionalInfoCaption9 = CatalogInfo.AdditionalInfo.AdditionalInfoCaption9 _
                    Else _info.AdditionalInfoCaption9 = .汎用項目.AdditionalInfoCaption9
                If UpdateFields.AdditionalInfo10 = True _
                    Then _info.AdditionalInfoCaption10 = CatalogInfo.AdditionalInfo.AdditionalInfoCaption10 _
                    Else _info.AdditionalInfoCaption10 = .汎用項目.AdditionalInfoCaption10
                '最後に再設定する
                .汎用項目 = _info
            End With

            ' The device is saved by UpdateEquip with 遷移なし and False, and its return value becomes
            ' this method's result. Under the documented contract, 0 means success.
            Return UpdateEquip(EquipInfo, enm貸出記録の状態遷移.遷移なし, False)

        Catch ex As Exception
            Return -1
        End Try

    End Function

#End Region


End Module
