Imports GlobalDefinitions.Definitions

Partial Public Class frmRepairCard
    Inherits System.Windows.Forms.Form

#Region "保存・削除・印刷"

    ''' <summary>
    ''' 入力値を修理カードへ反映して保存する（新規は SP_AddNew_Maintenance、既存は履歴の更新）
    ''' </summary>
    Private Sub Data_Save()
        ' A cause is required: no selection, or an entry whose value is -99, stops the save before
        ' anything is copied into _CardSourceValue.
        If cboSource.SelectedIndex < 0 OrElse CInt(cboSource.SelectedValue) = -99 Then
            MessageBox.Show("発生原因を選択してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboSource.Focus()
            Exit Sub
        End If
        ' Unlike the cause check, the user check rejects any negative value, not only -99.
        If cboUser.SelectedIndex < 0 OrElse CInt(cboUser.SelectedValue) < 0 Then
            MessageBox.Show("担当者を選択してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboUser.Focus()
            Exit Sub
        End If
        ' Common.GetDateString joins the date text with the hour and minute; the code reads an
        ' empty result as an unusable start date.
        Dim startStr As String = Common.GetDateString(txtStartDate.Text, nudStartHour.Value.ToString, nudStartMinute.Value.ToString)
        If startStr = "" Then
            MessageBox.Show("開始日を正しく入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtStartDate.Focus()
            Exit Sub
        End If
        Dim endStr As String = ""
        ' The end date is checked and stored only for a finished repair; otherwise endStr stays ""
        ' and the day count below becomes 0.
        If chkFinish.Checked Then
            endStr = Common.GetDateString(txtEndDate.Text, nudEndHour.Value.ToString, nudEndMinute.Value.ToString)
            ' An end equal to the start passes; only an end strictly earlier than the start is
            ' rejected.
            If endStr = "" OrElse CDate(endStr) < CDate(startStr) Then
                MessageBox.Show("終了日を正しく入力してください。" & vbCrLf & "（開始日以降の日付）", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtEndDate.Focus()
                Exit Sub
            End If
        End If

        Cursor.Current = Cursors.WaitCursor
        ' The balance is recalculated here so that lblBalance, copied below as the difference,
        ' matches the cost boxes as they are now and not as of their last Leave event.
        BalanceCost_Calc()
        Dim ret As Integer
        With _CardSourceValue
            .発生原因コード = CInt(cboSource.SelectedValue)
            .発生原因 = cboSource.Text
            ' When an optional combo has no selection, the code and text already held in
            ' _CardSourceValue are kept, not cleared.
            If cboMainte.SelectedIndex >= 0 Then
                .対応区分コード = CInt(cboMainte.SelectedValue)
                .対応区分 = cboMainte.Text
            End If
            If cboResult.SelectedIndex >= 0 Then
                .対応結果コード = CInt(cboResult.SelectedValue)
                .対応結果 = cboResult.Text
            End If
            ' The abandon reason is written only while the box is checked; unchecking it does not
            ' clear a reason stored earlier.
            If chkAbondon.Checked AndAlso cboAbondonmentReason.SelectedIndex >= 0 Then
                .廃棄理由コード = CInt(cboAbondonmentReason.SelectedValue)
                .廃棄理由 = cboAbondonmentReason.Text
            End If
            .メーカー修理フラグ = chkMakerRepair.Checked
            .修理完了フラグ = chkFinish.Checked
            .保守開始日 = startStr
            .保守終了日 = endStr
            ' Days count both ends and use only the date part: start on day 1 at 23:00 and end on
            ' day 3 at 01:00 give DateDiff 2, plus 1, so 3; a same-day repair gives 1.
            .保守日数 = If(endStr = "", 0, CInt(DateDiff(DateInterval.Day, CDate(startStr).Date, CDate(endStr).Date)) + 1)
            ' Commas are stripped before Val, which reads up to the first character it cannot
            ' parse: "1,234.5" gives 1234.5 and an empty box gives 0.
            .保守時間 = Val(txtMainteHours.Text.Replace(",", ""))
            ' CLng rounds to the nearest whole number, with halves going to the even side, so
            ' "12.5" is stored as 12.
            .メーカー見積金額 = CLng(Val(txtMakerEstimated.Text.Replace(",", "")))
            .メーカー修理金額 = CLng(Val(txtMakerNeededCost.Text.Replace(",", "")))
            .保守費用 = CLng(Val(txtNeededCost.Text.Replace(",", "")))
            ' The difference is read back from the label text written by BalanceCost_Calc, so it
            ' is already a whole number with its sign.
            .メーカー見積と保守費用の差額 = CLng(Val(lblBalance.Text.Replace(",", "")))
            .使用部品 = RequiredParts.CodeList(lvParts_Used)
            .登録ユーザコード = CInt(cboUser.SelectedValue)
            .登録ユーザ名 = cboUser.Text
            .備考 = txtMemo.Text
            ' AddNew chooses between inserting a new maintenance row and updating the existing
            ' history row found by 保守履歴ID.
            If .AddNew Then
                ret = ADO.SetMaintenanceData2TMaintenance(_CardSourceValue)
            Else
                ret = ADO.UpdateHistory(.保守履歴ID, _CardSourceValue, enm履歴一覧.修理履歴)
            End If
        End With
        Cursor.Current = Cursors.Default
        ' Only a negative return counts as failure; the form then stays open with the entered
        ' values so the user can save again.
        If ret < 0 Then
            MessageBox.Show("修理情報の保存に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The saved flag and OK result are set before Close so they are already in place while the
        ' form closes.
        _IsDataSaved = True
        _dlgRet = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' この修理データを削除（確認とデータ操作用パスワードは History.RepairHistory_Delete）
    ''' </summary>
    Private Sub Data_Delete()
        ' Only a return of 0 closes the card; any other result leaves it open unchanged.
        If History.RepairHistory_Delete(_CardSourceValue.保守履歴ID) = 0 Then
            _IsDataSaved = True
            _dlgRet = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Card_Print(ByVal Preview As Boolean)
        ' Modal is the form's own Form.Modal flag, passing on whether this card was itself opened
        ' as a dialog.
        ReportPrint.Report_Print(enm印刷帳票.修理カード, _CardSourceValue, Preview, Modal, False)
    End Sub

    ''' <summary>
    ''' メーカー見積と自前の費用（保守費用＋部品費）の差額
    ''' </summary>
    Private Sub BalanceCost_Calc()
        ' Estimate minus own cost minus parts cost: 50,000 - 12,000 - 8,500 gives 29,500, and the
        ' result goes negative when the own costs exceed the estimate.
        Dim balance As Double = Val(txtMakerEstimated.Text.Replace(",", "")) _
                              - Val(txtNeededCost.Text.Replace(",", "")) _
                              - Val(lblPartsCost.Text.Replace(",", ""))
        ' "#,##0" rounds to a whole number and adds separators, which Data_Save strips again
        ' before reading the value.
        lblBalance.Text = Format(balance, "#,##0")
    End Sub

    ''' <summary>
    ''' Only leaving these two boxes triggers a recalculation; Data_Save recalculates as well, so a
    ''' stale label is not saved.
    ''' </summary>
    Private Sub Cost_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtMakerEstimated.Leave, txtNeededCost.Leave
        BalanceCost_Calc()
    End Sub

#End Region

#Region "入力補助"

    Private Sub chkFinish_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFinish.CheckedChanged
        txtEndDate.Enabled = chkFinish.Checked
        cmdGetEndDate.Enabled = chkFinish.Checked
        cmdGetNow_CheckEnd.Enabled = chkFinish.Checked
        nudEndHour.Enabled = chkFinish.Checked
        nudEndMinute.Enabled = chkFinish.Checked
        cmdSetEndTime.Enabled = chkFinish.Checked
        ' Checking the box with a blank end date fills in the current date, and the button's
        ' handler goes on to set the current hour and minute.
        If chkFinish.Checked AndAlso txtEndDate.Text = "" Then cmdGetNow_CheckEnd.PerformClick()
    End Sub

    Private Sub chkAbondon_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAbondon.CheckedChanged
        ' The abandon-reason list is loaded on the first check only; once it has a DataSource it
        ' is not loaded again.
        If chkAbondon.Checked AndAlso IsNothing(cboAbondonmentReason.DataSource) Then
            ADO.GetMaster2Combo(cboAbondonmentReason, マスタテーブル.廃却理由, False, False, False, -1L, True, False, False, False, False)
        End If
        ' Unchecking only disables the combo and keeps its selection, which Data_Save then
        ' ignores.
        cboAbondonmentReason.Enabled = chkAbondon.Checked
    End Sub

    Private Sub cmdGetStartDate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGetStartDate.Click
        Common.GetDate2TextBox(txtStartDate)
    End Sub

    Private Sub cmdGetEndDate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGetEndDate.Click
        Common.GetDate2TextBox(txtEndDate)
    End Sub

    Private Sub cmdGetNow_CheckStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGetNow_CheckStart.Click
        txtStartDate.Text = Format(Now, "yyyy/MM/dd")
        ' The click chains to cmdSetStartTime so the hour and minute follow the date.
        cmdSetStartTime.PerformClick()
    End Sub

    Private Sub cmdGetNow_CheckEnd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGetNow_CheckEnd.Click
        txtEndDate.Text = Format(Now, "yyyy/MM/dd")
        cmdSetEndTime.PerformClick()
    End Sub

    Private Sub cmdSetStartTime_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSetStartTime.Click
        nudStartHour.Value = Now.Hour
        nudStartMinute.Value = Now.Minute
    End Sub

    Private Sub cmdSetEndTime_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSetEndTime.Click
        nudEndHour.Value = Now.Hour
        nudEndMinute.Value = Now.Minute
    End Sub

    Private Sub miEditInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miEditInfo.Click
        ShowInfo.EquipInfo_ByCode(_CardSourceValue.管理No)
    End Sub

    Private Sub cmiDelItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmiDelItem.Click
        ' Only the first selected item is removed, even when several are selected.
        If lvParts_Used.SelectedItems.Count = 0 Then Exit Sub
        lvParts_Used.SelectedItems(0).Remove()
        ' Run after every change to the parts list, as in the clear-all handler below.
        RequiredPartsInfo_Show(False)
    End Sub

    Private Sub cmiDelAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmiDelAll.Click
        If MessageBox.Show("使用部品を全てクリアしますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            lvParts_Used.Items.Clear()
            RequiredPartsInfo_Show(False)
        End If
    End Sub

    Private Sub AttachedFiles_ViewChange(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiLargeIcon.Click, tsmiSmallIcon.Click, tsmiList.Click, tsmiDetails.Click, tsmiTile.Click
        ' Each view menu item's Tag must hold a View value, since it is cast straight to View.
        lvDocuments.View = CType(CType(sender, ToolStripMenuItem).Tag, View)
    End Sub

#End Region

End Class
