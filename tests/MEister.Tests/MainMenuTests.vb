Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports GlobalDefinitions
Imports MEisterLite
Imports Xunit

''' <summary>
''' 004 main menu (frmMainMenu): each through the menu's own buttons on
''' a machine the test adds first, after the start's own set-up and login (behind the licence gate).
''' </summary>
Public Class MainMenuTests
    Implements IDisposable

    Private Const DataPassword As String = "0000"
    Private Shared _LoggedIn As Boolean
    Private _Menu As frmMainMenu
    Private _EquipNo As String

    Public Sub New()
        If Not _LoggedIn Then
            ' MyApplication_Startup's own steps, then the login that frmLogin makes.
            StartTests.StartUp()
            Definitions.GLOBALSETTINGSInfo.DeletePassword = DataPassword
            Assert.Equal(0, Configuration.ADO.GetGlobalSettings_Set())
            Assert.Equal(0, ADO.ChkLogin("admin", ""))
            _LoggedIn = True
        End If
        Drive(Sub()
                  _EquipNo = AddMachine()
                  _Menu = New frmMainMenu
                  _Menu.Show()
                  Scan()
              End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the menu would ask to quit and end the process: it is only disposed.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

#Region "helpers"
    ''' <summary>A new machine through ADO.UpdateEquip, as the equipment card saves one.</summary>
    Private Shared Function AddMachine() As String
        StartTests.Sql("INSERT INTO M_StandbyDivision (StandbyCode, StandbyDivision) SELECT 90, '試験点検' WHERE NOT EXISTS (SELECT 1 FROM M_StandbyDivision)")
        StartTests.Sql("INSERT INTO M_AbondonmentReason (AbondonmentCode, AbondonmentReason) SELECT 90, '試験廃棄' WHERE NOT EXISTS (SELECT 1 FROM M_AbondonmentReason)")
        StartTests.Sql("INSERT INTO M_Category (CategoryCode, CategoryName, CurrentSeqNo) SELECT 'T001', 'テスト', 0 WHERE NOT EXISTS (SELECT 1 FROM M_Category WHERE CategoryCode = 'T001')")
        StartTests.Sql("INSERT INTO M_Model (ModelCode, Model, MakerCode, CheckAfterReturn, CurrentSeqNo) SELECT 9001, 'TM-1', 1, 0, 0 WHERE NOT EXISTS (SELECT 1 FROM M_Model WHERE ModelCode = 9001)")
        Dim m As New MEMachine
        m.Init()
        m.IsAddNew = True
        ' Machine codes are six characters (frmMainMenu pads or cuts what is scanned to six). The
        ' saved code becomes EquipNo_Last, so it stays below the top of the range, which the card's
        ' own numbering (last + 1) would overrun.
        Dim rnd As New Random
        Do
            m.管理No = "M" & rnd.Next(90000).ToString("00000")
        Loop While ADO.IsExistCode_Equipment(m.管理No)
        m.機器名称 = "メニュー試験機"
        m.カテゴリコード = "T001"
        m.メーカーコード = 1
        m.型式コード = 9001
        m.ステータス開始日 = Now
        Assert.Equal(0, ADO.UpdateEquip(m, Definitions.enm貸出記録の状態遷移.Noop))
        Return m.管理No
    End Function

    Private Function Status() As Integer
        Return CInt(StartTests.Sql("SELECT StatusCode FROM M_Equipment WHERE EquipCode = @p0", _EquipNo))
    End Function

    ''' <summary>Reads the machine as the barcode scan does (the code typed, then Enter's lookup).</summary>
    Private Sub Scan()
        _Menu.Controls.Find("mcboEquipNo", True)(0).Text = _EquipNo
        _Menu.EquipInfo_Show()
    End Sub

    Private Sub Click(button As String)
        DirectCast(_Menu.Controls.Find(button, True)(0), Button).PerformClick()
    End Sub

    Private Shared Function Grid(f As Form) As C1FlexGrid
        Return DirectCast(f.Controls.Find("fgList", True)(0), C1FlexGrid)
    End Function

    ''' <summary>Selects the first item of the combo box whose code fits.</summary>
    Private Shared Sub Choose(f As Form, combo As String, fits As Func(Of Integer, Boolean))
        Dim cb = DirectCast(f.Controls.Find(combo, True)(0), ComboBox)
        cb.SelectedIndex = Enumerable.Range(0, cb.Items.Count).First(Function(i) fits(CInt(DirectCast(cb.Items(i), DataRowView)(cb.ValueMember))))
    End Sub

    ''' <summary>Opens a history list of the machine with the menu button and gives the key of its first row.</summary>
    Private Function FirstListed(button As String) As Object
        Click(button)
        Dim fg = Grid(OpenForm(Of frmDailyCheckHistory)())
        Return fg(fg.Rows.Fixed, 1)
    End Function

    Private Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>Clicks the button (or tool-strip item) whose text is one of texts.</summary>
    Friend Shared Sub Press(c As Control, ParamArray texts() As String)
        For Each x As Control In c.Controls
            If TypeOf x Is IButtonControl AndAlso texts.Contains(x.Text.Replace("&", "")) Then DirectCast(x, IButtonControl).PerformClick() : Return
            If TypeOf x Is ToolStrip Then
                For Each it As ToolStripItem In DirectCast(x, ToolStrip).Items
                    If texts.Contains(it.Text) Then it.PerformClick() : Return
                Next
            End If
        Next
        For Each x As Control In c.Controls
            If x.Controls.Count > 0 Then Press(x, texts)
        Next
    End Sub

    Friend Shared ReadOnly Yes As Action(Of Form) = Sub(f) Press(f, "Yes", "はい")
    Friend Shared ReadOnly OK As Action(Of Form) = Sub(f) Press(f, "OK")

    ''' <summary>Types a password into the password dialog and confirms it.</summary>
    Friend Shared Function Password(text As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of TextBox)().First().Text = text
                   If f.AcceptButton IsNot Nothing Then f.AcceptButton.PerformClick() Else Press(f, "OK")
               End Sub
    End Function

    ''' <summary>
    ''' Runs action; each window it opens that is named by the next step (its class name) gets that
    ''' step, in order. A message box no step expects is closed and fails the test.
    ''' </summary>
    Friend Shared Sub Drive(action As Action, ParamArray steps() As (Form As String, Act As Action(Of Form)))
        Dim seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim nextStep As Integer = 0
        Dim stray As New List(Of String)
        Dim started As DateTime = Now
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                    If seen.Contains(f) OrElse Not f.Visible Then Continue For
                    Dim name As String = f.GetType().Name
                    If nextStep < steps.Length AndAlso name = steps(nextStep).Form Then
                        Dim act = steps(nextStep).Act
                        seen.Add(f) : nextStep += 1
                        f.BeginInvoke(New MethodInvoker(Sub()
                                                            Try
                                                                act(f)
                                                            Catch ex As Exception
                                                                stray.Add(name & ": " & ex.ToString())
                                                                f.Close()
                                                            End Try
                                                        End Sub))
                    ElseIf name = "MessageBoxForm" OrElse (Now - started).TotalSeconds > 60 Then
                        ' Mono's message box keeps its text in a private field.
                        Dim msg = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        seen.Add(f) : stray.Add(name & ": " & f.Text & " " & CStr(msg?.GetValue(f)))
                        f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
                    End If
                Next
            End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Assert.True(stray.Count = 0, String.Join(vbLf, stray))
        Assert.Equal(steps.Length, nextStep)
    End Sub
#End Region

    <Fact>
    Public Sub ShowDetail_OpensTheEquipmentCardOfTheScannedMachine()
        Dim shown As String = Nothing
        Drive(Sub() Click("btnShowDetail"),
              ("frmEquipCard", Sub(f)
                                   shown = DirectCast(f, frmEquipCard).EquipSource.管理No
                                   f.Close()
                               End Sub))
        Assert.Equal(_EquipNo, shown)
    End Sub

    <Fact>
    Public Sub DailyCheckEntry_SavesTheCheckOfTheScannedMachine()
        Drive(Sub() Click("btnDailyCheckEntry"),
              ("frmDailyCheckCard", Sub(f)
                                        Choose(f, "cboDivision", Function(v) v >= 0)
                                        f.Controls.Find("txtMemo", True)(0).Text = "点検メモ"
                                        Press(f, "保存")
                                        f.Close()
                                    End Sub))
        Assert.Equal("点検メモ", StartTests.Sql("SELECT Memo FROM T_DailyCheck WHERE EquipCode = @p0", _EquipNo))
    End Sub

    <Fact>
    Public Sub DailyCheckEntry_IsRefusedForADisposedMachine()
        Disposed()
        ' The entry button is off for a disposed machine and the history stays open to it.
        Assert.False(_Menu.Controls.Find("btnDailyCheckEntry", True)(0).Enabled)
        Assert.True(_Menu.Controls.Find("btnDailyCheckHistory", True)(0).Enabled)
    End Sub

    <Fact>
    Public Sub DailyCheckHistory_ListsTheMachinesChecks_AndReopensOne()
        Dim id As Long = ADO.AddNewDailyCheckHistory(_EquipNo, CInt(StartTests.Sql("SELECT MIN(StandbyCode) FROM M_StandbyDivision")), Now, "一覧", Definitions.LOGINInfo.UserCode, Definitions.enmEvaluation.OK)
        Assert.Equal(id, CLng(FirstListed("btnDailyCheckHistory")))
        ' Re-saving the opened record goes through SP_Update_DailyCheck.
        Drive(Sub() Press(OpenForm(Of frmDailyCheckHistory)(), "開く"),
              ("frmDailyCheckCard", Sub(f)
                                        f.Controls.Find("txtMemo", True)(0).Text = "修正"
                                        Press(f, "保存")
                                        f.Close()
                                    End Sub))
        Assert.Equal("修正", StartTests.Sql("SELECT Memo FROM T_DailyCheck WHERE HistoryID = @p0", id))
    End Sub

    <Fact>
    Public Sub DailyCheckHistory_Delete_AsksThePasswordAndRemovesTheRow()
        Dim id As Long = ADO.AddNewDailyCheckHistory(_EquipNo, 0, Now, "", Definitions.LOGINInfo.UserCode, Definitions.enmEvaluation.OK)
        ' answered No: not reported deleted
        Dim answer As Integer
        Drive(Sub() answer = History.DailyCheckHistory_Delete(id), ("MessageBoxForm", Sub(f) Press(f, "No", "いいえ")))
        Assert.Equal(-1, answer)
        Click("btnDailyCheckHistory")
        Drive(Sub() Press(OpenForm(Of frmDailyCheckHistory)(), "削除"),
              ("MessageBoxForm", Yes), ("frmEnterPassword", Password(DataPassword)), ("MessageBoxForm", Yes), ("MessageBoxForm", OK))
        Assert.Equal(0, CInt(StartTests.Sql("SELECT COUNT(*) FROM T_DailyCheck WHERE HistoryID = @p0", id)))
        Assert.Equal(0, Grid(OpenForm(Of frmDailyCheckHistory)()).Rows.Count - Grid(OpenForm(Of frmDailyCheckHistory)()).Rows.Fixed)
    End Sub

    <Fact>
    Public Sub PeriodicCheckEntry_RefusesAMachineWithoutAMonthInterval()
        Drive(Sub() Click("btnPeriodicCheckEntry"),
              ("frmSelPeriodicCheck", Sub(f) Press(f, "OK")),
              ("MessageBoxForm", OK))
        Assert.Equal(0, CInt(StartTests.Sql("SELECT COUNT(*) FROM T_PeriodicCheck WHERE EquipCode = @p0", _EquipNo)))
    End Sub

    <Fact>
    Public Sub PeriodicCheckEntry_OpensCardBWithTheDueDate_AndSavesTheCheck()
        StartTests.Sql("INSERT INTO M_PeriodicCheckInterval (IntervalID, EquipNo, PeriodicCheckInterval, MemoID, DateOfNextCheck) SELECT COALESCE(MAX(IntervalID), 0) + 1, @p0, 6, 0, @p1 FROM M_PeriodicCheckInterval", _EquipNo, Today.AddMonths(1))
        SetStatus(Definitions.enmステータス.通常運用)
        Dim due As Date
        Drive(Sub() Click("btnPeriodicCheckEntry"),
              ("frmSelPeriodicCheck", Sub(f) Press(f, "OK")),
              ("frmPeriodicCheckCard_B", Sub(f)
                                             due = DirectCast(f, frmPeriodicCheckCard_B).CardSource.予定されていた点検年月日
                                             Press(f, "保存")
                                         End Sub))
        Assert.NotEqual(Date.MinValue, due)
        Assert.Equal(1, CInt(StartTests.Sql("SELECT COUNT(*) FROM T_PeriodicCheck WHERE EquipCode = @p0", _EquipNo)))
    End Sub

    <Fact>
    Public Sub PeriodicCheckHistory_ListsTheMachinesChecks()
        StartTests.Sql("INSERT INTO T_PeriodicCheck (PeriodicCheckID, EquipCode, PeriodicCheckCode, DateOfCheckStart) SELECT COALESCE(MAX(PeriodicCheckID), 0) + 1, @p0, 102, GETDATE() FROM T_PeriodicCheck", _EquipNo)
        Assert.Equal(StartTests.Sql("SELECT MAX(PeriodicCheckID) FROM T_PeriodicCheck WHERE EquipCode = @p0", _EquipNo), FirstListed("btnPeriodicCheckHistory"))
    End Sub

    <Fact>
    Public Sub RepairEntry_SavesANewRepairOfTheScannedMachine()
        Drive(Sub() Click("btnRepairEntry"),
              ("frmRepairCard", Sub(f)
                                    Choose(f, "cboSource", Function(v) v >= 0)
                                    Choose(f, "cboUser", Function(v) v = Definitions.LOGINInfo.UserCode)
                                    Press(f, "保存")
                                    f.Close()
                                End Sub))
        Assert.Equal(1, CInt(StartTests.Sql("SELECT COUNT(*) FROM T_Maintenance WHERE EquipCode = @p0", _EquipNo)))
    End Sub

    <Fact>
    Public Sub RepairHistory_ListsTheMachinesRepairs()
        StartTests.Sql("INSERT INTO T_Maintenance (MaintenanceID, EquipCode, DateOfMaintenanceStart) SELECT COALESCE(MAX(MaintenanceID), 0) + 1, @p0, GETDATE() FROM T_Maintenance", _EquipNo)
        Assert.Equal(StartTests.Sql("SELECT MAX(MaintenanceID) FROM T_Maintenance WHERE EquipCode = @p0", _EquipNo), FirstListed("btnRepairHistory"))
    End Sub

    <Fact>
    Public Sub AbandonEntry_SetsTheMachineToDisposed_WithAStatusHistoryRow()
        Drive(Sub() Click("btnAbandonEntry"),
              ("frmAbandonmentCard", Sub(f)
                                         Choose(f, "cboDivision", Function(v) v >= 0)
                                         Press(f, "保存")
                                         f.Close()
                                     End Sub))
        Assert.Equal(CInt(Definitions.enmステータス.廃棄済), Status())
        Assert.Equal(1, CInt(StartTests.Sql("SELECT COUNT(*) FROM T_StatusHistory WHERE EquipCode = @p0 AND StatusCode = 5 AND DateOfEnd IS NULL", _EquipNo)))
        ' The menu now offers revive and no more entries.
        Assert.True(_Menu.Controls.Find("btnReborn", True)(0).Enabled)
    End Sub

    <Fact>
    Public Sub Reborn_AsksTheDataPassword_AndRestoresWaiting()
        Disposed()
        Drive(Sub() Click("btnReborn"),
              ("MessageBoxForm", Yes), ("frmEnterPassword", Password(DataPassword)), ("MessageBoxForm", Yes), ("MessageBoxForm", OK))
        Assert.Equal(CInt(Definitions.enmステータス.待機中), Status())
        Assert.Equal(1, CInt(StartTests.Sql("SELECT COUNT(*) FROM T_StatusHistory WHERE EquipCode = @p0 AND StatusCode = 0 AND DateOfEnd IS NULL", _EquipNo)))
    End Sub

    <Fact>
    Public Sub Reborn_WithAWrongPassword_IsRefused()
        Disposed()
        Drive(Sub() Click("btnReborn"),
              ("MessageBoxForm", Yes), ("frmEnterPassword", Password("wrong")), ("MessageBoxForm", OK))
        Assert.Equal(CInt(Definitions.enmステータス.廃棄済), Status())
    End Sub

    <Fact>
    Public Sub Reborn_AfterAnotherNumberIsTyped_AsksForANewScan()
        Disposed()
        ' another machine's number typed over the scanned one, not looked up
        _Menu.Controls.Find("mcboEquipNo", True)(0).Text = AddMachine()
        Drive(Sub() Click("btnReborn"), ("MessageBoxForm", Sub(f) f.Close()))
        Assert.False(_Menu.Controls.Find("btnReborn", True)(0).Enabled)
    End Sub

    ''' <summary>Records a status change of the machine as the status cards do (ADO.UpdateStatus).</summary>
    Private Sub SetStatus(status As Definitions.enmステータス)
        Dim m As New MEMachine
        ADO.GetData2Class(_EquipNo, m, Definitions.クラス名.MEMachine)
        Assert.True(ADO.UpdateStatus(_EquipNo, m.ステータス, status, Now, -1, 1, m.管理部署コード, m.管理部署名, m.配備部署コード, m.配備部署名, -1, "", Definitions.LOGINInfo.UserCode, "") > 0)
        Scan()
    End Sub

    Private Sub Disposed()
        SetStatus(Definitions.enmステータス.廃棄済)
    End Sub

    <Fact>
    Public Sub ScheduleYearly_ShowsTheMachinesWithAMonthInterval()
        StartTests.Sql("INSERT INTO M_PeriodicCheckInterval (IntervalID, EquipNo, PeriodicCheckInterval, MemoID, DateOfNextCheck) SELECT COALESCE(MAX(IntervalID), 0) + 1, @p0, 6, 0, @p1 FROM M_PeriodicCheckInterval", _EquipNo, New Date(Today.Year, 6, 1))
        Click("btnSchedule_Yearly")
        Dim fg = Grid(OpenForm(Of frmMaintenanceSchedule_Yearly)())
        Assert.Contains(_EquipNo, Enumerable.Range(fg.Rows.Fixed, fg.Rows.Count - fg.Rows.Fixed).Select(Function(r) CStr(fg(r, 1))))
    End Sub

    <Fact>
    Public Sub CheckAlert_CountsTheOverdueMachine_AndListsIt()
        StartTests.Sql("UPDATE M_Equipment SET PeriodicCheckB = 6, DateOfNextCheckB = @p1 WHERE EquipCode = @p0", _EquipNo, Today.AddDays(-1))
        Click("btnCheckAlert")
        Dim alerts = OpenForm(Of frmAlertsNotify)()
        Assert.True(alerts.Controls.Find("gbxPeriodicOver", True)(0).Visible)
        DirectCast(alerts.Controls.Find("btnPeriodicOver", True)(0), Button).PerformClick()
        Dim fg = Grid(OpenForm(Of frmEquipList_HasAlert)())
        Assert.Contains(_EquipNo, Enumerable.Range(fg.Rows.Fixed, fg.Rows.Count - fg.Rows.Fixed).Select(Function(r) CStr(fg(r, 1))))
    End Sub

    <Fact>
    Public Sub EquipList_OpensTheLedger()
        Click("btnEquipList")
        Assert.Single(Application.OpenForms.OfType(Of frmEquipList_Categorized_GridViewXX)())
    End Sub

    <Fact>
    Public Sub SystemMaintenance_HidesTheMenuWhileTheToolsMenuIsOpen()
        Dim menuVisible As Boolean = True
        Drive(Sub() Click("btnSystemMaintenance"),
              ("frmToolsMenu", Sub(f)
                                   menuVisible = _Menu.Visible
                                   f.Close()
                               End Sub))
        Assert.False(menuVisible)
        Assert.True(_Menu.Visible)
    End Sub

End Class
