Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports GlobalDefinitions

Partial Module ReportPrint
    ''' <summary>
    ''' 帳票のデータをデータベースから読み込んで、印刷するかプレビューを開く。params は帳票ごとに
    ''' カタログ機器一覧: SchCatalogListParams、サブカテゴリ別機器管理台帳: SchMEMachineListParams、
    ''' 定期点検カード: PeriodicHistory、修理カード: MaintenanceCard、機器カルテ: MEMachine か管理No。
    ''' modal: 呼び出し元がモーダルなら、プレビューもモーダルで開く。detail: 機器カルテに定期点検と修理の履歴を加える。
    ''' 印刷は gPrintDialog で選んだプリンタへ。連続印刷中（gContinuousPrintStart）は一度だけ選ぶ。
    ''' </summary>
    Public Sub Report_Print(documentType As Definitions.enm印刷帳票, params As Object, preview As Boolean, modal As Boolean, detail As Boolean)
        ' Only table 0 decides whether there is data; for 機器カルテ with detail, the two history
        ' tables follow it at indexes 1 and 2.
        Dim ds As New DataSet
        ' The 定期点検カード and 修理カード branches replace this plain ReportDocument with their own report
        ' classes.
        Dim rpt As New ReportDocument
        Select Case documentType
            Case Definitions.enm印刷帳票.カタログ機器一覧
                ADO.GetDatasetFromSPWithParams(ds, Definitions.enmStoredProcWithParams.enmCatalogList, params)
            Case Definitions.enm印刷帳票.サブカテゴリ別機器管理台帳
                ADO.GetDatasetFromSPWithParams(ds, Definitions.enmStoredProcWithParams.SchMEMachineList, params)
            Case Definitions.enm印刷帳票.定期点検カード
                ' CType throws InvalidCastException unless params is a PeriodicHistory; the empty
                ' 管理No leaves the history ID as the only key.
                ds.Tables.Add(PeriodicHistory_Get(CType(params, PeriodicHistory).定期点検履歴ID, ""))
                rpt = New R_PeriodicCheckHistory
            Case Definitions.enm印刷帳票.修理カード
                ds.Tables.Add(RepairHistory_Get(CType(params, MaintenanceCard).保守履歴ID, ""))
                rpt = New R_RepairCard
            Case Definitions.enm印刷帳票.機器カルテ
                ' A MEMachine supplies its 管理No; any other params is turned into a string by CStr.
                Dim equipNo As String = If(TypeOf params Is MEMachine, CType(params, MEMachine).管理No, CStr(params))
                Using cmd As New SqlCommand("EXEC SP_SchEquipmentByEquipNo @Key")
                    cmd.Parameters.AddWithValue("@Key", equipNo)
                    ' A Nothing result becomes an empty table, so an unknown 管理No ends at the
                    ' no-data message below.
                    ds.Tables.Add(If(ADO.GetDataTable(cmd, Nothing), New DataTable))
                End Using
                If detail Then
                    ' ID -1 together with the 管理No asks for the machine's history by equipment
                    ' number instead of one record.
                    ds.Tables.Add(PeriodicHistory_Get(-1, equipNo))
                    ds.Tables.Add(RepairHistory_Get(-1, equipNo))
                End If
        End Select

        ' Count = 0 means no Case matched; only table 0 is tested, so empty history tables in a
        ' 機器カルテ still print.
        If ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("印刷するデータがありません。", "印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        rpt.SetDataSource(ds)

        If preview Then
            Dim f As New Form With {.Text = "印刷プレビュー", .Size = New Size(900, 700), .StartPosition = FormStartPosition.CenterScreen}
            f.Controls.Add(New CrystalDecisions.Windows.Forms.CrystalReportViewer With {.Dock = DockStyle.Fill, .ReportSource = rpt})
            ' A modal preview blocks until the viewer closes and is then disposed; a non-modal one
            ' stays open after this method returns.
            If modal Then
                f.ShowDialog()
                f.Dispose()
            Else
                f.Show()
            End If
        Else
            ' gPrintDialog is shared, so the printer and copy count chosen once carry over to
            ' later calls.
            If gPrintDialog Is Nothing Then gPrintDialog = New PrintDialog
            ' The dialog is skipped only in a continuous run after one confirmation: of three
            ' cards printed in one run, only the first asks. Cancel returns without printing.
            If Not (gContinuousPrintStart AndAlso gPrintDialog_Shown) Then
                If gPrintDialog.ShowDialog() <> DialogResult.OK Then Return
                gPrintDialog_Shown = True
            End If
            rpt.PrintOptions.PrinterName = gPrintDialog.PrinterSettings.PrinterName
            Try
                ' Start and end page 0 print every page; copies and collation come from the
                ' dialog.
                rpt.PrintToPrinter(gPrintDialog.PrinterSettings.Copies, gPrintDialog.PrinterSettings.Collate, 0, 0)
            Catch ex As Drawing.Printing.InvalidPrinterException
                MessageBox.Show(ex.Message, "印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>定期点検履歴（SP_SchPeriodicCheckHistory）を履歴ID か管理No で。</summary>
    Private Function PeriodicHistory_Get(id As Long, equipNo As String) As DataTable
        Dim p As New SchParams_PeriodicHistory
        p.Init()
        ' 全て requests every 定期点検 kind.
        p.定期点検区分 = Definitions.定期点検.全て
        p.定期点検履歴ID = id
        p.管理No = equipNo
        Dim ds As New DataSet
        ADO.GetDatasetFromSPWithParams(ds, Definitions.enmStoredProcWithParams.enmPeriodicCheckHistory, p)
        Return FirstTable(ds, "定期点検履歴")
    End Function

    ''' <summary>修理履歴（SP_SchMaintenanceHistory）を保守履歴ID か管理No で。</summary>
    Private Function RepairHistory_Get(id As Long, equipNo As String) As DataTable
        Dim p As New SchMainteHistoryParams
        p.Init()
        p.MaintenanceID = id
        p.EquipCode = equipNo
        Dim ds As New DataSet
        ADO.GetDatasetFromSPWithParams(ds, Definitions.enmStoredProcWithParams.enmMaintenanceHistory, p)
        Return FirstTable(ds, "修理履歴")
    End Function

    ''' <summary>読み込んだ最初の表の写し（読めなければ空の表）に名前をつけて返す。</summary>
    Private Function FirstTable(ds As DataSet, name As String) As DataTable
        ' Copy is required because a DataTable can belong to one DataSet only and Report_Print
        ' adds the result to its own ds; an unread result gives an empty table that still gets the
        ' name.
        Dim t As DataTable = If(ds.Tables.Count > 0, ds.Tables(0).Copy(), New DataTable)
        t.TableName = name
        Return t
    End Function
End Module
