Imports System.Reflection
Imports GlobalDefinitions
Imports MEisterLite
Imports Xunit

''' <summary>
''' 004 periodic check cards A and B (frmPeriodicCheckCard_A / _B): a check of a machine saved from
''' the equipment card, opened and saved through the cards' own buttons.
''' </summary>
Public Class PeriodicCheckTests

    Private Shared _LoggedIn As Boolean

    Public Sub New()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        If Not _LoggedIn Then
            StartTests.StartUp()
            Assert.Equal(0, ADO.ChkLogin("admin", ""))
            _LoggedIn = True
        End If
    End Sub

    Private Shared Function Status(no As String) As Integer
        Return CInt(StartTests.Sql("SELECT StatusCode FROM M_Equipment WHERE EquipCode = @p0", no))
    End Function

    ''' <summary>A machine saved from the equipment card, then put to 待機中 as the status cards do.</summary>
    Private Shared Function WaitingMachine() As String
        Dim no As String = CardsTests.AddMachine()
        Dim m As New MEMachine
        ADO.GetData2Class(no, m, Definitions.クラス名.MEMachine)
        ADO.UpdateStatus(no, m.ステータス, Definitions.enmステータス.待機中, Now, -1, -1, m.管理部署コード, m.管理部署名, m.配備部署コード, m.配備部署名, -1, "", Definitions.LOGINInfo.UserCode, "")
        Return no
    End Function

    ''' <summary>定期点検 登録 of the machine (一定期間毎点検): card B is handed to fill, which saves it.</summary>
    Private Shared Sub NewCheckB(no As String, fill As Action(Of frmPeriodicCheckCard_B))
        MainMenuTests.Drive(Sub() StatusChange.StatusPeriodicCheck_ModeSelect(no),
                            ("frmSelPeriodicCheck", MainMenuTests.OK),
                            ("frmPeriodicCheckCard_B", Sub(f) fill(DirectCast(f, frmPeriodicCheckCard_B))))
    End Sub

    <Fact>
    Public Sub CardB_APartDraggedFromThePartsMaster_IsSavedAsUsed()
        Dim no As String = WaitingMachine()
        NewCheckB(no, Sub(card)
                          ' the test part CardsTests adds to the parts master
                          Dim part = card.lvPartsMaster.Items.Cast(Of ListViewItem)().First(Function(i) CType(i.Tag, RequiredParts).部品コード = 88001)
                          GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(card.lvParts,
                              {New DragEventArgs(New DataObject(part), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
                          card.tsbSave.PerformClick()
                      End Sub)
        Assert.Equal(1, CInt(StartTests.Sql("SELECT count(*) FROM T_PeriodicCheck p JOIN T_PeriodicCheck_Parts x ON x.PeriodicCheckID = p.PeriodicCheckID WHERE p.EquipCode = @p0 AND x.PartsCode = 88001", no)))
    End Sub

    <Fact>
    Public Sub History_Delete_RemovesACheckUnderWay()
        Dim no As String = WaitingMachine()
        NewCheckB(no, Sub(card) card.tsbSave.PerformClick())
        Dim id As Long = CLng(StartTests.Sql("SELECT PeriodicCheckID FROM T_PeriodicCheck WHERE EquipCode = @p0", no))
        Definitions.GLOBALSETTINGSInfo.DeletePassword = "0000"
        Assert.Equal(0, Global.Configuration.ADO.GetGlobalSettings_Set())
        ' answered No: not reported deleted
        Dim answer As Integer
        MainMenuTests.Drive(Sub() answer = History.PeriodicHistory_Delete(id), ("MessageBoxForm", Sub(f) MainMenuTests.Press(f, "No", "いいえ")))
        Assert.Equal(-1, answer)
        MainMenuTests.Drive(Sub() History.PeriodicHistory_Delete(id),
                            ("MessageBoxForm", MainMenuTests.Yes), ("frmEnterPassword", MainMenuTests.Password("0000")),
                            ("MessageBoxForm", MainMenuTests.Yes), ("MessageBoxForm", MainMenuTests.OK))
        Assert.Equal(0, CInt(StartTests.Sql("SELECT count(*) FROM T_PeriodicCheck WHERE PeriodicCheckID = @p0", id)))
    End Sub

    <Fact>
    Public Sub CardB_ACostLeftAgainUnchanged_IsKeptAndSaved()
        Dim no As String = WaitingMachine()
        Dim leave = GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance)
        NewCheckB(no, Sub(card)
                          ' the typed cost is shown as "\1,500" on leaving; leaving the box again takes that as it is
                          card.txtCost.Text = "1500"
                          leave.Invoke(card.txtCost, {EventArgs.Empty})
                          leave.Invoke(card.txtCost, {EventArgs.Empty})
                          card.tsbSave.PerformClick()
                      End Sub)
        Assert.Equal(1500D, CDec(StartTests.Sql("SELECT Cost FROM T_PeriodicCheck WHERE EquipCode = @p0", no)))
    End Sub

    <Fact>
    Public Sub CardB_EndDateOnAReopenedCheck_PutsTheMachineBackToWaiting()
        Dim no As String = WaitingMachine()
        ' 定期点検 登録, saved without an end date
        NewCheckB(no, Sub(card) card.tsbSave.PerformClick())
        Assert.Equal(CInt(Definitions.enmステータス.定期点検中), Status(no))
        ' the same check reopened from its history, 「現在」 for the end, saved
        Dim id = CLng(StartTests.Sql("SELECT MAX(PeriodicCheckID) FROM T_PeriodicCheck WHERE EquipCode = @p0", no))
        MainMenuTests.Drive(Sub() History.PeriodicHistory_ShowDetail(id),
                            ("frmPeriodicCheckCard_B", Sub(f)
                                                           Dim card = DirectCast(f, frmPeriodicCheckCard_B)
                                                           card.cmdGetNow_CheckEnd.PerformClick()
                                                           card.tsbSave.PerformClick()
                                                       End Sub))
        Assert.Equal(CInt(Definitions.enmステータス.待機中), Status(no))
    End Sub

    <Fact>
    Public Sub CardB_CheckListOpenedAgain_IsNeitherCopiedNorRegisteredTwice()
        Dim no As String = WaitingMachine()
        ' a periodic check template on the machine's model (CardsTests' 8801), saved as the model card saves it
        Dim model As New ModelCard
        model.Init()
        model.ModelCode = "8801" : model.ModelName = "TP-1" : model.MakerCode = 8801
        model.Template_PeriodicCheck = "試験定期点検.xlsx"
        Assert.True(ADO.UpdateMaster(model, Definitions.enmマスタ.From機種マスタ) >= 0)
        IO.Directory.CreateDirectory(IO.Path.Combine(Definitions.PATHInfo.CheckListDir, "Templates"))
        IO.File.WriteAllText(IO.Path.Combine(Definitions.PATHInfo.CheckListDir, "Templates", model.Template_PeriodicCheck), "")
        NewCheckB(no, Sub(card) card.tsbSave.PerformClick())
        Dim id As Long = CLng(StartTests.Sql("SELECT PeriodicCheckID FROM T_PeriodicCheck WHERE EquipCode = @p0", no))
        MainMenuTests.Drive(Sub() History.PeriodicHistory_ShowDetail(id),
                            ("frmPeriodicCheckCard_B", Sub(f)
                                                           For i As Integer = 1 To 2
                                                               ' Mono has no program here to open the checklist with
                                                               Try
                                                                   DirectCast(f, frmPeriodicCheckCard_B).tsbATFCheckList.PerformClick()
                                                               Catch ex As ComponentModel.Win32Exception
                                                               End Try
                                                           Next
                                                           f.Close()
                                                       End Sub))
        Assert.Equal(1, CInt(StartTests.Sql("SELECT count(*) FROM M_AttachedFileList WHERE PeriodicCheckID = @p0", id)))
    End Sub

End Class
