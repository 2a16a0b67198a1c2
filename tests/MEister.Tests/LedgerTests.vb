Imports System.Reflection
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports GlobalDefinitions
Imports MEisterLite
Imports Xunit

''' <summary>
''' 004 ledger (frmEquipList_Categorized_GridViewXX): the selected row's detail, history and
''' duplicate commands, through the ledger's own items on a machine saved from the equipment card.
''' </summary>
Public Class LedgerTests
    Implements IDisposable

    ''' <summary>
    ''' Shared, so start-up and login run once per process, not once per fact.
    ''' </summary>
    Private Shared _LoggedIn As Boolean

    Public Sub New()
        ' Called first to close forms left open by earlier facts, so the Last and Single lookups
        ' see only this fact's forms.
        Dispose()
        If Not _LoggedIn Then
            StartTests.StartUp()
            Assert.Equal(0, ADO.ChkLogin("admin", ""))
            _LoggedIn = True
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>The ledger of the card's post and subcategory, as the main menu's 台帳 opens it, with the row of no selected.</summary>
    Private Shared Function Ledger(no As String) As frmEquipList_Categorized_GridViewXX
        Equip.EquipListBySubcategory_GridView_Show(Definitions.enm範囲.管理部署の全て, 1, "s88", -100, Definitions.enmステータス.全て)
        ' Last picks the ledger just opened.
        Dim f = Application.OpenForms.OfType(Of frmEquipList_Categorized_GridViewXX)().Last()
        Dim fg = DirectCast(f.GetType().GetField("_CurrentFlexGrid", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), C1FlexGrid)
        For r As Integer = fg.Rows.Fixed To fg.Rows.Count - 1
            ' Sets both Row and RowSel so the cursor and the selection land on the machine's row.
            If CStr(fg(r, "管理コード")) = no Then fg.Row = r : fg.RowSel = r
        Next
        Assert.Equal(no, CStr(fg(fg.RowSel, "管理コード")))
        Return f
    End Function

    Private Shared Function Listed(Of T As Form)(grid As String, col As String) As List(Of String)
        Dim fg = DirectCast(Application.OpenForms.OfType(Of T)().Last().Controls.Find(grid, True)(0), C1FlexGrid)
        ' Only rows below the fixed header rows are read.
        Return Enumerable.Range(fg.Rows.Fixed, fg.Rows.Count - fg.Rows.Fixed).Select(Function(r) CStr(fg(r, col))).ToList()
    End Function

    <Fact>
    Public Sub DetailAndHistoryItems_OpenTheSelectedMachinesCardAndLists()
        Dim no As String = CardsTests.AddMachine("台帳履歴機")
        Dim f = Ledger(no)
        Dim shown As String = Nothing
        MainMenuTests.Drive(Sub() f.tsbMain_Showinfo.PerformClick(),
                            ("frmEquipCard", Sub(c)
                                                 shown = DirectCast(c, frmEquipCard).txtEquipCode.Text
                                                 c.Close()
                                             End Sub))
        Assert.Equal(no, shown)
        ' The toolbar item and the context-menu item must both list only this machine.
        For Each item As ToolStripItem In {f.tsmiHistory_Status, f.cmiHistory_Status}
            item.PerformClick()
            Dim status = Listed(Of frmStatusHistory)("fgList", "管理No")
            Assert.NotEmpty(status)
            Assert.All(status, Sub(x) Assert.Equal(no, x))
            ' Disposed before the next item opens its own list.
            Application.OpenForms.OfType(Of frmStatusHistory)().Last().Dispose()
        Next
        f.tsmiHistory_Standby.PerformClick()
        ' Each history item opens exactly one list form.
        Assert.Single(Application.OpenForms.OfType(Of frmDailyCheckHistory)())
        f.tsmiHistory_Periodic.PerformClick()
        Assert.Single(Application.OpenForms.OfType(Of frmPeriodicCheckHistory)())
        f.tsmiHistory_Mainte.PerformClick()
        Assert.Single(Application.OpenForms.OfType(Of frmRepairHistory)())
    End Sub

    <Fact>
    Public Sub Duplicate_OpensACardWithANewEquipNo_AndSavesTheCopy()
        Dim no As String = CardsTests.AddMachine("台帳複製機")
        Dim f = Ledger(no)
        Dim copy As String = Nothing
        MainMenuTests.Drive(Sub() f.cmiEquipDuplicate.PerformClick(),
                            ("frmEquipCard", Sub(c)
                                                 Dim card = DirectCast(c, frmEquipCard)
                                                 copy = card.txtEquipCode.Text
                                                 card.btnSave.PerformClick()
                                                 ' The card may close itself on save; it is closed
                                                 ' here only if still showing.
                                                 If card.Visible Then card.Close()
                                             End Sub))
        Assert.False(String.IsNullOrEmpty(copy))
        Assert.NotEqual(no, copy)
        ' The saved copy keeps the original machine's name.
        Assert.Equal("台帳複製機", StartTests.Sql("SELECT EquipName FROM M_Equipment WHERE EquipCode = @p0", copy))
    End Sub

End Class
