' Code-behind for the periodic check card form: used-parts list edits, now-time buttons for check
' start and end, OK/NG/none option styling, label and card printing, attached-file viewing, and
' the interval selector that refreshes the last and scheduled check dates. The handlers share
' _CardSourceValue as the card's data source, plus _IsLoaded, _IsSaved and _dlgRet as form state.
' On close, FormClosing first removes documents attached to an unsaved new card, and then
' FormClosed hands _dlgRet back as the dialog result.
Imports C1.Win.C1FlexGrid
Imports System.IO
Imports System.ComponentModel
Partial Public Class frmPeriodicCheckCard_B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Indexes SelectedItems(0), so it expects at least one list item to be selected when the menu
    ''' is used.
    ''' </summary>
    Private Sub cmiDelItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiDelItem.Click
        Cursor.Current = Cursors.WaitCursor
        lvParts.BeginUpdate()
        lvParts.SelectedItems(0).Remove()
        lvParts.EndUpdate()
        ' Runs after EndUpdate, so the parts info is rebuilt from the list without the removed
        ' item.
        RequiredPartsInfo_Show()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub cmiDelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiDelAll.Click
        ' Answering No leaves the parts list unchanged.
        If MessageBox.Show("使用部品を全てクリアしますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Cursor.Current = Cursors.WaitCursor
            lvParts.BeginUpdate()
            lvParts.Items.Clear()
            lvParts.EndUpdate()
            RequiredPartsInfo_Show()
            Cursor.Current = Cursors.Default
        End If
    End Sub

    Private Sub frmPeriodicCheckCard_B_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        ' The caller receives whatever _dlgRet holds, not the result implied by how the window was
        ' closed.
        DialogResult = _dlgRet
    End Sub

    Private Sub Label_Print()
        Dim labelData As New PeriodicCheckLabel
        With labelData
            .Init()
            .CategoryCode = _CardSourceValue.機器情報.カテゴリコード
            .EquipNo = _CardSourceValue.管理No
            .DateOfChecked = _CardSourceValue.点検終了日
            .CheckedHH = _CardSourceValue.点検時運転時間
            .DateOfNextCheck = _CardSourceValue.次回点検年月日
            ' Next due hours are the hours at this check plus the per-hours interval; for example,
            ' 1200 hours at check with a 500-hour interval gives 1700.
            .NextHH = _CardSourceValue.点検時運転時間 + _CardSourceValue.機器情報.n時間運転毎点検
            .CheckDivision = _CardSourceValue.定期点検名
            .OperatorName = _CardSourceValue.登録者ユーザ名
            .LabelWidth = GlobalDefinitions.Definitions.PTouchLabel.Width24
            .HistoryId = _CardSourceValue.定期点検履歴ID
            ' An interval of 0 means no hour-based schedule, so the label omits operating hours.
            If _CardSourceValue.機器情報.n時間運転毎点検 = 0 Then
                .ShowOperationHours = False
            Else
                .ShowOperationHours = True
            End If
        End With
        ReportPrint.Report_LabelPrint(GlobalDefinitions.Definitions.enm印刷帳票.定期点検情報ラベル, labelData, True)
    End Sub

    Private Sub CheckList_Add()
        ' The attachment list is reloaded afterwards so it reflects any change the checklist step
        ' made.
        AttachedFiles.PeriodicCheckList_Open(_CardSourceValue)
        AttachedFile_Load()
    End Sub

    Private Sub cmdSetStartTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetStartTime.Click
        ' Only the hour and minute are set here; the start date text is left as it is.
        nudStartHour.Value = Now.Hour
        nudStartMinute.Value = Now.Minute
    End Sub

    Private Sub cmdSetEndTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetEndTime.Click
        nudEndHour.Value = Now.Hour
        nudEndMinute.Value = Now.Minute
    End Sub

    Private Sub cmdGetNow_CheckStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetNow_CheckStart.Click
        ' The yyyy/MM/dd text is the date part that GetDateString_Start later combines with the
        ' hour and minute.
        txtCheckStartDateB.Text = Format(Now, "yyyy/MM/dd")
        nudStartHour.Value = Now.Hour
        nudStartMinute.Value = Now.Minute
    End Sub

    Private Sub cmdGetNow_CheckEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetNow_CheckEnd.Click
        txtCheckEndDateB.Text = Format(Now, "yyyy/MM/dd")
        nudEndHour.Value = Now.Hour
        nudEndMinute.Value = Now.Minute
    End Sub

    Private Sub optEval_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNone.CheckedChanged, optNG.CheckedChanged, optOK.CheckedChanged
        ' Exactly one of the three styles is applied, with the checked option highlighted: navy on
        ' light blue for OK, red on pink for NG, and black on dark gray for none.
        If optOK.Checked Then
            optOK.ForeColor = Color.Navy
            optNG.ForeColor = Color.DimGray
            optNone.ForeColor = Color.DimGray
            optOK.BackColor = Color.LightBlue
            optNG.BackColor = Color.LightGray
            optNone.BackColor = Color.LightGray
        ElseIf optNG.Checked Then
            optOK.ForeColor = Color.DimGray
            optNG.ForeColor = Color.Red
            optNone.ForeColor = Color.DimGray
            optOK.BackColor = Color.LightGray
            optNG.BackColor = Color.Pink
            optNone.BackColor = Color.LightGray
        Else
            optOK.ForeColor = Color.DimGray
            optNG.ForeColor = Color.DimGray
            optNone.ForeColor = Color.Black
            optOK.BackColor = Color.LightGray
            optNG.BackColor = Color.LightGray
            optNone.BackColor = Color.DarkGray
        End If
    End Sub

    Private Sub Card_Print(ByVal Preview As Boolean)
        ' Preview picks preview or direct print, and the form's own Modal property is passed
        ' through.
        ReportPrint.Report_Print(GlobalDefinitions.Definitions.enm印刷帳票.定期点検カード, _CardSourceValue, Preview, Modal, False)
    End Sub

    Private Sub lvCollaboration_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvCollaboration.DoubleClick
        ' A double-click with nothing selected does nothing.
        If lvCollaboration.SelectedItems.Count < 1 Then
            Exit Sub
        End If
        ' Each item's Tag holds the full path of its file.
        Dim filePath As String = CStr(lvCollaboration.SelectedItems(0).Tag)
        If File.Exists(filePath) Then
            Process.Start(filePath)
        Else
            MessageBox.Show("ファイルが見つかりません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub tsmiView_Collabo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiView_LargeIcon_Collabo.Click, tsmiView_SmallIcon_Collabo.Click, tsmiView_List_Collabo.Click, tsmiView_Tiling_Collabo.Click, tsmiView_Detail_Collabo.Click
        ' Each menu item's Tag holds the integer value of a View member; all five checks are
        ' cleared so only the clicked item stays checked.
        lvCollaboration.View = CType(CInt(CType(sender, ToolStripMenuItem).Tag), View)
        tsmiView_LargeIcon_Collabo.Checked = False
        tsmiView_SmallIcon_Collabo.Checked = False
        tsmiView_List_Collabo.Checked = False
        tsmiView_Tiling_Collabo.Checked = False
        tsmiView_Detail_Collabo.Checked = False
        CType(sender, ToolStripMenuItem).Checked = True
    End Sub

    Private Sub frmPeriodicCheckCard_B_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing
        If Not IsNothing(_CardSourceValue) Then
            ' A new card closed without saving has its already registered documents deleted by
            ' history ID, but only when the document list is not empty.
            If _CardSourceValue.AddNew And Not _IsSaved Then
                If lvDocuments.Items.Count > 0 Then
                    Dim ret As Integer = AttachedFiles.FileListCard_Delete_ByPeriodicCheckID(_CardSourceValue.定期点検履歴ID)
                    ' A return of -1 means the delete failed; the message is shown, but closing is
                    ' not cancelled.
                    If ret = -1 Then
                        MessageBox.Show("関連ドキュメントの削除に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        End If
    End Sub

    '定期点検選択_ValueChanged
    Private Sub cboPeriodicCheckInterval_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPeriodicCheckInterval.SelectedIndexChanged
        ' Ignored until loading finishes, so the combo's initial selection does not trigger
        ' refreshes or database reads.
        If _IsLoaded = False Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        ' Value 1 is shown from values already on the card and its equipment info, with no
        ' database read; any other value is looked up below.
        If cboPeriodicCheckInterval.SelectedValue = 1 Then
            If _CardSourceValue.予定されていた点検年月日 = Nothing Then
                Me.lblScheduledCheckDate.Text = ""
            Else
                Me.lblScheduledCheckDate.Text = Format(_CardSourceValue.予定されていた点検年月日, "yyyy/MM/dd")
            End If
            'ユーザー定期点検間隔を基準とした点検間隔の表示
            Me.lblCheckIntervalB_Base.Text = _CardSourceValue.機器情報.nヶ月毎点検.ToString
            'ユーザー定期点検間隔を基準とした前回点検日の表示
            If _CardSourceValue.機器情報.前回定期点検実施日 = Nothing Then
                ' With no previous periodic check, the purchase date is shown as the last check
                ' date.
                Me.lblLastCheckedDate.Text = Format(_CardSourceValue.機器情報.購入年月日, "yyyy/MM/dd")
            Else
                Me.lblLastCheckedDate.Text = Format(_CardSourceValue.機器情報.前回定期点検実施日, "yyyy/MM/dd HH:mm:ss")
            End If
            ' The alert panel simply follows the card's flag for no check since purchase.
            If _CardSourceValue.購入後点検未実施フラグ = False Then
                Me.pnlPeriodicAlertMsg.Visible = False
            Else
                Me.pnlPeriodicAlertMsg.Visible = True
            End If
            Cursor.Current = Cursors.Default
            Exit Sub
        End If
        ' The interval record is fetched by the selected value together with the card's 管理No.
        Dim t_PI As New PeriodicCheckInterval
        t_PI.Init()
        t_PI.管理No = _CardSourceValue.管理No
        Dim ret As Integer = ADO.GetData2Class(cboPeriodicCheckInterval.SelectedValue, t_PI, GlobalDefinitions.Definitions.クラス名.定期点検間隔クラス, Nothing)
        Cursor.Current = Cursors.Default
        ' On failure the labels keep their previous contents.
        If ret = -1 Then
            MessageBox.Show("定期点検情報の取得に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'ユーザー定期点検間隔を基準とした点検間隔の表示
        Me.lblCheckIntervalB_Base.Text = t_PI.定期点検間隔.ToString
        'ユーザー定期点検間隔を基準とした前回点検日の表示
        If t_PI.前回点検実施日 = Nothing Then
            ' No previous check on this interval falls back to the purchase date and shows the
            ' alert panel.
            Me.lblLastCheckedDate.Text = Format(CDate(_CardSourceValue.機器情報.購入年月日), "yyyy/MM/dd")
            pnlPeriodicAlertMsg.Visible = True
        Else
            Me.lblLastCheckedDate.Text = Format(t_PI.前回点検実施日, "yyyy/MM/dd HH:mm:ss")
            pnlPeriodicAlertMsg.Visible = False
        End If
        'ユーザー定期点検間隔を基準とした次回予定日の表示
        If t_PI.予定された点検日 = Nothing Then
            ' The scheduled date falls back to the purchase date plus the interval in months;
            ' DateAdd clamps to month end, so a purchase on January 31 with a 1-month interval
            ' gives the last day of February.
            t_PI.予定された点検日 = DateAdd(DateInterval.Month, t_PI.定期点検間隔, CDate(_CardSourceValue.機器情報.購入年月日))
        End If
        Me.lblScheduledCheckDate.Text = Format(t_PI.予定された点検日, "yyyy/MM/dd")
    End Sub

    Private Sub AttachedFiles_ViewChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLargeIcon.Click, tsmiSmallIcon.Click, tsmiList.Click, tsmiDetails.Click, tsmiTile.Click
        ' Unlike the collaboration view menu, this handler changes only the list view and leaves
        ' the menu check marks as they are.
        Dim viewMode As View = CType(CInt(CType(sender, ToolStripMenuItem).Tag), View)
        lvDocuments.View = viewMode
    End Sub

    Private Function GetDateString_Start() As String
        ' The hour and minute go in as plain numeric strings, for example "9" and "5", so any
        ' padding or validation depends on Common.GetDateString.
        Return Common.GetDateString(txtCheckStartDateB.Text, nudStartHour.Value.ToString, nudStartMinute.Value.ToString)
    End Function

    Private Function GetDateString_End() As String
        ' This is the end-time counterpart to GetDateString_Start, reading the end date text and
        ' the end hour and minute controls.
        Return Common.GetDateString(txtCheckEndDateB.Text, nudEndHour.Value.ToString, nudEndMinute.Value.ToString)
    End Function
End Class
