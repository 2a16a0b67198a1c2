Imports System.Data.SqlClient
Imports System.IO
Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions
Imports MEisterLite
Imports Xunit

''' <summary>
''' The database file 006 restores (medb_Lite(2008).db_): restored through the SQL Server stand-in
''' into a database of its own, then each group of its procedures through 004's own ADO functions.
''' </summary>
Public Class DatabaseTests
    Implements IDisposable

    Private Const TestDb As String = "medb_dbtests"
    ''' <summary>
    ''' Shared across instances: xUnit builds a new DatabaseTests for each fact, so this flag keeps
    ''' the restore to once per process, and every later fact works on the database as earlier facts
    ''' left it.
    ''' </summary>
    Private Shared _Restored As Boolean
    ''' <summary>
    ''' Field initializers run before the constructor body, so this holds the connection the rest of
    ''' the run was using before the constructor replaces GdbCONN; Dispose puts it back.
    ''' </summary>
    Private ReadOnly _KeptConn As SqlConnection = GdbCONN
    ''' <summary>
    ''' AddMachine switches automatic equipment numbering on; the earlier setting is kept here so
    ''' Dispose can restore it for other test classes.
    ''' </summary>
    Private ReadOnly _KeptAuto As Boolean = GLOBALSETTINGSInfo.EquipNo_Auto

    ''' <summary>
    ''' Order matters: settings and registry values are loaded first because ConnectionString reads
    ''' server, user and password from DBInfo.
    ''' </summary>
    Public Sub New()
        Definitions.Definitions_Load()
        Definitions.RegInfo_Load()
        If Not _Restored Then
            ' The restore runs on a connection to master rather than to the database being
            ' restored; the backup path goes in as a parameter instead of being joined into the
            ' SQL text.
            Using m As New SqlConnection(ConnectionString("master")), cmd As New SqlCommand("RESTORE DATABASE " & TestDb & " FROM DISK = @file", m)
                ' The backup is looked for in an Install folder beside the test assembly, under
                ' the file name DBFILE_medb holds.
                cmd.Parameters.AddWithValue("@file", Path.Combine(Path.GetDirectoryName(GetType(DatabaseTests).Assembly.Location), "Install", DBFILE_medb))
                ' A restore can take far longer than the default 30-second command timeout; 300
                ' allows five minutes.
                cmd.CommandTimeout = 300
                m.Open()
                cmd.ExecuteNonQuery()
            End Using
            ' Set only after ExecuteNonQuery returns, so a restore that throws is tried again by
            ' the next fact.
            _Restored = True
        End If
        ' The application's ADO functions use the global GdbCONN, so pointing it at the restored
        ' database sends every one of them there; it is left closed and Sql opens it on first use.
        GdbCONN = New SqlConnection(ConnectionString(TestDb))
        ' Sets the user as a successful login would, so code reading LOGINInfo finds user 1
        ' without ChkLogin being called first.
        LOGINInfo.UserCode = 1
        LOGINInfo.UserName = "管理者"
    End Sub

    ''' <summary>
    ''' Runs after every fact: closes the test connection, then puts back the connection and
    ''' numbering flag kept at construction so other test classes see the globals unchanged.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        GdbCONN.Close()
        GdbCONN = _KeptConn
        GLOBALSETTINGSInfo.EquipNo_Auto = _KeptAuto
    End Sub

    ''' <summary>
    ''' SQL-authentication connection string in which only the catalog varies: "master" for the
    ''' restore, TestDb for everything else.
    ''' </summary>
    Private Shared Function ConnectionString(db As String) As String
        Return String.Format("Data Source={0};Initial Catalog={1};User ID={2};Password={3}", DBInfo.Server, db, DBInfo.UID, DBInfo.PWD)
    End Function

    Private Shared Function Sql(text As String, ParamArray values As Object()) As Object
        ' Opens only when the connection is not already open, so it works whether or not an ADO
        ' function left it open.
        If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
        Using cmd As New SqlCommand(text, GdbCONN)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A new machine through ADO.UpdateEquip, as the equipment card saves one.</summary>
    Private Shared Function AddMachine() As String
        ' Inserts the category only when missing, so the several AddMachine calls within one
        ' restored database don't add it twice.
        Sql("INSERT INTO M_Category (CategoryCode, CategoryName, CurrentSeqNo) SELECT 'D001', '試験', 0 WHERE NOT EXISTS (SELECT 1 FROM M_Category WHERE CategoryCode = 'D001')")
        ' Same guard for model 8001, which the machine below refers to.
        Sql("INSERT INTO M_Model (ModelCode, Model, MakerCode, CurrentSeqNo) SELECT 8001, 'DB-1', 1, 0 WHERE NOT EXISTS (SELECT 1 FROM M_Model WHERE ModelCode = 8001)")
        ' numbered from the master (SP_GetNewKey_MEquipment), then given a number of its own
        GLOBALSETTINGSInfo.EquipNo_Auto = True
        Dim m As New MEMachine
        m.Init()
        m.IsAddNew = True
        ' Made unique per call from the time to the millisecond, e.g. May 20 at 14:30:05.123 gives
        ' "DB0520143005123", because all facts share one database and some call AddMachine twice.
        m.管理No = "DB" & DateTime.Now.ToString("MMddHHmmssfff")
        m.機器名称 = "試験モニタ"
        m.カテゴリコード = "D001"
        m.メーカーコード = 1
        m.型式コード = 8001
        m.管理部署コード = 1
        m.配備部署コード = 1
        ' The machine starts as 待機中; the status-change fact reads this back as its old status.
        m.ステータス = enmステータス.待機中
        m.ステータス開始日 = Now
        ' Asserting inside the helper makes a failed save stop the calling fact here rather than
        ' at a later query.
        Assert.Equal(0, ADO.UpdateEquip(m, enm貸出記録の状態遷移.Noop))
        ' The number is read from the object after the save, and callers use it as EquipCode in
        ' their queries.
        Return m.管理No
    End Function

    <Fact>
    Public Sub FreshInstall_LoginCaptionsAndSettings_AreThere()
        ' On the restored database, "admin" logs in with an empty password; ChkLogin returns 0 and
        ' fills LOGINInfo, which the next line checks.
        Assert.Equal(0, ADO.ChkLogin("admin", ""))
        Assert.Equal(1, LOGINInfo.UserCode)
        ' A wrong password and an unknown login ID give different LOGINERR codes.
        Assert.Equal(CInt(LOGINERR.パスワードが一致しない), ADO.ChkLogin("admin", "x"))
        Assert.Equal(CInt(LOGINERR.ログインIDが見つからない), ADO.ChkLogin("nobody", ""))
        Assert.Equal(0, ADO.GetAdditionalInfoCaption())
        Assert.Equal("フリー項目1", Additionalinfo.AdditionalInfoCaption1)
        ' Qualified with Global so it names the Configuration namespace's ADO rather than the
        ' imported ADO the other calls use.
        Assert.Equal(0, Global.Configuration.ADO.GetGlobalSettings_Get())
    End Sub

    <Fact>
    Public Sub Equipment_AddedThenStatusChanged_ClosesTheOldHistoryRowAndOpensANewOne()
        Dim no = AddMachine()
        ' A newly saved machine has exactly one history row still open, that is with DateOfEnd
        ' NULL.
        Assert.Equal(1L, CLng(Sql("SELECT COUNT(*) FROM T_StatusHistory WHERE EquipCode = @p0 AND DateOfEnd IS NULL", no)))
        ' Read from the table rather than assumed, because UpdateStatus takes the old status as
        ' its second argument.
        Dim before = CType(CInt(Sql("SELECT StatusCode FROM M_Equipment WHERE EquipCode = @p0", no)), enmステータス)

        ' Only a positive return is taken as success.
        Assert.True(ADO.UpdateStatus(no, before, enmステータス.廃棄済, Now, -1, -1, 1, "MEセンター", 1, "MEセンター", -1, "", 1, "廃棄") > 0)

        Assert.Equal(5, CInt(Sql("SELECT StatusCode FROM M_Equipment WHERE EquipCode = @p0", no)))
        ' Two rows in total: the status change closes the first row and adds a new one instead of
        ' editing it in place.
        Assert.Equal(2L, CLng(Sql("SELECT COUNT(*) FROM T_StatusHistory WHERE EquipCode = @p0", no)))
        Assert.Equal(5, CInt(Sql("SELECT StatusCode FROM T_StatusHistory WHERE EquipCode = @p0 AND DateOfEnd IS NULL", no)))
        Assert.Equal(1, CInt(Sql("SELECT StatusEnd FROM T_StatusHistory WHERE EquipCode = @p0 AND DateOfEnd IS NOT NULL", no)))
        ' Changing to 廃棄済 also stamps the abandonment date on the machine itself.
        Assert.NotEqual(DBNull.Value, Sql("SELECT DateOfAbondonment FROM M_Equipment WHERE EquipCode = @p0", no))
    End Sub

    <Fact>
    Public Sub PeriodicCheck_WrittenThenReadBackAndChanged()
        Dim no = AddMachine()
        Dim ph As New PeriodicHistory
        ph.管理No = no
        ph.定期点検コード = 定期点検.一定期間毎点検
        ph.定期点検名 = "一定期間毎点検"
        ph.点検開始日 = #2026/04/01#
        ph.点検終了日 = #2026/04/02#
        ph.次回点検年月日 = #2027/04/01#
        ph.登録者ユーザコード = 1
        ph.定期点検区分ID = 1
        ph.保守費用 = 1500
        ph.定期点検履歴備考 = "年次点検"
        ph.使用部品 = ""
        ' Writes the history row only; 0 means success.
        Assert.Equal(0, ADO.InsertHistoryOnly_PeriodicCheckHistory(ph))
        ' The insert hands back no ID, so the highest PeriodicCheckID for this machine is taken,
        ' which is the new row because the machine was just created.
        Dim id = CInt(Sql("SELECT MAX(PeriodicCheckID) FROM T_PeriodicCheck WHERE EquipCode = @p0", no))

        Dim back As New PeriodicHistory
        ' Loads the check by its ID into a fresh object; the kind of object is chosen by the クラス名
        ' value.
        Assert.Equal(1, ADO.GetData2Class(id, back, クラス名.定期点検履歴, Nothing))
        Assert.Equal(no, back.管理No)
        Assert.Equal(#2027/04/01#, back.次回点検年月日)
        Assert.Equal("年次点検", back.定期点検履歴備考)
        Assert.Equal(1500.0, back.保守費用)

        ' The ID is set before the update so it targets the row just read.
        back.定期点検履歴ID = id
        back.定期点検履歴備考 = "部品交換"
        ' Any non-negative return counts as success.
        Assert.True(ADO.UpdateHistoryOnly_PeriodicCheckHistory(back) >= 0)
        ' The class's 定期点検履歴備考 is stored in the Memo column.
        Assert.Equal("部品交換", CStr(Sql("SELECT Memo FROM T_PeriodicCheck WHERE PeriodicCheckID = @p0", id)))
    End Sub

    <Fact>
    Public Sub Master_AddedChangedAndDeleted()
        Dim code = CInt(ADO.GetNewKey(enmマスタ.資産))
        ' GetNewKey must give one more than the highest AssetCode, or 1 on an empty table: with
        ' codes 1 to 3 present it gives 4.
        Assert.Equal(CInt(Sql("SELECT COALESCE(MAX(AssetCode), 0) + 1 FROM M_Asset")), code)
        Assert.Equal(1, ADO.UpdateMaster(New CodeNameMemo With {.IsAddNew = True, .Code = code, .Name = "リース", .Memo = ""}, enmマスタ.Asset))
        Assert.Equal(1, ADO.UpdateMaster(New CodeNameMemo With {.IsAddNew = False, .Code = code, .Name = "レンタル", .Memo = ""}, enmマスタ.Asset))
        Assert.Equal("レンタル", CStr(Sql("SELECT AssetName FROM M_Asset WHERE AssetCode = @p0", code)))
        ' Inserting the same code directly must fail, which shows the code is a unique key.
        Assert.Throws(Of SqlException)(Sub() Sql("INSERT INTO M_Asset (AssetCode, AssetName) VALUES (@p0, 'dup')", code))
        Assert.Equal(1, ADO.DeleteMaster(code, enmマスタ.警備区分))
        ' After the delete no row with that code is left.
        Assert.Equal(0L, CLng(Sql("SELECT COUNT(*) FROM M_Asset WHERE AssetCode = @p0", code)))
    End Sub

    <Fact>
    Public Sub StatusHistorySearch_WithAndWithoutFilters()
        Dim no = AddMachine()
        ' A second machine gives the unfiltered search more than one row, so the filtered search
        ' below has something to exclude.
        AddMachine()
        Dim all As New SchStatusHistoryParams
        all.Init()
        Dim ds As New DataSet
        ADO.GetDatasetFromSPWithParams(ds, enmStoredProcWithParams.enmStatusHistory, all)
        ' At least two, not exactly two, since earlier facts may already have added machines to
        ' the shared database.
        Assert.True(ds.Tables(0).Rows.Count >= 2)

        Dim one As New SchStatusHistoryParams
        one.Init()
        one.EquipCode = no
        ds = New DataSet
        ADO.GetDatasetFromSPWithParams(ds, enmStoredProcWithParams.enmStatusHistory, one)
        ' Filtered by this machine, only its single opening history row is returned.
        Assert.Equal(1, ds.Tables(0).Rows.Count)
        ' The result columns carry Japanese captions, not the table's column names.
        Assert.Equal(no, CStr(ds.Tables(0).Rows(0)("管理No")))
        Assert.Equal("試験モニタ", CStr(ds.Tables(0).Rows(0)("機器名称")))
    End Sub

    ''' <summary>
    ''' AddMachine's machine edited as the equipment card saves it: 100 running hours typed, the standard
    ''' interval of 6 months with its next check on 2027-06-14, and a second interval of 4 months from
    ''' 2027-03-10 under a memo saved from its master card. Returns the machine and the memo's ID.
    ''' </summary>
    Private Shared Function CardMachine(ByRef memoID As Integer) As String
        Dim no = AddMachine()
        Dim m As New MEMachine
        ' Loads the stored machine first so the update keeps every field it doesn't set.
        ADO.GetData2Class(no, m, クラス名.機器情報, Nothing)
        m.IsAddNew = False
        m.現運転時間 = 100
        m.nヶ月毎点検 = 6
        Assert.Equal(0, ADO.UpdateEquip(m, enm貸出記録の状態遷移.Noop))
        ' A new key from the interval-memo master becomes the second interval's MemoID.
        memoID = CInt(ADO.GetNewKey(enmマスタ.点検間隔メモ))
        Dim memo As New PeriodicCheckDivisionCard With {.MemoID = memoID, .MemoDivision = "外部点検", .Memo = ""}
        memo.IsAddNew = True
        Assert.Equal(1, ADO.UpdateMaster(memo, enmマスタ.S_PeriodicCheckDivision))
        ' the rows of the card's Intervals_Get: ID, EquipNo, CatalogCode, interval, MemoID, last, next
        Dim dt As New DataTable
        ' Columns whose names start with "Date" are Date, EquipNo is String, all others Integer.
        For Each c In {"IntervalID", "EquipNo", "CatalogCode", "PeriodicCheckInterval", "MemoID", "DateOfLastChecked", "DateOfNextCheck"}
            dt.Columns.Add(c, If(c.StartsWith("Date"), GetType(Date), If(c = "EquipNo", GetType(String), GetType(Integer))))
        Next
        ' The standard interval, MemoID 1: every 6 months, next check 2027-06-14; IntervalID and
        ' the last-checked date are left DBNull.
        dt.Rows.Add(DBNull.Value, no, DBNull.Value, 6, 1, DBNull.Value, #2027/06/14#)
        ' The second interval under the new memo: every 4 months, next check 2027-03-10.
        dt.Rows.Add(DBNull.Value, no, DBNull.Value, 4, memoID, DBNull.Value, #2027/03/10#)
        Assert.Equal(0, ADO.UpdatePeriodicCheckInterval(dt, False))
        Return no
    End Function

    ''' <summary>A finished check of the given interval (MemoID) on the given day, as the check card B fills it.</summary>
    Private Shared Function NewCheck(no As String, day As Date, memoID As Integer) As PeriodicHistory
        Dim ph As New PeriodicHistory
        ' Init runs before any field is set, so the assignments below aren't overwritten.
        ph.Init()
        ph.AddNew = True
        ph.管理No = no
        ph.定期点検コード = 定期点検.一定期間毎点検
        ph.定期点検名 = "一定期間毎点検"
        ' Start and end on the same day make it a check finished that day.
        ph.点検開始日 = day
        ph.点検終了日 = day
        ph.登録者ユーザコード = 1
        ' Carries the interval's MemoID, which ties the check to that interval's dates; the
        ' monthly-report fact passes 0.
        ph.定期点検区分ID = memoID
        ph.定期点検履歴備考 = ""
        ph.使用部品 = ""
        Return ph
    End Function

    <Fact>
    Public Sub Repair_EnteredOnAWaitingMachine_PutsItUnderRepair()
        Dim no = AddMachine()
        Dim mc As New MaintenanceCard
        ' Loading the card by machine number fills its equipment fields before the repair fields
        ' are added.
        ADO.GetData2Class(no, mc, クラス名.故障履歴, Nothing)
        mc.AddNew = True
        mc.発生原因コード = 1
        ' Dates go in as "yyyy/MM/dd HH:mm" text; with an empty end date the machine is expected
        ' to be put under repair, as the next assert checks.
        mc.保守開始日 = Now.ToString("yyyy/MM/dd HH:mm")
        mc.保守終了日 = ""
        mc.登録ユーザコード = 1
        Assert.Equal(0, ADO.SetMaintenanceData2TMaintenance(mc))
        Assert.Equal(CInt(enmステータス.修理中), CInt(Sql("SELECT StatusCode FROM M_Equipment WHERE EquipCode = @p0", no)))
        ' The open status-history row with StatusCode 4 must name the same maintenance record,
        ' linking the status change to the repair.
        Assert.Equal(Sql("SELECT MaintenanceID FROM T_Maintenance WHERE EquipCode = @p0", no),
                     Sql("SELECT MaintenanceID FROM T_StatusHistory WHERE EquipCode = @p0 AND DateOfEnd IS NULL AND StatusCode = 4", no))
    End Sub

    <Fact>
    Public Sub YearlyPlan_ShowsEachMonthOfEveryInterval_AndTheDailyPlanTheOtherIntervalsCheck()
        Dim memoID As Integer
        Dim no = CardMachine(memoID)
        Dim p As New SchParams_MaintenanceSchedule_Yearly
        p.Init()
        p.TargetYear = 2027
        Dim dt As DataTable = Nothing
        ' The table comes back through the ByRef first argument.
        Assert.Equal(0, ADO.GetSchedule_Periodic_Yearly(dt, p))
        ' For each row of this machine, the month columns "1" to "12" are joined with commas, one
        ' string per interval.
        Dim months = dt.Select("管理No = '" & no & "'").Select(Function(r) String.Join(",", Enumerable.Range(1, 12).Select(Function(m) r(m.ToString()).ToString()))).ToList()
        ' The 6-month interval due 2027-06-14 shows 14 in June and December; the 4-month one due
        ' 2027-03-10 shows 10 in March, July and November. Sorting ordinally makes row order
        ' irrelevant: ',' sorts before '1'.
        Assert.Equal({",,,,,14,,,,,,14", ",,10,,,,10,,,,10,"}, months.OrderBy(Function(x) x, StringComparer.Ordinal))
        Dim ds As New DataSet
        ' The daily plan for 2027-03-10, the second interval's due day, must list the machine.
        ADO.GetDatasetFromSPWithParams(ds, enmStoredProcWithParams.enmDailyPlan_PeriodicCheck, #2027/03/10#)
        Assert.Contains(no, ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("管理コード"))))
    End Sub

    <Fact>
    Public Sub PeriodicCheck_OfAnotherInterval_MovesThatIntervalsDates_NotTheStandardOnes()
        Dim memoID As Integer
        Dim no = CardMachine(memoID)
        Dim ph = NewCheck(no, #2027/03/10#, memoID)
        ph.次回点検年月日 = #2027/07/10#
        ' A finished check under memoID moves that interval's next-check date to the one on the
        ' check.
        Assert.Equal(0, ADO.SetPeriodicCheckData2TPeriodicCheck(ph))
        ' A lambda so the date is read again after each save.
        Dim nextCheck = Function() CDate(Sql("SELECT DateOfNextCheck FROM M_PeriodicCheckInterval WHERE EquipNo = @p0 AND MemoID = @p1", no, memoID))
        Assert.Equal(#2027/07/10#, nextCheck())
        ' The new check's ID is fetched so UpdateHistory edits that same row.
        ph.定期点検履歴ID = CInt(Sql("SELECT MAX(PeriodicCheckID) FROM T_PeriodicCheck WHERE EquipCode = @p0", no))
        ph.次回点検年月日 = #2027/08/10#
        Assert.Equal(0, ADO.UpdateHistory(ph.定期点検履歴ID, ph, enm履歴一覧.PeriodicCheck))
        Assert.Equal(#2027/08/10#, nextCheck())
        ' The machine's standard next check keeps the 2027-06-14 the card gave it.
        Assert.Equal(#2027/06/14#, CDate(Sql("SELECT DateOfNextCheckB FROM M_Equipment WHERE EquipCode = @p0", no)))
    End Sub

    <Fact>
    Public Sub OperationTime_AddsTheLastSpanInUseToTheHoursOnTheCard()
        Dim memoID As Integer
        Dim no = CardMachine(memoID)
        Dim t = Now
        ' In use from 5 hours ago, waiting again from 2 hours ago: a 3-hour span, which added to
        ' the 100 hours typed on the card gives 103.
        Assert.True(ADO.UpdateStatus(no, enmステータス.待機中, enmステータス.使用中, t.AddHours(-5), -1, -1, 1, "MEセンター", 1, "MEセンター", -1, "", 1, "") > 0)
        Assert.True(ADO.UpdateStatus(no, enmステータス.使用中, enmステータス.待機中, t.AddHours(-2), -1, -1, 1, "MEセンター", 1, "MEセンター", -1, "", 1, "") > 0)
        Assert.Equal(103L, ADO.GetOperationTime(no, t))
    End Sub

    <Fact>
    Public Sub Optimize_AnalyzesTheDatabase()
        Dim count = Function() CLng(Sql("SELECT analyze_count FROM pg_stat_user_tables WHERE relname = 'm_equipment'"))
        Dim before = count()
        Using answer As New StartTests.MessageBoxAnswer(DialogResult.OK)
            ADO.DB_Optimize()
            Assert.Contains("データベースを最適化しました。", answer.Texts)
        End Using
        Assert.True(count() > before)
    End Sub

    <Fact>
    Public Sub RentHistory_NotReturnedFilter_AndAvailabilityWithoutDates()
        Dim no = AddMachine()
        Dim m As New MEMachine
        ADO.GetData2Class(no, m, クラス名.機器情報, Nothing)
        m.IsAddNew = False
        Using answer As New StartTests.MessageBoxAnswer(DialogResult.OK)
            ' Saving with the Rent transition must show no message box.
            Assert.Equal(0, ADO.UpdateEquip(m, enm貸出記録の状態遷移.Rent))
            Assert.Empty(answer.Texts)
        End Using
        Dim rents = Function(done As enm完了区分)
                        Dim p As New SchRentHistoryParams
                        p.Init()
                        p.EquipCode = no
                        p.EndOfRent = done
                        Dim ds As New DataSet
                        ADO.GetDatasetFromSPWithParams(ds, enmStoredProcWithParams.enmRentHistory, p)
                        Return ds.Tables(0).Rows.Count
                    End Function
        ' With no return yet, the rental appears under 未完了 and not under 完了.
        Assert.Equal(1, rents(enm完了区分.未完了))
        Assert.Equal(0, rents(enm完了区分.完了))
        ' the unreturned rental, which has no planned return date, loads by its machine and names its category
        Dim rent As New Params_RentHistory
        Using answer As New StartTests.MessageBoxAnswer(DialogResult.OK)
            Assert.Equal(1, ADO.GetData2Class(no, rent, クラス名.貸出情報_未返却, Nothing))
        End Using
        Assert.Equal("試験", rent.CategoryName)
        Dim a As New SchParams_AvailabilityList With {.SubCategoryCode = "", .EquipName = "試験モニタ", .ModelName = ""}
        Dim av As New DataSet
        ADO.GetDatasetFromSPWithParams(av, enmStoredProcWithParams.enmAvailabilityList, a)
        ' The availability list finds this machine's row by 管理コード and counts one rental.
        Assert.Equal(1, CInt(av.Tables(0).Select("管理コード = '" & no & "'")(0)("貸出回数")))
    End Sub

    <Fact>
    Public Sub MonthlyReport_CountsChecksByTheirEvaluation()
        Dim no = AddMachine()
        ' Counts OK, NG and unevaluated results for 2026-05-20 in monthly-report mode; a lambda so
        ' before and after are counted the same way.
        Dim counts = Function() {enm日報予実.定期点検実績_OK, enm日報予実.定期点検実績_NG, enm日報予実.定期点検実績_未評価}.Select(Function(k) ADO.GetEquipCountByStatus_PlanOrResult(k, #2026/05/20#, enm定期報告書.月報)).ToArray()
        Dim before = counts()
        Dim ph = NewCheck(no, #2026/05/20#, 0)
        ph.評価 = enmEvaluation.NG
        Assert.Equal(0, ADO.SetPeriodicCheckData2TPeriodicCheck(ph))
        ' Only the NG count rises by one; comparing with the earlier counts leaves out checks
        ' other facts added.
        Assert.Equal({before(0), before(1) + 1, before(2)}, counts())
    End Sub

    <Fact>
    Public Sub Rent_MovedOnWithNoEarlierRentRecord_StartsOne()
        Dim no = AddMachine()
        Dim m As New MEMachine
        ADO.GetData2Class(no, m, クラス名.機器情報, Nothing)
        m.IsAddNew = False
        ' With no earlier rental record, this transition still leaves exactly one rental row.
        Assert.Equal(0, ADO.UpdateEquip(m, enm貸出記録の状態遷移.EndAndNewStart_and_Again))
        Assert.Equal(1L, CLng(Sql("SELECT COUNT(*) FROM T_RentHistory WHERE EquipCode = @p0", no)))
    End Sub

    <Fact>
    Public Sub CatalogImport_LineWithNullSalesStartDate_IsStored()
        ' Unique name per run, so the query below finds only this line's row.
        Dim name = "取込" & DateTime.Now.ToString("HHmmssfff")
        Using answer As New StartTests.MessageBoxAnswer(DialogResult.OK)
            ' Split on commas gives the fields of one import line; a field holding the word NULL
            ' is expected to end up as database NULL, not text.
            Assert.Equal(0, ADO.CatalogList_Import(Split(name & ",D001,8001,1,1,,NULL,0,,0,,1,98000,0,0,0,6,0,12,,NULL,NULL,100VA,", ",")))
            Assert.Empty(answer.Texts)
        End Using
        Assert.Equal(DBNull.Value, Sql("SELECT DateOfSalesBegin FROM M_Catalog WHERE CatalogName = @p0", name))
    End Sub

End Class
