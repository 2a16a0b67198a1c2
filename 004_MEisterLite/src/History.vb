''' <summary>
''' Opens list and detail windows for daily-check, periodic, repair and status history, and deletes
''' single records after confirmation. The daily, periodic and repair lists open modelessly. The
''' periodic and repair lists register a FormClosed handler that calls GfrmMain.EquipInfo_Show.
''' Detail methods load one record by ID into a card object through ADO.GetData2Class, show it in a
''' modal card form and return that form's DialogResult. Delete methods follow one order: a Yes/No
''' prompt, then a password, then the ADO delete, returning 0 on success and -1 otherwise.
''' </summary>
Friend Module History
    Public Sub StandbyHistory_Show(ByVal params As SchParams_StandbyHistory, Optional ByVal modal As Boolean = False)
        Cursor.Current = Cursors.WaitCursor

        Dim frm As New frmDailyCheckHistory

        With frm

            ' The parameters are set before Show, so they are in place when the form's Load runs.
            .SchParams = params

            .StartPosition = FormStartPosition.Manual

            .ShowInTaskbar = True
            .Show()

        End With


        Cursor.Current = Cursors.Default
    End Sub

    Public Function StandbyCard_ShowDialog(ID As Long) As DialogResult
        Cursor.Current = Cursors.WaitCursor

        ' 履歴の詳細を表示する場合の処理
        Dim res As DialogResult
        Dim sc As New StatusCard
        Dim mrc As frmDailyCheckCard
        ' GetData2Class fills sc from the record with this ID. Only a status of -1 counts as
        ' failure; any other value goes on to show the card.
        Dim status As Integer = ADO.GetData2Class(ID, sc, GlobalDefinitions.Definitions.クラス名.StatusCard, Nothing)
        If status = -1 Then
            MessageBox.Show("履歴データの取得に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            res = DialogResult.Cancel
            Return res
        Else
            mrc = New frmDailyCheckCard
            With mrc
                .CardSource = sc
                res = .ShowDialog()
                ' The card is disposed once ShowDialog returns, because a form closed after
                ' ShowDialog is hidden rather than disposed.
                mrc.Dispose()
            End With
            sc = Nothing
            Return res
        End If

    End Function

    Public Sub PeriodicHistory_Show(ByVal params As SchParams_PeriodicHistory, Optional ByVal modal As Boolean = False)
        Cursor.Current = Cursors.WaitCursor

        Dim frm As New frmPeriodicCheckHistory

        ' Shares the repair list's close handler, so closing this window also calls
        ' GfrmMain.EquipInfo_Show.
        AddHandler frm.FormClosed, AddressOf frmRepairHistory_FormClosed


        With frm

            .SchParams = params

            .StartPosition = FormStartPosition.Manual

            .ShowInTaskbar = True
            .Show()

        End With


        Cursor.Current = Cursors.Default
    End Sub

    Public Function PeriodicHistory_ShowDetail(ID As Long) As DialogResult
        Cursor.Current = Cursors.WaitCursor

        ' 履歴の詳細を表示する場合の処理
        Dim sc As New PeriodicHistory
        Dim status As Integer = ADO.GetData2Class(ID, sc, GlobalDefinitions.Definitions.クラス名.PeriodicHistory, Nothing)

        Dim res As DialogResult

        ' The record's 定期点検コード picks the card: 形態点検 opens frmPeriodicCheckCard_B and 基本点検 opens
        ' frmPeriodicCheckCard_A. With any other code no card opens and res stays
        ' DialogResult.None.
        Select Case sc.定期点検コード
            Case GfrmMain.定期点検区分.形態点検
                Dim rc As New frmPeriodicCheckCard_B
                With rc
                    .CardSource = sc
                    .StartPosition = FormStartPosition.CenterScreen
                    res = .ShowDialog()
                End With

            Case GfrmMain.定期点検区分.基本点検
                Dim rc As New frmPeriodicCheckCard_A
                With rc
                    .CardSource = sc
                    .StartPosition = FormStartPosition.CenterScreen
                    res = .ShowDialog()
                End With
        End Select

        Cursor.Current = Cursors.Default

        Return res
    End Function
    Public Sub RepairHistory_Show(ByVal params As SchMainteHistoryParams, Optional ByVal modal As Boolean = False)
        Cursor.Current = Cursors.WaitCursor
        Dim frm As New frmRepairHistory

        'フォームが閉じられた時の処理を追加
        AddHandler frm.FormClosed, AddressOf frmRepairHistory_FormClosed

        With frm

            .SchParams_Mainte = params

            .StartPosition = FormStartPosition.Manual

            .ShowInTaskbar = True
            .Show()

        End With

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Both PeriodicHistory_Show and RepairHistory_Show register this handler, so it runs when
    ''' either list window closes.
    ''' </summary>
    Private Sub frmRepairHistory_FormClosed(sender As Object, e As Windows.Forms.FormClosedEventArgs)
        '履歴画面が閉じられたら、装置情報画面の履歴を更新する
        GfrmMain.EquipInfo_Show()
    End Sub

    Public Function MainteHistory_ShowDetail(ByVal ID As Long) As DialogResult
        Cursor.Current = Cursors.WaitCursor

        ' 履歴の詳細を表示する場合の処理
        Dim prm As New SchMainteHistoryParams
        Dim sc As New MaintenanceCard

        prm.MaintenanceID = CInt(ID)

        Dim res As DialogResult
        Dim rc As frmRepairCard
        ' Uses the same load-then-show pattern as StandbyCard_ShowDialog: on failure it shows a
        ' message and returns Cancel without opening the card.
        Dim status As Integer = ADO.GetData2Class(ID, sc, GlobalDefinitions.Definitions.クラス名.MainteCard, Nothing)
        If status = -1 Then
            MessageBox.Show("履歴データの取得に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return DialogResult.Cancel
        Else
            rc = New frmRepairCard
            With rc
                .CardSource = sc
                .StartPosition = FormStartPosition.CenterScreen
                res = .ShowDialog()
            End With
            Cursor.Current = Cursors.Default
            Return res
        End If

    End Function

    ''' <summary>
    ''' Deletes one daily check record only after the user confirms and then enters the data
    ''' password. Returns 0 when the delete succeeds and -1 otherwise.
    ''' </summary>
    Public Function DailyCheckHistory_Delete(ByVal ID As Long) As Integer
        Dim res As DialogResult

        ' Nothing is deleted unless the answer is Yes; any other answer returns -1 before the
        ' password prompt.
        res = MessageBox.Show("選択されたレコードを削除しますか？" & vbNewLine & "日常点検履歴ID : " & ID.ToString & vbNewLine & vbNewLine & "※ 削除したデータを元に戻すことはできません。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If res <> DialogResult.Yes Then
            Return -1
        End If

        ' When EnterPassword returns False the delete is dropped with -1, the same value as a
        ' refusal or a failed delete. Callers can therefore only tell success (0) from everything
        ' else.
        If EnterPassword("データ操作用パスワードを入力してください。", Nothing, False, False) = False Then
            Return -1
        End If

        Cursor.Current = Cursors.WaitCursor

        ' A status of 0 means success. Any other value shows the error box and is returned as -1.
        Dim status As Integer = ADO.DeleteHistory_DailyCheck(ID)

        Cursor.Current = Cursors.Default

        If status = 0 Then
            MessageBox.Show("削除しました。" & vbNewLine & vbNewLine & _
                        "日常点検履歴ID : " & ID.ToString, _
                        "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' 一覧に、削除を実行したことを通知する
            Return 0

        Else
            MessageBox.Show("削除できませんでした。", _
                        "情報", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Follows the same confirm, password and delete order as DailyCheckHistory_Delete, but calls
    ''' ADO.DeleteHistory_PeriodicCheck2.
    ''' </summary>
    Public Function PeriodicHistory_Delete(ByVal ID As Long) As Integer
        Dim res As DialogResult

        res = MessageBox.Show("選択されたレコードを削除しますか？" & vbNewLine & "定期点検履歴ID : " & ID.ToString & vbNewLine & vbNewLine & "※ 削除したデータを元に戻すことはできません。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If res <> DialogResult.Yes Then
            Return -1
        End If

        If EnterPassword("データ操作用パスワードを入力してください。", Nothing, False, False) = False Then
            Return -1
        End If

        Cursor.Current = Cursors.WaitCursor
        Dim status As Integer = ADO.DeleteHistory_PeriodicCheck2(ID)

        Cursor.Current = Cursors.Default

        If status = 0 Then
            MessageBox.Show("削除しました。" & vbNewLine & vbNewLine & _
                        "定期点検履歴履歴ID : " & ID.ToString, _
                        "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' 一覧に、削除を実行したことを通知する
            Return 0

        Else
            MessageBox.Show("削除できませんでした。", _
                        "情報", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End If
    End Function

    Public Function RepairHistory_Delete(ID As Long) As Integer
        Dim res As DialogResult

        res = MessageBox.Show("選択されたレコードを削除しますか？" & vbNewLine & "修理履歴ID : " & ID.ToString & vbNewLine & vbNewLine & "※ 削除したデータを元に戻すことはできません。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If res <> DialogResult.Yes Then
            Return -1
        End If

        If EnterPassword("データ操作用パスワードを入力してください。", Nothing, False, False) = False Then
            Return -1
        End If

        Cursor.Current = Cursors.WaitCursor
        Dim status As Integer
        ' An exception from the delete is logged through AppendLogFile and becomes status -1. The
        ' user then sees the same failure box as for a non-zero status.
        Try
            status = ADO.DeleteHistory_Repair2(ID)
        Catch ex As Exception
            AppendLogFile("", Err.Number, ex.Message, ex.StackTrace, True)
            status = -1
        End Try

        Cursor.Current = Cursors.Default

        If status = 0 Then
            MessageBox.Show("削除しました。" & vbNewLine & vbNewLine & _
                        "修理履歴ID : " & ID.ToString, _
                        "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' 一覧に、削除を実行したことを通知する
            Return 0

        Else
            MessageBox.Show("削除できませんでした。", _
                       "情報", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End If

    End Function

    Public Function UpdateHistory(ByVal key As Long, ByVal params As Object, ByVal historytype As GlobalDefinitions.Definitions.enm履歴一覧) As Integer
        ' Returns the ADO layer's status for the update unchanged.
        Return ADO.UpdateHistory(key, params, historytype)
    End Function

    ''' <summary>
    ''' Lists the status history that matches Param (SP_SchStatusHistory), modally when modal is True.
    ''' </summary>
    Public Sub StatusHistory_Show(ByVal Param As SchStatusHistoryParams, Optional ByVal modal As Boolean = False)
        Cursor.Current = Cursors.WaitCursor

        Dim ds As New DataSet
        ' The value returned as n is formatted into the window title by
        ' Common.GetObjectCountMessage.
        Dim n As Integer = ADO.GetDatasetFromSPWithParams(ds, GlobalDefinitions.Definitions.enmStoredProcWithParams.enmStatusHistory, Param)
        Dim frm As New frmStatusHistory
        With frm
            ' When the call yields no tables, the grid gets no data source, but the window still
            ' opens.
            If ds.Tables.Count > 0 Then .fgList.DataSource = ds.Tables(0).DefaultView
            .Text = "ステータス履歴 (" & Common.GetObjectCountMessage(n) & ") - MEister LE"
            ' The cursor is reset before showing because, when modal is True, ShowDialog blocks
            ' until the window closes.
            Cursor.Current = Cursors.Default
            If modal Then
                .ShowDialog()
            Else
                .Show()
            End If
        End With
    End Sub

End Module
