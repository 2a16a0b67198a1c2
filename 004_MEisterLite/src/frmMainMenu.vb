''' <summary>
''' Main menu form for looking up one piece of equipment by its number and running operations on it.
''' The constructor turns the logged-in user's authority code into a set of permission flags. Typing
''' or scanning a number and pressing Enter, or picking it from the list, runs EquipInfo_Show, which
''' loads the record into _formSource, shows it and remembers the number in _EquipNo_Got. Each
''' operation handler checks that the combo text still matches _EquipNo_Got before it opens its
''' dialog, and most then reload the record. Commands are set in two steps: SetCommands_Enable
''' decides by record state and status, then SetCommands_ApplyAuthority ANDs in the permission
''' flags. Closing asks for confirmation and either ends the application or logs off back to the
''' login form.
''' </summary>
Public Class frmMainMenu
    ''' <summary>
    ''' Set by the log-off and quit menu items just before Me.Close(), and read by FormClosing to
    ''' choose the confirmation text and what follows.
    ''' </summary>
    Public Enum _enmCloseMode
        LogOff
        Quit
    End Enum
    ''' <summary>
    ''' Each member takes its value from the matching GlobalDefinitions 定期点検 member, so the two can
    ''' be converted by a numeric cast.
    ''' </summary>
    Public Enum 定期点検区分
        基本点検 = GlobalDefinitions.Definitions.定期点検.一定運転時間毎点検
        形態点検 = GlobalDefinitions.Definitions.定期点検.一定期間毎点検
    End Enum
    ''' <summary>
    ''' KeyUp treats combo text shorter than this as incomplete and clears the shown record. For
    ''' example, "12345" (5 characters) clears it, while a sixth character leaves the display alone
    ''' until Enter or a list pick loads it.
    ''' </summary>
    Private Const CommandInput_MaxLength As Integer = 6

    ''' <summary>
    ''' Current record. It is Nothing after KeyUp sees a short number, an empty initialised
    ''' MEMachine after EquipInfo_Init, and the loaded record after a successful lookup.
    ''' SetCommands_Enable treats Nothing as its own case.
    ''' </summary>
    Private _formSource As MEMachine

    ''' <summary>
    ''' Equipment number of the last successful load; it is set only in EquipInfo_Show's success
    ''' branch. Operations compare the combo text against it, so a number typed but not yet loaded
    ''' cannot be acted on.
    ''' </summary>
    Private _EquipNo_Got As String = ""
    Private _dlgRet As DialogResult = DialogResult.Cancel
    ''' <summary>
    ''' One ToolTip instance is reused for the infection mark, so showing many records reconfigures
    ''' the same tooltip instead of creating new ones.
    ''' </summary>
    Private _tltpBioHazarding As New ToolTip
    ''' <summary>
    ''' While False, SelectedIndexChanged does nothing, so repopulating the list and resetting the
    ''' selection during ComboBoxes_Load does not start lookups.
    ''' </summary>
    Private _IsComboBoxLoaded As Boolean = False 'データ読込のばたつきを防止するためのフラグ
    ''' <summary>
    ''' Defaults to Quit, so closing from the title bar asks whether to exit rather than whether to
    ''' log off.
    ''' </summary>
    Private _CloseMode As _enmCloseMode = _enmCloseMode.Quit

    ''' <summary>
    ''' Status-bar hint shown at start and restored by SomeButton_MouseLeave after a button hint.
    ''' </summary>
    Private _DefaultMessage As String = "バーコードを読み取ってください。"

    '権限により利用可能な操作
    Private _AllowShowDetail As Boolean = False
    ''' <summary>
    ''' These flags are set once in the constructor from the authority code and are never changed
    ''' afterwards. They all default to False, so an unrecognised authority leaves every permission
    ''' off.
    ''' </summary>
    Private _AllowDailyCheckEntry As Boolean = False
    Private _AllowDailyCheckHistory As Boolean = False
    Private _AllowPeriodicCheckEntry As Boolean = False
    Private _AllowPeriodicCheckHistory As Boolean = False
    Private _AllowRepairEntry As Boolean = False
    Private _AllowRepairHistory As Boolean = False
    Private _AllowAbandonEntry As Boolean = False
    Private _AllowReborn As Boolean = False
    Private _AllowEquipList As Boolean = False
    Private _AllowSchedule_Yearly As Boolean = False
    Private _AllowSystemMaintenance As Boolean = False


#Region "初期化系"
    ''' <summary>
    ''' Builds the form, registers it as the global main form, fits it to the screen, derives the
    ''' permissions and applies them to the commands.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        MEisterLite.Classes.UiUtil.InitializeForm(Me)

        ' この変数を未初期化状態にしておくと、
        ' どこからでもメインフォームにアクセスする手段がない。
        AppDefinitions.GfrmMain = Me

        ' The status bar shows the default hint, the user name and the numeric authority code.
        tsslblInfo.Text = _DefaultMessage
        tsslblLoginUserName.Text = "ログインユーザ:" & GlobalDefinitions.Definitions.LOGINInfo.UserName
        tsslblAuthority.Text = "権限:" & GlobalDefinitions.Definitions.LOGINInfo.AuthorityCode.ToString

        ' Focus starts in the equipment number combo so a barcode scan goes straight into it.
        Me.ActiveControl = Me.mcboEquipNo

        '画面幅が1024以下なら
        If Screen.PrimaryScreen.WorkingArea.Width <= 1024 Then
            ' On a working area 1024 pixels wide or narrower, the form takes the full working-area
            ' width, whatever its designed width. For example, an 800-pixel area gives an
            ' 800-pixel form.
            Me.Width = Screen.PrimaryScreen.WorkingArea.Width
        End If

        '画面高が設定されているY座標位置+Formの大きさを越えるなら
        If Me.Height > Screen.PrimaryScreen.WorkingArea.Height Then
            ' Height is only reduced, and only when the form is taller than the working area.
            Me.Height = Screen.PrimaryScreen.WorkingArea.Height
        End If

        ' There are three tiers. Supervisor and both ME centre roles get everything. The tool
        ' administrator gets everything except system maintenance. A general user gets only the
        ' detail view plus daily, periodic and repair entry and history. Any other code gets
        ' nothing.
        Select Case GlobalDefinitions.Definitions.LOGINInfo.AuthorityCode
            Case GlobalDefinitions.Definitions.権限.スーパーバイザー,
                 GlobalDefinitions.Definitions.権限.MEセンター責任者,
                 GlobalDefinitions.Definitions.権限.MEセンター
                _AllowShowDetail = True
                _AllowDailyCheckEntry = True
                _AllowDailyCheckHistory = True
                _AllowPeriodicCheckEntry = True
                _AllowPeriodicCheckHistory = True
                _AllowRepairEntry = True
                _AllowRepairHistory = True
                _AllowAbandonEntry = True
                _AllowReborn = True
                _AllowEquipList = True
                _AllowSchedule_Yearly = True
                _AllowSystemMaintenance = True

            Case GlobalDefinitions.Definitions.権限.ツール管理者
                _AllowShowDetail = True
                _AllowDailyCheckEntry = True
                _AllowDailyCheckHistory = True
                _AllowPeriodicCheckEntry = True
                _AllowPeriodicCheckHistory = True
                _AllowRepairEntry = True
                _AllowRepairHistory = True
                _AllowAbandonEntry = True
                _AllowReborn = True
                _AllowEquipList = True
                _AllowSchedule_Yearly = True
                _AllowSystemMaintenance = False

            Case GlobalDefinitions.Definitions.権限.一般ユーザ
                _AllowShowDetail = True
                _AllowDailyCheckEntry = True
                _AllowDailyCheckHistory = True
                _AllowPeriodicCheckEntry = True
                _AllowPeriodicCheckHistory = True
                _AllowRepairEntry = True
                _AllowRepairHistory = True
                _AllowAbandonEntry = False
                _AllowReborn = False
                _AllowEquipList = False
                _AllowSchedule_Yearly = False
                _AllowSystemMaintenance = False

            Case Else
                _AllowShowDetail = False
                _AllowDailyCheckEntry = False
                _AllowDailyCheckHistory = False
                _AllowPeriodicCheckEntry = False
                _AllowPeriodicCheckHistory = False
                _AllowRepairEntry = False
                _AllowRepairHistory = False
                _AllowAbandonEntry = False
                _AllowReborn = False
                _AllowEquipList = False
                _AllowSchedule_Yearly = False
                _AllowSystemMaintenance = False
        End Select

        ' The detail and system-maintenance buttons are hidden when not permitted. Other commands
        ' stay visible and are only disabled through SetCommands_ApplyAuthority.
        btnShowDetail.Visible = _AllowShowDetail
        btnSystemMaintenance.Visible = _AllowSystemMaintenance
        ' Applied here to the designer's initial enabled states; it is applied again whenever
        ' SetCommands_Enable runs.
        SetCommands_ApplyAuthority()


        'テスト版
        Me.Text = "メインメニュー - MEister LE"
        ' In a demo run, the remaining trial days are appended to the title.
        If Authorization.Values.IsDemoRun = True Then
            Me.Text &= " (体験版 残り" & CStr(Authorization.Values.RemainDays) & "日)"
        End If
    End Sub

    ''' <summary>
    ''' Reloads the equipment list and resets the form to "no record". The loaded flag is cleared
    ''' first and set again last, so the list fill, the text clear and the SelectedIndex = -1 reset
    ''' fire no lookup.
    ''' </summary>
    Private Sub ComboBoxes_Load()
        _IsComboBoxLoaded = False

        ComboBoxes.Load(GlobalDefinitions.Definitions.DataSource.MsAccess07, mcboEquipNo)

        ' With auto-adjust, the drop-down shows whole items only. Otherwise it uses the fixed
        ' pixel height from the stored settings.
        If GlobalDefinitions.Definitions.REGInfo._Combobox_DropDownHeightMode = GlobalDefinitions.Definitions.DropDownHeightMode.AutoAdjust Then
            Me.mcboEquipNo.IntegralHeight = True
        Else
            Me.mcboEquipNo.IntegralHeight = False
            Me.mcboEquipNo.DropDownHeight = GlobalDefinitions.Definitions.REGInfo._Combobox_DropDownHeight
        End If

        '行#0の機器情報を一旦消去
        EquipInfo_Init()

        'ボタン群をすべて無効化
        SetCommands_Enable(False)

        ' This clears the number EquipInfo_Init wrote back from the empty record, and deselects
        ' any list item while the flag is still False.
        mcboEquipNo.Text = ""
        mcboEquipNo.SelectedIndex = -1
        _IsComboBoxLoaded = True
    End Sub


    ''' <summary>
    ''' Reloads the list when the form is reactivated, but only if _ComboBoxesNeedToReload was set
    ''' to True. It then clears the flag so the next activation does not reload again.
    ''' </summary>
    Private Sub frmMainMenu_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If _ComboBoxesNeedToReload = True Then
            ComboBoxes_Load()
            _ComboBoxesNeedToReload = False
        End If
    End Sub

    ''' <summary>
    ''' Manual refresh also clears the pending-reload flag, since the list is now current.
    ''' </summary>
    Private Sub btnRefreshCombo_Click(sender As Object, e As EventArgs) Handles btnRefreshCombo.Click
        ComboBoxes_Load()
        _ComboBoxesNeedToReload = False
    End Sub

    ''' <summary>
    ''' Asks for confirmation. Button2 (No) is the default, so pressing Enter by accident does not
    ''' close the form.
    ''' </summary>
    Private Sub frmMainMenu_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' For quit, No cancels the close. Yes runs End, which stops the application at once
        ' instead of letting the close finish normally.
        If _CloseMode = _enmCloseMode.Quit Then
            If MessageBox.Show("終了しますか？", "確認 - MEister LE", MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question,
                               MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
                _CloseMode = _enmCloseMode.Quit
            Else
                End
            End If
        Else
            ' For log-off, Yes lets the close go ahead and FormClosed then closes the other forms.
            ' No cancels the close and resets the mode to Quit, so a later title-bar close is
            ' treated as quitting.
            If MessageBox.Show("ログオフしますか？", "確認 - MEister LE", MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question,
                               MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
                _CloseMode = _enmCloseMode.Quit
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks OpenForms from the end because each Close removes an entry, which would shift the
    ''' indexes of a forward loop. Forms are matched by Name, so any form sharing the login form's
    ''' name is kept as well.
    ''' </summary>
    Private Sub frmMainMenu_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'ログインフォームだけ残し、他を閉じる
        For i As Integer = My.Application.OpenForms.Count - 1 To 0 Step -1
            If My.Application.OpenForms(i).Name <> AppDefinitions.GfrmLogin.Name Then
                My.Application.OpenForms(i).Close()
            End If
        Next
    End Sub
#End Region

#Region "管理No"
    ''' <summary>
    ''' Enter on a non-empty combo loads the record. Empty text is ignored, so no lookup runs for a
    ''' blank number.
    ''' </summary>
    Private Sub mcboEquipNo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles mcboEquipNo.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If String.IsNullOrEmpty(mcboEquipNo.Text) = True Then
                    Exit Sub
                End If

                EquipInfo_Show()

        End Select
    End Sub

    ''' <summary>
    ''' Picking an item from the list loads it, except during ComboBoxes_Load, which keeps the flag
    ''' False.
    ''' </summary>
    Private Sub mcboEquipNo_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles mcboEquipNo.SelectedIndexChanged
        '機器一覧からの選択を有効に
        If Me._IsComboBoxLoaded = False Then
            Exit Sub
        End If

        Me.EquipInfo_Show()
    End Sub

    ''' <summary>
    ''' Any key release that leaves fewer than CommandInput_MaxLength characters drops the record
    ''' and disables commands. Longer text is left as is and is only loaded by Enter or a list pick.
    ''' </summary>
    Private Sub mcboEquipNo_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles mcboEquipNo.KeyUp
        If mcboEquipNo.Text.Length < CommandInput_MaxLength Then
            _formSource = Nothing
            SetCommands_Enable(False)
            ' Passing True keeps what the user has typed in the combo while the other fields are
            ' blanked.
            EquipInfo_Init(True)
        Else


        End If
    End Sub
#End Region

    ''' <summary>
    ''' Replaces _formSource with a freshly initialised MEMachine and displays it, which blanks the
    ''' labels and the alert. When EquipNoSkip is True, the typed text is copied into 管理No so that
    ''' EquipInfo_ShowDisplay writes it back, and the caret goes to the end. For example, typed
    ''' "123" stays "123" with the caret after the 3, so typing can continue.
    ''' </summary>
    Private Sub EquipInfo_Init(Optional EquipNoSkip As Boolean = False)
        Cursor.Current = Cursors.WaitCursor

        _formSource = New MEMachine
        _formSource.Init()
        If EquipNoSkip = True Then
            _formSource.管理No = mcboEquipNo.Text

        End If

        EquipInfo_ShowDisplay()
        ' EquipInfo_ShowDisplay fills these two labels from the empty record, and they are blanked
        ' here afterwards.
        lblManagementPost.Text = ""
        lblStatus.Text = ""


        Me.ActiveControl = mcboEquipNo
        If EquipNoSkip = True Then
            mcboEquipNo.SelectionStart = mcboEquipNo.Text.Length
        End If

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Normalises the number, loads the record by it and acts on the result code: 1 shows it and
    ''' enables commands, -1 or -9 shows an error. Any other code changes nothing except the cursor
    ''' and the selection, so commands keep their earlier state.
    ''' </summary>
    Public Sub EquipInfo_Show()
        Cursor.Current = Cursors.WaitCursor

        ' The combo text is replaced with EquipNoZeroSuppression's result before the lookup. The
        ' loaded record and _EquipNo_Got therefore use this normalised form, and
        ' ChkEquipNoBeforeOperation compares against it.
        mcboEquipNo.Text = EquipNoZeroSuppression(mcboEquipNo.Text)

        Dim wkEquipNo As String = mcboEquipNo.Text
        _formSource = New MEMachine
        ' A new MEMachine is passed for GetData2Class to fill. On failure, _formSource is left
        ' holding this object rather than the previous record.
        Select Case ADO.GetData2Class(wkEquipNo, _formSource, GlobalDefinitions.Definitions.クラス名.MEMachine, Nothing)
            Case 1 '取得
                EquipInfo_ShowDisplay()
                SetCommands_Enable(True)
                _EquipNo_Got = mcboEquipNo.Text

            Case -1 '取得失敗
                SetCommands_Enable(False)
                MessageBox.Show("機器情報を取得できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                mcboEquipNo.SelectAll()
                mcboEquipNo.Select()

            Case -9 'データなし
                SetCommands_Enable(False)
                MessageBox.Show("該当する機器情報が見つかりません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' EquipInfo_Init redisplays an empty record, which blanks the combo, so the
                ' searched number is put back afterwards for the user to correct.
                EquipInfo_Init()
                SetCommands_Enable(False)
                mcboEquipNo.Text = wkEquipNo
                mcboEquipNo.SelectAll()
                mcboEquipNo.Select()

            Case Else

        End Select

        Cursor.Current = Cursors.Default

        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub

    ''' <summary>
    ''' Copies _formSource into the labels, status colour, alert and infection mark. It also runs
    ''' for the empty record from EquipInfo_Init, which is how the display gets cleared.
    ''' </summary>
    Private Sub EquipInfo_ShowDisplay()
        With _formSource

            mcboEquipNo.Text = .管理No
            lblStatus.Text = GetStatusName(.ステータス)

            ' Reborn is enabled only for discarded equipment and only when the user's authority
            ' allows it.
            If .ステータス = GlobalDefinitions.Definitions.enmステータス.廃棄済 Then
                btnReborn.Enabled = _AllowReborn
            Else
                btnReborn.Enabled = False
            End If

            ' The status label takes the text colour of the button for the related operation:
            ' periodic check, repair or discard. Any other status uses the system info-text
            ' colour.
            Select Case .ステータス
                Case GlobalDefinitions.Definitions.enmステータス.定期点検中
                    lblStatus.ForeColor = btnPeriodicCheckEntry.ForeColor
                Case GlobalDefinitions.Definitions.enmステータス.定期点検依頼中
                    lblStatus.ForeColor = btnPeriodicCheckEntry.ForeColor
                Case GlobalDefinitions.Definitions.enmステータス.付属品待ち, GlobalDefinitions.Definitions.enmステータス.修理中
                    lblStatus.ForeColor = btnRepairEntry.ForeColor
                Case GlobalDefinitions.Definitions.enmステータス.廃棄済
                    lblStatus.ForeColor = btnAbandonEntry.ForeColor
                Case Else
                    lblStatus.ForeColor = SystemColors.InfoText
            End Select

            lblManagementPost.Text = .管理部署名
            ' Category text joins the non-blank levels with "/". For example, "A", "B", "" gives
            ' "A/B", "A", "B", "C" gives "A/B/C", and all three blank gives an empty label.
            If .カテゴリ名 = "" And .サブカテゴリ名1 = "" And .サブカテゴリ名2 = "" Then
                lblCategory.Text = ""
            Else
                If .サブカテゴリ名2 = "" Then
                    lblCategory.Text = .カテゴリ名 & "/" & .サブカテゴリ名1
                Else
                    lblCategory.Text = .カテゴリ名 & "/" & .サブカテゴリ名1 & "/" & .サブカテゴリ名2
                End If
            End If
            lblEquipName.Text = .機器名称
            lblMakerName.Text = .メーカー名
            lblModel.Text = .型式
            lblLot.Text = .製造No
            lblSupplierName.Text = .仕入先名


            ' Both are called before 定期点検アラート is read, so the alert below reflects the values they
            ' fetch.
            .PeriodicCheckBIntervals_Get()
            .PeriodicCheckAlerts_Get()
            ' Three alert levels show the enum member name: overdue in red, due soon in orange and
            ' half-way in blue. Any other value hides the label.
            Select Case .定期点検アラート
                Case GlobalDefinitions.Definitions.enm点検アラート.点検時期超過, GlobalDefinitions.Definitions.enm点検アラート.まもなく点検時期到来, GlobalDefinitions.Definitions.enm点検アラート.点検時期半ば到来
                    lblAlert.Visible = True
                    lblAlert.Text = .定期点検アラート.ToString
                    If .定期点検アラート = GlobalDefinitions.Definitions.enm点検アラート.点検時期超過 Then
                        lblAlert.ForeColor = Color.FromArgb(255, 0, 0)
                    ElseIf .定期点検アラート = GlobalDefinitions.Definitions.enm点検アラート.まもなく点検時期到来 Then
                        lblAlert.ForeColor = Color.FromArgb(255, 128, 0)
                    ElseIf .定期点検アラート = GlobalDefinitions.Definitions.enm点検アラート.点検時期半ば到来 Then
                        lblAlert.ForeColor = Color.FromArgb(0, 0, 255)
                    End If
                Case Else
                    lblAlert.Visible = False
            End Select

            '感染症
            pctBioHazarding.Visible = .感染症フラグ
            ' The tooltip is configured only for flagged equipment. For other records the mark is
            ' hidden, so its tooltip never shows.
            If .感染症フラグ = True Then
                Dim tltp As ToolTip
                tltp = _tltpBioHazarding
                With tltp
                    .AutomaticDelay = 0
                    .InitialDelay = 50
                    .ReshowDelay = 1
                    .IsBalloon = True
                    .ShowAlways = True
                    .ToolTipIcon = ToolTipIcon.Warning
                    .ToolTipTitle = "この機器は感染症患者に使用された記録があります。"
                    .UseAnimation = True
                    .UseFading = True
                    .SetToolTip(pctBioHazarding, "感染症フラグを取り下げるにはこのマークを右クリックしてください。")
                End With
            End If
        End With

        ' The number is left selected so the next scan replaces it.
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub

    ''' <summary>
    ''' Sets each button and its matching menu item by record state, then always applies the
    ''' permissions last. Enabled is True only after a successful load.
    ''' </summary>
    Private Sub SetCommands_Enable(Enabled As Boolean)
        ' With no record, every per-record command is off and Reborn is hidden. The list and
        ' yearly schedule stay on, subject to permission, and the section captions turn grey.
        If IsNothing(_formSource) = True Then
            btnShowDetail.Enabled = False
            btnDailyCheckEntry.Enabled = False
            btnDailyCheckHistory.Enabled = False
            btnPeriodicCheckEntry.Enabled = False
            btnPeriodicCheckHistory.Enabled = False
            btnRepairEntry.Enabled = False
            btnRepairHistory.Enabled = False
            btnAbandonEntry.Enabled = False
            btnReborn.Visible = False
            btnReborn.Enabled = False
            btnEquipList.Enabled = True
            btnSchedule_Yearly.Enabled = True

            tsmiShowDetail.Enabled = False
            tsmiDailyCheckEntry.Enabled = False
            tsmiDailyCheckHistory.Enabled = False
            tsmiPeriodicCheckEntry.Enabled = False
            tsmiPeriodicCheckHistory.Enabled = False
            tsmiRepairEntry.Enabled = False
            tsmiRepairHistory.Enabled = False
            tsmiAbandonEntry.Enabled = False
            tsmiReborn.Visible = False
            tsmiReborn.Enabled = False
            tsmiEquipList.Enabled = True
            tsmiSchedule_Yearly.Enabled = True

            lblDailyCaption.BackColor = Color.Silver
            lblDailyCaption.ForeColor = Color.WhiteSmoke
            lblPeriodicCaption.BackColor = lblDailyCaption.BackColor
            lblRepairCaption.BackColor = lblDailyCaption.BackColor
            lblAbandonCaption.BackColor = lblDailyCaption.BackColor
            lblPeriodicCaption.ForeColor = lblDailyCaption.ForeColor
            lblRepairCaption.ForeColor = lblDailyCaption.ForeColor
            lblAbandonCaption.ForeColor = lblDailyCaption.ForeColor

            SetCommands_ApplyAuthority()
            Exit Sub
        End If

        ' For discarded equipment, only viewing and Reborn follow Enabled; all entry commands stay
        ' off. This branch is also the only one in this method that sets system maintenance, which
        ' the permission flag then limits.
        If _formSource.ステータス = GlobalDefinitions.Definitions.enmステータス.廃棄済 Then
            btnShowDetail.Enabled = Enabled
            btnDailyCheckEntry.Enabled = False
            btnDailyCheckHistory.Enabled = Enabled
            btnPeriodicCheckEntry.Enabled = False
            btnPeriodicCheckHistory.Enabled = Enabled
            btnRepairEntry.Enabled = False
            btnRepairHistory.Enabled = Enabled
            btnAbandonEntry.Enabled = False
            btnReborn.Visible = True
            btnReborn.Enabled = Enabled
            btnEquipList.Enabled = True
            btnSchedule_Yearly.Enabled = True
            btnSystemMaintenance.Enabled = True

            tsmiShowDetail.Enabled = Enabled
            tsmiDailyCheckEntry.Enabled = False
            tsmiDailyCheckHistory.Enabled = Enabled
            tsmiPeriodicCheckEntry.Enabled = False
            tsmiPeriodicCheckHistory.Enabled = Enabled
            tsmiRepairEntry.Enabled = False
            tsmiRepairHistory.Enabled = Enabled
            tsmiAbandonEntry.Enabled = False
            tsmiReborn.Visible = True
            tsmiReborn.Enabled = Enabled
            tsmiEquipList.Enabled = True
            tsmiSchedule_Yearly.Enabled = True
            tsmiSystemMaintenance.Enabled = True
        Else
            ' For any other status, every per-record command follows Enabled and Reborn is hidden.
            btnShowDetail.Enabled = Enabled
            btnDailyCheckEntry.Enabled = Enabled
            btnDailyCheckHistory.Enabled = Enabled
            btnPeriodicCheckEntry.Enabled = Enabled
            btnPeriodicCheckHistory.Enabled = Enabled
            btnRepairEntry.Enabled = Enabled
            btnRepairHistory.Enabled = Enabled
            btnAbandonEntry.Enabled = Enabled
            btnReborn.Visible = False
            btnReborn.Enabled = False
            btnEquipList.Enabled = True
            btnSchedule_Yearly.Enabled = True

            tsmiShowDetail.Enabled = Enabled
            tsmiDailyCheckEntry.Enabled = Enabled
            tsmiDailyCheckHistory.Enabled = Enabled
            tsmiPeriodicCheckEntry.Enabled = Enabled
            tsmiPeriodicCheckHistory.Enabled = Enabled
            tsmiRepairEntry.Enabled = Enabled
            tsmiRepairHistory.Enabled = Enabled
            tsmiAbandonEntry.Enabled = Enabled
            tsmiReborn.Visible = False
            tsmiReborn.Enabled = False
            tsmiEquipList.Enabled = True
            tsmiSchedule_Yearly.Enabled = True
        End If

        ' Caption labels are coloured on when commands are enabled and grey otherwise, with all
        ' four copying the daily caption's colours.
        If Enabled = True Then
            lblDailyCaption.BackColor = GlobalDefinitions.Definitions.COLOR_DefaultBG
            lblDailyCaption.ForeColor = Color.White
        Else
            lblDailyCaption.BackColor = Color.Silver
            lblDailyCaption.ForeColor = Color.WhiteSmoke
        End If
        lblPeriodicCaption.BackColor = lblDailyCaption.BackColor
        lblRepairCaption.BackColor = lblDailyCaption.BackColor
        lblAbandonCaption.BackColor = lblDailyCaption.BackColor
        lblPeriodicCaption.ForeColor = lblDailyCaption.ForeColor
        lblRepairCaption.ForeColor = lblDailyCaption.ForeColor
        lblAbandonCaption.ForeColor = lblDailyCaption.ForeColor

        ' This must come last, because the lines above may have enabled commands the user is not
        ' allowed to use.
        SetCommands_ApplyAuthority()
    End Sub

    ''' <summary>
    ''' ANDs each command's current enabled state with its permission flag, so this can only
    ''' disable, never enable. For example, for a general user, btnEquipList is set True above, then
    ''' True AndAlso False disables it. Call this after every change to enabled states.
    ''' </summary>
    Private Sub SetCommands_ApplyAuthority()
        btnShowDetail.Enabled = btnShowDetail.Enabled AndAlso _AllowShowDetail
        btnDailyCheckEntry.Enabled = btnDailyCheckEntry.Enabled AndAlso _AllowDailyCheckEntry
        btnDailyCheckHistory.Enabled = btnDailyCheckHistory.Enabled AndAlso _AllowDailyCheckHistory
        btnPeriodicCheckEntry.Enabled = btnPeriodicCheckEntry.Enabled AndAlso _AllowPeriodicCheckEntry
        btnPeriodicCheckHistory.Enabled = btnPeriodicCheckHistory.Enabled AndAlso _AllowPeriodicCheckHistory
        btnRepairEntry.Enabled = btnRepairEntry.Enabled AndAlso _AllowRepairEntry
        btnRepairHistory.Enabled = btnRepairHistory.Enabled AndAlso _AllowRepairHistory
        btnAbandonEntry.Enabled = btnAbandonEntry.Enabled AndAlso _AllowAbandonEntry
        btnReborn.Enabled = btnReborn.Enabled AndAlso _AllowReborn
        btnEquipList.Enabled = btnEquipList.Enabled AndAlso _AllowEquipList
        btnSchedule_Yearly.Enabled = btnSchedule_Yearly.Enabled AndAlso _AllowSchedule_Yearly
        btnSystemMaintenance.Enabled = btnSystemMaintenance.Enabled AndAlso _AllowSystemMaintenance

        tsmiShowDetail.Enabled = tsmiShowDetail.Enabled AndAlso _AllowShowDetail
        tsmiDailyCheckEntry.Enabled = tsmiDailyCheckEntry.Enabled AndAlso _AllowDailyCheckEntry
        tsmiDailyCheckHistory.Enabled = tsmiDailyCheckHistory.Enabled AndAlso _AllowDailyCheckHistory
        tsmiPeriodicCheckEntry.Enabled = tsmiPeriodicCheckEntry.Enabled AndAlso _AllowPeriodicCheckEntry
        tsmiPeriodicCheckHistory.Enabled = tsmiPeriodicCheckHistory.Enabled AndAlso _AllowPeriodicCheckHistory
        tsmiRepairEntry.Enabled = tsmiRepairEntry.Enabled AndAlso _AllowRepairEntry
        tsmiRepairHistory.Enabled = tsmiRepairHistory.Enabled AndAlso _AllowRepairHistory
        tsmiAbandonEntry.Enabled = tsmiAbandonEntry.Enabled AndAlso _AllowAbandonEntry
        tsmiReborn.Enabled = tsmiReborn.Enabled AndAlso _AllowReborn
        tsmiEquipList.Enabled = tsmiEquipList.Enabled AndAlso _AllowEquipList
        tsmiSchedule_Yearly.Enabled = tsmiSchedule_Yearly.Enabled AndAlso _AllowSchedule_Yearly
        tsmiSystemMaintenance.Enabled = tsmiSystemMaintenance.Enabled AndAlso _AllowSystemMaintenance
    End Sub

#Region "操作メニュー"
    ''' <summary>
    ''' The button and the menu item share this handler; EquipInfo_Edit does its own number check.
    ''' </summary>
    Private Sub btnShowDetail_Click(sender As Object, e As EventArgs) Handles btnShowDetail.Click, tsmiShowDetail.Click
        EquipInfo_Edit()
    End Sub


    ''' <summary>
    ''' A discarded item is refused with a message. For other statuses the daily check is recorded
    ''' and the record is reloaded whatever the dialog returns.
    ''' </summary>
    Private Sub btnDailyCheckEntry_Click(sender As Object, e As EventArgs) Handles btnDailyCheckEntry.Click, tsmiDailyCheckEntry.Click
        If ChkEquipNoBeforeOperation() = False Then
            Exit Sub
        End If

        Select Case _formSource.ステータス
            Case GlobalDefinitions.Definitions.enmステータス.廃棄済
                MessageBox.Show("この機器は 廃棄済 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
        End Select

        _dlgRet = StatusDailyCheck_Set(mcboEquipNo.Text)

        EquipInfo_Show()
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub

    ''' <summary>
    ''' Opens the daily-check history filtered to this number. The record is not reloaded
    ''' afterwards, since viewing history changes nothing here.
    ''' </summary>
    Private Sub btnDailyCheckHistory_Click(sender As Object, e As EventArgs) Handles btnDailyCheckHistory.Click, tsmiDailyCheckHistory.Click
        If ChkEquipNoBeforeOperation() = False Then
            Exit Sub
        End If

        Dim Params As New SchParams_StandbyHistory
        Params.Init()
        Params.EquipNo = mcboEquipNo.Text
        StandbyHistory_Show(Params, True)
        Params = Nothing
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub

    ''' <summary>
    ''' While a periodic check is requested, this opens the latest periodic history entry instead of
    ''' a new entry, and reloads only if that dialog returns OK. Discarded equipment is refused.
    ''' </summary>
    Private Sub btnPeriodicCheckEntry_Click(sender As Object, e As EventArgs) Handles btnPeriodicCheckEntry.Click, tsmiPeriodicCheckEntry.Click
        If ChkEquipNoBeforeOperation() = False Then
            Exit Sub
        End If

        Select Case _formSource.ステータス
            Case GlobalDefinitions.Definitions.enmステータス.定期点検依頼中
                Dim LastHistID As Long = GetLastHistoryID(mcboEquipNo.Text, GlobalDefinitions.Definitions.enm履歴一覧.定期点検)
                Dim _diagRet As DialogResult = PeriodicHistory_ShowDetail(LastHistID)
                If _diagRet = Windows.Forms.DialogResult.OK Then
                    EquipInfo_Show()
                End If
                Exit Sub

            Case GlobalDefinitions.Definitions.enmステータス.廃棄済
                MessageBox.Show("この機器は 廃棄済 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
        End Select

        ' The mode-selection dialog handles the periodic check entry; the record is reloaded
        ' afterwards whatever it returns.
        _dlgRet = StatusPeriodicCheck_ModeSelect(mcboEquipNo.Text)

        EquipInfo_Show()
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub


    ''' <summary>
    ''' History covers all periodic check kinds for this number. The record is reloaded afterwards,
    ''' in case the status changed from the history screen.
    ''' </summary>
    Private Sub btnPeriodicCheckHistory_Click(sender As Object, e As EventArgs) Handles btnPeriodicCheckHistory.Click, tsmiPeriodicCheckHistory.Click
        If ChkEquipNoBeforeOperation() = False Then
            Exit Sub
        End If

        Dim Params As New SchParams_PeriodicHistory
        With Params
            .Init()
            .管理No = mcboEquipNo.Text
            .定期点検区分 = GlobalDefinitions.Definitions.定期点検.全て
        End With
        PeriodicHistory_Show(Params, True)
        Params = Nothing

        EquipInfo_Show()
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub

    ''' <summary>
    ''' While in repair, this opens the latest repair history entry and reloads only on OK;
    ''' otherwise it starts a new repair. Discarded equipment is refused.
    ''' </summary>
    Private Sub btnRepairEntry_Click(sender As Object, e As EventArgs) Handles btnRepairEntry.Click, tsmiRepairEntry.Click
        If ChkEquipNoBeforeOperation() = False Then
            Exit Sub
        End If

        Select Case _formSource.ステータス
            Case GlobalDefinitions.Definitions.enmステータス.修理中
                Dim LastHistID As Long = GetLastHistoryID(mcboEquipNo.Text, GlobalDefinitions.Definitions.enm履歴一覧.修理)
                Dim _diagRet As DialogResult = MainteHistory_ShowDetail(LastHistID)
                If _diagRet = Windows.Forms.DialogResult.OK Then
                    EquipInfo_Show()
                End If
                Exit Sub

            Case GlobalDefinitions.Definitions.enmステータス.廃棄済
                MessageBox.Show("この機器は 廃棄済 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
        End Select

        If _formSource.ステータス = GlobalDefinitions.Definitions.enmステータス.修理中 Then
            MessageBox.Show("この機器は 修理中 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            _dlgRet = StatusRepair_Set(mcboEquipNo.Text, -1)

            EquipInfo_Show()
            mcboEquipNo.SelectAll()
            mcboEquipNo.Select()
        End If
    End Sub

    ''' <summary>
    ''' Repair history is filtered by this number, and the record is reloaded afterwards.
    ''' </summary>
    Private Sub btnRepairHistory_Click(sender As Object, e As EventArgs) Handles btnRepairHistory.Click, tsmiRepairHistory.Click
        If ChkEquipNoBeforeOperation() = False Then
            Exit Sub
        End If

        Dim Params As New SchMainteHistoryParams
        With Params
            .Init()
            .EquipCode = mcboEquipNo.Text
        End With
        RepairHistory_Show(Params, True)
        Params = Nothing

        EquipInfo_Show()
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub

    ''' <summary>
    ''' Discarding is refused for equipment already discarded; otherwise the discard dialog runs and
    ''' the record is reloaded.
    ''' </summary>
    Private Sub btnAbandonEntry_Click(sender As Object, e As EventArgs) Handles btnAbandonEntry.Click, tsmiAbandonEntry.Click
        If ChkEquipNoBeforeOperation() = False Then
            Exit Sub
        End If

        If _formSource.ステータス = GlobalDefinitions.Definitions.enmステータス.廃棄済 Then
            MessageBox.Show("この機器は 廃棄済 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            _dlgRet = StatusAbondon_Set(mcboEquipNo.Text, True)

            EquipInfo_Show()
            mcboEquipNo.SelectAll()
            mcboEquipNo.Select()
        End If
    End Sub

    ''' <summary>
    ''' The record is reloaded only when RebornEquipment returns 0.
    ''' </summary>
    Private Sub btnReborn_Click(sender As Object, e As EventArgs) Handles btnReborn.Click, tsmiReborn.Click
        If ChkEquipNoBeforeOperation() = False Then
            Exit Sub
        End If

        Dim ret As Integer
        ret = RebornEquipment(mcboEquipNo.Text)
        If ret = 0 Then
            EquipInfo_Show()
        End If
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub

#Region "ツール"
    Private Sub btnEquipList_Click(sender As Object, e As EventArgs) Handles btnEquipList.Click, tsmiEquipList.Click
        ' Opens the equipment list scoped to all equipment of the user's default management post,
        ' in every status.
        EquipListBySubcategory_GridView_Show(GlobalDefinitions.Definitions.enm範囲.管理部署の全て, GlobalDefinitions.Definitions.POSTInfo.DefaultManagementPostCode, CStr(-100), -100, GlobalDefinitions.Definitions.enmステータス.全て)
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub

    Private Sub btnSchedule_Yearly_Click(sender As Object, e As EventArgs) Handles btnSchedule_Yearly.Click, tsmiSchedule_Yearly.Click
        ScheduleYearly_Show()
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub

    ''' <summary>
    ''' Each click opens a new topmost, non-modal alerts window.
    ''' </summary>
    Private Sub CheckAlert_Click(sender As Object, e As EventArgs) Handles btnCheckAlert.Click, tsmiCheckAlert.Click
        Dim fAlerts As New frmAlertsNotify
        With fAlerts
            .TopMost = True
            .Show()
        End With
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub

    ''' <summary>
    ''' After the tools dialog closes, the form is made visible and put back in the taskbar.
    ''' </summary>
    Private Sub btnSystemMaintenance_Click(sender As Object, e As EventArgs) Handles btnSystemMaintenance.Click, tsmiSystemMaintenance.Click
        Dim _Ret As DialogResult = ToolsMenu_ShowDialog(Me)
        Me.ShowInTaskbar = True
        Me.Visible = True
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub
#End Region

    ''' <summary>
    ''' Guards every operation. If the combo text differs from the last loaded number, for example
    ''' "000123" loaded then "000124" typed without pressing Enter, it shows an error, disables
    ''' commands and returns False.
    ''' </summary>
    Private Function ChkEquipNoBeforeOperation() As Boolean
        If mcboEquipNo.Text <> _EquipNo_Got Then
            mcboEquipNo.SelectAll()
            mcboEquipNo.Select()
            MessageBox.Show("再度、機器バーコードを読み取りなおしてください。", "操作エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SetCommands_Enable(False)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Opens the equipment card for the loaded number. An Abort result means the record's key data
    ''' was replaced, so the list is reloaded and the number put back into the cleared combo; any
    ''' other result just reloads the record.
    ''' </summary>
    Private Sub EquipInfo_Edit()

        If mcboEquipNo.Text <> _EquipNo_Got Then
            mcboEquipNo.SelectAll()
            mcboEquipNo.Select()
            MessageBox.Show("再度、機器バーコードを読み取りなおしてください。", "操作エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SetCommands_Enable(False)
            Exit Sub
        End If


        Dim wkEquipNo As String = mcboEquipNo.Text
        _dlgRet = EquipInfo_ByCode(wkEquipNo)

        If _dlgRet = Windows.Forms.DialogResult.Abort Then 'FKを変更して情報が置き換わっている場合
            ComboBoxes_Load()
            mcboEquipNo.Text = ""
            mcboEquipNo.Text = wkEquipNo
        Else
            EquipInfo_Show()
        End If
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub

#End Region

    ''' <summary>
    ''' Clears the infection flag for the loaded number. It is reached from the menu that the
    ''' existing tooltip tells users to open by right-clicking the mark.
    ''' </summary>
    Private Sub tsmiBiohazardingF_Click(sender As Object, e As EventArgs) Handles tsmiBiohazardingF.Click
        If ChkEquipNoBeforeOperation() = False Then
            Exit Sub
        End If

        BiohazardingF_Down()
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub
    ''' <summary>
    ''' The flag is cleared in the database first, and the record is then reloaded so the mark and
    ''' tooltip disappear.
    ''' </summary>
    Private Sub BiohazardingF_Down()
        Cursor.Current = Cursors.WaitCursor

        'あろうことか更新して一覧もリロードする
        ADO.BiohazardingF_Down(mcboEquipNo.Text)
        EquipInfo_Show()

        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
        Cursor.Current = Cursors.Default
    End Sub


    ''' <summary>
    ''' Records window state, size and location in AppDefinitions on every resize or move.
    ''' </summary>
    Private Sub frmMainMenu_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged, Me.LocationChanged, Me.Move
        ''Windowの設定
        AppDefinitions.WindowState = Me.WindowState
        AppDefinitions.WindowSize = Me.Size
        AppDefinitions.WindowLocation = Me.Location
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Dim FormOBJ As New frmEquipList_Categorized_GridViewXX
        FormOBJ.Show()
        mcboEquipNo.SelectAll()
        mcboEquipNo.Select()
    End Sub
    ''' <summary>
    ''' The log-off mode is set before Close so that FormClosing asks about logging off and
    ''' FormClosed keeps the login form.
    ''' </summary>
    Private Sub tsmiLogOff_Click(sender As Object, e As EventArgs) Handles tsmiLogOff.Click
        _CloseMode = _enmCloseMode.LogOff
        Me.Close()
    End Sub

    ''' <summary>
    ''' The quit mode is set explicitly, because an earlier cancelled log-off may have left the mode
    ''' at LogOff.
    ''' </summary>
    Private Sub tsmiQuit_Click(sender As Object, e As EventArgs) Handles tsmiQuit.Click
        _CloseMode = _enmCloseMode.Quit
        Me.Close()

    End Sub
#Region "おまけ"
    ''' <summary>
    ''' Hover hints: each button writes a description to the status bar, and SomeButton_MouseLeave
    ''' restores the default message.
    ''' </summary>
    Private Sub btnShowDetail_MouseEnter(sender As Object, e As EventArgs) Handles btnShowDetail.MouseEnter
        tsslblInfo.Text = "この機器の機器カードを表示します。"
    End Sub

    Private Sub btnDailyCheckEntry_MouseEnter(sender As Object, e As EventArgs) Handles btnDailyCheckEntry.MouseEnter
        tsslblInfo.Text = "この機器の日常点検の登録をおこないます。"
    End Sub

    Private Sub btnDailyCheckHistory_MouseEnter(sender As Object, e As EventArgs) Handles btnDailyCheckHistory.MouseEnter
        tsslblInfo.Text = "この機器の日常点検履歴を表示します。"
    End Sub

    Private Sub btnPeriodicCheckEntry_MouseEnter(sender As Object, e As EventArgs) Handles btnPeriodicCheckEntry.MouseEnter
        tsslblInfo.Text = "この機器の定期点検の登録をおこないます。"
    End Sub

    Private Sub btnPeriodicCheckHistory_MouseEnter(sender As Object, e As EventArgs) Handles btnPeriodicCheckHistory.MouseEnter
        tsslblInfo.Text = "この機器の定期点検履歴を表示します。"
    End Sub

    Private Sub btnRepairEntry_MouseEnter(sender As Object, e As EventArgs) Handles btnRepairEntry.MouseEnter
        tsslblInfo.Text = "この機器の修理の登録をおこないます。"
    End Sub

    Private Sub btnRepairHistory_MouseEnter(sender As Object, e As EventArgs) Handles btnRepairHistory.MouseEnter
        tsslblInfo.Text = "この機器の修理履歴を表示します。"
    End Sub

    Private Sub btnAbandonEntry_MouseEnter(sender As Object, e As EventArgs) Handles btnAbandonEntry.MouseEnter
        tsslblInfo.Text = "この機器の廃棄の登録をおこないます。"
    End Sub

    Private Sub btnReborn_MouseEnter(sender As Object, e As EventArgs) Handles btnReborn.MouseEnter
        tsslblInfo.Text = "この機器を廃棄済から待機中に復活します。"
    End Sub

    Private Sub btnEquipList_MouseEnter(sender As Object, e As EventArgs) Handles btnEquipList.MouseEnter
        tsslblInfo.Text = "機器台帳を表示します。"
    End Sub

    Private Sub btnSchedule_Yearly_MouseEnter(sender As Object, e As EventArgs) Handles btnSchedule_Yearly.MouseEnter
        tsslblInfo.Text = "年間保守計画表を表示します。"
    End Sub

    Private Sub btnCheckAlert_MouseEnter(sender As Object, e As EventArgs) Handles btnCheckAlert.MouseEnter
        tsslblInfo.Text = "現在の警告状態を確認します。"
    End Sub

    Private Sub btnSystemMaintenance_MouseEnter(sender As Object, e As EventArgs) Handles btnSystemMaintenance.MouseEnter
        tsslblInfo.Text = "ツール画面を表示します。"
    End Sub

    Private Sub SomeButton_MouseLeave(sender As Object, e As EventArgs) Handles btnShowDetail.MouseLeave, btnDailyCheckEntry.MouseLeave, btnPeriodicCheckEntry.MouseLeave, btnRepairEntry.MouseLeave, btnAbandonEntry.MouseLeave, btnReborn.MouseLeave, btnEquipList.MouseLeave, btnSchedule_Yearly.MouseLeave, btnSystemMaintenance.MouseLeave, btnDailyCheckHistory.MouseLeave, btnPeriodicCheckHistory.MouseLeave, btnRepairHistory.MouseLeave, btnCheckAlert.MouseLeave
        tsslblInfo.Text = _DefaultMessage
    End Sub


#End Region


    ''' <summary>
    ''' Shows the licence authorisation dialog; its result is not used here.
    ''' </summary>
    Private Sub tsmiAuthorize_Click(sender As Object, e As EventArgs) Handles tsmiAuthorize.Click
        Dim ret As DialogResult = Authorizer.Main.AuthorizeForm_ShowDialog
    End Sub

    ''' <summary>
    ''' The manual is expected in an rsc folder beside the executable. A missing file is reported
    ''' with its full path, and otherwise a process is started with that path as its file name.
    ''' </summary>
    Private Sub 操作マニュアルToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 操作マニュアルToolStripMenuItem.Click
        Dim FileName As String = "操作マニュアル.pdf"

        Dim path As String = System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath) &
            System.IO.Path.DirectorySeparatorChar.ToString & "rsc" &
            System.IO.Path.DirectorySeparatorChar.ToString & FileName

        If System.IO.File.Exists(path) = False Then
            MessageBox.Show("ファイルが見つかりません。" & vbCrLf & path, _
                            "情報 - MEister LE", MessageBoxButtons.OK, _
                            MessageBoxIcon.None)
            Return

        End If

        Dim PDFViewer As Process
        PDFViewer = New Process

        With PDFViewer
            .StartInfo.FileName = path
            .Start()
        End With


    End Sub

    ''' <summary>
    ''' Using disposes the About box after the modal dialog closes.
    ''' </summary>
    Private Sub バージョン情報ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        Using Info As New AboutBox1
            Info.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' Starts a process with the product website address as its file name.
    ''' </summary>
    Private Sub WebサイトToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WebサイトToolStripMenuItem.Click
        Dim Browser As Process
        Browser = New Process
        With Browser
            .StartInfo.FileName = "http://www.vendor.example/MEisterLE/"
            .Start()
        End With


    End Sub
End Class
