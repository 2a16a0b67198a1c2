' Writes an edited history record back to the database through one stored procedure, chosen by
' HistoryType. UpdateHistory first opens the shared connection GdbCONN if needed. It then casts
' pParams to the card class that matches the type, copies the card's fields into named
' SqlParameters and runs the procedure on one command. For the 保守履歴 and 修理履歴 types, and for
' periodic checks, it then rewrites the used-parts rows. A completed periodic check also sets the
' machine status back through SP_SetStatus. The Integer result is an affected-row count or a
' status code: 0 or -2 after a follow-up step, and -1 after a caught exception.
Imports BackupUtil
Imports GlobalDefinitions.Definitions
Imports System.Data.SqlTypes

Partial Module ADO

#Region "Update"

    'データの更新
    Public Function UpdateHistory(ByVal pID As Object, ByVal pParams As Object, ByVal HistoryType As enm履歴一覧) As Integer
        ' Holds the stored procedure name. Every branch that builds a command assigns it before
        ' copying it into CommandText. It is reassigned to SP_SetStatus only in the periodic-check
        ' follow-up step, after the first command has run.
        Dim SQL As String
        ' One command is filled by whichever branch runs, then executed after the Select. For a
        ' completed periodic check it is replaced by a second command for the status step. Finally
        ' disposes whichever command it refers to at that point.
        Dim mySqlCmd As New SqlClient.SqlCommand

        'DB接続
        If GdbCONN.State <> ConnectionState.Open Then
            ' The module-wide connection is opened on demand and is not closed here, so later
            ' calls reuse it. This Open call sits above the Try below, so a connection failure
            ' propagates to the caller instead of ending in the -1 path.
            GdbCONN.Open()
        End If

        'データの更新処理
        'SQL文の構文とパラメタを作成（貸出処理・返却処理を更新）
        Dim i As Integer
        ' Card variables for the waiting, daily-check and rent branches. Each branch casts pParams
        ' to its own card type. Every cast and conversion in the Select runs before the Try, so a
        ' pParams of the wrong type raises InvalidCastException to the caller rather than
        ' returning -1.
        Dim WRC As WaitingCard
        Dim SDC As StatusCard
        Dim RPH As Params_RentHistory

        ' HistoryType is matched against plain integers rather than the enum names. Values 0 and 2
        ' through 10 each build a complete command; value 1 and any unlisted value set no text or
        ' parameters at all.
        Select Case HistoryType
            Case 4  '貸出履歴・返却履歴
                Dim IsHistoryOnly, UserCode, UserCode_Return As SqlClient.SqlParameter
                Dim RentID, DiseaseCode, DeapartmentCode As SqlClient.SqlParameter
                Dim EquipCode, DispositionPostCode As SqlClient.SqlParameter
                Dim DispositionPostName, DateOfRent, DateOfReturnExp As SqlClient.SqlParameter
                Dim DateOfReturn, ReturnedFlag, UserName As SqlClient.SqlParameter
                Dim UserName_Return, Memo, DiseaseName As SqlClient.SqlParameter
                Dim DeapartmentName, SkipDailyCheck As SqlClient.SqlParameter
                RPH = New Params_RentHistory

                ' The arguments match the (name, type, size, source column) constructor, and the
                ' trailing 1 is only a source column that data adapters read. For Bit, Int,
                ' SmallInt and DateTime the size has no effect. For VarChar and NVarChar it caps
                ' the text sent, so a 300-character memo reaches the procedure as its first 256
                ' characters.
                IsHistoryOnly = New SqlClient.SqlParameter("@IsHistoryOnly", SqlDbType.Bit, 2, 1)
                RentID = New SqlClient.SqlParameter("@RentID", SqlDbType.Int, 8, 1)
                EquipCode = New SqlClient.SqlParameter("@EquipCode", SqlDbType.VarChar, 17, 1)
                DispositionPostCode = New SqlClient.SqlParameter("@DispositionPostCode", SqlDbType.SmallInt, 16, 1)
                DispositionPostName = New SqlClient.SqlParameter("@DispositionPostName", SqlDbType.NVarChar, 40, 1)
                DateOfRent = New SqlClient.SqlParameter("@DateOfRent", SqlDbType.DateTime, 4, 1)
                DateOfReturnExp = New SqlClient.SqlParameter("@DateOfReturnExp", SqlDbType.DateTime, 4, 1)
                DateOfReturn = New SqlClient.SqlParameter("@DateOfReturn", SqlDbType.DateTime, 4, 1)
                ReturnedFlag = New SqlClient.SqlParameter("@ReturnedFlag", SqlDbType.Bit, 2, 1)
                UserCode = New SqlClient.SqlParameter("@UserCode", SqlDbType.SmallInt, 16, 1)
                UserName = New SqlClient.SqlParameter("@UserName", SqlDbType.NVarChar, 50, 1)
                Memo = New SqlClient.SqlParameter("@Memo", SqlDbType.NVarChar, 256, 1)
                UserCode_Return = New SqlClient.SqlParameter("@UserCode_Return", SqlDbType.SmallInt, 16, 1)
                UserName_Return = New SqlClient.SqlParameter("@UserName_Return", SqlDbType.NVarChar, 50, 1)
                DiseaseCode = New SqlClient.SqlParameter("@DiseaseCode", SqlDbType.SmallInt, 16, 1)
                DiseaseName = New SqlClient.SqlParameter("@DiseaseName", SqlDbType.NVarChar, 256, 1)
                DeapartmentCode = New SqlClient.SqlParameter("@DepartmentCode", SqlDbType.SmallInt, 16, 1)
                DeapartmentName = New SqlClient.SqlParameter("@DepartmentName", SqlDbType.NVarChar, 50, 1)
                SkipDailyCheck = New SqlClient.SqlParameter("@SkipDailyCheck", SqlDbType.Bit, 2, 1)

                ' pParams must be a Params_RentHistory here; the rent branch is the only one that
                ' also reads pID.
                RPH = CType(pParams, Params_RentHistory)
                SQL = "SP_Update_RentHistory"
                With RPH
                    IsHistoryOnly.Value = .HistoryOnlyUpdate
                    ' The rent key comes from pID, not from a field of the card; every other
                    ' branch takes its row key from the card itself.
                    RentID.Value = pID
                    EquipCode.Value = .EquipCode
                    DispositionPostCode.Value = .DispositionPostCode
                    DispositionPostName.Value = .DispositionPostName
                    DateOfRent.Value = .DateOfRent
                    ' CDate("0:00:00") is a time-only value whose date part is 1/1/0001, which is
                    ' the default Date. An expected-return date never set on the card is therefore
                    ' sent as NULL. Otherwise it would be a value that SQL Server's DateTime type,
                    ' starting in 1753, cannot hold.
                    If .DateOfReturnExp = CDate("0:00:00") Then
                        DateOfReturnExp.Value = DBNull.Value
                    Else
                        DateOfReturnExp.Value = .DateOfReturnExp
                    End If
                    ' An unset return date nulls the returning user's code and name together with
                    ' the date, so an open rental carries no returner. Once DateOfReturn holds a
                    ' real date, both return-user fields are taken from the card.
                    If .DateOfReturn = CDate("0:00:00") Then
                        DateOfReturn.Value = DBNull.Value
                        UserCode_Return.Value = DBNull.Value
                        UserName_Return.Value = DBNull.Value
                    Else
                        DateOfReturn.Value = .DateOfReturn
                        UserCode_Return.Value = .UserCode_Return
                        UserName_Return.Value = .UserName_Return
                    End If
                    ' ReturnedFlag is sent exactly as given on the card and is not derived from
                    ' whether DateOfReturn was set above.
                    ReturnedFlag.Value = .ReturnedFlag
                    UserCode.Value = .UserCode
                    UserName.Value = .UserName
                    Memo.Value = .Memo
                    ' -1 is the card's "no disease" value. Code and name then both go as NULL, so
                    ' the name is sent only when a code is present.
                    If .DiseaseCode = -1 Then
                        DiseaseCode.Value = DBNull.Value
                        DiseaseName.Value = DBNull.Value
                    Else
                        DiseaseCode.Value = .DiseaseCode
                        DiseaseName.Value = .DiseaseName
                    End If
                    ' DepartmentCode is a string on this card. Nothing or "-1" sends NULL for both
                    ' department fields; otherwise CInt converts it, so "12" becomes 12. A
                    ' non-numeric string throws InvalidCastException before the Try. Or evaluates
                    ' both sides, and a Nothing string compares as empty, so the second test does
                    ' not throw.
                    If IsNothing(.DepartmentCode) Or (.DepartmentCode = (-1).ToString) Then
                        DeapartmentCode.Value = DBNull.Value
                        DeapartmentName.Value = DBNull.Value
                    Else
                        DeapartmentCode.Value = CInt(.DepartmentCode)
                        DeapartmentName.Value = .DepartmentName
                    End If
                    SkipDailyCheck.Value = .SkipDailyCheck
                End With
                ' Because CommandType becomes StoredProcedure, SqlClient binds these by parameter
                ' name, not by position. The Add order does not matter, but every name must match
                ' the procedure; the variable DeapartmentCode is sent as @DepartmentCode.
                With mySqlCmd
                    .CommandText = SQL
                    .Parameters.Add(IsHistoryOnly)
                    .Parameters.Add(RentID)
                    .Parameters.Add(EquipCode)
                    .Parameters.Add(DispositionPostCode)
                    .Parameters.Add(DispositionPostName)
                    .Parameters.Add(DateOfRent)
                    .Parameters.Add(DateOfReturnExp)
                    .Parameters.Add(DateOfReturn)
                    .Parameters.Add(ReturnedFlag)
                    .Parameters.Add(UserCode)
                    .Parameters.Add(UserName)
                    .Parameters.Add(Memo)
                    .Parameters.Add(UserCode_Return)
                    .Parameters.Add(UserName_Return)
                    .Parameters.Add(DiseaseCode)
                    .Parameters.Add(DiseaseName)
                    .Parameters.Add(DeapartmentCode)
                    .Parameters.Add(DeapartmentName)
                    .Parameters.Add(SkipDailyCheck)
                End With

            ' No procedure name or parameters are set for this value. ExecuteNonQuery then throws
            ' because CommandText is empty, the general handler below logs it and shows the
            ' message, and the method returns -1.
            Case 1  '準備待ち情報（休止中の場合）

            Case 0  '準備待ち情報（修理中の場合）
                ' Only the start date, user code and memo of a waiting record are sent. The row is
                ' picked by the card's HistoryID, and pID is not used.
                SQL = "SP_Update_WaitingHistory"
                Dim HistoryID, DateOfStart, UserCode, Memo As SqlClient.SqlParameter
                HistoryID = New SqlClient.SqlParameter("@HistoryID", SqlDbType.Int, 8, 1)
                DateOfStart = New SqlClient.SqlParameter("@DateOfStart", SqlDbType.DateTime, 4, 1)
                UserCode = New SqlClient.SqlParameter("@UserCode", SqlDbType.SmallInt, 16, 1)
                Memo = New SqlClient.SqlParameter("@Memo", SqlDbType.NVarChar, 256, 1)

                WRC = CType(pParams, WaitingCard)
                With WRC
                    HistoryID.Value = .HistoryID
                    DateOfStart.Value = .DateOfStart
                    UserCode.Value = .UserCode
                    Memo.Value = .Memo
                End With
                With mySqlCmd
                    .CommandText = SQL
                    .Parameters.Add(HistoryID)
                    .Parameters.Add(DateOfStart)
                    .Parameters.Add(UserCode)
                    .Parameters.Add(Memo)
                End With

            Case 2  '事前点検
                ' The daily-check edit reuses StatusCard fields. Its DateOfStart becomes
                ' @DateOfCheck, and StandbyDivisionCode and Evaluation go out as stored on the
                ' card without any mapping of empty values to NULL.
                SQL = "SP_Update_DailyCheck"
                Dim HistoryID, DateOfCheck, StandbyCode, UserCode, Memo, Evaluation As SqlClient.SqlParameter
                HistoryID = New SqlClient.SqlParameter("@HistoryID", SqlDbType.Int, 8, 1)
                DateOfCheck = New SqlClient.SqlParameter("@DateOfCheck", SqlDbType.DateTime, 4, 1)
                StandbyCode = New SqlClient.SqlParameter("@StandbyCode", SqlDbType.SmallInt, 16, 1)
                UserCode = New SqlClient.SqlParameter("@UserCode", SqlDbType.SmallInt, 16, 1)
                Memo = New SqlClient.SqlParameter("@Memo", SqlDbType.NVarChar, 256, 1)
                Evaluation = New SqlClient.SqlParameter("@Evaluation", SqlDbType.SmallInt, 16, 1)

                SDC = CType(pParams, StatusCard)
                With SDC
                    HistoryID.Value = .HistoryID
                    DateOfCheck.Value = .DateOfStart
                    StandbyCode.Value = .StandbyDivisionCode
                    UserCode.Value = .UserCode
                    Memo.Value = .Memo
                    Evaluation.Value = .Evaluation
                End With
                With mySqlCmd
                    .CommandText = SQL
                    .Parameters.Add(HistoryID)
                    .Parameters.Add(DateOfCheck)
                    .Parameters.Add(StandbyCode)
                    .Parameters.Add(UserCode)
                    .Parameters.Add(Memo)
                    .Parameters.Add(Evaluation)
                End With


            Case 9  '使用中
                ' A usage record carries the department in which the machine is used, besides the
                ' key, start date, user and memo.
                SQL = "SP_Update_UsingHistory"
                Dim HistoryID, DepartmentCode, DepartmentName, DateOfStart, UserCode, Memo As SqlClient.SqlParameter
                HistoryID = New SqlClient.SqlParameter("@HistoryID", SqlDbType.Int, 8, 1)
                DepartmentCode = New SqlClient.SqlParameter("@DepartmentCode", SqlDbType.SmallInt, 16, 1)
                DepartmentName = New SqlClient.SqlParameter("@DepartmentName", SqlDbType.NVarChar, 50, 1)
                DateOfStart = New SqlClient.SqlParameter("@DateOfStart", SqlDbType.DateTime, 4, 1)
                UserCode = New SqlClient.SqlParameter("@UserCode", SqlDbType.SmallInt, 16, 1)
                Memo = New SqlClient.SqlParameter("@Memo", SqlDbType.NVarChar, 256, 1)

                Dim UC As UsingCard
                UC = CType(pParams, UsingCard)
                With UC
                    HistoryID.Value = .HistoryID
                    DepartmentCode.Value = .DepartmentCodeForUse
                    ' The department name is not read from the card. It is looked up with
                    ' GetNameByKey from DepartmentCodeForUse in the Department master, so the name
                    ' sent always follows the code sent.
                    DepartmentName.Value = GetNameByKey(.DepartmentCodeForUse, enmマスタ.Department)
                    DateOfStart.Value = .DateOfStart
                    UserCode.Value = .UserCode
                    Memo.Value = .Memo
                End With
                With mySqlCmd
                    .CommandText = SQL
                    .Parameters.Add(HistoryID)
                    .Parameters.Add(DepartmentCode)
                    .Parameters.Add(DepartmentName)
                    .Parameters.Add(DateOfStart)
                    .Parameters.Add(UserCode)
                    .Parameters.Add(Memo)
                End With

            Case 3  '保守履歴
                ' Before the maintenance row itself is updated, the stored version is loaded into
                ' MC by its 保守履歴ID. Comparing old and new end dates shows whether this edit is the
                ' one that closes the maintenance.
                Dim MC As New MaintenanceCard
                Dim K_No As String = CType(pParams, MaintenanceCard).管理No
                i = GetData2Class(CType(pParams, MaintenanceCard).保守履歴ID, MC, クラス名.MaintenanceCard, Nothing)
                If i <> -1 Then
                    ' The status change fires only on the transition, when the stored card has no
                    ' valid end date and the edited one does. For example, an empty stored end
                    ' date and a valid date in the edit trigger it. Editing an already closed
                    ' record, or leaving the end date blank, does not.
                    If IsDate(MC.保守終了日) = False Then
                        If IsDate(CType(pParams, MaintenanceCard).保守終了日) = True Then
                            Dim [ME] As New MEMachine
                            ' The machine is read by 管理No so that its current management and
                            ' deployment codes and names can be handed to UpdateStatus unchanged.
                            i = GetData2Class(K_No, [ME], クラス名.MEMachine, Nothing)
                            If i <> -1 Then
                                ' UpdateStatus receives the machine number, 稼働中 and 保守中, the
                                ' current time, -1 for three unused codes, the machine's posts, an
                                ' empty string, and the card's user and memo, with 休止履歴 and 未評価.
                                ' Its result, stored in i, is not checked and is later replaced by
                                ' the ExecuteNonQuery count.
                                i = UpdateStatus(K_No, enmステータス.稼働中, enmステータス.保守中, Now, -1, -1, [ME].管理部署コード, [ME].管理部署名, [ME].配備部署コード, [ME].配備部署名, -1, "", CType(pParams, MaintenanceCard).登録ユーザコード, CType(pParams, MaintenanceCard).備考, enm履歴一覧.休止履歴, enmEvaluation.未評価)
                            Else
                                ' A failed machine lookup only shows an error box and skips the
                                ' status change; the maintenance row below is still updated.
                                MessageBox.Show("機器情報クラスの取得に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If
                    End If
                Else
                    ' If the stored card cannot be read, the status step is skipped after the
                    ' message, and the update still runs with the edited values.
                    MessageBox.Show("保守履歴クラスの取得に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                Dim HistoryID, DateOfMaintenanceStart, DateOfMaintenanceEnd, MaintenanceCode, MaintenanceDivision As SqlClient.SqlParameter
                Dim CheckCode, CheckResult, UserCode, Memo As SqlClient.SqlParameter
                ' The local is named HistoryID, but the parameter name @MaintenanceID is what
                ' binds to SP_Update_MaintenanceHistory.
                HistoryID = New SqlClient.SqlParameter("@MaintenanceID", SqlDbType.Int, 8, 1)
                DateOfMaintenanceStart = New SqlClient.SqlParameter("@DateOfMaintenanceStart", SqlDbType.DateTime, 4, 1)
                DateOfMaintenanceEnd = New SqlClient.SqlParameter("@DateOfMaintenanceEnd", SqlDbType.DateTime, 4, 1)
                MaintenanceCode = New SqlClient.SqlParameter("@MaintenanceCode", SqlDbType.SmallInt, 16, 1)
                MaintenanceDivision = New SqlClient.SqlParameter("@MaintenanceDivision", SqlDbType.NVarChar, 32, 1)
                CheckCode = New SqlClient.SqlParameter("@CheckCode", SqlDbType.SmallInt, 16, 1)
                CheckResult = New SqlClient.SqlParameter("@CheckResult", SqlDbType.NVarChar, 32, 1)
                UserCode = New SqlClient.SqlParameter("@UserCode", SqlDbType.SmallInt, 16, 1)
                Memo = New SqlClient.SqlParameter("@Memo", SqlDbType.NVarChar, 256, 1)

                SQL = "SP_Update_MaintenanceHistory"
                With CType(pParams, MaintenanceCard)
                    HistoryID.Value = .保守履歴ID
                    DateOfMaintenanceStart.Value = .保守開始日
                    ' 保守終了日 is text on this card. IsDate filters it, so a blank or unparsable
                    ' value becomes NULL instead of throwing at CDate. The repair branch below
                    ' tests only for an empty string.
                    If IsDate(.保守終了日) = True Then
                        DateOfMaintenanceEnd.Value = CDate(.保守終了日)
                    Else
                        DateOfMaintenanceEnd.Value = DBNull.Value
                    End If
                    MaintenanceCode.Value = .対応区分コード
                    MaintenanceDivision.Value = .対応区分
                    CheckCode.Value = .対応結果コード
                    CheckResult.Value = .対応結果
                    UserCode.Value = .登録ユーザコード
                    Memo.Value = .備考
                End With
                With mySqlCmd
                    .CommandText = SQL
                    .Parameters.Add(HistoryID)
                    .Parameters.Add(DateOfMaintenanceStart)
                    .Parameters.Add(DateOfMaintenanceEnd)
                    .Parameters.Add(MaintenanceCode)
                    .Parameters.Add(MaintenanceDivision)
                    .Parameters.Add(CheckCode)
                    .Parameters.Add(CheckResult)
                    .Parameters.Add(UserCode)
                    .Parameters.Add(Memo)
                End With

            Case 5  '定期点検
                ' The periodic-check branch updates the check record here. Its used parts, and
                ' possibly the machine status, are handled after the main update inside the Try.
                SQL = "SP_Update_PeriodicCheckHistory"
                Dim ID As New SqlClient.SqlParameter("@ID", SqlDbType.Int, 8, 1)
                Dim DateOfCheckStart As New SqlClient.SqlParameter("@DateOfCheckStart", SqlDbType.DateTime, 8, 1)
                Dim DateOfCheckEnd As New SqlClient.SqlParameter("@DateOfCheckEnd", SqlDbType.DateTime, 8, 1)
                Dim DateOfNextCheck As New SqlClient.SqlParameter("@DateOfNextCheck", SqlDbType.DateTime, 8, 1)
                Dim UserCode As New SqlClient.SqlParameter("@UserCode", SqlDbType.SmallInt, 16, 1)
                Dim OperationTime As New SqlClient.SqlParameter("@OperationTime", SqlDbType.Int, 8, 1)
                Dim Memo As New SqlClient.SqlParameter("@Memo", SqlDbType.NVarChar, 256, 1)
                Dim MemoID As New SqlClient.SqlParameter("@MemoID", SqlDbType.SmallInt, 16, 1)
                Dim Cost As New SqlClient.SqlParameter("@Cost", SqlDbType.Money, 9, 1)
                Dim Evaluation As New SqlClient.SqlParameter("@Evaluation", SqlDbType.SmallInt, 16, 1)
                With CType(pParams, PeriodicHistory)
                    ID.Value = .定期点検履歴ID
                    DateOfCheckStart.Value = .点検開始日
                    ' Unset end and next-check dates hold the default Date, as in the rent branch,
                    ' and are sent as NULL.
                    If .点検終了日 = CDate("0:00:00") Then
                        DateOfCheckEnd.Value = DBNull.Value
                    Else
                        DateOfCheckEnd.Value = .点検終了日
                    End If

                    If .次回点検年月日 = CDate("0:00:00") Then
                        DateOfNextCheck.Value = DBNull.Value
                    Else
                        DateOfNextCheck.Value = .次回点検年月日
                    End If
                    UserCode.Value = .登録者ユーザコード
                    OperationTime.Value = .点検時運転時間
                    ' .Length requires 定期点検履歴備考 to be a string and not Nothing. A Nothing memo
                    ' throws NullReferenceException before the Try, while an empty one is stored
                    ' as NULL rather than as an empty string.
                    If .定期点検履歴備考.Length > 0 Then
                        Memo.Value = .定期点検履歴備考
                    Else
                        Memo.Value = DBNull.Value
                    End If
                    MemoID.Value = .定期点検区分ID
                    Cost.Value = .保守費用
                    ' 評価 is passed through CInt, so its integer value is what binds to the
                    ' SmallInt @Evaluation.
                    Evaluation.Value = CInt(.評価)
                End With
                With mySqlCmd
                    .CommandText = SQL
                    .Parameters.Add(ID)
                    .Parameters.Add(DateOfCheckStart)
                    .Parameters.Add(DateOfCheckEnd)
                    .Parameters.Add(DateOfNextCheck)
                    .Parameters.Add(UserCode)
                    .Parameters.Add(OperationTime)
                    .Parameters.Add(Memo)
                    .Parameters.Add(MemoID)
                    .Parameters.Add(Cost)
                    .Parameters.Add(Evaluation)
                End With

            Case 6    '修理履歴
                'パラメータの設定
                Dim MaintenanceID As New SqlClient.SqlParameter("@MaintenanceID", SqlDbType.Int, 8, 1)
                ' The repair branch sends much more of the MaintenanceCard than the maintenance
                ' branch: posts, days, hours, costs, running totals, the manufacturer's estimate
                ' and charge, the difference, the cause and the result. All of these are read as
                ' stored on the card; nothing is calculated here.
                Dim EquipCode As New SqlClient.SqlParameter("@EquipCode", SqlDbType.VarChar, 17, 1)
                Dim DateOfMaintenanceStart As New SqlClient.SqlParameter("@DateOfMaintenanceStart", SqlDbType.DateTime, 4, 1)
                Dim DateOfMaintenanceEnd As New SqlClient.SqlParameter("@DateOfMaintenanceEnd", SqlDbType.DateTime, 4, 1)
                Dim ManagementPostCode As New SqlClient.SqlParameter("@ManagementPostCode", SqlDbType.SmallInt, 16, 1)
                Dim ManagementPostName As New SqlClient.SqlParameter("@ManagementPostName", SqlDbType.NVarChar, 50, 1)
                Dim DispositionPostCode As New SqlClient.SqlParameter("@DispositionPostCode", SqlDbType.SmallInt, 16, 1)
                Dim DispositionPostName As New SqlClient.SqlParameter("@DispositionPostName", SqlDbType.NVarChar, 50, 1)
                Dim NeededDays As New SqlClient.SqlParameter("@NeededDays", SqlDbType.SmallInt, 16, 1)
                Dim NeededHours As New SqlClient.SqlParameter("@NeededHours", SqlDbType.Money, 9, 1)
                Dim NeededCost As New SqlClient.SqlParameter("@NeededCost", SqlDbType.Money, 9, 1)
                Dim TotalMaintenanceDays As New SqlClient.SqlParameter("@TotalMaintenanceDays", SqlDbType.SmallInt, 16, 1)
                Dim TotalMaintenanceHours As New SqlClient.SqlParameter("@TotalMaintenanceHours", SqlDbType.SmallInt, 16, 1)
                Dim TotalMaintenanceCost As New SqlClient.SqlParameter("@TotalMaintenanceCost", SqlDbType.Money, 9, 1)
                Dim MakerEstimateCost As New SqlClient.SqlParameter("@MakerEstimateCost", SqlDbType.Money, 9, 1)
                Dim MakerNeededCost As New SqlClient.SqlParameter("@MakerNeededCost", SqlDbType.Money, 9, 1)
                Dim DifferenceCost As New SqlClient.SqlParameter("@DifferenceCost", SqlDbType.Money, 9, 1)
                Dim MaintenanceCode As New SqlClient.SqlParameter("@MaintenanceCode", SqlDbType.SmallInt, 16, 1)
                Dim MaintenanceDivision As New SqlClient.SqlParameter("@MaintenanceDivision", SqlDbType.NVarChar, 32, 1)
                Dim MakerRepairFlag As New SqlClient.SqlParameter("@MakerRepairFlag", SqlDbType.Bit, 2, 1)
                Dim MainteDivCode As New SqlClient.SqlParameter("@MainteDivCode", SqlDbType.SmallInt, 16, 1)
                Dim CauseCode As New SqlClient.SqlParameter("@CauseCode", SqlDbType.SmallInt, 16, 1)
                Dim CauseOfGeneration As New SqlClient.SqlParameter("@CauseOfGeneration", SqlDbType.NVarChar, 32, 1)
                Dim CheckCode As New SqlClient.SqlParameter("@CheckCode", SqlDbType.SmallInt, 16, 1)
                Dim CheckResult As New SqlClient.SqlParameter("@CheckResult", SqlDbType.NVarChar, 32, 1)
                Dim UserCode As New SqlClient.SqlParameter("@UserCode", SqlDbType.SmallInt, 16, 1)
                Dim Memo As New SqlClient.SqlParameter("@Memo", SqlDbType.NVarChar, 256, 1)

                'SQL文の設定
                SQL = "SP_Update_RepairHistory"
                With CType(pParams, MaintenanceCard)
                    MaintenanceID.Value = .保守履歴ID
                    EquipCode.Value = .管理No
                    ' 保守開始日 must parse as a date. CDate throws InvalidCastException on unparsable
                    ' text, and because this runs before the Try the exception reaches the caller.
                    DateOfMaintenanceStart.Value = CDate(.保守開始日)
                    ' Only an empty string maps to NULL. Any other text that is not a date throws
                    ' at CDate, unlike the IsDate test in the maintenance branch.
                    If .保守終了日 <> "" Then
                        DateOfMaintenanceEnd.Value = CDate(.保守終了日)
                    Else
                        DateOfMaintenanceEnd.Value = DBNull.Value
                    End If
                    ManagementPostCode.Value = .管理部署コード
                    ManagementPostName.Value = .管理部署名
                    DispositionPostCode.Value = .配備部署コード
                    DispositionPostName.Value = .配備部署名
                    NeededDays.Value = .保守日数
                    NeededHours.Value = .保守時間
                    NeededCost.Value = .保守費用
                    TotalMaintenanceDays.Value = .累計保守日数
                    TotalMaintenanceHours.Value = .累計保守時間
                    TotalMaintenanceCost.Value = .累計保守費用
                    MakerEstimateCost.Value = .メーカー見積金額
                    MakerNeededCost.Value = .メーカー修理金額
                    DifferenceCost.Value = .メーカー見積と保守費用の差額
                    MaintenanceCode.Value = .対応区分コード
                    MaintenanceDivision.Value = .対応区分
                    MakerRepairFlag.Value = .メーカー修理フラグ
                    MainteDivCode.Value = .保守モード
                    CauseCode.Value = .発生原因コード
                    CauseOfGeneration.Value = .発生原因
                    ' A negative 対応結果コード is still sent, but its result text is replaced by NULL;
                    ' zero or a positive code sends both. For example, -1 gives @CheckCode = -1
                    ' and @CheckResult = NULL.
                    If .対応結果コード < 0 Then
                        CheckCode.Value = .対応結果コード
                        CheckResult.Value = DBNull.Value
                    Else
                        CheckCode.Value = .対応結果コード
                        CheckResult.Value = .対応結果
                    End If
                    UserCode.Value = .登録ユーザコード
                    ' Len returns 0 for Nothing as well as for "", so either kind of empty memo
                    ' becomes NULL without a separate null check.
                    If Len(.備考) > 0 Then
                        Memo.Value = .備考
                    Else
                        Memo.Value = DBNull.Value
                    End If
                End With
                With mySqlCmd
                    .CommandText = SQL
                    .Parameters.Add(MaintenanceID)
                    .Parameters.Add(EquipCode)
                    .Parameters.Add(DateOfMaintenanceStart)
                    .Parameters.Add(DateOfMaintenanceEnd)
                    .Parameters.Add(ManagementPostCode)
                    .Parameters.Add(ManagementPostName)
                    .Parameters.Add(DispositionPostCode)
                    .Parameters.Add(DispositionPostName)
                    .Parameters.Add(NeededDays)
                    .Parameters.Add(NeededHours)
                    .Parameters.Add(NeededCost)
                    .Parameters.Add(TotalMaintenanceDays)
                    .Parameters.Add(TotalMaintenanceHours)
                    .Parameters.Add(TotalMaintenanceCost)
                    .Parameters.Add(MakerEstimateCost)
                    .Parameters.Add(MakerNeededCost)
                    .Parameters.Add(DifferenceCost)
                    .Parameters.Add(MaintenanceCode)
                    .Parameters.Add(MaintenanceDivision)
                    .Parameters.Add(MakerRepairFlag)
                    .Parameters.Add(MainteDivCode)
                    .Parameters.Add(CauseCode)
                    .Parameters.Add(CauseOfGeneration)
                    .Parameters.Add(CheckCode)
                    .Parameters.Add(CheckResult)
                    .Parameters.Add(UserCode)
                    .Parameters.Add(Memo)
                End With

            Case 10  '廃棄履歴
                'パラメータの設定
                SQL = "SP_Update_AbandonHistory"
                Dim HistoryID As New SqlClient.SqlParameter("@HistoryID", SqlDbType.Int, 8, 1)
                Dim DateOfStart As New SqlClient.SqlParameter("@DateOfStart", SqlDbType.DateTime, 4, 1)
                Dim AbandonForCode As New SqlClient.SqlParameter("@AbandonmentReasonCode", SqlDbType.SmallInt, 16, 1)
                Dim UserCode As New SqlClient.SqlParameter("@UserCode", SqlDbType.SmallInt, 16, 1)
                Dim Memo As New SqlClient.SqlParameter("@Memo", SqlDbType.NVarChar, 256, 1)

                ' Besides the history key, the abandonment update passes the machine's EquipCode
                ' as @EquipNo, read from the same StatusCard.
                Dim EquipNo As New SqlClient.SqlParameter("@EquipNo", SqlDbType.VarChar, 17, 1)
                'SQL文の設定
                With CType(pParams, StatusCard)
                    HistoryID.Value = .HistoryID
                    DateOfStart.Value = .DateOfStart
                    AbandonForCode.Value = .AbandonmentReasonCode
                    UserCode.Value = .UserCode
                    Memo.Value = .Memo
                    EquipNo.Value = .EquipCode
                End With
                With mySqlCmd
                    .CommandText = SQL
                    .Parameters.Add(HistoryID)
                    .Parameters.Add(DateOfStart)
                    .Parameters.Add(AbandonForCode)
                    .Parameters.Add(UserCode)
                    .Parameters.Add(Memo)
                    .Parameters.Add(EquipNo)
                End With

            Case 7  '日報
                ' The daily report is sent whole. Every counter, cost and memo on the DailyReport
                ' goes through unchanged, and only the two opinions and the daily-check memo map
                ' empty text to NULL.
                SQL = "SP_Update_DailyReport"
                Dim ReportID As New SqlClient.SqlParameter("@ReportID", SqlDbType.Int, 8, 1)
                Dim ReportDate As New SqlClient.SqlParameter("@ReportDate", SqlDbType.DateTime, 4, 1)
                ' This uses the (name, type, size) overload with size 1, which a SmallInt
                ' parameter ignores.
                Dim ReporterCode As New SqlClient.SqlParameter("@ReporterCode", SqlDbType.SmallInt, 1)
                Dim RentResult As New SqlClient.SqlParameter("@RentResult", SqlDbType.Int, 8, 1)
                Dim ReturnResult As New SqlClient.SqlParameter("@ReturnResult", SqlDbType.Int, 8, 1)
                Dim RentMemo As New SqlClient.SqlParameter("@RentMemo", SqlDbType.NVarChar, 256, 1)
                Dim PeriodicBResult As New SqlClient.SqlParameter("@PeriodicBResult", SqlDbType.Int, 8, 1)
                Dim PeriodicAResult As New SqlClient.SqlParameter("@PeriodicAResult", SqlDbType.Int, 8, 1)
                Dim PeriodicMemo As New SqlClient.SqlParameter("@PeriodicMemo", SqlDbType.NVarChar, 256, 1)
                Dim RepairResult As New SqlClient.SqlParameter("@RepairResult", SqlDbType.Int, 8, 1)
                Dim RepairMakerResult As New SqlClient.SqlParameter("@RepairMakerResult", SqlDbType.Int, 8, 1)
                Dim RepairSelfCost_Parts As New SqlClient.SqlParameter("@RepairSelfCost_Parts", SqlDbType.Money, 9, 1)
                Dim RepairSelfCost_Other As New SqlClient.SqlParameter("@RepairSelfCost_Other", SqlDbType.Money, 9, 1)
                Dim RepairMakerEstimate As New SqlClient.SqlParameter("@RepairMakerEstimate", SqlDbType.Money, 9, 1)
                Dim RepairMakerCost As New SqlClient.SqlParameter("@RepairMakerCost", SqlDbType.Money, 9, 1)
                Dim RepairDecreaseCost As New SqlClient.SqlParameter("@RepairDecreaseCost", SqlDbType.Money, 9, 1)
                Dim RepairMemo As New SqlClient.SqlParameter("@RepairMemo", SqlDbType.NVarChar, 256, 1)
                Dim RegisteredSum As New SqlClient.SqlParameter("@RegisteredSum", SqlDbType.Int, 8, 1)
                Dim StatusWait As New SqlClient.SqlParameter("@StatusWait", SqlDbType.Int, 8, 1)
                Dim StatusStandby As New SqlClient.SqlParameter("@StatusStandby", SqlDbType.Int, 8, 1)
                Dim StatusChecking As New SqlClient.SqlParameter("@StatusChecking", SqlDbType.Int, 8, 1)
                Dim StatusUsing As New SqlClient.SqlParameter("@StatusUsing", SqlDbType.Int, 8, 1)
                Dim StatusRepairing As New SqlClient.SqlParameter("@StatusRepairing", SqlDbType.Int, 8, 1)
                Dim StatusRepairing_Maker As New SqlClient.SqlParameter("@StatusRepairing_Maker", SqlDbType.Int, 8, 1)
                Dim StatusRenting As New SqlClient.SqlParameter("@StatusRenting", SqlDbType.Int, 8, 1)
                Dim StatusAbandon As New SqlClient.SqlParameter("@StatusAbandon", SqlDbType.Int, 8, 1)
                Dim StatusPeriodicOver As New SqlClient.SqlParameter("@StatusPeriodicOver", SqlDbType.Int, 8, 1)
                Dim StatusReturnOver As New SqlClient.SqlParameter("@StatusReturnOver", SqlDbType.Int, 8, 1)
                Dim Opinion1 As New SqlClient.SqlParameter("@Opinion1", SqlDbType.NVarChar, 256, 1)
                Dim Opinion2 As New SqlClient.SqlParameter("@Opinion2", SqlDbType.NVarChar, 256, 1)
                Dim IsAddNew As New SqlClient.SqlParameter("@IsAddNew", SqlDbType.Bit, 2, 1)
                Dim DailyCheckResult As New SqlClient.SqlParameter("@DailyCheckResult", SqlDbType.Int, 8, 1)
                Dim DailyCheckResult_OK As New SqlClient.SqlParameter("@DailyCheckResult_OK", SqlDbType.Int, 8, 1)
                Dim DailyCheckResult_NG As New SqlClient.SqlParameter("@DailyCheckResult_NG", SqlDbType.Int, 8, 1)
                Dim DailyCheckResult_None As New SqlClient.SqlParameter("@DailyCheckResult_None", SqlDbType.Int, 8, 1)
                Dim DailyCheckMemo As New SqlClient.SqlParameter("@DailyCheckMemo", SqlDbType.NVarChar, 256, 1)
                Dim PeriodicBResult_OK As New SqlClient.SqlParameter("@PeriodicBResult_OK", SqlDbType.Int, 8, 1)
                Dim PeriodicBResult_NG As New SqlClient.SqlParameter("@PeriodicBResult_NG", SqlDbType.Int, 8, 1)
                Dim PeriodicBResult_None As New SqlClient.SqlParameter("@PeriodicBResult_None", SqlDbType.Int, 8, 1)
                Dim PeriodicAResult_OK As New SqlClient.SqlParameter("@PeriodicAResult_OK", SqlDbType.Int, 8, 1)
                Dim PeriodicAResult_NG As New SqlClient.SqlParameter("@PeriodicAResult_NG", SqlDbType.Int, 8, 1)
                Dim PeriodicAResult_None As New SqlClient.SqlParameter("@PeriodicAResult_None", SqlDbType.Int, 8, 1)
                ' ReturnPlan and PeriodicBPlan exist only in the daily report; the monthly branch
                ' sends the same set without them.
                Dim ReturnPlan As New SqlClient.SqlParameter("@ReturnPlan", SqlDbType.Int, 8, 1)
                Dim PeriodicBPlan As New SqlClient.SqlParameter("@PeriodicBPlan", SqlDbType.Int, 8, 1)
                With CType(pParams, DailyReport)
                    ReportID.Value = .ReportID
                    ReportDate.Value = .ReportDate
                    ReporterCode.Value = .ReporterCode
                    RentResult.Value = .RentResult
                    ReturnResult.Value = .ReturnResult
                    RentMemo.Value = .RentMemo
                    PeriodicBResult.Value = .PeriodicBResult
                    PeriodicAResult.Value = .PeriodicAResult
                    PeriodicMemo.Value = .PeriodicMemo
                    RepairResult.Value = .RepairResult
                    RepairMakerResult.Value = .RepairMakerResult
                    RepairSelfCost_Parts.Value = .RepairSelfCost_Parts
                    RepairSelfCost_Other.Value = .RepairSelfCost_Other
                    RepairMakerEstimate.Value = .RepairMakerEstimate
                    RepairMakerCost.Value = .RepairMakerCost
                    RepairDecreaseCost.Value = .RepairDecreaseCost
                    RepairMemo.Value = .RepairMemo
                    RegisteredSum.Value = .RegisteredSum
                    StatusWait.Value = .StatusWait
                    StatusStandby.Value = .StatusStandby
                    StatusChecking.Value = .StatusChecking
                    StatusUsing.Value = .StatusUsing
                    StatusRepairing.Value = .StatusRepairing
                    StatusRepairing_Maker.Value = .StatusRepairing_Maker
                    StatusRenting.Value = .StatusRenting
                    StatusAbandon.Value = .StatusAbandon
                    StatusPeriodicOver.Value = .StatusPeriodicOver
                    StatusReturnOver.Value = .StatusReturnOver
                    ' Opinion1, Opinion2 and DailyCheckMemo must not be Nothing, because .Length
                    ' is read on them. RentMemo, PeriodicMemo and RepairMemo are sent as they are,
                    ' so an empty one is stored as an empty string, not NULL.
                    If .Opinion1.Length > 0 Then
                        Opinion1.Value = .Opinion1
                    Else
                        Opinion1.Value = DBNull.Value
                    End If
                    If .Opinion2.Length > 0 Then
                        Opinion2.Value = .Opinion2
                    Else
                        Opinion2.Value = DBNull.Value
                    End If
                    IsAddNew.Value = .IsAddNew
                    DailyCheckResult.Value = .DailyCheckResult
                    DailyCheckResult_OK.Value = .DailyCheckResult_OK
                    DailyCheckResult_NG.Value = .DailyCheckResult_NG
                    DailyCheckResult_None.Value = .DailyCheckResult_None
                    If .DailyCheckMemo.Length > 0 Then
                        DailyCheckMemo.Value = .DailyCheckMemo
                    Else
                        DailyCheckMemo.Value = DBNull.Value
                    End If
                    PeriodicBResult_OK.Value = .PeriodicBResult_OK
                    PeriodicBResult_NG.Value = .PeriodicBResult_NG
                    PeriodicBResult_None.Value = .PeriodicBResult_None
                    PeriodicAResult_OK.Value = .PeriodicAResult_OK
                    PeriodicAResult_NG.Value = .PeriodicAResult_NG
                    PeriodicAResult_None.Value = .PeriodicAResult_None
                    ReturnPlan.Value = .ReturnPlan
                    PeriodicBPlan.Value = .PeriodicBPlan
                End With
                With mySqlCmd
                    .CommandText = SQL
                    .Parameters.Add(ReportID)
                    .Parameters.Add(ReportDate)
                    .Parameters.Add(ReporterCode)
                    .Parameters.Add(RentResult)
                    .Parameters.Add(ReturnResult)
                    .Parameters.Add(RentMemo)
                    .Parameters.Add(PeriodicBResult)
                    .Parameters.Add(PeriodicAResult)
                    .Parameters.Add(PeriodicMemo)
                    .Parameters.Add(RepairResult)
                    .Parameters.Add(RepairMakerResult)
                    .Parameters.Add(RepairSelfCost_Parts)
                    .Parameters.Add(RepairSelfCost_Other)
                    .Parameters.Add(RepairMakerEstimate)
                    .Parameters.Add(RepairMakerCost)
                    .Parameters.Add(RepairDecreaseCost)
                    .Parameters.Add(RepairMemo)
                    .Parameters.Add(RegisteredSum)
                    .Parameters.Add(StatusWait)
                    .Parameters.Add(StatusStandby)
                    .Parameters.Add(StatusChecking)
                    .Parameters.Add(StatusUsing)
                    .Parameters.Add(StatusRepairing)
                    .Parameters.Add(StatusRepairing_Maker)
                    .Parameters.Add(StatusRenting)
                    .Parameters.Add(StatusAbandon)
                    .Parameters.Add(StatusPeriodicOver)
                    .Parameters.Add(StatusReturnOver)
                    .Parameters.Add(Opinion1)
                    .Parameters.Add(Opinion2)
                    .Parameters.Add(IsAddNew)
                    .Parameters.Add(DailyCheckResult)
                    .Parameters.Add(DailyCheckResult_OK)
                    .Parameters.Add(DailyCheckResult_NG)
                    .Parameters.Add(DailyCheckResult_None)
                    .Parameters.Add(DailyCheckMemo)
                    .Parameters.Add(PeriodicBResult_OK)
                    .Parameters.Add(PeriodicBResult_NG)
                    .Parameters.Add(PeriodicBResult_None)
                    .Parameters.Add(PeriodicAResult_OK)
                    .Parameters.Add(PeriodicAResult_NG)
                    .Parameters.Add(PeriodicAResult_None)
                    .Parameters.Add(ReturnPlan)
                    .Parameters.Add(PeriodicBPlan)
                End With

            Case 8  '月報
                SQL = "SP_Update_MonthlyReport"
                ' The monthly report reads a MonthlyReport and uses the daily parameter set minus
                ' the two plan counts. The same empty-to-NULL rule applies to the opinions and the
                ' daily-check memo.
                Dim ReportID As New SqlClient.SqlParameter("@ReportID", SqlDbType.Int, 8, 1)
                Dim ReportDate As New SqlClient.SqlParameter("@ReportDate", SqlDbType.DateTime, 4, 1)
                Dim ReporterCode As New SqlClient.SqlParameter("@ReporterCode", SqlDbType.SmallInt, 1)
                Dim RentResult As New SqlClient.SqlParameter("@RentResult", SqlDbType.Int, 8, 1)
                Dim ReturnResult As New SqlClient.SqlParameter("@ReturnResult", SqlDbType.Int, 8, 1)
                Dim RentMemo As New SqlClient.SqlParameter("@RentMemo", SqlDbType.NVarChar, 256, 1)
                Dim PeriodicBResult As New SqlClient.SqlParameter("@PeriodicBResult", SqlDbType.Int, 8, 1)
                Dim PeriodicAResult As New SqlClient.SqlParameter("@PeriodicAResult", SqlDbType.Int, 8, 1)
                Dim PeriodicMemo As New SqlClient.SqlParameter("@PeriodicMemo", SqlDbType.NVarChar, 256, 1)
                Dim RepairResult As New SqlClient.SqlParameter("@RepairResult", SqlDbType.Int, 8, 1)
                Dim RepairMakerResult As New SqlClient.SqlParameter("@RepairMakerResult", SqlDbType.Int, 8, 1)
                Dim RepairSelfCost_Parts As New SqlClient.SqlParameter("@RepairSelfCost_Parts", SqlDbType.Money, 9, 1)
                Dim RepairSelfCost_Other As New SqlClient.SqlParameter("@RepairSelfCost_Other", SqlDbType.Money, 9, 1)
                Dim RepairMakerEstimate As New SqlClient.SqlParameter("@RepairMakerEstimate", SqlDbType.Money, 9, 1)
                Dim RepairMakerCost As New SqlClient.SqlParameter("@RepairMakerCost", SqlDbType.Money, 9, 1)
                Dim RepairDecreaseCost As New SqlClient.SqlParameter("@RepairDecreaseCost", SqlDbType.Money, 9, 1)
                Dim RepairMemo As New SqlClient.SqlParameter("@RepairMemo", SqlDbType.NVarChar, 256, 1)
                Dim RegisteredSum As New SqlClient.SqlParameter("@RegisteredSum", SqlDbType.Int, 8, 1)
                Dim StatusWait As New SqlClient.SqlParameter("@StatusWait", SqlDbType.Int, 8, 1)
                Dim StatusStandby As New SqlClient.SqlParameter("@StatusStandby", SqlDbType.Int, 8, 1)
                Dim StatusChecking As New SqlClient.SqlParameter("@StatusChecking", SqlDbType.Int, 8, 1)
                Dim StatusUsing As New SqlClient.SqlParameter("@StatusUsing", SqlDbType.Int, 8, 1)
                Dim StatusRepairing As New SqlClient.SqlParameter("@StatusRepairing", SqlDbType.Int, 8, 1)
                Dim StatusRepairing_Maker As New SqlClient.SqlParameter("@StatusRepairing_Maker", SqlDbType.Int, 8, 1)
                Dim StatusRenting As New SqlClient.SqlParameter("@StatusRenting", SqlDbType.Int, 8, 1)
                Dim StatusAbandon As New SqlClient.SqlParameter("@StatusAbandon", SqlDbType.Int, 8, 1)
                Dim StatusPeriodicOver As New SqlClient.SqlParameter("@StatusPeriodicOver", SqlDbType.Int, 8, 1)
                Dim StatusReturnOver As New SqlClient.SqlParameter("@StatusReturnOver", SqlDbType.Int, 8, 1)
                Dim Opinion1 As New SqlClient.SqlParameter("@Opinion1", SqlDbType.NVarChar, 256, 1)
                Dim Opinion2 As New SqlClient.SqlParameter("@Opinion2", SqlDbType.NVarChar, 256, 1)
                Dim IsAddNew As New SqlClient.SqlParameter("@IsAddNew", SqlDbType.Bit, 2, 1)
                Dim DailyCheckResult As New SqlClient.SqlParameter("@DailyCheckResult", SqlDbType.Int, 8, 1)
                Dim DailyCheckResult_OK As New SqlClient.SqlParameter("@DailyCheckResult_OK", SqlDbType.Int, 8, 1)
                Dim DailyCheckResult_NG As New SqlClient.SqlParameter("@DailyCheckResult_NG", SqlDbType.Int, 8, 1)
                Dim DailyCheckResult_None As New SqlClient.SqlParameter("@DailyCheckResult_None", SqlDbType.Int, 8, 1)
                Dim DailyCheckMemo As New SqlClient.SqlParameter("@DailyCheckMemo", SqlDbType.NVarChar, 256, 1)
                Dim PeriodicBResult_OK As New SqlClient.SqlParameter("@PeriodicBResult_OK", SqlDbType.Int, 8, 1)
                Dim PeriodicBResult_NG As New SqlClient.SqlParameter("@PeriodicBResult_NG", SqlDbType.Int, 8, 1)
                Dim PeriodicBResult_None As New SqlClient.SqlParameter("@PeriodicBResult_None", SqlDbType.Int, 8, 1)
                Dim PeriodicAResult_OK As New SqlClient.SqlParameter("@PeriodicAResult_OK", SqlDbType.Int, 8, 1)
                Dim PeriodicAResult_NG As New SqlClient.SqlParameter("@PeriodicAResult_NG", SqlDbType.Int, 8, 1)
                Dim PeriodicAResult_None As New SqlClient.SqlParameter("@PeriodicAResult_None", SqlDbType.Int, 8, 1)
                With CType(pParams, MonthlyReport)
                    ReportID.Value = .ReportID
                    ReportDate.Value = .ReportDate
                    ReporterCode.Value = .ReporterCode
                    RentResult.Value = .RentResult
                    ReturnResult.Value = .ReturnResult
                    RentMemo.Value = .RentMemo
                    PeriodicBResult.Value = .PeriodicBResult
                    PeriodicAResult.Value = .PeriodicAResult
                    PeriodicMemo.Value = .PeriodicMemo
                    RepairResult.Value = .RepairResult
                    RepairMakerResult.Value = .RepairMakerResult
                    RepairSelfCost_Parts.Value = .RepairSelfCost_Parts
                    RepairSelfCost_Other.Value = .RepairSelfCost_Other
                    RepairMakerEstimate.Value = .RepairMakerEstimate
                    RepairMakerCost.Value = .RepairMakerCost
                    RepairDecreaseCost.Value = .RepairDecreaseCost
                    RepairMemo.Value = .RepairMemo
                    RegisteredSum.Value = .RegisteredSum
                    StatusWait.Value = .StatusWait
                    StatusStandby.Value = .StatusStandby
                    StatusChecking.Value = .StatusChecking
                    StatusUsing.Value = .StatusUsing
                    StatusRepairing.Value = .StatusRepairing
                    StatusRepairing_Maker.Value = .StatusRepairing_Maker
                    StatusRenting.Value = .StatusRenting
                    StatusAbandon.Value = .StatusAbandon
                    StatusPeriodicOver.Value = .StatusPeriodicOver
                    StatusReturnOver.Value = .StatusReturnOver
                    If .Opinion1.Length > 0 Then
                        Opinion1.Value = .Opinion1
                    Else
                        Opinion1.Value = DBNull.Value
                    End If
                    If .Opinion2.Length > 0 Then
                        Opinion2.Value = .Opinion2
                    Else
                        Opinion2.Value = DBNull.Value
                    End If
                    IsAddNew.Value = .IsAddNew
                    DailyCheckResult.Value = .DailyCheckResult
                    DailyCheckResult_OK.Value = .DailyCheckResult_OK
                    DailyCheckResult_NG.Value = .DailyCheckResult_NG
                    DailyCheckResult_None.Value = .DailyCheckResult_None
                    If .DailyCheckMemo.Length > 0 Then
                        DailyCheckMemo.Value = .DailyCheckMemo
                    Else
                        DailyCheckMemo.Value = DBNull.Value
                    End If
                    PeriodicBResult_OK.Value = .PeriodicBResult_OK
                    PeriodicBResult_NG.Value = .PeriodicBResult_NG
                    PeriodicBResult_None.Value = .PeriodicBResult_None
                    PeriodicAResult_OK.Value = .PeriodicAResult_OK
                    PeriodicAResult_NG.Value = .PeriodicAResult_NG
                    PeriodicAResult_None.Value = .PeriodicAResult_None
                End With
                With mySqlCmd
                    .CommandText = SQL
                    .Parameters.Add(ReportID)
                    .Parameters.Add(ReportDate)
                    .Parameters.Add(ReporterCode)
                    .Parameters.Add(RentResult)
                    .Parameters.Add(ReturnResult)
                    .Parameters.Add(RentMemo)
                    .Parameters.Add(PeriodicBResult)
                    .Parameters.Add(PeriodicAResult)
                    .Parameters.Add(PeriodicMemo)
                    .Parameters.Add(RepairResult)
                    .Parameters.Add(RepairMakerResult)
                    .Parameters.Add(RepairSelfCost_Parts)
                    .Parameters.Add(RepairSelfCost_Other)
                    .Parameters.Add(RepairMakerEstimate)
                    .Parameters.Add(RepairMakerCost)
                    .Parameters.Add(RepairDecreaseCost)
                    .Parameters.Add(RepairMemo)
                    .Parameters.Add(RegisteredSum)
                    .Parameters.Add(StatusWait)
                    .Parameters.Add(StatusStandby)
                    .Parameters.Add(StatusChecking)
                    .Parameters.Add(StatusUsing)
                    .Parameters.Add(StatusRepairing)
                    .Parameters.Add(StatusRepairing_Maker)
                    .Parameters.Add(StatusRenting)
                    .Parameters.Add(StatusAbandon)
                    .Parameters.Add(StatusPeriodicOver)
                    .Parameters.Add(StatusReturnOver)
                    .Parameters.Add(Opinion1)
                    .Parameters.Add(Opinion2)
                    .Parameters.Add(IsAddNew)
                    .Parameters.Add(DailyCheckResult)
                    .Parameters.Add(DailyCheckResult_OK)
                    .Parameters.Add(DailyCheckResult_NG)
                    .Parameters.Add(DailyCheckResult_None)
                    .Parameters.Add(DailyCheckMemo)
                    .Parameters.Add(PeriodicBResult_OK)
                    .Parameters.Add(PeriodicBResult_NG)
                    .Parameters.Add(PeriodicBResult_None)
                    .Parameters.Add(PeriodicAResult_OK)
                    .Parameters.Add(PeriodicAResult_NG)
                    .Parameters.Add(PeriodicAResult_None)
                End With
        End Select

        ' Only execution and the follow-up steps are guarded. Everything above, including the
        ' casts, CDate, CInt and the UpdateStatus call in the maintenance branch, runs outside
        ' this Try.
        Try
            'SQL文の発行
            With mySqlCmd
                ' CommandType and Connection are set once here for every branch, so each branch
                ' only needs to supply its text and parameters.
                .CommandType = CommandType.StoredProcedure
                .Connection = GdbCONN
                ' For types without a follow-up step, this affected-row count from the procedure
                ' is the method's result.
                i = .ExecuteNonQuery
                ' The first command is disposed straight after the main update. Finally disposes
                ' mySqlCmd again, which by then may be the status command created below.
                .Dispose()
            End With

            ' For maintenance and repair, the used-parts rows are rewritten. AddMaintenanceParts
            ' deletes all rows for the maintenance ID and adds the card's list again in one
            ' transaction, so parts dropped in the edit disappear and kept ones are not duplicated.
            If HistoryType = enm履歴一覧.保守履歴 Or HistoryType = enm履歴一覧.修理履歴 Then
                ' The main update's row count is discarded. The result becomes 0 when
                ' AddMaintenanceParts returns 1 or more and -2 otherwise, so for these two types
                ' the value reports the parts step.
                i = AddMaintenanceParts(CType(pParams, MaintenanceCard).保守履歴ID, CType(pParams, MaintenanceCard).使用部品)
                If i < 1 Then
                    i = -2
                Else
                    i = 0
                End If
            ElseIf HistoryType = 5 Then
                ' The parts used in a periodic inspection are rewritten the same way, by
                ' AddPeriodicCheckParts.
                i = AddPeriodicCheckParts(CType(pParams, PeriodicHistory).定期点検履歴ID, CType(pParams, PeriodicHistory).使用部品)
                ' Same mapping for periodic checks: a parts result of 3 gives 0, and a result of 0
                ' gives -2.
                If i < 1 Then
                    i = -2
                Else
                    i = 0
                End If

                '点検完了フラグが True のとき
                If CType(pParams, PeriodicHistory).点検完了フラグ = True And (CType(pParams, PeriodicHistory).機器情報.ステータス = enmステータス.点検中 Or CType(pParams, PeriodicHistory).定期点検区分ID = 1) Then

                    'パラメータの設定
                    Dim tmpEquipCode As New SqlClient.SqlParameter("@EquipCode", SqlDbType.VarChar, 17, 1)
                    ' Reached only when 点検完了フラグ is True and either the machine's status is 点検中 or
                    ' 定期点検区分ID is 1. And and Or evaluate every operand, so 機器情報 must not be
                    ' Nothing whenever a periodic check gets this far.
                    Dim Status As New SqlClient.SqlParameter("@Status", SqlDbType.SmallInt, 16, 1)
                    Dim DateOfStatusStart As New SqlClient.SqlParameter("@DateOfStatusStart", SqlDbType.DateTime, 4, 1)
                    Dim MaintenanceDivisionCode As New SqlClient.SqlParameter("@MaintenanceDivisionCode", SqlDbType.SmallInt, 16, 1)
                    Dim AbandonmentReasonCode As New SqlClient.SqlParameter("@AbandonmentReasonCode", SqlDbType.SmallInt, 16, 1)
                    Dim ManagementPostCode As New SqlClient.SqlParameter("@ManagementPostCode", SqlDbType.SmallInt, 16, 1)
                    Dim ManagementPostName As New SqlClient.SqlParameter("@ManagementPostName", SqlDbType.NVarChar, 40, 1)
                    Dim DispositionPostCode As New SqlClient.SqlParameter("@DispositionPostCode", SqlDbType.SmallInt, 16, 1)
                    Dim DispositionPostName As New SqlClient.SqlParameter("@DispositionPostName", SqlDbType.NVarChar, 40, 1)
                    Dim DepartmentCode As New SqlClient.SqlParameter("@DepartmentCode", SqlDbType.SmallInt, 16, 1)
                    Dim DepartmentName As New SqlClient.SqlParameter("@DepartmentName", SqlDbType.NVarChar, 50, 1)
                    Dim UserCode As New SqlClient.SqlParameter("@UserCode", SqlDbType.SmallInt, 16, 1)
                    Dim Memo As New SqlClient.SqlParameter("@Memo", SqlDbType.NVarChar, 256, 1)
                    Dim DailyCheckID As New SqlClient.SqlParameter("@DailyCheckID", SqlDbType.Int, 8, 1)

                    ' A fresh command is needed because the first one was disposed and still holds
                    ' the update's parameters; the same open GdbCONN is reused.
                    mySqlCmd = New SqlClient.SqlCommand

                    SQL = "SP_SetStatus"

                    'SQL文の設定
                    With CType(pParams, PeriodicHistory)
                        tmpEquipCode.Value = .管理No
                        ' The machine goes back to 待機中 (as UpdateStatus ends a check), from the
                        ' inspection end date rather than from the current time.
                        Status.Value = enmステータス.待機中
                        DateOfStatusStart.Value = .点検終了日
                        ' The periodic check code is passed as the maintenance division of the new
                        ' status record.
                        MaintenanceDivisionCode.Value = .定期点検コード
                        ' A status that only ends a check carries no abandonment reason, using
                        ' department or daily-check link, so these four values go as NULL.
                        AbandonmentReasonCode.Value = DBNull.Value
                        ' Posts are copied from the card's 機器情報, so the machine keeps its
                        ' management and deployment departments across the status change.
                        ManagementPostCode.Value = .機器情報.管理部署コード
                        ManagementPostName.Value = .機器情報.管理部署名
                        DispositionPostCode.Value = .機器情報.配備部署コード
                        DispositionPostName.Value = .機器情報.配備部署名
                        DepartmentCode.Value = DBNull.Value
                        DepartmentName.Value = DBNull.Value
                        UserCode.Value = .登録者ユーザコード
                        ' A fixed memo marks this status row as the end of a periodic check rather
                        ' than as a user's note.
                        Memo.Value = "定期点検の終了"
                        DailyCheckID.Value = DBNull.Value
                    End With

                    With mySqlCmd
                        .CommandType = CommandType.StoredProcedure
                        .CommandText = SQL
                        .Connection = GdbCONN
                        .Parameters.Add(tmpEquipCode)
                        .Parameters.Add(Status)
                        .Parameters.Add(DateOfStatusStart)
                        .Parameters.Add(MaintenanceDivisionCode)
                        .Parameters.Add(AbandonmentReasonCode)
                        .Parameters.Add(ManagementPostCode)
                        .Parameters.Add(ManagementPostName)
                        .Parameters.Add(DispositionPostCode)
                        .Parameters.Add(DispositionPostName)
                        .Parameters.Add(DepartmentCode)
                        .Parameters.Add(DepartmentName)
                        .Parameters.Add(UserCode)
                        .Parameters.Add(Memo)
                        .Parameters.Add(DailyCheckID)
                        i = .ExecuteNonQuery()
                    End With

                    ' SP_SetStatus alone now decides the result: 0 when it touched a row, -2
                    ' otherwise. This replaces the parts result, so a parts step that gave -2
                    ' followed by a successful status change returns 0.
                    If i < 1 Then
                        i = -2
                    Else
                        i = 0
                    End If
                End If
            End If

        Catch ex As SqlClient.SqlException
            ' SqlException is caught first so its log entry carries the " (SQLError)" tag. In a
            ' Catch block VB fills Err.Number and Err.Description from the caught exception.
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            MessageBox.Show("データベースの更新処理が失敗しました。", "処理の終了", MessageBoxButtons.OK, MessageBoxIcon.Error)
            i = -1
        Catch ex As Exception
            ' Any other exception raised inside the Try, including the one from an empty
            ' CommandText, is logged without the tag.
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            MessageBox.Show("データベースの更新処理が失敗しました。", "処理の終了", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' -1 marks a caught exception after the user has seen the message. ExecuteNonQuery can
            ' also return -1 itself when the procedure reports no row count.
            i = -1
        Finally
            ' Disposes whichever command mySqlCmd refers to last; the shared connection stays
            ' open.
            If IsNothing(mySqlCmd) = False Then mySqlCmd.Dispose()
        End Try

        ' The result is the affected-row count for plain types, 0 or -2 after a parts or status
        ' step, and -1 after a caught exception.
        Return i

    End Function

#End Region

End Module
