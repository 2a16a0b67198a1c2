' Writes one equipment master record held in a MEMachine to SQL Server through a stored procedure,
' choosing the add or update procedure from the object's IsAddNew flag. The work then branches on
' which procedure ran. After a successful add it advances the category and model sequence
' counters, records an initial status entry and passes the new equipment code to the global
' settings. After a successful update it opens, closes or rolls over rental history rows according
' to the transition the caller requested. All database work uses the shared connection in
' Definitions and joins its shared transaction when one is set. The function returns 0 on success
' and -1 on any detected failure, showing a message box for procedure and sequence failures and
' logging exceptions.
Imports System.Data.SqlClient
Imports GlobalDefinitions

Partial Module ADO
#Region "機器マスタの操作"
    'IN:pEquip As MEMachine, データに更新があった場合のみ指定
    '機器マスターへの追加・更新
    Public Function UpdateEquip(ByVal pEquip As MEMachine, enmRentTransition As Definitions.enm貸出記録の状態遷移, Optional SkipRefresh As Boolean = False) As Integer
        ' The command is built fresh on each call and is bound to the shared connection only just
        ' before it runs; the Finally block drops this reference.
        Dim mySC As New SqlClient.SqlCommand
        ' pResult is reused for several different results: first the row count from
        ' ExecuteNonQuery, then the return codes of the sequence, status, history and settings
        ' calls, so what it holds depends on where it is read.
        Dim pResult As Integer
        ' Receives the stored procedure's RETURN value after execution; any value other than 0 is
        ' treated as failure.
        Dim pRetVal As Integer

        Try
            ' Every property read inside this outer With comes from pEquip, and the same object is
            ' still used after the procedure runs to choose the follow-up work.
            With pEquip
                Dim pParamRetVal As New SqlParameter("@RetVal", SqlDbType.SmallInt) '戻り値
                ' This ReturnValue parameter is added to the command first, and that position is
                ' what lets the code read it back later as Parameters(0), so it must stay first in
                ' the collection.
                pParamRetVal.Direction = ParameterDirection.ReturnValue
                ' The equipment code is the key passed to both stored procedures and later to the
                ' status and history calls; it is limited to 17 characters, the same size as
                ' @ParentCode.
                Dim pParamEquipCode As New SqlParameter("@EquipCode", SqlDbType.VarChar, 17, 1)
                pParamEquipCode.Value = .管理No
                Dim pParamEquipPict As New SqlParameter("@EquipPict", SqlDbType.NVarChar, 256, 1)
                ' In Visual Basic a Nothing string already compares equal to "", so both an empty
                ' and a missing path become SQL NULL rather than an empty string; the same
                ' empty-or-Nothing mapping is repeated for the other optional text fields below.
                If .機器画像パス = "" Or IsNothing(.機器画像パス) Then
                    pParamEquipPict.Value = DBNull.Value
                Else
                    pParamEquipPict.Value = .機器画像パス
                End If
                Dim pParamEquipName As New SqlParameter("@EquipName", SqlDbType.NVarChar, 50, 1)
                pParamEquipName.Value = .機器名称
                Dim pParamMakerCode As New SqlParameter("@MakerCode", SqlDbType.SmallInt, 16, 1)
                pParamMakerCode.Value = .メーカーコード
                Dim pParamSupplierCode As New SqlParameter("@SupplierCode", SqlDbType.SmallInt, 16, 1)
                pParamSupplierCode.Value = .仕入先コード
                Dim pParamCategoryCode As New SqlParameter("@CategoryCode", SqlDbType.VarChar, 4, 1)
                pParamCategoryCode.Value = .カテゴリコード
                Dim pParamCategoryCodeSub1 As New SqlParameter("@CategoryCodeSub1", SqlDbType.VarChar, 4, 1)
                pParamCategoryCodeSub1.Value = .サブカテゴリコード1
                Dim pParamCategoryCodeSub2 As New SqlParameter("@CategoryCodeSub2", SqlDbType.VarChar, 4, 1)
                ' Sub-category 2 is sent as NULL not only when it is empty but also when its text
                ' is exactly "-1", "-100" or "-99"; any other text, such as "0012", is passed
                ' through unchanged.
                If .サブカテゴリコード2 = "" Or IsNothing(.サブカテゴリコード2) _
                    Or .サブカテゴリコード2 = (-1).ToString _
                    Or .サブカテゴリコード2 = (-100).ToString _
                    Or .サブカテゴリコード2 = (-99).ToString _
                    Then
                    pParamCategoryCodeSub2.Value = DBNull.Value
                Else
                    pParamCategoryCodeSub2.Value = .サブカテゴリコード2
                End If
                Dim pParamModelCode As New SqlParameter("@ModelCode", SqlDbType.Int, 8, 1)
                pParamModelCode.Value = .型式コード
                Dim pParamSeqNo As New SqlParameter("@SeqNo", SqlDbType.SmallInt, 16, 1)
                pParamSeqNo.Value = .型式内連番
                Dim pParamLotNo As New SqlParameter("@LotNo", SqlDbType.VarChar, 50, 1)
                If .製造No = "" Or IsNothing(.製造No) Then
                    pParamLotNo.Value = DBNull.Value
                Else
                    pParamLotNo.Value = .製造No
                End If
                Dim pParamParentCode As New SqlParameter("@ParentCode", SqlDbType.VarChar, 17, 1)
                If .親管理No = "" Or IsNothing(.親管理No) Then
                    pParamParentCode.Value = DBNull.Value
                Else
                    pParamParentCode.Value = .親管理No
                End If
                Dim pParamBihinNo As New SqlParameter("@BihinNo", SqlDbType.VarChar, 50, 1)
                If .院内備品番号 = "" Or IsNothing(.院内備品番号) Then
                    pParamBihinNo.Value = DBNull.Value
                Else
                    pParamBihinNo.Value = .院内備品番号
                End If
                Dim pParamSPD_CommodityCode As New SqlParameter("@SPD_CommodityCode", SqlDbType.VarChar, 8, 1)
                If .SPD商品コード = "" Or IsNothing(.SPD商品コード) Then
                    pParamSPD_CommodityCode.Value = DBNull.Value
                Else
                    pParamSPD_CommodityCode.Value = .SPD商品コード
                End If
                Dim pParamJANCode As New SqlParameter("@JANCode", SqlDbType.VarChar, 14, 1)
                If .JANコード = "" Or IsNothing(.JANコード) Then
                    pParamJANCode.Value = DBNull.Value
                Else
                    pParamJANCode.Value = .JANコード
                End If
                Dim pParamApprovalNo As New SqlParameter("@ApprovalNo", SqlDbType.VarChar, 50, 1)
                If .医療用承認番号 = "" Or IsNothing(.医療用承認番号) Then
                    pParamApprovalNo.Value = DBNull.Value
                Else
                    pParamApprovalNo.Value = .医療用承認番号
                End If
                Dim pParamCatalogCode As New SqlParameter("@CatalogCode", SqlDbType.SmallInt, 16, 1)
                ' Catalog codes of zero or below become NULL, so 0 and -1 both store NULL while 5
                ' is stored as 5.
                If .カタログコード <= 0 Then
                    pParamCatalogCode.Value = DBNull.Value
                Else
                    pParamCatalogCode.Value = .カタログコード
                End If
                Dim pParamArticleCode As New SqlParameter("@ArticleCode", SqlDbType.SmallInt, 16, 1)
                pParamArticleCode.Value = .品目分類コード
                Dim pParamManagementPost As New SqlParameter("@ManagementPost", SqlDbType.SmallInt, 16, 1)
                pParamManagementPost.Value = .管理部署コード
                Dim pParamDispositionPost As New SqlParameter("@DispositionPost", SqlDbType.SmallInt, 16, 1)
                pParamDispositionPost.Value = .配備部署コード
                Dim pParamCurrentPost As New SqlParameter("@CurrentPost", SqlDbType.SmallInt, 16, 1)
                ' The current post is filled from the same deployment post code as
                ' @DispositionPost, so both columns receive one value on every add or update.
                pParamCurrentPost.Value = .配備部署コード
                Dim pParamClassDivCode As New SqlParameter("@ClassDivCode", SqlDbType.SmallInt, 16, 1)
                pParamClassDivCode.Value = .クラス分類コード
                Dim pParamEXMainteDivCode As New SqlParameter("@EXMainteDivCode", SqlDbType.SmallInt, 16, 1)
                pParamEXMainteDivCode.Value = .特定保守管理区分コード
                Dim pParamCapacitance As New SqlParameter("@Capacitance", SqlDbType.NVarChar, 50, 1)
                If .電気容量 = "" Or IsNothing(.電気容量) Then
                    pParamCapacitance.Value = DBNull.Value
                Else
                    pParamCapacitance.Value = .電気容量
                End If
                Dim pParamDateOfPurchase As New SqlParameter("@DateOfPurchase", SqlDbType.DateTime, 4, 1)
                ' A purchase date that IsDate cannot parse is not sent as NULL but as the
                ' Definitions.DATETIME_NothingValue_ADO constant, so a missing purchase date is
                ' stored as that constant.
                If IsDate(.購入年月日) Then
                    pParamDateOfPurchase.Value = CDate(.購入年月日)
                Else
                    pParamDateOfPurchase.Value = Definitions.DATETIME_NothingValue_ADO
                End If
                Dim pParamPurchasePrice As New SqlParameter("@PurchasePrice", SqlDbType.Money, 9, 1)
                pParamPurchasePrice.Value = .購入価格
                Dim pParamFixedPrice As New SqlParameter("@FixedPrice", SqlDbType.Money, 9, 1)
                pParamFixedPrice.Value = .定価
                Dim pParamBuyer As New SqlParameter("@Buyer", SqlDbType.NVarChar, 50, 1)
                If .購入者 = "" Or IsNothing(.購入者) Then
                    pParamBuyer.Value = DBNull.Value
                Else
                    pParamBuyer.Value = .購入者
                End If
                ' Boolean flags go straight into Bit parameters with no NULL mapping, so they
                ' always carry a value.
                Dim pParamRequestDocExistF As New SqlParameter("@RequestDocExistF", SqlDbType.Bit, 2, 1)
                pParamRequestDocExistF.Value = .購入依頼書存在フラグ
                Dim pParamDateOfRequest As New SqlParameter("@DateOfRequest", SqlDbType.VarChar, 10, 1)
                If .購入依頼年月日 = "" Or IsNothing(.購入依頼年月日) Then
                    pParamDateOfRequest.Value = DBNull.Value
                Else
                    pParamDateOfRequest.Value = .購入依頼年月日
                End If
                Dim pParamRequestNo As New SqlParameter("@RequestNo", SqlDbType.VarChar, 50, 1)
                If .購入依頼No = "" Or IsNothing(.購入依頼No) Then
                    pParamRequestNo.Value = DBNull.Value
                Else
                    pParamRequestNo.Value = .購入依頼No
                End If
                Dim pParamExRequestDocExistF As New SqlParameter("@ExRequestDocExistF", SqlDbType.Bit, 2, 1)
                pParamExRequestDocExistF.Value = .稟議書存在フラグ
                Dim pParamDateOfExRequest As New SqlParameter("@DateOfExRequest", SqlDbType.VarChar, 10, 1)
                If .稟議書年月日 = "" Or IsNothing(.稟議書年月日) Then
                    pParamDateOfExRequest.Value = DBNull.Value
                Else
                    pParamDateOfExRequest.Value = .稟議書年月日
                End If
                Dim pParamExRequestNo As New SqlParameter("@ExRequestNo", SqlDbType.VarChar, 50, 1)
                If .稟議書No = "" Or IsNothing(.稟議書No) Then
                    pParamExRequestNo.Value = DBNull.Value
                Else
                    pParamExRequestNo.Value = .稟議書No
                End If
                Dim pParamDateOfAbondonment As New SqlParameter("@DateOfAbondonment", SqlDbType.DateTime, 4, 1)
                ' The disposal date is passed as its raw string to a DateTime parameter with no
                ' IsDate check, so SqlClient converts it during execution and text it cannot
                ' convert raises an exception that ends in the catch blocks below.
                If .廃棄年月日 = "" Or IsNothing(.廃棄年月日) Then
                    pParamDateOfAbondonment.Value = DBNull.Value
                Else
                    pParamDateOfAbondonment.Value = .廃棄年月日
                End If
                Dim pParamManifestoExistF As New SqlParameter("@ManifestoExistF", SqlDbType.Bit, 2, 1)
                pParamManifestoExistF.Value = .マニフェスト存在フラグ
                Dim pParamManifestoNo As New SqlParameter("@ManifestoNo", SqlDbType.VarChar, 50, 1)
                ' Only the empty string is tested here, but because Nothing also equals "" under
                ' Visual Basic string comparison, a Nothing value is likewise sent as NULL.
                If .マニフェストNo = "" Then
                    pParamManifestoNo.Value = DBNull.Value
                Else
                    pParamManifestoNo.Value = .マニフェストNo
                End If
                Dim pParamMainteContract As New SqlParameter("@MainteContract", SqlDbType.Bit, 2, 1)
                pParamMainteContract.Value = .年間保守契約有無
                Dim pParamMoneyOfMainte As New SqlParameter("@MoneyOfMainte", SqlDbType.Money, 9, 1)
                pParamMoneyOfMainte.Value = .年間保守費用
                Dim pParamPeriodicCheckB As New SqlParameter("@PeriodicCheckB", SqlDbType.SmallInt, 16, 1)
                pParamPeriodicCheckB.Value = .nヶ月毎点検
                Dim pParamOperationTime As New SqlParameter("@OperationTime", SqlDbType.Int, 8, 1)
                pParamOperationTime.Value = .現運転時間
                Dim pParamTimeCode As New SqlParameter("@TimeCode", SqlDbType.SmallInt, 16, 1)
                ' @TimeCode is sent as 0 on every call, whatever pEquip contains.
                pParamTimeCode.Value = 0
                Dim pParamPeriodicCheckA As New SqlParameter("@PeriodicCheckA", SqlDbType.SmallInt, 16, 1)
                pParamPeriodicCheckA.Value = .n時間運転毎点検
                Dim pParamLastCheckA As New SqlParameter("@LastCheckA", SqlDbType.Int, 8, 1)
                pParamLastCheckA.Value = .前回点検時運転時間
                Dim pParamAssetCode As New SqlParameter("@AssetCode", SqlDbType.SmallInt, 16, 1)
                pParamAssetCode.Value = .資産区分コード
                Dim pParamLife As New SqlParameter("@Life", SqlDbType.SmallInt, 16, 1)
                pParamLife.Value = .耐用年数
                Dim pParamDateOfRentalLimit As New SqlParameter("@DateOfRentalLimit", SqlDbType.DateTime, 4, 1)
                ' The rental limit is sent only when the asset category code is exactly 4; for
                ' every other code the column is written as NULL even if pEquip holds a date.
                If .資産区分コード = 4 Then
                    pParamDateOfRentalLimit.Value = .レンタル期限
                Else
                    pParamDateOfRentalLimit.Value = DBNull.Value
                End If
                Dim pParamStatusCode As New SqlParameter("@StatusCode", SqlDbType.SmallInt, 16, 1)
                pParamStatusCode.Value = .ステータス
                Dim pParamMakerMaintenancing As New SqlParameter("@MakerMaintenancing", SqlDbType.Bit, 2, 1)
                pParamMakerMaintenancing.Value = .メーカ修理中フラグ
                Dim pParamDateOfStatusStart As New SqlParameter("@DateOfStatusStart", SqlDbType.DateTime, 4, 1)
                ' The status start date is sent as held in pEquip with no check, unlike the
                ' optional dates above.
                pParamDateOfStatusStart.Value = .ステータス開始日
                Dim pParamDateOfRegistration As New SqlParameter("@DateOfRegistration", SqlDbType.DateTime, 4, 1)
                ' The registration time comes from the local clock at call time, not from pEquip,
                ' so each add or update stamps the moment it ran.
                pParamDateOfRegistration.Value = Now
                Dim pParamUserCode As New SqlParameter("@UserCode", SqlDbType.SmallInt, 16, 1)
                pParamUserCode.Value = .登録者ユーザコード
                Dim pParamMemo As New SqlParameter("@Memo", SqlDbType.NVarChar, 256, 1)
                ' As with the manifest number, an empty or Nothing memo is stored as NULL.
                If .備考 = "" Then
                    pParamMemo.Value = DBNull.Value
                Else
                    pParamMemo.Value = .備考
                End If
                Dim pParamFacilityCode As New SqlParameter("@FacilityCode", SqlDbType.SmallInt, 16, 1)
                ' Facility and maintenance-user codes below zero become NULL, while zero is still
                ' stored, so -1 gives NULL and 0 gives 0.
                If .施設コード < 0 Then
                    pParamFacilityCode.Value = DBNull.Value
                Else
                    pParamFacilityCode.Value = .施設コード
                End If
                Dim pParamMaintenanceUserCode As New SqlParameter("@MaintenanceUserCode", SqlDbType.SmallInt, 16, 1)
                If .メンテナンス担当者コード < 0 Then
                    pParamMaintenanceUserCode.Value = DBNull.Value
                Else
                    pParamMaintenanceUserCode.Value = .メンテナンス担当者コード
                End If

                With mySC
                    ' Both stored procedures receive the identical parameter set built above, so a
                    ' parameter added here has to be accepted by both of them.
                    If pEquip.IsAddNew = True Then
                        .CommandText = "SP_AddNew_Equipment"
                    Else
                        .CommandText = "SP_Update_Equipment"
                    End If
                    .CommandType = CommandType.StoredProcedure
                    ' Stored procedure parameters are matched by name, so the order of the
                    ' remaining Add calls does not affect binding; only the return value's first
                    ' position is relied on.
                    .Parameters.Add(pParamRetVal)
                    .Parameters.Add(pParamEquipCode)
                    .Parameters.Add(pParamEquipPict)
                    .Parameters.Add(pParamEquipName)
                    .Parameters.Add(pParamMakerCode)
                    .Parameters.Add(pParamSupplierCode)
                    .Parameters.Add(pParamCategoryCode)
                    .Parameters.Add(pParamCategoryCodeSub1)
                    .Parameters.Add(pParamCategoryCodeSub2)
                    .Parameters.Add(pParamModelCode)
                    .Parameters.Add(pParamSeqNo)
                    .Parameters.Add(pParamLotNo)
                    .Parameters.Add(pParamParentCode)
                    .Parameters.Add(pParamBihinNo)
                    .Parameters.Add(pParamSPD_CommodityCode)
                    .Parameters.Add(pParamJANCode)
                    .Parameters.Add(pParamApprovalNo)
                    .Parameters.Add(pParamCatalogCode)
                    .Parameters.Add(pParamArticleCode)
                    .Parameters.Add(pParamManagementPost)
                    .Parameters.Add(pParamDispositionPost)
                    .Parameters.Add(pParamCurrentPost)
                    .Parameters.Add(pParamClassDivCode)
                    .Parameters.Add(pParamEXMainteDivCode)
                    .Parameters.Add(pParamCapacitance)
                    .Parameters.Add(pParamDateOfPurchase)
                    .Parameters.Add(pParamPurchasePrice)
                    .Parameters.Add(pParamFixedPrice)
                    .Parameters.Add(pParamBuyer)
                    .Parameters.Add(pParamRequestDocExistF)
                    .Parameters.Add(pParamDateOfRequest)
                    .Parameters.Add(pParamRequestNo)
                    .Parameters.Add(pParamExRequestDocExistF)
                    .Parameters.Add(pParamDateOfExRequest)
                    .Parameters.Add(pParamExRequestNo)
                    .Parameters.Add(pParamDateOfAbondonment)
                    .Parameters.Add(pParamManifestoExistF)
                    .Parameters.Add(pParamManifestoNo)
                    .Parameters.Add(pParamMainteContract)
                    .Parameters.Add(pParamMoneyOfMainte)
                    .Parameters.Add(pParamPeriodicCheckB)
                    .Parameters.Add(pParamOperationTime)
                    .Parameters.Add(pParamTimeCode)
                    .Parameters.Add(pParamPeriodicCheckA)
                    .Parameters.Add(pParamLastCheckA)
                    .Parameters.Add(pParamAssetCode)
                    .Parameters.Add(pParamLife)
                    .Parameters.Add(pParamStatusCode)
                    .Parameters.Add(pParamMakerMaintenancing)
                    .Parameters.Add(pParamDateOfStatusStart)
                    .Parameters.Add(pParamDateOfRegistration)
                    .Parameters.Add(pParamUserCode)
                    .Parameters.Add(pParamMemo)
                    .Parameters.Add(pParamFacilityCode)
                    .Parameters.Add(pParamMaintenanceUserCode)
                    .Parameters.Add(pParamDateOfRentalLimit)
                End With

                With mySC
                    ' The connection is the program-wide one held in Definitions; it is opened
                    ' here if closed and is never closed by this function, so later calls reuse
                    ' it.
                    .Connection = Definitions.GdbCONN
                    If .Connection.State = ConnectionState.Closed Then
                        .Connection.Open()
                    End If
                    ' When a shared transaction is active the command enlists in it, so the
                    ' equipment write commits or rolls back together with the caller's other work;
                    ' without one the command runs on its own.
                    If Not IsNothing(Definitions.GdbTX) Then
                        .Transaction = Definitions.GdbTX
                    End If
                    ' ExecuteNonQuery returns the number of rows the procedure reports as
                    ' affected, and the return value parameter is filled only once execution has
                    ' completed.
                    pResult = .ExecuteNonQuery
                    pRetVal = .Parameters(0).Value
                End With

                ' Success needs both a zero return code and at least one affected row: a procedure
                ' returning 0 with 0 rows still counts as failure, and so does one returning 1
                ' with 1 row.
                If pRetVal <> 0 Or pResult < 1 Then
                    MessageBox.Show("データベースの更新処理が失敗しました。" & vbNewLine _
                                        & "[データの新規追加]", _
                                        "処理の終了", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    ' On this path none of the follow-up writes below run.
                    Return -1
                Else
                    ' For a new record the follow-up steps run in order and the first sequence
                    ' failure returns -1; the equipment row itself has already been written by
                    ' then.
                    If .IsAddNew = True Then
                        ' IncrimentCategoryCurrentSeqNo signals failure with -1 or -2; any other
                        ' value lets the add continue.
                        pResult = IncrimentCategoryCurrentSeqNo(.カテゴリコード)
                        If pResult = -1 Or pResult = -2 Then
                            MessageBox.Show("データベースの更新処理が失敗しました。" & vbNewLine _
                            & "[カテゴリマスタの更新]", _
                            "処理の終了", MessageBoxButtons.OK, MessageBoxIcon.Error)

                            Return -1
                        End If

                        ' The model counter is keyed by maker code, model code and in-model
                        ' sequence number; only -1 is treated as failure here.
                        pResult = IncrimentModelCurrentSeqNo(.メーカーコード, .型式コード, .型式内連番)
                        If pResult = -1 Then
                            MessageBox.Show("データベースの更新処理が失敗しました。" & vbNewLine _
                            & "[型式マスタの更新]", _
                            "処理の終了", MessageBoxButtons.OK, MessageBoxIcon.Error)

                            Return -1
                        End If

                        ' A new record gets an initial status entry moving from its current status
                        ' to UnUsable, attributed to the logged-in user and filed under the
                        ' equipment history list.
                        pResult = UpdateStatus(.管理No, .ステータス, Definitions.enmステータス.UnUsable, Now, -1, -1, _
                               .管理部署コード, .管理部署名, .配備部署コード, .配備部署名, -1, "", _
                               Definitions.LOGINInfo.UserCode, _
                               "機器の新規登録", Definitions.enm履歴一覧.Equip, Definitions.enmEvaluation.None)
                        ' Resets the mouse cursor to the default before any message box can
                        ' appear.
                        Cursor.Current = Cursors.Default
                        ' A status update result of zero or below shows an error but does not
                        ' return -1; execution continues to the global settings step and the
                        ' function still returns 0.
                        If pResult <= 0 Then    '更新が失敗
                            MessageBox.Show("ステータス情報の更新に失敗しました。", _
                           "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        ' For an existing record the rental transition passed by the caller
                        ' decides which history rows are written; Noop writes none.
                        Select Case enmRentTransition
                            Case Definitions.enm貸出記録の状態遷移.Noop
                                '貸出記録更新の必要なし

                            Case Definitions.enm貸出記録の状態遷移.Rent
                                '新規貸出レコードの作成
                                Dim pParam As New Params_RentHistory
                                ' The parent and SPD codes and the supplier and maker kana fields
                                ' are left empty in the history row, while the other descriptive
                                ' fields are copied from pEquip as it stands after the update.
                                With pParam
                                    .EquipCode = pEquip.管理No
                                    .ParentCode = ""
                                    .SPD_CommodityCode = ""
                                    .BihinNo = pEquip.院内備品番号
                                    .EquipName = pEquip.機器名称
                                    .CategoryCode = pEquip.カテゴリコード
                                    .CategoryName = pEquip.カテゴリ名
                                    .ModelCode = pEquip.型式コード
                                    .Model = pEquip.型式
                                    .SeqNo = pEquip.型式内連番
                                    .LotNo = pEquip.製造No
                                    .SupplierCode = pEquip.仕入先コード
                                    .SupplierName = pEquip.仕入先名
                                    .SupplierKana = ""
                                    .MakerCode = pEquip.メーカーコード
                                    .MakerName = pEquip.メーカー名
                                    .MakerKana = ""
                                    .ManagementPostCode = pEquip.管理部署コード
                                    .ManagementPostName = pEquip.管理部署名
                                    .DispositionPostCode = pEquip.配備部署コード
                                    .DispositionPostName = pEquip.配備部署名
                                    .StatusCode = pEquip.ステータス
                                    ' The status name is looked up from the status code through
                                    ' GetStatusName rather than read from pEquip.
                                    .StatusName = GetStatusName(pEquip.ステータス)
                                    ' The loan starts now with no expected or actual return date,
                                    ' and ReturnedFlag 0 marks it as still open.
                                    .DateOfRent = Now
                                    .DateOfReturnExp = Nothing
                                    .DateOfReturn = Nothing
                                    .ReturnedFlag = 0
                                    .UserCode = Definitions.LOGINInfo.UserCode
                                    .UserName = Definitions.LOGINInfo.UserName
                                    .Memo = "新規貸出"
                                End With
                                ' The result of AddNewHistory is stored in pResult but not tested,
                                ' so a failed history insert still lets the function return 0.
                                pResult = AddNewHistory(pParam, Definitions.enm履歴一覧.Rental)

                            Case Definitions.enm貸出記録の状態遷移.Return _
                                 , Definitions.enm貸出記録の状態遷移.EndAndNewStart_and_Again
                                '貸出レコードの返却済更新と新規貸出レコードの作成
                                Dim pID As Long = GetLastRentHistoryID(pEquip.管理No)
                                ' With no earlier loan record there is nothing to close, so
                                ' Return stops here and EndAndNewStart_and_Again only creates
                                ' the new record.
                                If pID = -1 And enmRentTransition = Definitions.enm貸出記録の状態遷移.Return Then
                                    Exit Select
                                End If

                                ' The closing row carries only the equipment code, deployment
                                ' post, return time, returned flag and an empty memo;
                                ' UpdateHistory applies this partly filled object to the record
                                ' found by ID.
                                Dim pParamTo As New Params_RentHistory
                                With pParamTo
                                    .EquipCode = pEquip.管理No
                                    .DispositionPostCode = pEquip.配備部署コード
                                    .DateOfReturn = Now
                                    .ReturnedFlag = 1
                                    .Memo = ""
                                End With
                                ' For example, ID -1 with EndAndNewStart_and_Again skips this
                                ' update, while ID 42 marks row 42 as returned at the current
                                ' time; the update's result is not checked either.
                                If pID <> -1 Then pResult = UpdateHistory(pID, pParamTo, Definitions.enm履歴一覧.Rental)

                                ' The new loan record is added only after any previous one has
                                ' been marked returned. Return on its own only closes the record.
                                If enmRentTransition = Definitions.enm貸出記録の状態遷移.EndAndNewStart_and_Again Then
                                    ' The new row is built in the same way as in the Rent case and
                                    ' differs only in its memo text.
                                    Dim pParam As New Params_RentHistory
                                    With pParam
                                        .EquipCode = pEquip.管理No
                                        .ParentCode = ""
                                        .SPD_CommodityCode = ""
                                        .BihinNo = pEquip.院内備品番号
                                        .EquipName = pEquip.機器名称
                                        .CategoryCode = pEquip.カテゴリコード
                                        .CategoryName = pEquip.カテゴリ名
                                        .ModelCode = pEquip.型式コード
                                        .Model = pEquip.型式
                                        .SeqNo = pEquip.型式内連番
                                        .LotNo = pEquip.製造No
                                        .SupplierCode = pEquip.仕入先コード
                                        .SupplierName = pEquip.仕入先名
                                        .SupplierKana = ""
                                        .MakerCode = pEquip.メーカーコード
                                        .MakerName = pEquip.メーカー名
                                        .MakerKana = ""
                                        .ManagementPostCode = pEquip.管理部署コード
                                        .ManagementPostName = pEquip.管理部署名
                                        .DispositionPostCode = pEquip.配備部署コード
                                        .DispositionPostName = pEquip.配備部署名
                                        .StatusCode = pEquip.ステータス
                                        .StatusName = GetStatusName(pEquip.ステータス)
                                        .DateOfRent = Now
                                        .DateOfReturnExp = Nothing
                                        .DateOfReturn = Nothing
                                        .ReturnedFlag = 0
                                        .UserCode = Definitions.LOGINInfo.UserCode
                                        .UserName = Definitions.LOGINInfo.UserName
                                        .Memo = "貸出終了及び貸出開始"
                                    End With
                                    ' As with Rent, the insert's result is stored but does not
                                    ' change what the function returns.
                                    pResult = AddNewHistory(pParam, Definitions.enm履歴一覧.Rental)
                                End If
                        End Select
                    End If

                    ' After an add, EquipNo_Last in the shared global settings is set to this
                    ' equipment code before GetGlobalSettings_Set is called; this step runs even
                    ' when the status update above failed, and its result is not tested.
                    If pEquip.IsAddNew = True Then
                        '最終登録済管理Noの更新
                        Definitions.GLOBALSETTINGSInfo.EquipNo_Last = pEquip.管理No
                        '次に発行するNoの更新
                        pResult = Global.Configuration.ADO.GetGlobalSettings_Set()
                    End If
                    ' 0 is returned for both add and update once the stored procedure succeeded,
                    ' whatever the status, history and settings calls reported.
                    Return 0
                End If
            End With
        Catch ex As SqlException
            ' SQL errors are logged with a "(SQLError)" tag after the method name, using the Err
            ' object's number and description plus the exception's stack trace; no message box is
            ' shown on this path.
            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Catch ex As System.Exception
            ' Any other exception is logged the same way without the tag and also makes the
            ' function return -1.
            Call AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Finally
            ' Only the local command reference is cleared here; the shared connection and
            ' transaction stay as they were for the caller.
            mySC = Nothing
        End Try
    End Function

#End Region

End Module
