Imports System.IO
Imports System.Reflection
Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions
Imports MEisterLite
Imports Xunit

''' <summary>
''' 004 cards: the equipment card, the periodic check cards A and B, the repair card and the
''' attachment card, driven through their own handlers on a machine the test adds.
''' </summary>
Public Class CardsTests

    ''' <summary>
    ''' The same code is used as the maker key and as the model key: the model seed and the cboModel
    ''' selection both pass MakerCode.
    ''' </summary>
    Private Const MakerCode As Integer = 8801
    ''' <summary>
    ''' The one part the pickers choose. The check and repair joins look for it by this code.
    ''' </summary>
    Private Const PartsCode As Integer = 88001

    ''' <summary>
    ''' The field is Shared, so it outlives xUnit's new instance for each test. The one-time set-up
    ''' therefore runs only once per test run.
    ''' </summary>
    Private Shared _Started As Boolean

    ''' <summary>The start's own set-up (behind the licence gate), then the masters a machine needs.</summary>
    Private Shared Sub Start()
        ' Only on the first call: load the definitions and registry values, then connect.
        ' DB_Connect must return 0, or the test fails here.
        If Not _Started Then
            Definitions.Definitions_Load()
            Definitions.RegInfo_Load()
            Assert.Equal(0, ADO.DB_Connect())
            ADO.GetAdditionalInfoCaption()
            Global.Configuration.ADO.GetGlobalSettings_Get()
            ' Logs in as user 1. NewCheck records this code as the registering user, and the
            ' cards' cboUser selections pick the same value 1.
            LOGINInfo.UserCode = 1
            LOGINInfo.UserName = "管理者"
            LOGINInfo.LoginName = "admin"
        End If
        ' Every time: the backup and install tests restore medb in between.
        Seed("M_Category", "CategoryCode, CategoryName, CurrentSeqNo", "C8", "試験カテゴリ", 0)
        ' The seeds run on every call, because a restore by another test may have dropped these
        ' rows. Seed skips any row already there.
        Seed("M_Category", "CategoryCode, CategoryName, CurrentSeqNo", "s88", "試験サブカテゴリ", 0)
        Seed("M_Maker", "MakerCode, MakerName, MakerKana, SortOrder", MakerCode, "試験メーカ", "シケンメーカ", 0)
        Seed("M_Model", "ModelCode, Model, MakerCode, CheckAfterReturn, CurrentSeqNo", MakerCode, "TP-1", MakerCode, False, 0)
        Seed("M_Supplier", "SupplierCode, SupplierName, SupplierKana", 881, "試験商事", "シケンショウジ")
        Seed("M_Parts", "PartsCode, SupplierCode, MakerCode, PartsName, Spec, Price", PartsCode, 881, MakerCode, "試験フィルタ", "F-1", 1200)
        ' The flag is set only after the set-up and all seeds succeed. If any of them throws, the
        ' next call tries again.
        _Started = True
    End Sub

    ''' <summary>Adds a master row unless its key (the first column) is there already.</summary>
    Private Shared Sub Seed(table As String, columns As String, ParamArray values As Object())
        ' The key is the first column named, checked against values(0) bound as @p0. For M_Maker
        ' this counts rows with MakerCode = 8801, and finding one ends the call, so repeated
        ' seeding adds nothing.
        If CInt(StartTests.Sql("SELECT count(*) FROM " & table & " WHERE " & columns.Split(","c)(0) & " = @p0", values(0))) > 0 Then Return
        ' Builds one placeholder per value: six values give "@p0, @p1, @p2, @p3, @p4, @p5". The
        ' values must match the listed columns in count and order.
        StartTests.Sql("INSERT INTO " & table & " (" & columns & ") VALUES (" & String.Join(", ", values.Select(Function(v, i) "@p" & i)) & ")", values)
    End Sub

    ''' <summary>
    ''' Runs action; each form that opens meanwhile (card, picker or message box) is handed once to
    ''' answer, which fills it and closes it. Returns the texts of the message boxes seen.
    ''' </summary>
    Private Shared Function WithDialogs(action As Action, answer As Action(Of Form)) As List(Of String)
        Dim messages As New List(Of String)
        ' Forms open before the action are marked as seen, so neither the message capture nor
        ' answer ever touches them.
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim answered As New List(Of Form)
        Dim errors As New List(Of Exception)
        ' A Windows Forms timer ticks on the UI thread. It keeps firing every 150 ms while the
        ' action sits in a modal dialog's message loop.
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick,
            Sub()
                ' The active form is added to the ones OpenForms lists. Nothing and hidden forms
                ' are dropped before any is handled.
                Dim open = Application.OpenForms.Cast(Of Form).Concat({Form.ActiveForm}).Where(Function(f) f IsNot Nothing AndAlso f.Visible).ToArray()
                For Each f In open
                    ' HashSet.Add returns False for a form already seen. Each form is handled
                    ' once, even though it stays open over many ticks.
                    If Not known.Add(f) Then Continue For
                    ' A form with a private msgbox_text field counts as the program's message box.
                    ' Its text is recorded and it is answered here, never passed to answer.
                    Dim fld = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If fld IsNot Nothing Then
                        messages.Add(CStr(fld.GetValue(f)))
                        ' A text ending in the full-width question mark gets Yes; any other text
                        ' gets OK. Setting DialogResult on the modal box closes it.
                        f.DialogResult = If(messages.Last.EndsWith("？"), DialogResult.Yes, DialogResult.OK)
                    Else
                        ' Kept so the Finally block can dispose it once the action returns.
                        answered.Add(f)
                        ' later, from the message loop: what the answer opens must find the timer free
                        Dim target As Form = f
                        f.BeginInvoke(Sub()
                                          Try
                                              answer(target)
                                          Catch ex As Exception
                                              ' BeginInvoke keeps the exception to itself: hand it on, close the form
                                              errors.Add(ex)
                                              ' Closing the form ends its modal loop. The action
                                              ' can then return, and the kept exception is thrown
                                              ' below.
                                              target.Close()
                                          End Try
                                      End Sub)
                    End If
                Next
            End Sub
        t.Start()
        Try
            action()
        Finally
            ' The timer stops before the answered forms are disposed, so no late tick looks at a
            ' form being torn down.
            t.Stop()
            t.Dispose()
            ' the program leaves its modal cards to the finalizer, which cannot dispose a form here
            For Each f In answered
                f.Dispose()
            Next
        End Try
        ' The errors are thrown only after the cleanup and all together, so one failing answer
        ' still leaves the timer stopped and the forms disposed.
        If errors.Count > 0 Then Throw New AggregateException(errors)
        Return messages
    End Function

    ''' <summary>An unused 管理No of six characters, as the card expects, below the top of the range, which the card's own numbering (EquipNo_Last + 1) would overrun.</summary>
    Private Shared Function NewEquipNo() As String
        Dim rnd As New Random()
        Dim no As String
        Do
            ' "C" plus five digits from 00000 to 89999. For example, 4217 gives "C04217". The loop
            ' draws again as long as Equip.IsExist finds the number taken.
            no = "C" & rnd.Next(0, 90000).ToString("00000")
        Loop While Equip.IsExist(no)
        Return no
    End Function

    ''' <summary>A new machine entered on a blank card (Equip.MEEntry_Show) and saved.</summary>
    Friend Shared Function AddMachine(Optional name As String = "試験輸液ポンプ") As String
        Start()
        Dim no As String = NewEquipNo()
        ' Passing Nothing and True opens a blank card for a new machine. The answer below fills it
        ' in and saves it.
        WithDialogs(Sub() Equip.MEEntry_Show(Nothing, True),
                    Sub(f)
                        Dim card = TryCast(f, frmEquipCard)
                        If card Is Nothing Then Return
                        card.txtEquipCode.Text = no
                        card.txtEquipName.Text = name
                        ' Each combo is set through its value, not its position, using the seeded
                        ' keys: category C8, subcategory s88, maker and model 8801, supplier 881,
                        ' and management post 1.
                        card.cboCategory.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(card.cboCategory, "C8")
                        card.cboCategorySub1.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(card.cboCategorySub1, "s88")
                        card.cboMaker.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(card.cboMaker, MakerCode)
                        card.cboModel.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(card.cboModel, MakerCode)
                        card.cboPurchace.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(card.cboPurchace, 881)
                        card.cboPost_Management.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(card.cboPost_Management, 1)
                        ' The six-month interval is what
                        ' PeriodicCheckB_IsSavedWithItsParts_AndShowsInTheHistory later expects as
                        ' the gap to the next check date.
                        card.nudCheckCycleA.Value = 500
                        card.nudInterval0.Value = 6
                        card.btnSave.PerformClick()
                        ' Close is called only when saving left the card open, so a card that
                        ' closed itself is not closed twice.
                        If card.Visible Then card.Close()
                    End Sub)
        Return no
    End Function

    Private Shared Function Machine(no As String) As MEMachine
        Dim m As New MEMachine
        ' Reads the saved machine back from the database by its number, so the assertions check
        ' what was stored rather than what the card showed.
        ADO.GetData2Class(no, m, クラス名.機器情報, Nothing)
        Return m
    End Function

    ''' <summary>Adds the test part through the parts picker (frmSelParts) the card opens.</summary>
    Private Shared Sub PickPart(f As Form)
        Dim sel = TryCast(f, frmSelParts)
        If sel Is Nothing Then Return
        ' The part is matched by the 部品コード in each item's Tag. First throws if the picker does not
        ' list the test part.
        Dim item = sel.lvParts.Items.Cast(Of ListViewItem).First(Function(i) CType(i.Tag, RequiredParts).部品コード = PartsCode)
        item.Selected = True
        sel.btnOK.PerformClick()
    End Sub

    <Fact>
    Public Sub EquipCard_NewMachineSavedFromABlankCard_AppearsInTheList()
        Dim no As String = AddMachine()
        ' The saved machine must show up exactly once under its 管理コード.
        Assert.Equal(1, CInt(StartTests.Sql("SELECT count(*) FROM QM_Equips WHERE 管理コード = @p0", no)))
        Assert.Equal("試験輸液ポンプ", Machine(no).機器名称)
    End Sub

    <Fact>
    Public Sub EquipCard_Edit_IsSavedAndReadBack()
        Dim no As String = AddMachine()
        Dim shown As String = Nothing
        ' Opens the existing machine's card by its number. The answer edits three fields and
        ' saves.
        WithDialogs(Sub() ShowInfo.EquipInfo_ByCode(no),
                    Sub(f)
                        Dim card = TryCast(f, frmEquipCard)
                        If card Is Nothing Then Return
                        shown = card.txtEquipName.Text
                        card.txtEquipName.Text = "試験シリンジポンプ"
                        card.txtMemo.Text = "点検済み"
                        card.txtAdditinalInfoValue1.Text = "ICU"
                        card.btnSave.PerformClick()
                        If card.Visible Then card.Close()
                    End Sub)
        Dim m As MEMachine = Machine(no)
        ' The name the card showed before editing proves it loaded the saved machine.
        Assert.Equal("試験輸液ポンプ", shown)
        Assert.Equal("試験シリンジポンプ", m.機器名称)
        Assert.Equal("点検済み", m.備考)
        Assert.Equal("ICU", m.汎用項目.AdditionalInfoValue1)
    End Sub

    <Fact>
    Public Sub EquipCard_BlankName_IsRefusedWithItsMessage()
        Start()
        Dim no As String = NewEquipNo()
        Dim messages = WithDialogs(Sub() Equip.MEEntry_Show(Nothing, True),
                                   Sub(f)
                                       Dim card = TryCast(f, frmEquipCard)
                                       If card Is Nothing Then Return
                                       card.txtEquipCode.Text = no
                                       ' An empty name is the only thing wrong, so the refusal
                                       ' must come from the name check.
                                       card.txtEquipName.Text = ""
                                       card.btnSave.PerformClick()
                        If card.Visible Then card.Close()
                                       card.Close()
                                   End Sub)
        ' The message is caught by WithDialogs. The count below confirms nothing reached
        ' M_Equipment.
        Assert.Contains("機器名称を入力してください。", messages)
        Assert.Equal(0, CInt(StartTests.Sql("SELECT count(*) FROM M_Equipment WHERE EquipCode = @p0", no)))
    End Sub

    ''' <summary>A new periodic check history for the machine, as StatusChange.StatusPeriodicCheck_Set fills it.</summary>
    Private Shared Function NewCheck(no As String, mode As 定期点検) As PeriodicHistory
        Dim hc As New PeriodicHistory
        ' Init runs before the fields are set. AddNew marks the history as new, so the card saves
        ' it as a new check.
        hc.Init()
        hc.AddNew = True
        hc.管理No = no
        hc.定期点検コード = mode
        hc.定期点検名 = mode.ToString()
        hc.点検開始日 = Now
        hc.点検時運転時間 = hc.機器情報.現運転時間
        hc.登録者ユーザコード = LOGINInfo.UserCode
        hc.定期点検履歴備考 = ""
        Return hc
    End Function

    ''' <summary>The rows the periodic check history list (SP_SchPeriodicCheckHistory) shows for the machine.</summary>
    Private Shared Function PeriodicHistoryCount(no As String, mode As 定期点検) As Integer
        Dim p As New SchParams_PeriodicHistory
        ' The search takes only the machine number and the check kind. The row count is read from
        ' the first table the stored procedure returns.
        p.Init()
        p.管理No = no
        p.定期点検区分 = mode
        Dim ds As New DataSet
        ADO.GetDatasetFromSPWithParams(ds, enmStoredProcWithParams.enmPeriodicCheckHistory, p)
        Return ds.Tables(0).Rows.Count
    End Function

    ''' <summary>
    ''' The steps run in order: user 1, the end time set to now, result OK, and then the parts
    ''' button, whose picker WithDialogs hands to PickPart. Save comes last, and the form is closed
    ''' only if save left it open.
    ''' </summary>
    Private Shared Sub FillCheck(f As Form, cboUser As ComboBox, endNow As Button, parts As Button, optOK As RadioButton, save As ToolStripButton)
        cboUser.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(cboUser, 1)
        endNow.PerformClick()
        optOK.Checked = True
        parts.PerformClick()
        save.PerformClick()
        If f.Visible Then f.Close()
    End Sub

    <Fact>
    Public Sub PeriodicCheckA_IsSavedWithItsParts_AndShowsInTheHistory()
        Dim no As String = AddMachine()
        Dim frm As New frmPeriodicCheckCard_A
        frm.CardSource = NewCheck(no, 定期点検.一定運転時間毎時間)
        Dim result As DialogResult
        ' ShowDialog runs inside the action, so the card's result is captured once WithDialogs'
        ' answer has closed it.
        WithDialogs(Sub() result = frm.ShowDialog(),
                    Sub(f)
                        ' The card itself is filled in. Every other form that opens meanwhile is
                        ' taken to be the parts picker.
                        If f Is frm Then FillCheck(f, frm.cboUser, frm.cmdGetNow_CheckEnd, frm.cmdShowMParts, frm.optOK, frm.tsbSave) Else PickPart(f)
                    End Sub)
        Assert.Equal(DialogResult.OK, result)
        ' The join only counts a part row tied to this machine's check, so the check and its part
        ' must both have been saved.
        Assert.Equal(1, CInt(StartTests.Sql("SELECT count(*) FROM T_PeriodicCheck p JOIN T_PeriodicCheck_Parts x ON x.PeriodicCheckID = p.PeriodicCheckID WHERE p.EquipCode = @p0 AND x.PartsCode = @p1", no, PartsCode)))
        Assert.Equal(1, PeriodicHistoryCount(no, 定期点検.一定運転時間毎時間))
    End Sub

    <Fact>
    Public Sub PeriodicCheckB_IsSavedWithItsParts_AndShowsInTheHistory()
        Dim no As String = AddMachine()
        Dim frm As New frmPeriodicCheckCard_B
        frm.CardSource = NewCheck(no, 定期点検.一定期間毎点検)
        Dim result As DialogResult
        WithDialogs(Sub() result = frm.ShowDialog(),
                    Sub(f)
                        If f Is frm Then FillCheck(f, frm.cboUser, frm.cmdGetNow_CheckEnd, frm.cmdShowMParts, frm.optOK, frm.tsbSave) Else PickPart(f)
                    End Sub)
        Assert.Equal(DialogResult.OK, result)
        Assert.Equal(1, CInt(StartTests.Sql("SELECT count(*) FROM T_PeriodicCheck p JOIN T_PeriodicCheck_Parts x ON x.PeriodicCheckID = p.PeriodicCheckID WHERE p.EquipCode = @p0 AND x.PartsCode = @p1", no, PartsCode)))
        Assert.Equal(1, PeriodicHistoryCount(no, 定期点検.一定期間毎点検))
        ' the next check is the end date plus the machine's 6-month interval
        Assert.Equal(Today.AddMonths(6), CDate(StartTests.Sql("SELECT max(DateOfNextCheck) FROM T_PeriodicCheck WHERE EquipCode = @p0", no)).Date)
    End Sub

    <Fact>
    Public Sub RepairCard_IsSavedWithItsParts_AndShowsInTheHistory()
        Dim no As String = AddMachine()
        Dim mc As New MaintenanceCard
        ' The repair card source is loaded from the machine's 装置 data and then marked new.
        ADO.GetData2Class(no, mc, クラス名.装置, Nothing)
        mc.AddNew = True
        Dim frm As New frmRepairCard
        frm.CardSource = mc
        Dim result As DialogResult
        WithDialogs(Sub() result = frm.ShowDialog(),
                    Sub(f)
                        ' Every form other than the repair card is handed to the parts picker
                        ' answer, and the handler ends there.
                        If f IsNot frm Then PickPart(f) : Return
                        frm.cboSource.SelectedIndex = frm.cboSource.Items.Count - 1
                        frm.cboUser.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(frm.cboUser, 1)
                        ' The costs are typed with thousands separators, as a user would type
                        ' them.
                        frm.txtNeededCost.Text = "3,000"
                        frm.txtMakerEstimated.Text = "10,000"
                        frm.chkFinish.Checked = True
                        frm.cmdShowMParts.PerformClick()
                        frm.tsbSave.PerformClick()
                        If frm.Visible Then frm.Close()
                    End Sub)
        Assert.Equal(DialogResult.OK, result)
        Assert.Equal(1, CInt(StartTests.Sql("SELECT count(*) FROM T_Maintenance m JOIN T_Maintenance_Parts x ON x.MaintenanceID = m.MaintenanceID WHERE m.EquipCode = @p0 AND x.PartsCode = @p1", no, PartsCode)))
        ' estimate less own cost and parts: 10,000 - 3,000 - 1,200
        Assert.Equal(5800D, CDec(StartTests.Sql("SELECT max(DifferenceCost) FROM T_Maintenance WHERE EquipCode = @p0", no)))
        ' Reads the repair history list for the machine and expects exactly one row: the repair
        ' just saved.
        Dim p As New SchMainteHistoryParams
        p.Init()
        p.EquipCode = no
        Dim ds As New DataSet
        ADO.GetDatasetFromSPWithParams(ds, enmStoredProcWithParams.enmMaintenanceHistory, p)
        Assert.Equal(1, ds.Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub EquipCard_DocumentIsAttached_AndOpened()
        Dim no As String = AddMachine()
        ' The number in the file name keeps each test's document apart from the others in the
        ' shared folder.
        Dim doc As String = Path.Combine(PATHInfo.SharedFolder, "test-manual-" & no & ".txt")
        Directory.CreateDirectory(PATHInfo.SharedFolder)
        File.WriteAllText(doc, "取扱説明書")
        Dim opened As String = Nothing
        Dim listed As Integer
        WithDialogs(Sub() ShowInfo.EquipInfo_ByCode(no),
                    Sub(f)
                        If TypeOf f Is frmEquipCard Then
                            Dim card = CType(f, frmEquipCard)
                            ' The add button opens a frmFileCard in add mode. Its answer below
                            ' gives only the file name, because the document already sits in the
                            ' shared folder.
                            card.btnATFAddNew.PerformClick()
                            ' Read after the file card has closed, so it counts the list as
                            ' refreshed by the add.
                            listed = card.lvDocuments2.Items.Count
                            If listed > 0 Then
                                card.lvDocuments2.Items(0).Selected = True
                                ' Opening the selected item shows a file card that is not in add
                                ' mode. Its answer records "name|file" and cancels.
                                card.btnATFOpen.PerformClick()
                            End If
                            card.Close()
                        ElseIf TypeOf f Is frmFileCard Then
                            Dim fc = CType(f, frmFileCard)
                            If fc.CardSource.IsAddNew Then
                                fc.txtFileFullName.Text = Path.GetFileName(doc)
                                fc.txtFileName.Text = "取扱説明書"
                                fc.btnOK.PerformClick()
                            Else
                                opened = fc.txtFileName.Text & "|" & fc.txtFileFullName.Text
                                fc.btnCancel.PerformClick()
                            End If
                        End If
                    End Sub)
        Assert.Equal(1, listed)
        Assert.Equal("取扱説明書|" & Path.GetFileName(doc), opened)
        Assert.Equal(1, CInt(StartTests.Sql("SELECT count(*) FROM M_RelationalFile_Equipment WHERE EquipCode = @p0", no)))
        ' the same file loaded while a transaction is pending on the shared connection
        Dim id As Object = StartTests.Sql("SELECT FileID FROM M_RelationalFile_Equipment WHERE EquipCode = @p0", no)
        ' The transaction is opened on the program's own connection. Loading the file inside it
        ' must return 1, and the answer's Texts must stay empty, meaning no message box appeared.
        Using tx = GdbCONN.BeginTransaction(), answer As New StartTests.MessageBoxAnswer(DialogResult.OK)
            Assert.Equal(1, ADO.GetData2Class(id, New AttachedFile, クラス名.AttachedFile, tx))
            Assert.Empty(answer.Texts)
        End Using
    End Sub

#Region "the card commands"
    <Fact>
    Public Sub EquipCard_ManagementPost_MovesAMachineNotInUseThere()
        Dim no As String = AddMachine()
        ' Post 88 is seeded only for this test. The machine is first saved under post 1 by
        ' AddMachine.
        Seed("M_Post", "PostCode, PostName, SortOrder, FacilityCode", 88, "試験病棟", 88, 0)
        WithDialogs(Sub() ShowInfo.EquipInfo_ByCode(no),
                    Sub(f)
                        Dim card = CType(f, frmEquipCard)
                        card.cboPost_Management.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(card.cboPost_Management, 88)
                        card.btnSave.PerformClick()
                        If card.Visible Then card.Close()
                    End Sub)
        ' The row is found only if ManagementPost is 88, and its DispositionPost must be 88 as
        ' well.
        Assert.Equal(88, CInt(StartTests.Sql("SELECT DispositionPost FROM M_Equipment WHERE EquipCode = @p0 AND ManagementPost = 88", no)))
    End Sub

    <Fact>
    Public Sub EquipCard_AbandonLabel_PrintsTheDisposalOfTheMachine()
        Dim no As String = AddMachine()
        Seed("M_AbondonmentReason", "AbondonmentCode, AbondonmentReason", 88, "試験老朽化")
        ' The disposal card is answered with reason 88 and saved. Assert.Empty then confirms no
        ' message box appeared.
        Dim disposed = WithDialogs(Sub() StatusChange.StatusAbondon_Set(no, True),
                    Sub(f)
                        Dim card = CType(f, frmAbandonmentCard)
                        card.cboDivision.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(card.cboDivision, 88)
                        card.btnSave.PerformClick()
                        card.Close()
                    End Sub)
        Assert.Empty(disposed)
        ' The label file is named by the machine's last state-change history ID, in the abandon
        ' folder under the shared folder.
        Dim id As Long = ADO.GetLastHistoryID(no, enm履歴一覧.状態変更履歴)
        Dim label As String = Path.Combine(PATHInfo.SharedFolder, LabelManager.Constants.FOLDERNAME_ABANDON, id & ".txt")
        ' Any label left from an earlier run is removed, so the wait below sees only the new one.
        File.Delete(label)
        ' Report_LabelPrint starts the label program from the running program's folder: here the test runner's
        Dim bin As String = Path.GetDirectoryName(New Uri(GetType(CardsTests).Assembly.CodeBase).LocalPath)
        ' The label program is copied to the folder Report_LabelPrint starts it from, and it is
        ' deleted again in Finally even if the test fails.
        Dim program As String = Path.Combine(Application.StartupPath, "LabelManager.LE.exe")
        File.Copy(Path.Combine(bin, "LabelManager.LE.exe"), program, True)
        ' MONO_PATH is the Mono runtime's assembly search path. It lets the copied program load
        ' its assemblies from the test's bin folder.
        Environment.SetEnvironmentVariable("MONO_PATH", bin)
        Try
            Assert.Empty(WithDialogs(Sub() ShowInfo.EquipInfo_ByCode(no),
                                     Sub(f)
                                         Dim card = CType(f, frmEquipCard)
                                         card.tabMain.SelectedTab = card.tbpAbondonInfo
                                         card.btnAbandonLabel.PerformClick()
                                         f.Close()
                                     End Sub))
            ' Polls up to 300 times at 100 ms, about 30 seconds, and stops as soon as the label
            ' file exists.
            For i As Integer = 1 To 300
                If File.Exists(label) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' A short further wait before the file is read.
            Threading.Thread.Sleep(200)
        Finally
            File.Delete(program)
        End Try
        Dim text As String = File.ReadAllText(label)
        Assert.Contains(no, text)
        Assert.Contains("試験老朽化", text)
    End Sub

    <Fact>
    Public Sub EquipCard_ShowCatalog_OpensTheCatalogTheMachineWasMadeInto()
        Dim no As String = AddMachine()
        ' Makes a catalog from the machine and saves it, so the machine has a catalog code to
        ' open.
        WithDialogs(Sub() Catalog.CatalogCard_MakeByEquipCard(no), Sub(f) CType(f, frmCatalogCard).tsbSave.PerformClick())
        Dim shown As Integer = -1
        WithDialogs(Sub() ShowInfo.EquipInfo_ByCode(no),
                    Sub(f)
                        If TypeOf f Is frmCatalogCard Then
                            shown = CType(f, frmCatalogCard).CardSource.CatalogNo
                            f.Close()
                        Else
                            ' The menu item opens the catalog card. WithDialogs hands that card to
                            ' the first branch, which records its CatalogNo.
                            CType(f, frmEquipCard).miShowCatalog.PerformClick()
                            f.Close()
                        End If
                    End Sub)
        ' The catalog shown must be the one whose code the machine stores.
        Assert.Equal(CInt(StartTests.Sql("SELECT CatalogCode FROM M_Equipment WHERE EquipCode = @p0", no)), shown)
    End Sub

    <Fact>
    Public Sub EquipCard_StatusHistory_ListsTheMachinesStatusChanges()
        Dim no As String = AddMachine()
        Dim listed As Integer = -1
        WithDialogs(Sub() ShowInfo.EquipInfo_ByCode(no),
                    Sub(f)
                        Dim card = TryCast(f, frmEquipCard)
                        If card Is Nothing Then Return
                        ' The forms open before the click are recorded. Any form open after it,
                        ' and not among them, is taken as the history window.
                        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
                        card.miBrowseStatusHistory.PerformClick()
                        For Each shown As Form In Application.OpenForms.Cast(Of Form).Except(before).ToList()
                            Dim grids As New List(Of C1.Win.C1FlexGrid.C1FlexGrid)
                            Dim walk As Action(Of Control) = Nothing
                            ' Walks the whole control tree recursively to collect every C1FlexGrid
                            ' in the window.
                            walk = Sub(c)
                                       If TypeOf c Is C1.Win.C1FlexGrid.C1FlexGrid Then grids.Add(CType(c, C1.Win.C1FlexGrid.C1FlexGrid))
                                       For Each x As Control In c.Controls
                                           walk(x)
                                       Next
                                   End Sub
                            walk(shown)
                            ' Single throws unless the window holds exactly one grid. The data
                            ' rows are Rows.Count minus the fixed header rows.
                            listed = grids.Single().Rows.Count - grids.Single().Rows.Fixed
                            shown.Close()
                        Next
                        card.Close()
                    End Sub)
        Dim rows As Integer = CInt(StartTests.Sql("SELECT count(*) FROM T_StatusHistory WHERE EquipCode = @p0", no))
        Assert.True(rows > 0)
        Assert.Equal(rows, listed)
    End Sub

    <Fact>
    Public Sub EquipCard_Delete_ClosesWithAbort_ForTheMainMenuToReloadItsList()
        Dim no As String = AddMachine()
        ' The delete password is set and written back to the global settings. The write must
        ' return 0 before the delete is tried.
        Definitions.GLOBALSETTINGSInfo.DeletePassword = "0000"
        Assert.Equal(0, Global.Configuration.ADO.GetGlobalSettings_Set())
        Dim result As DialogResult
        Dim card As Form = Nothing
        ' The card presses Delete. Then come the confirmation, the password prompt answered with
        ' "0000", a second confirmation, and the final OK.
        MainMenuTests.Drive(Sub() result = ShowInfo.EquipInfo_ByCode(no),
                            ("frmEquipCard", Sub(f)
                                                 card = f
                                                 CType(f, frmEquipCard).btnDelete.PerformClick()
                                             End Sub),
                            ("MessageBoxForm", MainMenuTests.Yes), ("frmEnterPassword", MainMenuTests.Password("0000")),
                            ("MessageBoxForm", MainMenuTests.Yes), ("MessageBoxForm", MainMenuTests.OK))
        ' the program leaves its modal card to the finalizer, which cannot dispose a form here
        card.Dispose()
        ' Abort is the result the main menu reloads its list on, as the test name says.
        Assert.Equal(DialogResult.Abort, result)
        Assert.Equal(0, CInt(StartTests.Sql("SELECT count(*) FROM M_Equipment WHERE EquipCode = @p0", no)))
    End Sub

    <Fact>
    Public Sub CatalogCard_ComboAddNew_AddsTheMakerAndSelectsIt()
        Start()
        ' Appending a fresh equipment number makes the maker name new on each run, so the count
        ' below can expect exactly 1.
        Dim maker As String = "追加メーカ" & NewEquipNo()
        Dim selected As String = Nothing
        WithDialogs(Sub() Catalog.CatalogEntry_ShowDialog(-99, -99, (-99).ToString),
                    Sub(f)
                        If TypeOf f Is frmCatalogCard Then
                            Dim card = CType(f, frmCatalogCard)
                            ' the right click on the combo box, which is where Mono sets the menu's SourceControl
                            card.cmnuComboBox.GetType().GetMethod("SetSourceControl", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(card.cmnuComboBox, {card.cboMaker})
                            ' cmiAddNew opens frmMM_Maker, which the second branch fills with the
                            ' new name and confirms before the combo's text is read.
                            card.cmiAddNew.PerformClick()
                            selected = card.cboMaker.Text
                            card.Close()
                        ElseIf TypeOf f Is frmMM_Maker Then
                            CType(f, frmMM_Maker).txtMakerName.Text = maker
                            CType(f, frmMM_Maker).cmdOK.PerformClick()
                        End If
                    End Sub)
        Assert.Equal(maker, selected)
        Assert.Equal(1, CInt(StartTests.Sql("SELECT count(*) FROM M_Maker WHERE MakerName = @p0", maker)))
    End Sub

    ''' a repair under way of the machine, saved from a new repair card; its MaintenanceID
    Private Shared Function RepairSavedFromTheCard(no As String) As Long
        ' The repair is saved with only its source and user filled in: no parts and no costs.
        Dim mc As New MaintenanceCard
        ADO.GetData2Class(no, mc, クラス名.装置, Nothing)
        mc.AddNew = True
        Dim frm As New frmRepairCard With {.CardSource = mc}
        WithDialogs(Sub() frm.ShowDialog(),
                    Sub(f)
                        frm.cboSource.SelectedIndex = frm.cboSource.Items.Count - 1
                        frm.cboUser.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(frm.cboUser, 1)
                        frm.tsbSave.PerformClick()
                        If frm.Visible Then frm.Close()
                    End Sub)
        ' The machine is new, so the highest MaintenanceID for it is the repair this function just
        ' saved.
        Return CLng(StartTests.Sql("SELECT max(MaintenanceID) FROM T_Maintenance WHERE EquipCode = @p0", no))
    End Function

    <Fact>
    Public Sub RepairCard_RefusedDelete_LeavesTheCardOpenAndTheRepair()
        Dim no As String = AddMachine()
        Dim id As Long = RepairSavedFromTheCard(no)
        Dim open As Boolean
        Dim card As Form = Nothing
        ' Opens the saved repair's card by its ID. The delete is refused by pressing No.
        MainMenuTests.Drive(Sub() History.MainteHistory_ShowDetail(id),
                            ("frmRepairCard", Sub(f)
                                                  card = f
                                                  CType(f, frmRepairCard).tsbDelete.PerformClick()
                                                  ' Read straight after the refused delete, before the
                                                  ' answer closes the card itself.
                                                  open = f.Visible
                                                  f.Close()
                                              End Sub),
                            ("MessageBoxForm", Sub(f) MainMenuTests.Press(f, "No", "いいえ")))
        card.Dispose()
        Assert.True(open)
        ' The refused delete must leave the repair row in place.
        Assert.Equal(1, CInt(StartTests.Sql("SELECT count(*) FROM T_Maintenance WHERE MaintenanceID = @p0", id)))
    End Sub

    <Fact>
    Public Sub RepairCard_Delete_RemovesTheRepairUnderWay()
        Dim no As String = AddMachine()
        Definitions.GLOBALSETTINGSInfo.DeletePassword = "0000"
        Assert.Equal(0, Global.Configuration.ADO.GetGlobalSettings_Set())
        Dim id As Long = RepairSavedFromTheCard(no)
        Dim card As Form = Nothing
        MainMenuTests.Drive(Sub() History.MainteHistory_ShowDetail(id),
                            ("frmRepairCard", Sub(f)
                                                  card = f
                                                  CType(f, frmRepairCard).tsbDelete.PerformClick()
                                                  If f.Visible Then f.Close()
                                              End Sub),
                            ("MessageBoxForm", MainMenuTests.Yes), ("frmEnterPassword", MainMenuTests.Password("0000")),
                            ("MessageBoxForm", MainMenuTests.Yes), ("MessageBoxForm", MainMenuTests.OK))
        card.Dispose()
        Assert.Equal(0, CInt(StartTests.Sql("SELECT count(*) FROM T_Maintenance WHERE MaintenanceID = @p0", id)))
    End Sub

    <Fact>
    Public Sub FileCard_AFileFromOutsideTheSharedFolder_IsCopiedIntoIt_AndListedWhereItIs()
        Dim no As String = AddMachine()
        ' The document is written to the temp folder, outside the shared folder, so the card must
        ' copy it in.
        Dim doc As String = Path.Combine(Path.GetTempPath(), "outside-" & no & ".txt")
        File.WriteAllText(doc, "外部の文書")
        Dim listedPath As String = Nothing
        WithDialogs(Sub() ShowInfo.EquipInfo_ByCode(no),
                    Sub(f)
                        If TypeOf f Is frmEquipCard Then
                            Dim card = CType(f, frmEquipCard)
                            card.btnATFAddNew.PerformClick()
                            ' The item's Tag holds fields split by "|", and the second field is
                            ' the path the list points to. The assertion below reads the file
                            ' through that path.
                            listedPath = CStr(card.lvDocuments2.Items(0).Tag).Split("|"c)(1)
                            card.Close()
                        ElseIf TypeOf f Is frmFileCard Then
                            ' Browse opens the file dialog, whose answer below types the
                            ' document's path before OK is pressed here.
                            CType(f, frmFileCard).btnBrowse.PerformClick()
                            CType(f, frmFileCard).btnOK.PerformClick()
                        ElseIf f.GetType().Name = "DialogForm" Then
                            ' The editable combo box is taken as the file name field, since the
                            ' DropDownList combo cannot take typed text.
                            f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = doc
                            f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                        End If
                    End Sub)
        ' The listed path must lead to a file with the outside document's text, so the copy exists
        ' where the list says it is.
        Assert.Equal("外部の文書", File.ReadAllText(listedPath))
    End Sub
#End Region

    <Fact>
    Public Sub PictureViewer_AFileThatIsNoPicture_IsRefusedWithAMessage()
        Dim pict As String = Path.Combine(Path.GetTempPath(), "not-a-picture.png")
        ' The .png name holds plain text, so the viewer cannot load it as a picture.
        File.WriteAllText(pict, "画像ではない")
        Dim result As DialogResult
        ' Only an OK message box is expected before the viewer gives up.
        MainMenuTests.Drive(Sub() result = ShowInfo.PictureViewer_ShowDialog(pict), ("MessageBoxForm", MainMenuTests.OK))
        ' Refusing the file ends the dialog with Cancel.
        Assert.Equal(DialogResult.Cancel, result)
    End Sub

End Class
