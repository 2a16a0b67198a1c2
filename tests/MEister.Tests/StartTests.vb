Imports System.Data.SqlClient
Imports System.Reflection
Imports GlobalDefinitions
Imports MEisterLite
Imports Xunit

''' <summary>004 MEisterLite: the start's set-up behind the licence check, frmLogin and the main menu
''' against medb through the SQL Server stand-in (stubs/setup-local.sh).</summary>
Public Class StartTests

    ''' <summary>MyApplication_Startup's own set-up calls, in its order.</summary>
    Friend Shared Sub StartUp()
        ' Each ADO step reports success as 0. They run in the start's order, and WithLogin calls
        ' this before any Sql use.
        Definitions.Definitions_Load()
        Definitions.RegInfo_Load()
        Assert.Equal(0, ADO.DB_Connect())
        Assert.Equal(0, ADO.GetAdditionalInfoCaption())
        Assert.Equal(0, Configuration.ADO.GetGlobalSettings_Get())
    End Sub

    Friend Shared Function Sql(text As String, ParamArray args As Object()) As Object
        Using cmd As New SqlCommand(text, Definitions.GdbCONN)
            For i = 0 To args.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, args(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Answers every message box (or other dialog) shown while it is the innermost one alive and keeps their texts.</summary>
    Friend Class MessageBoxAnswer
        Implements IDisposable
        ''' <summary>
        ''' _depth is shared by every live instance. Each instance remembers its own level, and only
        ''' the innermost one answers. For example, while WithLogin's answerer (level 1) and a
        ''' test's answerer (level 2) both live, only level 2 acts.
        ''' </summary>
        Private Shared _depth As Integer
        Public ReadOnly Texts As New List(Of String)
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread's message loop, so it still fires while a
        ''' modal dialog's own loop is running.
        ''' </summary>
        Private ReadOnly _timer As New Timer With {.Interval = 50}

        Public Sub New(answer As DialogResult)
            _depth += 1
            Dim level = _depth
            AddHandler _timer.Tick,
                Sub()
                    ' An outer answerer stays idle while any inner one is alive.
                    If level <> _depth Then Return
                    ' ToList takes a snapshot, because setting DialogResult closes the form and
                    ' changes OpenForms.
                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                        ' If the dialog has a private msgbox_text field, its value is recorded;
                        ' otherwise the window caption is recorded.
                        Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        Texts.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                        ' Setting DialogResult closes the modal dialog, which returns this answer
                        ' to the code that showed it.
                        f.DialogResult = answer
                    Next
                End Sub
            _timer.Start()
        End Sub

        ''' <summary>
        ''' Instances must be disposed in the reverse order of their creation (nested Using blocks
        ''' do this), or the level check stops matching.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            _timer.Dispose()
            _depth -= 1
        End Sub
    End Class

    ''' <summary>Logs in through frmLogin and returns the main menu it opened.</summary>
    Friend Shared Function LogIn(form As frmLogin, name As String, password As String) As frmMainMenu
        form.txtLoginName.Text = name
        form.txtPassword.Text = password
        ' Clearing GfrmMain first means that a failed login returns Nothing instead of an earlier
        ' session's menu.
        AppDefinitions.GfrmMain = Nothing
        form.btnOK.PerformClick()
        ' DoEvents lets the messages queued by the click run before the result is read.
        Application.DoEvents()
        Return AppDefinitions.GfrmMain
    End Function

    Friend Shared Sub LogOff(menu As frmMainMenu)
        ' Any dialog shown during log-off is answered Yes.
        Using New MessageBoxAnswer(DialogResult.Yes)
            menu.tsmiLogOff.PerformClick()
        End Using
    End Sub

    ''' <summary>Types a 管理No into the main menu and presses Enter.</summary>
    Private Shared Sub TypeIn(menu As frmMainMenu, equipNo As String)
        menu.mcboEquipNo.Text = equipNo
        ' OnKeyDown is protected, so it is called through reflection. That runs the combo's Enter
        ' handling without a real keystroke.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(menu.mcboEquipNo, {New KeyEventArgs(Keys.Enter)})
        Application.DoEvents()
    End Sub

    ''' <summary>start_user (制限ユーザ, post 1, password pw), saved through the user card as the master list's 新規追加 opens it.</summary>
    Private Shared Sub AddUser()
        Dim card As New UserCard
        card.Init()
        card.IsAddNew = True
        ' The user code is the next key that GetNewKey issues for the user master.
        card.UserCode = CInt(ADO.GetNewKey(Definitions.enmマスタ.ユーザマスタ, ""))
        Using f As New frmMM_User With {.CardSource = card}
            f.Show()
            f.txtUserName.Text = "一般" : f.txtLoginID.Text = "start_user" : f.txtPassword.Text = "pw"
            ' The helper maps a value to its list index: authority 3 here and post 1 on the next
            ' line.
            f.cboAuthority.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(f.cboAuthority, 3)
            f.cboPost.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(f.cboPost, 1)
            ' OK saves the card, and the Using then disposes the form.
            f.cmdOK.PerformClick()
        End Using
    End Sub

    ''' <summary>A machine saved through ADO.UpdateEquip, as the equipment card saves one.</summary>
    Private Shared Sub AddMachine(code As String, name As String, status As Definitions.enmステータス, Optional biohazard As Boolean = False)
        ' The category and model are inserted only when they are missing. WithLogin's cleanup does
        ' not delete them, so they stay for later tests and later runs.
        Sql("INSERT INTO M_Category (CategoryCode, CategoryName, CurrentSeqNo) SELECT 'T001', 'テスト', 0 WHERE NOT EXISTS (SELECT 1 FROM M_Category WHERE CategoryCode = 'T001')")
        Sql("INSERT INTO M_Model (ModelCode, Model, MakerCode, CheckAfterReturn, CurrentSeqNo) SELECT 9001, 'TM-1', 1, false, 0 WHERE NOT EXISTS (SELECT 1 FROM M_Model WHERE ModelCode = 9001)")
        Dim m As New MEMachine
        m.Init()
        m.IsAddNew = True
        m.管理No = code
        m.機器名称 = name
        m.カテゴリコード = "T001"
        m.メーカーコード = 1
        m.型式コード = 9001
        m.ステータス開始日 = Now
        ' Expects 0 from the save.
        Assert.Equal(0, ADO.UpdateEquip(m, Definitions.enm貸出記録の状態遷移.Noop))
        ' a new machine starts unchecked; its status and infection flag since are set directly
        Sql("UPDATE M_Equipment SET StatusCode = @p0, BiohazardingF = @p1 WHERE EquipCode = @p2", CInt(status), biohazard, code)
    End Sub

    ''' <summary>Runs the test with frmLogin shown, fails on any message box it does not expect (an error
    ''' the program reports) and removes its rows afterwards.</summary>
    Private Shared Sub WithLogin(action As Action(Of frmLogin))
        StartUp()
        ' The login info is restored in the Finally block so that one test's login does not carry
        ' into the next.
        Dim keptLogin = Definitions.LOGINInfo
        ' This outer answerer takes any dialog that no inner one claims, and records its text. A
        ' test that expects a message must therefore wrap it in its own MessageBoxAnswer, or the
        ' check that follows fails.
        Using form As New frmLogin, unexpected As New MessageBoxAnswer(DialogResult.OK)
            form.Show()
            Try
                action(form)
                Assert.Empty(unexpected.Texts)
            Finally
                ' ToList is needed because logging off disposes the menu.
                For Each f In Application.OpenForms.OfType(Of frmMainMenu).ToList()
                    LogOff(f)
                Next
                ' LIKE '99000_' matches 99000 followed by any single character, which covers the
                ' 990001 to 990004 and 990009 codes used here. The history rows are removed before
                ' the machines.
                Sql("DELETE FROM T_StatusHistory WHERE EquipCode LIKE '99000_'")
                Sql("DELETE FROM M_Equipment WHERE EquipCode LIKE '99000_'")
                Sql("DELETE FROM M_User WHERE LoginName = 'start_user'")
                Definitions.LOGINInfo = keptLogin
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Start_EndsAtTheLicenceCheck()
        ' MyApplication_Startup ends with -2759 when DateCheck_OnBoot is False, and without a word when
        ' IsAuthorized is False: the licence component here refuses, as on an unlicensed machine.
        Assert.False(Authorizer.Main.DateCheck_OnBoot())
        Assert.False(Authorizer.Main.DateCheck_LastBoot())
        Assert.False(Authorizer.Main.IsAuthorized)
    End Sub

    <Fact>
    Public Sub Login_OpensTheMainMenu_QuitCanBeDeclined_LogOffReturnsToLogin()
        WithLogin(
            Sub(form)
                ' admin logs in with an empty password.
                Dim menu = LogIn(form, "admin", "")
                Assert.NotNull(menu)
                Assert.True(menu.Visible)
                Assert.False(form.Visible)
                Assert.Equal("admin", Definitions.LOGINInfo.LoginName)
                ' The newest login history row for UserCode 1 is this session's, and its
                ' Time_Logout stays NULL until log-off.
                Dim historyId = CInt(Sql("SELECT MAX(HistoryID) FROM T_LoginHistory WHERE UserCode = 1"))
                Assert.True(IsDBNull(Sql("SELECT Time_Logout FROM T_LoginHistory WHERE HistoryID = @p0", historyId)))

                Using answer As New MessageBoxAnswer(DialogResult.No)
                    ' Answering No to the quit question must leave the menu open.
                    menu.tsmiQuit.PerformClick()
                    Assert.Equal({"終了しますか？"}, answer.Texts)
                End Using
                Assert.True(menu.Visible)

                LogOff(menu)
                Assert.True(menu.IsDisposed)
                Assert.True(form.Visible)
                ' Logging off fills in Time_Logout on the same history row.
                Assert.False(IsDBNull(Sql("SELECT Time_Logout FROM T_LoginHistory WHERE HistoryID = @p0", historyId)))
            End Sub)
    End Sub

    <Fact>
    Public Sub Login_WrongPasswordOrUnknownName_ShowsItsMessage()
        WithLogin(
            Sub(form)
                AddUser()
                ' This inner answerer collects both messages in order, so the outer one sees none.
                Using answer As New MessageBoxAnswer(DialogResult.OK)
                    Assert.Null(LogIn(form, "start_user", "wrong"))
                    Assert.Null(LogIn(form, "nobody", ""))
                    Assert.Equal({"パスワードが一致しません。", "ログイン名が見つかりません。"}, answer.Texts)
                End Using
                Assert.True(form.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub MainMenu_ShowsTheMachineTyped_CommandsFollowStatusAndRole()
        WithLogin(
            Sub(form)
                AddMachine("990001", "輸液ポンプ", Definitions.enmステータス.待機中)
                AddMachine("990002", "古い輸液ポンプ", Definitions.enmステータス.廃棄済)
                AddUser()

                Dim menu = LogIn(form, "admin", "")
                TypeIn(menu, "990001")
                Assert.Equal("輸液ポンプ", menu.lblEquipName.Text)
                Assert.Equal("待機中", menu.lblStatus.Text)
                Assert.True(menu.btnDailyCheckEntry.Enabled)
                Assert.True(menu.btnAbandonEntry.Enabled)
                ' The revival button is hidden for a machine in use.
                Assert.False(menu.btnReborn.Visible)
                Assert.False(menu.pctBioHazarding.Visible)

                ' a disposed machine: no entries, only the revival
                TypeIn(menu, "990002")
                Assert.Equal("廃棄済", menu.lblStatus.Text)
                Assert.False(menu.btnDailyCheckEntry.Enabled)
                Assert.True(menu.btnReborn.Visible)
                Assert.True(menu.btnReborn.Enabled)

                Using answer As New MessageBoxAnswer(DialogResult.OK)
                    ' 990009 was never added, so the lookup reports that no machine was found.
                    TypeIn(menu, "990009")
                    Assert.Equal({"該当する機器情報が見つかりません。"}, answer.Texts)
                End Using
                ' With no machine found, the detail button stays disabled.
                Assert.False(menu.btnShowDetail.Enabled)
                LogOff(menu)

                ' a general user: no tools, no disposal
                menu = LogIn(form, "start_user", "pw")
                ' start_user has authority 3, so the maintenance tools are hidden.
                Assert.False(menu.btnSystemMaintenance.Visible)
                TypeIn(menu, "990001")
                Assert.True(menu.btnDailyCheckEntry.Enabled)
                ' The same waiting machine that admin could dispose of cannot be disposed of by
                ' this user.
                Assert.False(menu.btnAbandonEntry.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub MainMenu_VersionInfo_ShowsTheProduct()
        WithLogin(
            Sub(form)
                Dim menu = LogIn(form, "admin", "")
                ' Cancel closes the version dialog after its text has been recorded.
                Using answer As New MessageBoxAnswer(DialogResult.Cancel)
                    menu.バージョン情報ToolStripMenuItem.PerformClick()
                    Assert.Equal({"MEisterLE のバージョン情報"}, answer.Texts)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub MainMenu_Reload_ListsAMachineAddedMeanwhile()
        WithLogin(
            Sub(form)
                Dim menu = LogIn(form, "admin", "")
                ' Checks the first column of the combo's rows for 990003.
                Dim listed = Function() menu.mcboEquipNo.Items.Cast(Of DataRowView).Any(Function(r) CStr(r(0)) = "990003")
                AddMachine("990003", "シリンジポンプ", Definitions.enmステータス.待機中)
                ' The combo was filled at login, before the machine existed, so it is missing
                ' until the refresh.
                Assert.False(listed())
                menu.btnRefreshCombo.PerformClick()
                Assert.True(listed())
            End Sub)
    End Sub

    <Fact>
    Public Sub MainMenu_BiohazardFlag_IsDropped()
        WithLogin(
            Sub(form)
                AddMachine("990004", "人工呼吸器", Definitions.enmステータス.待機中, True)
                Dim menu = LogIn(form, "admin", "")
                TypeIn(menu, "990004")
                Assert.True(menu.pctBioHazarding.Visible)
                ' The menu command clears the flag, and DoEvents lets the menu update.
                menu.tsmiBiohazardingF.PerformClick()
                Application.DoEvents()
                Assert.False(menu.pctBioHazarding.Visible)
                ' The flag is cleared in M_Equipment itself, not only on screen.
                Assert.False(CBool(Sql("SELECT BiohazardingF FROM M_Equipment WHERE EquipCode = @p0", "990004")))
            End Sub)
    End Sub
End Class
