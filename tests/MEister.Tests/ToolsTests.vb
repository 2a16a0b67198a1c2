Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports GlobalDefinitions
Imports MEisterLite
Imports Xunit

''' <summary>
''' 004 ledger, catalog, tools menu, master maintenance and settings:
''' each through the forms' own handlers, on machines, catalog entries and masters the test adds,
''' after the start's own set-up and login (behind the licence gate).
''' </summary>
Public Class ToolsTests
    Implements IDisposable

    ''' <summary>
    ''' Password written into the global settings as DeletePassword by the one-time set-up, and
    ''' typed into every frmEnterPassword by the Password step, so each delete or settings prompt in
    ''' these tests accepts it.
    ''' </summary>
    Private Const DataPassword As String = "0000"
    ''' <summary>
    ''' Shared so the set-up in the constructor runs once per process: xUnit builds a new instance
    ''' of the class for each test, and this flag survives across those instances.
    ''' </summary>
    Private Shared _LoggedIn As Boolean
    ''' <summary>Exceptions of event handlers (which Mono reports as Application.ThreadException).</summary>
    Private Shared ReadOnly _Errors As New List(Of String)
    ''' <summary>
    ''' A per-instance timestamp in "MMddHHmmssfff" form, 13 digits, used to make names unique
    ''' across tests and runs. For "0315142530123", Substring(3) is "5142530123", Substring(8) is
    ''' "30123" and Substring(10) is "123".
    ''' </summary>
    Private ReadOnly _Tag As String = DateTime.Now.ToString("MMddHHmmssfff")
    ''' <summary>
    ''' Counts the machines this instance adds, so several machines in one test get distinct
    ''' numbers.
    ''' </summary>
    Private _N As Integer

    ''' <summary>
    ''' Set-up order matters. Definitions are loaded before the connection, global settings are read
    ''' before DeletePassword is overwritten and saved back, and the admin login with an empty
    ''' password comes last. Every call is asserted to return 0, its success code here.
    ''' </summary>
    Public Sub New()
        If Not _LoggedIn Then
            Definitions.Definitions_Load()
            Definitions.RegInfo_Load()
            Assert.Equal(0, ADO.DB_Connect())
            ADO.GetAdditionalInfoCaption()
            Assert.Equal(0, Configuration.ADO.GetGlobalSettings_Get())
            Definitions.GLOBALSETTINGSInfo.DeletePassword = DataPassword
            Assert.Equal(0, Configuration.ADO.GetGlobalSettings_Set())
            Assert.Equal(0, ADO.ChkLogin("admin", ""))
            ' Installed inside the guard, so the handler is added only once; adding it per
            ' instance would record each error several times. Ledger asserts this list stays
            ' empty.
            AddHandler Application.ThreadException, Sub(o, e) _Errors.Add(e.Exception.ToString())
            _LoggedIn = True
        End If
    End Sub

    ''' <summary>
    ''' Disposes every form left open after each test, so the next test's OpenForm(...).Last() and
    ''' Drive's seen set start from the set-up's windows only. ToList takes a copy first, because
    ''' disposing a form removes it from OpenForms while the loop would still be walking it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

#Region "helpers"
    ''' <summary>A machine of category T001 (subcategory s901), maker 1 and the given post, as the equipment card saves one.</summary>
    Private Function AddMachine(name As String, Optional post As Integer = 1, Optional status As Definitions.enmステータス = Definitions.enmステータス.待機中) As String
        ' Each INSERT ... WHERE NOT EXISTS seeds a master row only when it is missing, so the
        ' first call on a database creates category T001, model 9001, subcategory s901 and maker
        ' 1, and later calls change nothing.
        StartTests.Sql("INSERT INTO M_Category (CategoryCode, CategoryName, CurrentSeqNo) SELECT 'T001', 'テスト', 0 WHERE NOT EXISTS (SELECT 1 FROM M_Category WHERE CategoryCode = 'T001')")
        StartTests.Sql("INSERT INTO M_Model (ModelCode, Model, MakerCode, CurrentSeqNo) SELECT 9001, 'TM-1', 1, 0 WHERE NOT EXISTS (SELECT 1 FROM M_Model WHERE ModelCode = 9001)")
        StartTests.Sql("INSERT INTO M_Category (CategoryCode, CategoryName, CurrentSeqNo) SELECT 's901', 'テストサブ', 0 WHERE NOT EXISTS (SELECT 1 FROM M_Category WHERE CategoryCode = 's901')")
        StartTests.Sql("INSERT INTO M_Maker (MakerCode, MakerName) SELECT 1, 'テストメーカ' WHERE NOT EXISTS (SELECT 1 FROM M_Maker WHERE MakerCode = 1)")
        ' Fills CheckAfterReturn with False only while it is still NULL; a value already stored is
        ' kept.
        StartTests.Sql("UPDATE M_Model SET CheckAfterReturn = @p0 WHERE ModelCode = 9001 AND CheckAfterReturn IS NULL", False)
        _N += 1
        ' Set on the shared global settings before every save and left set afterwards.
        Definitions.GLOBALSETTINGSInfo.EquipNo_Auto = True
        Dim m As New MEMachine
        m.Init()
        m.IsAddNew = True
        ' The number joins "T", ten digits of the tag and the counter. For tag "0315142530123" and
        ' the first machine, the result is "T51425301231".
        m.管理No = "T" & _Tag.Substring(3) & _N.ToString
        m.機器名称 = name
        m.カテゴリコード = "T001"
        m.サブカテゴリコード1 = "s901"
        m.メーカーコード = 1
        m.型式コード = 9001
        m.管理部署コード = post
        m.配備部署コード = post
        m.ステータス = status
        m.ステータス開始日 = Now
        ' Saved through the program's own equipment save with the Noop transition, exactly as the
        ' card would save it; 0 means success.
        Assert.Equal(0, ADO.UpdateEquip(m, Definitions.enm貸出記録の状態遷移.Noop))
        ' Writes the requested status into the saved row directly, as its integer value, so the
        ' ledger's status filter and the later SELECTs see it.
        StartTests.Sql("UPDATE M_Equipment SET StatusCode = @p0 WHERE EquipCode = @p1", CInt(status), m.管理No)
        Return m.管理No
    End Function

    ''' <summary>A control or component of the form by its field name (the designer's Friend WithEvents).</summary>
    Private Shared Function Member(Of T)(f As Object, name As String) As T
        ' Properties are tried first because a VB WithEvents field is exposed as a property of
        ' that name. Plain fields such as "_CurrentFlexGrid" fall back to GetField. If neither
        ' exists, GetField returns Nothing and GetValue throws a NullReferenceException.
        Const all As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim p = f.GetType().GetProperty(name, all)
        Return CType(If(p IsNot Nothing, p.GetValue(f), f.GetType().GetField(name, all).GetValue(f)), T)
    End Function

    ''' <summary>
    ''' Handles only ToolStripItem and Button. Anything else fails the DirectCast, which is why the
    ''' MenuItem of frmCatalogEntry is clicked separately.
    ''' </summary>
    Private Shared Sub Click(f As Object, name As String)
        Dim o As Object = Member(Of Object)(f, name)
        If TypeOf o Is ToolStripItem Then DirectCast(o, ToolStripItem).PerformClick() Else DirectCast(o, Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Last() gives the most recently opened form of that type, and throws
    ''' InvalidOperationException when none is open.
    ''' </summary>
    Private Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Clicks the button whose text is one of texts (message boxes and dialogs).</summary>
    Private Shared Sub Press(c As Control, ParamArray texts() As String)
        ' Searches depth-first through nested containers. It strips "&" mnemonic markers, so a
        ' caption of "&Yes" still matches "Yes".
        For Each x As Control In c.Controls
            If TypeOf x Is Button AndAlso texts.Contains(x.Text.Replace("&", "")) Then DirectCast(x, Button).PerformClick() : Return
            If x.Controls.Count > 0 Then Press(x, texts)
        Next
    End Sub

    ''' <summary>
    ''' Lists the English and Japanese captions plus "OK", so one step answers both confirmations
    ''' and single-button notices.
    ''' </summary>
    Private Shared ReadOnly Yes As Action(Of Form) = Sub(f) Press(f, "Yes", "はい", "OK")
    Private Shared ReadOnly Password As Action(Of Form) =
        Sub(f)
            ' Assumes the prompt's first TextBox is the password box. Pressing the form's
            ' AcceptButton submits it; a form without one throws, and Drive then records the
            ' failure.
            f.Controls.OfType(Of TextBox)().First().Text = DataPassword
            f.AcceptButton.PerformClick()
        End Sub

    ''' <summary>
    ''' Runs action; each window it opens goes, in order, to the step named by its class name; the
    ''' texts of the message boxes are returned. A window no step expects fails the test.
    ''' </summary>
    Private Shared Function Drive(action As Action, ParamArray steps() As (Form As String, Act As Action(Of Form))) As List(Of String)
        ' Seeded with the windows already open before the action, so only windows the action opens
        ' are handled.
        Dim seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim n As Integer = 0
        Dim stray As New List(Of String), texts As New List(Of String)
        ' Start time for the 30-second limit below.
        Dim started As DateTime = Now
        ' A Windows Forms timer ticks on the UI thread's message loop. It therefore fires only
        ' while the action pumps messages, which happens inside ShowDialog or a message box's
        ' modal loop, and that is what lets it serve the dialogs the action blocks on.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                    ' After 30 seconds every modal window is closed, handled or not, and recorded,
                    ' so a hung dialog fails the test instead of blocking it forever.
                    If (Now - started).TotalSeconds > 30 AndAlso f.Modal Then
                        stray.Add("timeout: " & f.GetType().Name)
                        f.Close()
                    End If
                    ' A window is handled only once and only after it becomes visible. A form that
                    ' is created but not yet shown is picked up on a later tick.
                    If seen.Contains(f) OrElse Not f.Visible Then Continue For
                    seen.Add(f)
                    ' Message box text is read from a private field by reflection. If the field is
                    ' missing, ?. yields Nothing and the entry is just "caption:". Every message
                    ' box is recorded, expected or not.
                    If f.GetType().Name = "MessageBoxForm" Then texts.Add(f.Text & ":" & CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(f)))
                    ' Steps are consumed strictly in order. A window matches only the next
                    ' unconsumed step, so for steps (MessageBoxForm, frmEnterPassword), a password
                    ' form that appears first is treated as unexpected.
                    If n < steps.Length AndAlso f.GetType().Name = steps(n).Form Then
                        Dim act = steps(n).Act
                        ' Advanced before the act runs. An act that opens its own modal dialog
                        ' pumps messages again, and the nested ticks must then match the following
                        ' step, not this one.
                        n += 1
                        ' BeginInvoke defers the act until this tick handler has returned, so the
                        ' act's own modal loops do not run inside the loop over OpenForms.
                        f.BeginInvoke(New MethodInvoker(Sub()
                                                            Try
                                                                act(f)
                                                            Catch ex As Exception
                                                                ' Records the exception with the first stack line
                                                                ' that mentions MEister, then closes the window so
                                                                ' the blocked action can return.
                                                                stray.Add(f.GetType().Name & ": " & ex.Message & " @" & ex.StackTrace.Split(ChrW(10)).FirstOrDefault(Function(l) l.Contains("MEister")))
                                                                f.Close()
                                                            End Try
                                                        End Sub))
                    ElseIf f.Modal Then
                        stray.Add(f.GetType().Name & ": " & texts.LastOrDefault())
                        f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
                    End If
                Next
            End Sub
        t.Start()
        Try
            action()
        Finally
            ' Disposed in Finally, so the timer stops even when the action throws.
            t.Dispose()
        End Try
        ' A test passes only if nothing unexpected opened and every step's window appeared; a step
        ' whose window never showed fails the count check.
        Assert.Empty(stray)
        Assert.Equal(steps.Length, n)
        Return texts
    End Function

    Private Shared Function Rows(fg As C1FlexGrid, col As String) As List(Of String)
        ' Returns data rows only, skipping the fixed header rows, as strings. With Count 5 and
        ' Fixed 1 it reads rows 1 to 4. Math.Max keeps the count at zero when the grid has no data
        ' rows.
        Return Enumerable.Range(fg.Rows.Fixed, Math.Max(0, fg.Rows.Count - fg.Rows.Fixed)).Select(Function(r) CStr(fg(r, col))).ToList()
    End Function

    ''' <summary>Selects the grid row whose column col holds value.</summary>
    Private Shared Sub SelectRow(fg As C1FlexGrid, col As String, value As String)
        ' IndexOf gives -1 when the value is absent, which makes r = Fixed - 1 and fails the
        ' assertion. The message shows the first five values, the row counts and the data source
        ' type to help find the cause.
        Dim r As Integer = fg.Rows.Fixed + Rows(fg, col).IndexOf(value)
        Assert.True(r >= fg.Rows.Fixed, value & " is not listed: " & String.Join(",", Rows(fg, col).Take(5)) & " of " & fg.Rows.Count & "/" & fg.Rows.Fixed & " " & TypeName(fg.DataSource))
        ' Setting both Row and RowSel selects exactly this one row, which is the row the forms'
        ' handlers act on.
        fg.Row = r
        fg.RowSel = r
    End Sub

    ''' <summary>The ledger of a post and status, as the main menu's 台帳 opens it for subcategory s901.</summary>
    Private Shared Function Ledger(post As Integer, Optional status As Definitions.enmステータス = Definitions.enmステータス.全て) As frmEquipList_Categorized_GridViewXX
        ' The list is shared and static, so it is cleared before each ledger opens; only handler
        ' exceptions raised while this ledger is shown fail the assertion.
        _Errors.Clear()
        Equip.EquipListBySubcategory_GridView_Show(Definitions.enm範囲.管理部署の全て, post, "s901", -100, status)
        Assert.Empty(_Errors)
        Return OpenForm(Of frmEquipList_Categorized_GridViewXX)()
    End Function

    Private Shared Function LedgerGrid(f As Form) As C1FlexGrid
        ' The ledger keeps the grid of its current tab in this private member; the tests read the
        ' rows from there.
        Return Member(Of C1FlexGrid)(f, "_CurrentFlexGrid")
    End Function

    Private Shared Function Field(Of T As Control)(f As Form, name As String) As T
        ' Searches all nested controls and takes the first match. A missing name throws
        ' IndexOutOfRangeException.
        Return DirectCast(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Choose(cbo As ComboBox, value As Object)
        ' Converts the value to an index with the program's own helper and assigns SelectedIndex,
        ' so the combo's change handlers run as they would for a user.
        cbo.SelectedIndex = MEisterLite.Common.GetSelectIndexFromSelectedValue(cbo, value)
    End Sub
#End Region

#Region "ledger"


    <Fact>
    Public Sub Ledger_ListsTheMachinesOfThePostStatusAndCategory()
        ' Two machines in post 1: one waiting, one under repair.
        Dim waiting As String = AddMachine("台帳待機機")
        Dim repairing As String = AddMachine("台帳修理中機", 1, Definitions.enmステータス.修理中)
        ' With status 全て, the ledger lists both machines.
        Dim all As List(Of String) = Rows(LedgerGrid(Ledger(1)), "管理コード")
        Assert.Contains(waiting, all)
        Assert.Contains(repairing, all)
        ' The filter uses the status stored in the row, read back as an integer, rather than the
        ' enum value written earlier.
        Dim status As Integer = CInt(StartTests.Sql("SELECT StatusCode FROM M_Equipment WHERE EquipCode = @p0", repairing))
        Dim onlyRepairing As List(Of String) = Rows(LedgerGrid(Ledger(1, CType(status, Definitions.enmステータス))), "管理コード")
        Assert.Contains(repairing, onlyRepairing)
        Assert.DoesNotContain(waiting, onlyRepairing)
        ' A ledger for post 0 must not list a machine whose post is 1.
        Assert.DoesNotContain(waiting, Rows(LedgerGrid(Ledger(0)), "管理コード"))
    End Sub

    <Fact>
    Public Sub Ledger_Detail_OpensTheCardOfTheSelectedMachine_WhoseDeleteLeavesTheList()
        Dim no As String = AddMachine("台帳詳細機")
        Dim f = Ledger(1)
        SelectRow(LedgerGrid(f), "管理コード", no)
        Dim shown As String = Nothing
        Dim card As Form = Nothing
        ' The card's act clicks delete itself. Because the act runs through BeginInvoke, the
        ' delete's confirmation, password prompt and two closing message boxes open in nested
        ' modal loops and are served by the remaining steps in this order.
        Drive(Sub() Click(f, "tsmiDetail_Show"),
              ("frmEquipCard", Sub(c)
                                   card = c
                                   shown = DirectCast(c, frmEquipCard).EquipSource.管理No
                                   Click(c, "btnDelete")
                               End Sub),
              ("MessageBoxForm", Yes), ("frmEnterPassword", Password), ("MessageBoxForm", Yes), ("MessageBoxForm", Yes))
        ' the program leaves its modal card to the finalizer, which cannot dispose a form here
        card.Dispose()
        ' The card opened for the selected row's machine, and after the delete the ledger's grid
        ' no longer lists it.
        Assert.Equal(no, shown)
        Assert.DoesNotContain(no, Rows(LedgerGrid(f), "管理コード"))
    End Sub

    <Fact>
    Public Sub Ledger_StatusChange_IsRefusedForADisposedMachine()
        Dim no As String = AddMachine("台帳廃棄機", 1, Definitions.enmステータス.廃棄済)
        Dim f = Ledger(1)
        SelectRow(LedgerGrid(f), "管理コード", no)
        ' For a machine in 廃棄済, the status change shows one message box naming that status, and
        ' the stored StatusCode stays the same.
        Dim texts = Drive(Sub() Click(f, "tsmiChangeStatus_Mainte"), ("MessageBoxForm", Yes))
        Assert.Contains("廃棄済", String.Join("", texts))
        Assert.Equal(CInt(Definitions.enmステータス.廃棄済), CInt(StartTests.Sql("SELECT StatusCode FROM M_Equipment WHERE EquipCode = @p0", no)))
    End Sub

    <Fact>
    Public Sub Ledger_History_OpensThePeriodicCheckHistoryOfTheSelectedMachine()
        Dim no As String = AddMachine("台帳履歴機")
        Dim f = Ledger(1)
        SelectRow(LedgerGrid(f), "管理コード", no)
        ' The periodic-check history opens without a modal loop, so it is clicked directly and
        ' checked among the open forms.
        Click(f, "cmiHistory_Periodic")
        Assert.NotEmpty(Application.OpenForms.OfType(Of frmPeriodicCheckHistory)())
    End Sub

    <Fact>
    Public Sub Ledger_Delete_AsksThePasswordAndRemovesTheMachine()
        Dim no As String = AddMachine("台帳削除機")
        Dim f = Ledger(1)
        SelectRow(LedgerGrid(f), "管理コード", no)
        ' Delete needs a confirmation, the data password and two further message boxes. The row
        ' must then be gone from both the table and the grid.
        Drive(Sub() Click(f, "tsmiDelete"), ("MessageBoxForm", Yes), ("frmEnterPassword", Password), ("MessageBoxForm", Yes), ("MessageBoxForm", Yes))
        Assert.Equal(0, CInt(StartTests.Sql("SELECT COUNT(*) FROM M_Equipment WHERE EquipCode = @p0", no)))
        Assert.DoesNotContain(no, Rows(LedgerGrid(f), "管理コード"))
    End Sub

    <Fact>
    Public Sub Ledger_CopyEquipNo_PutsTheNumberOnTheClipboard()
        Dim no As String = AddMachine("台帳コピー機")
        Dim f = Ledger(1)
        SelectRow(LedgerGrid(f), "管理コード", no)
        ' The copy command puts exactly the selected machine's number on the clipboard.
        Click(f, "cmiCopy_EquipNo")
        Assert.Equal(no, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub Ledger_Property_ShowsThePropertyWindow_WhichOpensTheCard()
        Dim no As String = AddMachine("台帳プロパティ機")
        Dim f = Ledger(1)
        SelectRow(LedgerGrid(f), "管理コード", no)
        ' The property window is not modal, so it is fetched with OpenForm, and its title must
        ' begin with the machine's number.
        Click(f, "cmiProperty")
        Dim p = OpenForm(Of frmPropertyWindow)()
        Assert.StartsWith(no, p.Text)
        Dim shown As String = Nothing
        ' The card the property window opens is closed by its own step, so the Click can return;
        ' it must show the same machine.
        Drive(Sub() Click(p, "cmdShowEquipInfo"),
              ("frmEquipCard", Sub(c)
                                   shown = DirectCast(c, frmEquipCard).EquipSource.管理No
                                   c.Close()
                               End Sub))
        Assert.Equal(no, shown)
    End Sub

    <Fact>
    Public Sub Ledger_Property_StandbyOfANewMachine_SaysItIsInStandby()
        ' a new machine starts in 準備中, its status row without a maintenance division
        Dim no As String = AddMachine("台帳準備中機", 1, Definitions.enmステータス.準備中)
        Dim f = Ledger(1)
        SelectRow(LedgerGrid(f), "管理コード", no)
        Click(f, "cmiProperty")
        ' A machine in 準備中 gets one message box from the daily-check status button. The asserted
        ' text is part of that box.
        Dim texts = Drive(Sub() Click(OpenForm(Of frmPropertyWindow)(), "cmdChangeStatus_DailyCheck"), ("MessageBoxForm", Yes))
        Assert.Contains("この機器は 準備中 です。", String.Join("", texts))
    End Sub

    <Fact>
    Public Sub Ledger_MakeCatalog_SavesACatalogOfTheMachineAndLinksIt()
        ' The tag in the name makes the catalog that is built from it findable by name alone.
        Dim no As String = AddMachine("カタログ元機" & _Tag)
        Dim f = Ledger(1)
        SelectRow(LedgerGrid(f), "管理コード", no)
        ' The catalog card opens pre-filled, is saved, and one message box follows.
        Drive(Sub() Click(f, "cmiMakeCatalog"), ("frmCatalogCard", Sub(c) Click(c, "tsbSave")), ("MessageBoxForm", Yes))
        Dim code As Object = StartTests.Sql("SELECT CatalogCode FROM M_Catalog WHERE CatalogName = @p0", "カタログ元機" & _Tag)
        Assert.NotNull(code)
        ' The machine row must now carry the new catalog's code.
        Assert.Equal(CInt(code), CInt(StartTests.Sql("SELECT CatalogCode FROM M_Equipment WHERE EquipCode = @p0", no)))
    End Sub

    <Fact>
    Public Sub Ledger_CloseTab_LeavesOnlyTheNewTabPage()
        Dim f = Ledger(1)
        Dim tabs = Member(Of TabControl)(f, "tabMain")
        ' A freshly opened ledger has two tab pages; closing all tabs leaves one.
        Assert.Equal(2, tabs.TabPages.Count)
        Click(f, "cmiCloseAllTabs")
        Assert.Equal(1, tabs.TabPages.Count)
    End Sub
#End Region

#Region "catalog"
    ''' <summary>A catalog entry saved through the catalog card, as the list's 新規 opens it.</summary>
    Private Function AddCatalog(name As String, Optional memo As String = "") As Integer
        ' The search parameters are set before Show, so the list loads with them.
        Dim list As New frmCatalogList3_GridView With {.SchParams = New SchCatalogListParams With {.MakerCode = -100, .CategoryCode = "-100"}}
        list.Show()
        ' Maker 1 and category T001 exist only after AddMachine has seeded them, which is why the
        ' catalog tests add a machine first.
        Drive(Sub() Click(list, "tsbAddNew"),
              ("frmCatalogCard", Sub(c)
                                     Field(Of TextBox)(c, "txtEquipName").Text = name
                                     Field(Of TextBox)(c, "txtMemo").Text = memo
                                     Choose(Field(Of ComboBox)(c, "cboMaker"), 1)
                                     Choose(Field(Of ComboBox)(c, "cboCategory"), "T001")
                                     Click(c, "tsbSave")
                                 End Sub))
        ' The entry is found again by name, so callers put the tag in the name to keep it unique.
        Return CInt(StartTests.Sql("SELECT CatalogCode FROM M_Catalog WHERE CatalogName = @p0", name))
    End Function

    Private Shared Function CatalogList() As frmCatalogList3_GridView
        ' Shown by the tools module itself; the newest list of that type is returned.
        Tools.CatalogList_Show()
        Return OpenForm(Of frmCatalogList3_GridView)()
    End Function

    <Fact>
    Public Sub CatalogCard_Save_AddsTheEntry_WhichTheListShows()
        AddMachine("カタログ用")
        Dim code As Integer = AddCatalog("試験カタログ" & _Tag, "メモ")
        Assert.Equal("メモ", StartTests.Sql("SELECT Memo FROM M_Catalog WHERE CatalogCode = @p0", code))
        ' The list shows codes as strings, so the integer code is converted before the lookup.
        Assert.Contains(code.ToString, Rows(Member(Of C1FlexGrid)(CatalogList(), "fgList"), "カタログコード"))
    End Sub

    <Fact>
    Public Sub CatalogList_ShowDetail_OpensTheCard_WhichSavesTheChange()
        AddMachine("カタログ用")
        Dim code As Integer = AddCatalog("編集カタログ" & _Tag)
        Dim list = CatalogList()
        SelectRow(Member(Of C1FlexGrid)(list, "fgList"), "カタログコード", code.ToString)
        ' Editing through the detail card changes the memo stored for the same catalog code.
        Drive(Sub() Click(list, "tsbShowDetail"),
              ("frmCatalogCard", Sub(c)
                                     Field(Of TextBox)(c, "txtMemo").Text = "変更"
                                     Click(c, "tsbSave")
                                 End Sub))
        Assert.Equal("変更", StartTests.Sql("SELECT Memo FROM M_Catalog WHERE CatalogCode = @p0", code))
    End Sub

    <Fact>
    Public Sub CatalogList_Delete_AsksThePasswordAndRemovesTheEntry()
        AddMachine("カタログ用")
        Dim code As Integer = AddCatalog("削除カタログ" & _Tag)
        Dim list = CatalogList()
        SelectRow(Member(Of C1FlexGrid)(list, "fgList"), "カタログコード", code.ToString)
        ' Deleting a catalog entry takes the same four windows as deleting a machine.
        Drive(Sub() Click(list, "tsbDelete"), ("MessageBoxForm", Yes), ("frmEnterPassword", Password), ("MessageBoxForm", Yes), ("MessageBoxForm", Yes))
        Assert.Equal(0, CInt(StartTests.Sql("SELECT COUNT(*) FROM M_Catalog WHERE CatalogCode = @p0", code)))
        Assert.DoesNotContain(code.ToString, Rows(Member(Of C1FlexGrid)(list, "fgList"), "カタログコード"))
    End Sub

    <Fact>
    Public Sub CatalogListCSV_Read_ImportsEachLine()
        Dim file As String = IO.Path.GetTempFileName()
        ' One CSV line is written with the system's default encoding; its name field carries the
        ' tag and its last field is the memo "CSV".
        IO.File.WriteAllText(file, "取込カタログ" & _Tag & ",T001,NULL,NULL,1,NULL,2020/01/01,0,,0,,0,1000,0,0,0,5,0,12,NULL,NULL,NULL,,CSV" & vbCrLf, System.Text.Encoding.Default)
        ' The reader returns the number of lines it imported.
        Assert.Equal(1, Catalog.CatalogListCSV_Read(file))
        Assert.Equal("CSV", StartTests.Sql("SELECT Memo FROM M_Catalog WHERE CatalogName = @p0", "取込カタログ" & _Tag))
    End Sub

    <Fact>
    Public Sub CatalogList_Refresh_ShowsAnEntryAddedMeanwhile()
        AddMachine("カタログ用")
        ' The list is opened before the entry exists, so only tsmiRefresh can bring the entry into
        ' it.
        Dim list = CatalogList()
        Dim code As Integer = AddCatalog("後から" & _Tag)
        list.Activate()
        Click(list, "tsmiRefresh")
        Assert.Contains(code.ToString, Rows(Member(Of C1FlexGrid)(list, "fgList"), "カタログコード"))
    End Sub

    <Fact>
    Public Sub CatalogCard_SavesAnAddedIntervalRow()
        AddMachine("カタログ用")
        Dim code As Integer = AddCatalog("間隔カタログ" & _Tag)
        Dim c As New MECatalog
        ADO.GetData2Class(code, c, Definitions.クラス名.カタログ, Nothing)
        ' Seeds interval memo 2, which the new interval row's combo is set to below.
        StartTests.Sql("INSERT INTO M_PeriodicCheckIntervalMemo (MemoID, MemoDivision) SELECT 2, 'メーカ点検' WHERE NOT EXISTS (SELECT 1 FROM M_PeriodicCheckIntervalMemo WHERE MemoID = 2)")
        Dim card As New frmCatalogCard With {.CardSource = c}
        Drive(Sub() card.ShowDialog(),
              ("frmCatalogCard", Sub(f)
                                     ' The periodic-check tab is selected before adding, since the
                                     ' interval rows are built inside that tab.
                                     Field(Of TabControl)(f, "tabInfos").SelectedTab = Field(Of TabPage)(f, "tbpPeriodicCheck")
                                     Click(f, "cmdInterval_Add")
                                     ' The added row is the only child Panel with a Tag, and
                                     ' Single fails if there are none or several.
                                     Dim row As Panel = Field(Of Panel)(f, "pnlIntervalParent").Controls.OfType(Of Panel).Single(Function(p) p.Tag IsNot Nothing)
                                     Choose(row.Controls.OfType(Of ComboBox).Single(), 2)
                                     Click(f, "tsbSave")
                                 End Sub))
        ' The saved entry must have exactly one interval row with interval 12.
        Assert.Equal(1, CInt(StartTests.Sql("SELECT COUNT(*) FROM M_PeriodicCheckInterval WHERE CatalogCode = @p0 AND PeriodicCheckInterval = 12", code)))
    End Sub

    <Fact>
    Public Sub CatalogCard_BoughtEquips_ListsTheMachinesMadeFromTheEntry()
        Dim no As String = AddMachine("購入機")
        Dim code As Integer = AddCatalog("購入カタログ" & _Tag)
        ' Links the machine to the entry directly in the table, so the card's bought-equipment
        ' list has one machine to show.
        StartTests.Sql("UPDATE M_Equipment SET CatalogCode = @p0 WHERE EquipCode = @p1", code, no)
        Dim c As New MECatalog
        ADO.GetData2Class(code, c, Definitions.クラス名.カタログ, Nothing)
        Dim listed As List(Of String) = Nothing
        Dim card As New frmCatalogCard With {.CardSource = c}
        Drive(Sub() card.ShowDialog(),
              ("frmCatalogCard", Sub(f) Click(f, "tsbBoughtEquips")),
              ("frmEquipList_GridView_CatalogRelay", Sub(l)
                                                          listed = Rows(Member(Of C1FlexGrid)(l, "fgList"), "管理コード")
                                                          l.Close()
                                                          card.Close()
                                                      End Sub))
        Assert.Contains(no, listed)
    End Sub

    <Fact>
    Public Sub CatalogEntry_Save_AddsANewEntry()
        AddMachine("カタログ用")
        Dim entry As New frmCatalogEntry
        Drive(Sub() entry.ShowDialog(),
              ("frmCatalogEntry", Sub(f)
                                      Field(Of TextBox)(f, "txtEquipName").Text = "旧画面カタログ" & _Tag
                                      Choose(Field(Of ComboBox)(f, "cboMaker"), 1)
                                      Choose(Field(Of ComboBox)(f, "cboCategory"), "T001")
                                      ' This form uses a MenuItem, which Click does not handle, so
                                      ' it is fetched and clicked here.
                                      Member(Of MenuItem)(f, "miSave").PerformClick()
                                  End Sub))
        Assert.Equal(1, CInt(StartTests.Sql("SELECT COUNT(*) FROM M_Catalog WHERE CatalogName = @p0", "旧画面カタログ" & _Tag)))
    End Sub

    <Fact>
    Public Sub CatalogPicker_ReturnsTheChosenEntry()
        AddMachine("カタログ用")
        Dim code As Integer = AddCatalog("選択カタログ" & _Tag)
        Dim f As New frmCatalogList2
        f.Show()
        SelectRow(Member(Of C1FlexGrid)(f, "fgList"), "カタログコード", code.ToString)
        ' The picker is non-modal; after OK, its SelectedItem must carry the chosen code.
        Click(f, "cmdOK")
        Assert.Equal(code, f.SelectedItem.CatalogNo)
    End Sub
#End Region

#Region "tools menu, masters, parts, search, log, settings"
    ''' <summary>Runs command on the tools menu (then closes it), the next windows going to steps.</summary>
    Private Shared Function ToolsMenu(command As Action(Of Form), ParamArray steps() As (Form As String, Act As Action(Of Form))) As List(Of String)
        ' A visible owner form is passed to the tools menu's dialog.
        Dim owner As New Form
        owner.Show()
        ' The menu is always the first step: the command runs inside its deferred act, so the
        ' windows the command opens are served by the following steps, and the menu is then closed
        ' so the dialog returns.
        Dim all = New List(Of (Form As String, Act As Action(Of Form))) From {("frmToolsMenu", Sub(m)
                                                                                                  command(m)
                                                                                                  m.Close()
                                                                                              End Sub)}
        all.AddRange(steps)
        Return Drive(Sub() Tools.ToolsMenu_ShowDialog(owner), all.ToArray())
    End Function

    <Fact>
    Public Sub ToolsMenu_EquipAdd_Manual_OpensABlankEquipmentCard()
        Dim isNew As Boolean
        ' The manual entry method must open a card for a new machine.
        ToolsMenu(Sub(m) Click(m, "cmdEquipAdd"),
                  ("frmEntryMethod", Sub(f) Click(f, "cmdOK")),
                  ("frmEquipCard", Sub(c)
                                       isNew = DirectCast(c, frmEquipCard).EquipSource.IsAddNew
                                       c.Close()
                                   End Sub))
        Assert.True(isNew)
    End Sub

    <Fact>
    Public Sub MasterList_AddsAndEditsAMaker()
        MasterMainte.MasterMainteList_Show(Definitions.enmマスタ.メーカマスタ)
        Dim list = OpenForm(Of frmMasterMainte_List)()
        ' The maker is added, found by its tagged name, then renamed through the edit form opened
        ' from the selected row.
        Drive(Sub() Click(list, "cmdAddNew"),
              ("frmMM_Maker", Sub(f)
                                  Field(Of TextBox)(f, "txtMakerName").Text = "試験メーカ" & _Tag
                                  Click(f, "cmdOK")
                              End Sub))
        Dim code As Object = StartTests.Sql("SELECT MakerCode FROM M_Maker WHERE MakerName = @p0", "試験メーカ" & _Tag)
        Assert.NotNull(code)
        SelectRow(Member(Of C1FlexGrid)(list, "fgList"), "MakerCode", CStr(code))
        Drive(Sub() Click(list, "cmdEdit"),
              ("frmMM_Maker", Sub(f)
                                  Field(Of TextBox)(f, "txtMakerName").Text = "改名メーカ" & _Tag
                                  Click(f, "cmdOK")
                              End Sub))
        Assert.Equal("改名メーカ" & _Tag, StartTests.Sql("SELECT MakerName FROM M_Maker WHERE MakerCode = @p0", code))
    End Sub

    <Fact>
    Public Sub MasterList_Delete_IsRefusedWhileAMachineUsesThePost_AndDeletesAnUnusedOne()
        ' Two new post codes above the current maximum: with a maximum of 7, used is 8 and the
        ' unused post is 9.
        Dim used As Integer = CInt(StartTests.Sql("SELECT max(PostCode) + 1 FROM M_Post"))
        StartTests.Sql("INSERT INTO M_Post (PostCode, PostName, SortOrder) VALUES (@p0, @p1, 0)", used, "使用中部署" & _Tag)
        StartTests.Sql("INSERT INTO M_Post (PostCode, PostName, SortOrder) VALUES (@p0, @p1, 0)", used + 1, "未使用部署" & _Tag)
        AddMachine("部署使用機", used)
        MasterMainte.MasterMainteList_Show(Definitions.enmマスタ.部署マスタ)
        Dim list = OpenForm(Of frmMasterMainte_List)()
        Dim grid = Member(Of C1FlexGrid)(list, "fgList")
        SelectRow(grid, "PostCode", CStr(used))
        ' While a machine uses the post, delete shows one message box containing 削除できません and
        ' leaves the row in place.
        Dim texts = Drive(Sub() Click(list, "cmdDelete"), ("MessageBoxForm", Yes))
        Assert.Contains("削除できません", String.Join("", texts))
        Assert.Equal(1, CInt(StartTests.Sql("SELECT COUNT(*) FROM M_Post WHERE PostCode = @p0", used)))
        SelectRow(grid, "PostCode", CStr(used + 1))
        ' The unused post is deleted after a confirmation, the password and a final message box.
        Drive(Sub() Click(list, "cmdDelete"), ("MessageBoxForm", Yes), ("frmEnterPassword", Password), ("MessageBoxForm", Yes))
        Assert.Equal(0, CInt(StartTests.Sql("SELECT COUNT(*) FROM M_Post WHERE PostCode = @p0", used + 1)))
    End Sub

    <Fact>
    Public Sub MasterList_Delete_DeletesAFacilitySavedFromItsCard()
        Dim card As New CodeNameMemo
        card.Init()
        card.IsAddNew = True
        ' The facility gets its key from the program's own key generator, like a card opened for a
        ' new facility.
        card.Code = ADO.GetNewKey(Definitions.enmマスタ.医療施設マスタ, "")
        Using f As New frmMasterMainte_Card With {.SelectedMaster = Definitions.enmマスタ.医療施設マスタ, .CardSource = card}
            Drive(Sub() f.ShowDialog(), ("frmMasterMainte_Card", Sub(c)
                                                                   Field(Of TextBox)(c, "txtName").Text = "試験施設" & _Tag
                                                                   Click(c, "cmdOK")
                                                               End Sub))
        End Using
        MasterMainte.MasterMainteList_Show(Definitions.enmマスタ.医療施設マスタ)
        Dim list = OpenForm(Of frmMasterMainte_List)()
        SelectRow(Member(Of C1FlexGrid)(list, "fgList"), "FacilityCode", CStr(card.Code))
        Drive(Sub() Click(list, "cmdDelete"), ("MessageBoxForm", Yes), ("frmEnterPassword", Password), ("MessageBoxForm", Yes))
        Assert.Equal(0, CInt(StartTests.Sql("SELECT COUNT(*) FROM M_Facilities WHERE FacilityCode = @p0", card.Code)))
    End Sub

    <Fact>
    Public Sub ToolsMenu_MasterList_AddsACategory()
        ToolsMenu(Sub(m) Click(m, "cmdMasterList"))
        Dim list = OpenForm(Of frmMasterMainte_List)()
        ' "Z" plus the three millisecond digits, e.g. "Z123".
        Dim code As String = "Z" & _Tag.Substring(10)
        Drive(Sub() Click(list, "cmdAddNew"),
              ("frmMasterMainte_Card", Sub(f)
                                           Field(Of TextBox)(f, "txtCode").Text = code
                                           Field(Of TextBox)(f, "txtName").Text = "試験カテゴリ"
                                           Click(f, "cmdOK")
                                       End Sub))
        Assert.Equal("試験カテゴリ", StartTests.Sql("SELECT CategoryName FROM M_Category WHERE CategoryCode = @p0", code))
    End Sub

    <Fact>
    Public Sub ToolsMenu_PartsSearch_RegistersAPartNobodyHas()
        ' A name nobody has makes the search show a message box and then offer the parts form; the
        ' part is saved there and a last message box follows.
        ToolsMenu(Sub(m)
                      Field(Of TextBox)(m, "txtPartsName").Text = "部品" & _Tag
                      Click(m, "cmdPartsSearch")
                  End Sub,
                  ("MessageBoxForm", Yes),
                  ("frmPartsMainte", Sub(f)
                                         Field(Of TextBox)(f, "txtPartsName").Text = "部品" & _Tag
                                         Click(f, "cmdOK")
                                     End Sub),
                  ("MessageBoxForm", Yes))
        Assert.Equal(1, CInt(StartTests.Sql("SELECT COUNT(*) FROM M_Parts WHERE PartsName = @p0", "部品" & _Tag)))
    End Sub

    <Fact>
    Public Sub FreeQuery_FindsAMachineByAWordOfItsName_AndNothingForAnUnusedWord()
        Dim no As String = AddMachine("検索" & _Tag & "ポンプ")
        ShowInfo.FreeQueryForm_Show()
        Dim f = OpenForm(Of frmEquipList_FreeQuery)()
        ' Only the machine added here has the tag in its name, so Single checks that exactly one
        ' row is found and that its first column is that machine's number.
        Field(Of TextBox)(f, "txtKeyword").Text = _Tag
        Click(f, "cmdSearch")
        Dim dt = DirectCast(Member(Of C1FlexGrid)(f, "fgList").DataSource, DataTable)
        Assert.Equal(no, CStr(dt.Rows.Cast(Of DataRow).Single()(0)))
        Field(Of TextBox)(f, "txtKeyword").Text = "誰も使わない語" & _Tag
        Click(f, "cmdSearch")
        ' A word no record contains returns a table with no rows.
        Assert.Empty(DirectCast(Member(Of C1FlexGrid)(f, "fgList").DataSource, DataTable).Rows)
    End Sub

    <Fact>
    Public Sub ToolsMenu_LogViewer_ShowsTheErrorLog()
        Dim text As String = Nothing
        ToolsMenu(Sub(m) Click(m, "cmdLogViewer"),
                  ("frmLogViewer", Sub(f)
                                       ' The log text is read before the viewer closes.
                                       text = Field(Of TextBox)(f, "txtLog").Text
                                       f.Close()
                                   End Sub))
        Assert.False(String.IsNullOrEmpty(text))
    End Sub

    <Fact>
    Public Sub ToolsMenu_Environment_AsksThePassword_AndSavesTheGlobalSettings()
        ' The old value is restored at the end so later tests see the same settings.
        Dim last As String = Definitions.GLOBALSETTINGSInfo.EquipNo_Last
        ToolsMenu(Sub(m) Click(m, "cmdEnvironment"),
                  ("frmEnterPassword", Password),
                  ("frmEnvironment", Sub(f)
                                         Field(Of TextBox)(f, "txtEquipNo_Last").Text = "T" & _Tag.Substring(8)
                                         Click(f, "cmdOK")
                                     End Sub))
        Assert.Equal("T" & _Tag.Substring(8), StartTests.Sql("SELECT FieldValue FROM MM_GlobalSettings WHERE FieldName = 'EquipNo_Last'"))
        ' Settings are read again to check that saving the form kept DeletePassword at the data
        ' password.
        Assert.Equal(0, Configuration.ADO.GetGlobalSettings_Get())
        Assert.Equal(DataPassword, Definitions.GLOBALSETTINGSInfo.DeletePassword)
        Definitions.GLOBALSETTINGSInfo.EquipNo_Last = last
        Configuration.ADO.GetGlobalSettings_Set()
    End Sub

    <Fact>
    Public Sub ToolsMenu_ReadEnvironment_ReloadsTheSettings()
        ' Two message boxes follow; the last one carries the text that confirms the reload.
        Dim texts = ToolsMenu(Sub(m) Click(m, "cmdReadEnvironment"), ("MessageBoxForm", Yes), ("MessageBoxForm", Yes))
        Assert.Contains("初期設定情報を読み込みました。", texts.Last())
    End Sub

    <Fact>
    Public Sub ToolsMenu_DeveloperMenu_IsRefusedForAWrongPassword()
        ToolsMenu(Sub(m) Click(m, "cmdDeveloperMenu"),
                  ("frmEnterPassword", Sub(f)
                                           ' A wrong password gives one message box, and the
                                           ' developer menu must stay closed.
                                           f.Controls.OfType(Of TextBox)().First().Text = "wrong"
                                           f.AcceptButton.PerformClick()
                                       End Sub),
                  ("MessageBoxForm", Yes))
        Assert.Empty(Application.OpenForms.OfType(Of frmDeveloperMenu)())
    End Sub

    <Fact>
    Public Sub ToolsMenu_RepairAnalyze_OpensTheAnalysis()
        ' The analysis stays open after the menu closes, so it can be found among the open forms.
        ToolsMenu(Sub(m) Click(m, "cmdRepairAnalyze"))
        Assert.NotEmpty(Application.OpenForms.OfType(Of frmRepairHistoryAnalyze)())
    End Sub
#End Region

#Region "tools menu's backup and masters, master lists, settings"
    ''' <summary>The list of the master the tools menu offers under name.</summary>
    Private Shared Function MasterList(name As String) As frmMasterMainte_List
        ' Chooses the master by its display name in the menu's combo before opening the list.
        ToolsMenu(Sub(m)
                      Field(Of ComboBox)(m, "cboMaster").SelectedItem = name
                      Click(m, "cmdMasterList")
                  End Sub)
        Return OpenForm(Of frmMasterMainte_List)()
    End Function

    <Fact>
    Public Sub ToolsMenu_Backup_OpensTheBackupMenu_WithoutRestore()
        Dim restore As Boolean = True
        ToolsMenu(Sub(m) Click(m, "cmdBackup"),
                  ("frmMenu", Sub(f)
                                  ' Reads whether the restore button is visible before closing the
                                  ' menu.
                                  restore = Member(Of Button)(f, "btnRestore_DB").Visible
                                  f.Close()
                              End Sub))
        Assert.False(restore)
    End Sub

    <Fact>
    Public Sub ToolsMenu_MasterList_OffersEveryMaster_EachListingItsRows()
        Dim names As New List(Of String)
        ' The names are collected from the menu's combo, which must hold 12 masters; five of them
        ' are opened and checked for a DataTable source.
        ToolsMenu(Sub(m) names.AddRange(Field(Of ComboBox)(m, "cboMaster").Items.Cast(Of String)()))
        For Each name In {"サブカテゴリ", "型式", "品目分類", "ユーザ", "部品"}
            Dim list = MasterList(name)
            Assert.True(TypeOf Member(Of C1FlexGrid)(list, "fgList").DataSource Is DataTable, name)
            list.Close()
        Next
        Assert.Equal(12, names.Count)
    End Sub

    <Fact>
    Public Sub ToolsMenu_MasterList_ListsCategoriesAndSubcategoriesApart_AndDeletesOnlyAnUnusedSubcategory()
        AddMachine("サブカテゴリ使用機")
        ' The category list must hold T001 but not subcategory s901.
        Dim categories = Rows(Member(Of C1FlexGrid)(MasterList("カテゴリ"), "fgList"), "CategoryCode")
        Assert.Contains("T001", categories)
        Assert.DoesNotContain("s901", categories)
        Dim list = MasterList("サブカテゴリ")
        ' "s" plus the three millisecond digits.
        Dim code As String = "s" & _Tag.Substring(10)
        Drive(Sub() Click(list, "cmdAddNew"),
              ("frmMM_Category", Sub(f)
                                     Field(Of TextBox)(f, "txtCode").Text = code
                                     Field(Of TextBox)(f, "txtName").Text = "試験サブカテゴリ"
                                     Click(f, "cmdOK")
                                 End Sub))
        Dim grid = Member(Of C1FlexGrid)(list, "fgList")
        Assert.DoesNotContain("T001", Rows(grid, "CategoryCode"))
        SelectRow(grid, "CategoryCode", "s901")
        ' s901 is used by the machine added above, so its delete is refused; the new subcategory
        ' is used by nothing and is deleted.
        Assert.Contains("削除できません", String.Join("", Drive(Sub() Click(list, "cmdDelete"), ("MessageBoxForm", Yes))))
        SelectRow(grid, "CategoryCode", code)
        Drive(Sub() Click(list, "cmdDelete"), ("MessageBoxForm", Yes), ("frmEnterPassword", Password), ("MessageBoxForm", Yes))
        Assert.Equal(1, CInt(StartTests.Sql("SELECT COUNT(*) FROM M_Category WHERE CategoryCode = 's901'")))
        Assert.Equal(0, CInt(StartTests.Sql("SELECT COUNT(*) FROM M_Category WHERE CategoryCode = @p0", code)))
    End Sub

    <Fact>
    Public Sub MasterList_EditingAPost_KeepsItsPhoneNoAndSortOrder()
        MasterMainte.MasterMainteList_Show(Definitions.enmマスタ.部署マスタ)
        Dim list = OpenForm(Of frmMasterMainte_List)()
        Drive(Sub() Click(list, "cmdAddNew"),
              ("frmMM_Post2", Sub(f)
                                  Field(Of TextBox)(f, "txtPostName").Text = "電話部署" & _Tag
                                  Field(Of TextBox)(f, "txtPhoneNo").Text = "0123"
                                  Click(f, "cmdOK")
                              End Sub))
        Dim code As Object = StartTests.Sql("SELECT PostCode FROM M_Post WHERE PostName = @p0", "電話部署" & _Tag)
        ' Raises the post's sort order with the program's helper, so the stored value is no longer
        ' the one the add gave it.
        MEisterLite.ComboBoxes.Master_SortOrder_Increment(Definitions.マスタテーブル.M_Post, code)
        Dim sort As Object = StartTests.Sql("SELECT SortOrder FROM M_Post WHERE PostCode = @p0", code)
        ' Refreshes so the grid holds the changed row before it is selected.
        Click(list, "cmdRefresh")
        SelectRow(Member(Of C1FlexGrid)(list, "fgList"), "PostCode", CStr(code))
        Drive(Sub() Click(list, "cmdEdit"),
              ("frmMM_Post2", Sub(f)
                                  Field(Of TextBox)(f, "txtPostName").Text = "改名部署" & _Tag
                                  Click(f, "cmdOK")
                              End Sub))
        Assert.Equal("0123", StartTests.Sql("SELECT PhoneNo FROM M_Post WHERE PostCode = @p0", code))
        ' A nonzero sort order shows the increment took effect, so the equality below shows the
        ' edit kept it.
        Assert.NotEqual(0, CInt(sort))
        Assert.Equal(sort, StartTests.Sql("SELECT SortOrder FROM M_Post WHERE PostCode = @p0", code))
    End Sub

    <Fact>
    Public Sub ToolsMenu_MasterList_AddsAndEditsAUser_WhoThenLogsIn()
        Dim login As String = "u" & _Tag
        Dim list = MasterList("ユーザ")
        Drive(Sub() Click(list, "cmdAddNew"),
              ("frmMM_User", Sub(f)
                                 Field(Of TextBox)(f, "txtUserName").Text = "試験ユーザ"
                                 Field(Of TextBox)(f, "txtLoginID").Text = login
                                 Field(Of TextBox)(f, "txtPassword").Text = "pw"
                                 ' Authority 2 is chosen by value through the program's helper.
                                 Choose(Field(Of ComboBox)(f, "cboAuthority"), 2)
                                 Click(f, "cmdOK")
                             End Sub))
        Dim code As Object = StartTests.Sql("SELECT UserCode FROM M_User WHERE LoginName = @p0", login)
        SelectRow(Member(Of C1FlexGrid)(list, "fgList"), "ユーザコード", CStr(code))
        Drive(Sub() Click(list, "cmdEdit"),
              ("frmMM_User", Sub(f)
                                 Field(Of TextBox)(f, "txtUserName").Text = "改名ユーザ"
                                 Click(f, "cmdOK")
                             End Sub))
        Assert.Equal("改名ユーザ", StartTests.Sql("SELECT UserName FROM M_User WHERE UserCode = @p0", code))
        Using form As New frmLogin
            form.Show()
            ' Logs in through the login form as the new user, with the new password.
            Dim menu = StartTests.LogIn(form, login, "pw")
            Assert.Equal(login, Definitions.LOGINInfo.LoginName)
            StartTests.LogOff(menu)
        End Using
        ' Logs admin in again, because the login is shared state that later tests rely on.
        Assert.Equal(0, ADO.ChkLogin("admin", ""))
    End Sub

    <Fact>
    Public Sub ToolsMenu_MasterList_AddsAndEditsAModel()
        Dim maker As Object = Nothing
        ' maker receives the new maker's code, which the model form's combo is then set to.
        Drive(Sub() MasterMainte.AddNew_ShowDialog(Definitions.enmマスタ.メーカマスタ, maker),
              ("frmMM_Maker", Sub(f)
                                  Field(Of TextBox)(f, "txtMakerName").Text = "型式メーカ" & _Tag
                                  Click(f, "cmdOK")
                              End Sub))
        Dim list = MasterList("型式")
        Drive(Sub() Click(list, "cmdAddNew"),
              ("F_MM_Model", Sub(f)
                                 Choose(Field(Of ComboBox)(f, "cboMaker"), maker)
                                 Field(Of TextBox)(f, "txtName").Text = "型式" & _Tag
                                 Click(f, "cmdOK")
                             End Sub))
        Dim code As Object = StartTests.Sql("SELECT ModelCode FROM M_Model WHERE Model = @p0", "型式" & _Tag)
        SelectRow(Member(Of C1FlexGrid)(list, "fgList"), "ModelCode", CStr(code))
        Drive(Sub() Click(list, "cmdEdit"),
              ("F_MM_Model", Sub(f)
                                 Field(Of TextBox)(f, "txtName").Text = "改名型式" & _Tag
                                 Click(f, "cmdOK")
                             End Sub))
        Assert.Equal("改名型式" & _Tag, StartTests.Sql("SELECT Model FROM M_Model WHERE ModelCode = @p0", code))
        ' Renaming the model must keep its maker.
        Assert.Equal(CInt(maker), CInt(StartTests.Sql("SELECT MakerCode FROM M_Model WHERE ModelCode = @p0", code)))
    End Sub

    <Fact>
    Public Sub ToolsMenu_MasterList_EditsAPart_WithoutAddingAnother()
        ToolsMenu(Sub(m)
                      Field(Of TextBox)(m, "txtPartsName").Text = "編集部品" & _Tag
                      Click(m, "cmdPartsSearch")
                  End Sub,
                  ("MessageBoxForm", Yes),
                  ("frmPartsMainte", Sub(f)
                                         Field(Of TextBox)(f, "txtPartsName").Text = "編集部品" & _Tag
                                         Click(f, "cmdOK")
                                     End Sub),
                  ("MessageBoxForm", Yes))
        Dim code As Object = StartTests.Sql("SELECT PartsCode FROM M_Parts WHERE PartsName = @p0", "編集部品" & _Tag)
        Dim list = MasterList("部品")
        SelectRow(Member(Of C1FlexGrid)(list, "fgList"), "PartsCode", CStr(code))
        Drive(Sub() Click(list, "cmdEdit"),
              ("frmPartsMainte", Sub(f)
                                     Field(Of TextBox)(f, "txtSpec").Text = "規格" & _Tag
                                     Click(f, "cmdOK")
                                 End Sub))
        ' Editing the part must leave one row with that name and save the new spec.
        Assert.Equal(1, CInt(StartTests.Sql("SELECT COUNT(*) FROM M_Parts WHERE PartsName = @p0", "編集部品" & _Tag)))
        Assert.Equal("規格" & _Tag, StartTests.Sql("SELECT Spec FROM M_Parts WHERE PartsCode = @p0", code))
    End Sub

    <Fact>
    Public Sub ToolsMenu_Environment_ShowsAndKeepsTheSavedGlobalSettings_WhenNotYetRead()
        Dim last As Object = StartTests.Sql("SELECT FieldValue FROM MM_GlobalSettings WHERE FieldName = 'EquipNo_Last'")
        ' The in-memory settings are blanked, so the form can only show the password by reading
        ' the saved settings.
        Definitions.GLOBALSETTINGSInfo.DeletePassword = ""
        Definitions.GLOBALSETTINGSInfo.EquipNo_Last = ""
        Dim shown As String = Nothing
        ToolsMenu(Sub(m) Click(m, "cmdEnvironment"),
                  ("frmEnterPassword", Password),
                  ("frmEnvironment", Sub(f)
                                         shown = Field(Of TextBox)(f, "txtDeletePassword").Text
                                         Click(f, "cmdOK")
                                     End Sub))
        ' The form shows the saved data password, and pressing OK leaves EquipNo_Last in the table
        ' unchanged.
        Assert.Equal(DataPassword, shown)
        Assert.Equal(last, StartTests.Sql("SELECT FieldValue FROM MM_GlobalSettings WHERE FieldName = 'EquipNo_Last'"))
        ' Reading the settings again restores DeletePassword in memory for the following tests.
        Assert.Equal(0, Configuration.ADO.GetGlobalSettings_Get())
        Assert.Equal(DataPassword, Definitions.GLOBALSETTINGSInfo.DeletePassword)
    End Sub
#End Region

End Class
