' Moves a machine from one status to another. Simple changes (waiting, in use) go through
' Status_Set, which loads the machine, asks for confirmation and writes the change directly.
' Repair, periodic check, daily check and disposal instead prepare a history card from the
' machine's current state. They hand that card to a modal card form and return the form's result.
' Periodic checks take three steps: pick a mode, check that the machine has an interval for it,
' then build the card.
Option Explicit On
Imports GlobalDefinitions

Module StatusChange

    ''' <summary>
    ''' 待機中(新規・通常運用 使い捨て)
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function StatusWait_Set(ByVal EquipNo As String, ByVal IsAddNew As Boolean) As System.Windows.Forms.DialogResult
        ' Delegates to the shared confirm-and-write path with the waiting status.
        Return Status_Set(EquipNo, Definitions.enmステータス.待機中)
    End Function

    ''' <summary>
    ''' 待機中(見直し・通常運用、使い捨て)
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function StatusStandby_Set(ByVal EquipNo As String, ByVal IsAddNew As Boolean) As System.Windows.Forms.DialogResult

    End Function

    ''' <summary>
    ''' 修理中
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function StatusRepair_Set(ByVal EquipNo As String, ByVal CauseCode As Integer) As System.Windows.Forms.DialogResult
        Dim frm As frmRepairCard
        Dim tmpCard As MaintenanceCard
        Dim lngRet As Integer = 0

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        tmpCard = New MaintenanceCard
        ' Loads the repair history card for the machine; only -1 is treated as failure.
        lngRet = ADO.GetData2Class(EquipNo, tmpCard, Definitions.クラス名.故障履歴)
        If lngRet = -1 Then
            MessageBox.Show("情報を取得できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return System.Windows.Forms.DialogResult.Cancel
        End If

        ' Always starts a new history entry; which fields are filled below depends on the
        ' machine's current status.
        tmpCard.AddNew = True

        '' 修理中へ
        Select Case tmpCard.ステータスコード
            Case Definitions.enmステータス.通常運用
                If CauseCode = -1 Then
                    tmpCard.発生原因コード = -99
                    tmpCard.対応区分コード = -99
                    tmpCard.IsRepair = True
                    tmpCard.対応結果コード = -99
                Else
                    tmpCard.発生原因コード = CauseCode
                    tmpCard.対応結果コード = -99
                    tmpCard.対応区分コード = 1
                End If
            Case Definitions.enmステータス.見直し
                tmpCard.発生原因コード = -99
                tmpCard.発生原因 = Definitions.enmステータス.見直し.ToString
                tmpCard.対応区分コード = -99
                tmpCard.対応区分 = ""
                tmpCard.対応結果コード = -1
                tmpCard.IsRepair = True
            Case Definitions.enmステータス.受入検査
                tmpCard.発生原因コード = 100
                tmpCard.発生原因 = Definitions.enmステータス.受入検査.ToString
                tmpCard.対応区分コード = -99
                tmpCard.対応区分 = ""
                tmpCard.対応結果コード = -1
                tmpCard.IsRepair = True
            Case Definitions.enmステータス.修理中
                tmpCard.発生原因コード = 299
                tmpCard.発生原因 = Definitions.enmステータス.修理中.ToString
                tmpCard.対応区分コード = -99
                tmpCard.対応区分 = ""
                tmpCard.対応結果コード = -1
                tmpCard.IsRepair = True
            ' This Case has no statements, so the card stays as loaded and goes on to the form.
            ' Statuses not listed here continue the same way; only waiting-for-disposal is
            ' refused.
            Case Definitions.enmステータス.搬入設置
            Case Definitions.enmステータス.廃棄待ち
                MessageBox.Show("現在のステータスでは修理中にできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return System.Windows.Forms.DialogResult.Cancel
        End Select

        '' 修理中
        frm = New frmRepairCard
        With frm
            .CardSource = tmpCard
            ' The function returns the repair form's dialog result.
            StatusRepair_Set = .ShowDialog()
            .Dispose()
        End With

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
    End Function

    ''' <summary>
    ''' 定期点検モードを指定する
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function StatusPeriodicCheck_ModeSelect(ByVal EquipNo As String) As System.Windows.Forms.DialogResult
        Dim frm As frmSelPeriodicCheck
        Dim intMode As Integer

        '' モード選択
        frm = New frmSelPeriodicCheck
        With frm
            ' Cancelling the mode dialog returns Cancel here; the form is disposed on both paths.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                intMode = .SelectedValue
            Else
                .Dispose()
                Return Windows.Forms.DialogResult.Cancel
            End If
            .Dispose()
        End With


        ' The integer selection is converted to the enum for the eligibility check, which shows
        ' its own message when the machine does not qualify.
        If Not IsPeriodicCheckRange(EquipNo, intMode) Then Return Windows.Forms.DialogResult.Cancel

        Dim Mode As Definitions.定期点検

        '' 対象判定
        Select Case intMode
            Case 101
                Mode = Definitions.定期点検.一定運転時間毎時間
                Return StatusPeriodicCheck_Set(EquipNo, Mode)
            Case 102
                Mode = Definitions.定期点検.一定期間毎点検
                Return StatusPeriodicCheck_Set(EquipNo, Mode)
            Case Else
                Return Windows.Forms.DialogResult.Cancel
        End Select
    End Function

    Public Function IsPeriodicCheckRange(ByVal EquipNo As String, ByVal mode As Definitions.定期点検) As Boolean
        Dim _Machine As MEMachine
        Dim lngRet As Integer

        _Machine = New MEMachine
        lngRet = ADO.GetData2Class(EquipNo, _Machine, Definitions.クラス名.機器情報, Nothing)
        ' Return values -1 and -9 are treated as lookup failures; anything else is taken to mean
        ' the machine was loaded.
        If lngRet <> -1 And lngRet <> -9 Then
            Select Case mode
                Case Definitions.定期点検.一定期間毎点検
                    Dim flagRange As Boolean = False
                    ' The machine qualifies if any element of the monthly interval array differs
                    ' from Nothing (zero for a numeric element). Intervals 0, 0, 6 qualify; all
                    ' zeros do not.
                    For i = 0 To _Machine.nヶ月毎点検間隔.Length - 1
                        If _Machine.nヶ月毎点検間隔(i) <> Nothing Then
                            flagRange = True
                            Exit For
                        End If
                    Next
                    If flagRange = False Then
                        MessageBox.Show("この機器は 一定期間毎点検 対象外です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        IsPeriodicCheckRange = False
                    Else
                        IsPeriodicCheckRange = True
                    End If
                Case Definitions.定期点検.一定運転時間毎時間
                    ' Same test for the running-hours interval: an unset value means the machine
                    ' is not eligible.
                    If _Machine.n時間運転毎点検 = Nothing Then
                        MessageBox.Show("この機器は 一定運転時間毎点検 対象外です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        IsPeriodicCheckRange = False
                    Else
                        IsPeriodicCheckRange = True
                    End If
                ' Other modes leave the result at its default, False, without a message.
                Case Else

            End Select
        Else
            MessageBox.Show("この機器情報の取得に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            IsPeriodicCheckRange = False
        End If

        _Machine = Nothing
    End Function

    ''' <summary>
    ''' 定期点検へ
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function StatusPeriodicCheck_Set(ByVal EquipNo As String, ByVal Mode As Definitions.定期点検) As System.Windows.Forms.DialogResult
        ' Bound early: late binding sees only Public members, and MEMachine.ステータス is Friend.
        Dim historyCard As PeriodicHistory
        Dim slotNo As Integer
        Dim flag As Boolean

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        '' 点検履歴
        historyCard = New PeriodicHistory

        '' 初期化
        historyCard.Init()

        ' A new history entry. Both the mode's code and its enum name are stored, and the name is
        ' reused in the refusal message below.
        historyCard.AddNew = True
        historyCard.管理No = EquipNo
        historyCard.定期点検コード = Mode
        historyCard.定期点検名 = Mode.ToString()

        '' ステータスチェック
        Select Case historyCard.機器情報.ステータス
            Case Definitions.enmステータス.通常運用
                flag = True
            Case Definitions.enmステータス.受入検査, Definitions.enmステータス.修理中, Definitions.enmステータス.搬入設置, Definitions.enmステータス.見直し, Definitions.enmステータス.廃棄待ち
                flag = False
        End Select
        ' Only a machine in normal use may start a periodic check. Every other status leaves flag
        ' False and returns Cancel.
        If flag = False Then
            MessageBox.Show("現在のステータスでは " & historyCard.定期点検名 & " できません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return System.Windows.Forms.DialogResult.Cancel
        End If

        '' 点検開始日
        historyCard.点検開始日 = Now

        '' 点検時運転時間
        historyCard.点検時運転時間 = historyCard.機器情報.現運転時間

        '' 点検終了日
        historyCard.点検終了日 = Nothing

        '' 前回点検終了日取得
        If historyCard.機器情報.前回定期点検実施日 = Nothing Then
            '' 購入後点検未実施
            historyCard.購入後点検未実施フラグ = True

            '' 前回定期点検は購入日とみなす
            historyCard.機器情報.前回定期点検実施日 = historyCard.機器情報.購入年月日

            ' With no earlier check, the purchase date is written as the last check, and the
            ' scheduled date is the purchase date plus the monthly interval. An interval of 6
            ' turns an April purchase into an October date. DateAdd moves a day past the target
            ' month's end back to its last day.
            historyCard.予定されていた点検年月日 = DateAdd(DateInterval.Month, historyCard.機器情報.nヶ月毎点検, CDate(historyCard.機器情報.購入年月日))

        Else
            historyCard.購入後点検未実施フラグ = False

            ' Otherwise the scheduled date is the recorded last check plus the monthly interval.
            historyCard.予定されていた点検年月日 = DateAdd(DateInterval.Month, historyCard.機器情報.nヶ月毎点検, historyCard.機器情報.前回定期点検実施日)

        End If

        '' ユーザ情報
        historyCard.登録者ユーザコード = Definitions.LOGINInfo.UserCode
        ' The registering user's code, name and login name all come from the current login.
        historyCard.登録者ユーザ名 = Definitions.LOGINInfo.UserName
        historyCard.登録者ログイン名 = Definitions.LOGINInfo.LoginName


        ''''開始時の処置

        '点検備考に点検終了時にもっていく情報だけを一旦格納せず、ここにすべての情報を格納しておく
        historyCard.定期点検履歴備考 = ""

        '' モード別表示
        Select Case Mode
            ' Running-hours mode uses card form A and fixed-period mode uses card form B. Both are
            ' centred on screen, and the function returns the form's result.
            Case Definitions.定期点検.一定運転時間毎時間
                Dim frm As frmPeriodicCheckCard_A
                frm = New frmPeriodicCheckCard_A
                With frm
                    .CardSource = historyCard
                    '' ステータス情報更新
                    .StartPosition = FormStartPosition.CenterScreen
                    StatusPeriodicCheck_Set = .ShowDialog()
                    .Dispose()
                End With

            Case Definitions.定期点検.一定期間毎点検
                Dim frm As frmPeriodicCheckCard_B
                frm = New frmPeriodicCheckCard_B
                With frm
                    .CardSource = historyCard
                    '' ステータス情報更新
                    .StartPosition = FormStartPosition.CenterScreen
                    StatusPeriodicCheck_Set = .ShowDialog()
                    .Dispose()
                End With
        End Select

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

        ' OK and Cancel are normal outcomes; any other dialog result is reported as a failed
        ' status update.
        Select Case StatusPeriodicCheck_Set
            Case DialogResult.OK
            Case DialogResult.Cancel
            Case Else
                MessageBox.Show("ステータス情報の更新に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
    End Function

    ''' <summary>
    ''' 日常点検へ
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function StatusDailyCheck_Set(ByVal EquipNo As String) As System.Windows.Forms.DialogResult
        Dim frm As frmDailyCheckCard
        Dim historyCard As StatusCard

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        '' ステータス履歴
        historyCard = New StatusCard

        '' 初期化
        historyCard.Init()

        ' Always a new status history row for this machine, starting now.
        historyCard.IsAddNew = True
        historyCard.EquipCode = EquipNo
        ' After a daily check the status becomes normal use if the machine is under review;
        ' otherwise it keeps its current status.
        historyCard.DateOfStart = Now

        '' ステータスコード
        If historyCard.EquipInfo.ステータス = Definitions.enmステータス.見直し Then historyCard.StatusCode_After = Definitions.enmステータス.通常運用 Else historyCard.StatusCode_After = historyCard.EquipInfo.ステータス

        '' 待機区分コード
        historyCard.StandbyDivisionCode = -99

        '' ユーザ情報
        historyCard.UserCode = Definitions.LOGINInfo.UserCode

        '' 日常点検
        frm = New frmDailyCheckCard
        With frm
            .CardSource = historyCard
            StatusDailyCheck_Set = .ShowDialog()
            .Dispose()
        End With

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

    End Function

    ''' <summary>
    ''' 廃棄済へ
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function StatusAbondon_Set(ByVal EquipNo As String, ByVal IsAddNew As Boolean) As System.Windows.Forms.DialogResult
        Dim frm As frmAbandonmentCard
        Dim historyCard As StatusCard

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        '' ステータス履歴
        historyCard = New StatusCard

        '' 初期化
        historyCard.Init()

        ' The caller decides whether this is a new disposal entry; the reason code starts at -99
        ' until chosen in the form.
        historyCard.IsAddNew = IsAddNew
        historyCard.EquipCode = EquipNo
        historyCard.DateOfStart = Now

        '' 設定
        historyCard.AbandonmentReasonCode = -99

        '' ユーザ情報
        historyCard.UserCode = Definitions.LOGINInfo.UserCode

        '' 廃棄
        frm = New frmAbandonmentCard
        With frm
            .CardSource = historyCard
            StatusAbondon_Set = .ShowDialog()
            .Dispose()
        End With

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
    End Function

    ''' <summary>
    ''' 通常運用中へ
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function StatusUsing_Set(ByVal EquipNo As String) As System.Windows.Forms.DialogResult
        ' The in-use status goes through the same confirm-and-write path as waiting.
        Return Status_Set(EquipNo, Definitions.enmステータス.使用中)
    End Function

    ''' <summary>
    ''' Asks, then records the change of the machine to AfterStatus (SP_SetStatus through
    ''' ADO.UpdateStatus). OK when the status was written.
    ''' </summary>
    Private Function Status_Set(ByVal EquipNo As String, ByVal AfterStatus As Definitions.enmステータス) As System.Windows.Forms.DialogResult
        Dim machine As New MEMachine
        ' Only a return of exactly 1 counts as a loaded machine here, a stricter test than the -1
        ' check used by the card-based paths.
        If ADO.GetData2Class(EquipNo, machine, Definitions.クラス名.機器情報, Nothing) <> 1 Then
            MessageBox.Show("この機器情報の取得に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return System.Windows.Forms.DialogResult.Cancel
        End If
        ' Any answer other than Yes returns Cancel without writing anything.
        If MessageBox.Show("この機器を " & Common.GetStatusName(AfterStatus) & " にしますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then
            Return System.Windows.Forms.DialogResult.Cancel
        End If

        With machine
            ' The machine's current status is sent as the before-status, and its management and
            ' deployment department codes and names are passed as read. A positive return counts
            ' as a successful write.
            If ADO.UpdateStatus(EquipNo, .ステータス, AfterStatus, Now, -1, -1, .管理部署コード, .管理部署名, .配備部署コード, .配備部署名, -1, "", Definitions.LOGINInfo.UserCode, "") > 0 Then
                Return System.Windows.Forms.DialogResult.OK
            End If
        End With
        MessageBox.Show("ステータス情報の更新に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return System.Windows.Forms.DialogResult.Cancel
    End Function

    ''' <summary>
    ''' 機器の再生
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function RebornEquipment(ByVal EquipNo As String) As Integer
        Dim lngRet As Integer
        Dim strMsg As String
        Dim strEquipInfo As String
        Dim machine As MEMachine

        machine = New MEMachine
        lngRet = ADO.GetData2Class(EquipNo, machine, Definitions.クラス名.機器情報, Nothing)
        ' Returns -1 when the machine cannot be loaded and -2 when the user declines or the
        ' password is not accepted. Otherwise it returns the result of ADO.Equip_Reborn, where 0
        ' is the success case.
        If lngRet <> 1 Then
            MessageBox.Show("処理できません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End If


        '' 機器再生の確認ダイアログ
        strMsg = "この機器を 廃棄済 から 待機中 に戻しますか？" + vbCrLf + vbCrLf

        '' 機器情報を追加
        strEquipInfo = "廃棄年月日 : " & vbTab & machine.ステータス開始日.ToString("yyyy/MM/dd HH:mm:ss") & vbCrLf +
                       "管理No : " & vbTab & vbTab & EquipNo & vbCrLf +
                       "機器名称 : " & vbTab & machine.機器名称 & vbCrLf +
                       "メーカ : " & vbTab & vbTab & machine.メーカー名 & vbCrLf +
                       "型式 : " & vbTab & vbTab & machine.型式 & vbCrLf +
                       "製造No／LotNo : " & vbTab & machine.製造No & vbCrLf +
                       "仕入先 : " & vbTab & vbTab & machine.仕入先名

        ' The confirmation gives the status start date as the disposal date, then the number,
        ' name, maker, model, serial or lot number and supplier, aligned with tabs.
        strMsg = strMsg + strEquipInfo

        Select Case MessageBox.Show(strMsg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            Case Windows.Forms.DialogResult.Yes
            Case Else
                Return -2
        End Select

        '' パスワード確認
        If Common.EnterPassword("データ操作用パスワードを入力してください。", Nothing, False, False) = False Then
            ' The password is asked for only after the confirmation, and a failed entry returns
            ' the same -2 as declining.
            Return -2
        End If

        Cursor.Current = Cursors.WaitCursor

        '' 再生
        lngRet = ADO.Equip_Reborn(EquipNo)

        Cursor.Current = Cursors.Default

        ' Only 0 shows the success message; other values go back to the caller with no message
        ' here.
        If lngRet = 0 Then
            MessageBox.Show("[廃棄済] から [待機中] に更新しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Return lngRet

    End Function

End Module
