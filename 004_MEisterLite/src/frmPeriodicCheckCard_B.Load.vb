' Fills a fixed-interval periodic-check card form from a PeriodicHistory record and prepares its
' list views and combo boxes. The constructor sets up the form, loads the parts master and tags
' the view-mode menu items. Assigning CardSource stores the record and fills the user combo.
' CardSource must therefore be set before the form loads, because Load reads the record directly.
' On Load, CardSource_Load fills labels, status bar, dates, cost, evaluation and the parts list.
' The interval combo is then bound from a per-equipment query and set to the record's interval,
' and the collaborated-files tab is dropped when collaboration does not apply.
Imports GlobalDefinitions.Definitions
Imports AldaDex.Common.Base
Imports AldaDex.Win.Controls
Imports MEisterLite.Classes

Partial Public Class frmPeriodicCheckCard_B
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call UiUtil.InitializeForm(Me)
        Call Proc_LoadPartsMaster2ListView()
        ' Each view-mode menu item carries the View value it stands for in its Tag, so one handler
        ' can read the target view from whichever item was clicked.
        tsmiDetails.Tag = View.Details
        tsmiLargeIcon.Tag = View.LargeIcon
        tsmiList.Tag = View.List
        tsmiSmallIcon.Tag = View.SmallIcon
        tsmiTile.Tag = View.Tile
    End Sub

#Region "  フォームプロパティ  "
    ''' <summary>
    ''' Every assignment refills the user combo, because the user list is fetched with the record's
    ''' AddNew flag; assigning Nothing makes ComboBoxes_Load fail on that flag.
    ''' </summary>
    Public Property CardSource As PeriodicHistory
        Set(value As PeriodicHistory)
            _CardSourceValue = value
            Call ComboBoxes_Load()
        End Set
        Get
            Return _CardSourceValue
        End Get
    End Property

    Public Property IsAddNew As Boolean
        Get
            Return _IsAddNewValue
        End Get
        Set(value As Boolean)
            _IsAddNewValue = value
        End Set
    End Property
#End Region


    Private Sub ComboBoxes_Load()
        Dim UserCount As Integer
        Dim ttpTip As New ToolTip
        UserCount = ADO.GetMaster2Combo(cboUser, マスタテーブル.ユーザ, False, True, False, -1, False, False, False, False, _CardSourceValue.AddNew)
        ' The tooltip count is one less than the value GetMaster2Combo returns; a return of 11
        ' shows 10.
        ttpTip.SetToolTip(cboUser, "[ユーザ] " & (UserCount - 1).ToString & "件より選択できます。")

        ' The drop-down either sizes to whole items or uses the fixed height from the stored
        ' settings, never both.
        If REGInfo._Combobox_DropDownHeightMode = DropDownHeightMode.IntegralHeight Then
            cboUser.IntegralHeight = True
        Else
            cboUser.DropDownHeight = REGInfo._Combobox_DropDownHeight
        End If

    End Sub

    ''' <summary>
    ''' True narrows the form to 734 pixels and False widens it to 932.
    ''' </summary>
    Private Sub Proc_HideMParts(Value As Boolean)
        If Value = True Then
            Me.Width = 734
        Else
            Me.Width = 932
        End If
    End Sub

#Region "  フォームイベント  "
    Private Sub frmPeriodicCheckCard_B_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblPartsCount.Text = "0"
        ' Runs before the interval combo is bound, so at this point it only enables or locks that
        ' combo; the selection is made further down.
        Call CardSource_Load()
        AddHandler txtCost.Leave, AddressOf TextBoxes.TextBoxPrice_Leave

        Dim ret As Integer
        Dim ttpTip As New ToolTip
        Dim dt As DataTable

        '定期点検間隔リストの取得（機種毎のマスタから値を拾う）
        ret = ADO.GetDT_PeriodicCheckInterval_ByEquipNo(_CardSourceValue.管理No, dt)

        ' A positive result is the row count, with column 0 as the stored value and column 1 as
        ' the shown text. Results -1 and -2 leave the combo unbound and show no message.
        Select Case ret
            Case Is > 0 'Normal
                cboPeriodicCheckInterval.DataSource = dt.DefaultView
                cboPeriodicCheckInterval.ValueMember = dt.Columns(0).ColumnName
                cboPeriodicCheckInterval.DisplayMember = dt.Columns(1).ColumnName
                ttpTip.SetToolTip(cboPeriodicCheckInterval, "[定期点検間隔] " & ret.ToString & "件より選択できます。")
            Case -1 'ReadOnly 処理中断
            Case -2 'Cancel エラー時
        End Select

        _IsLoaded = True

        ' When the record's interval is not in the bound list, the index is -1 and the combo keeps
        ' the selection binding gave it.
        Dim datidx As Integer = Common.GetSelectIndexFromSelectedValue(cboPeriodicCheckInterval, _CardSourceValue.定期点検区分ID)
        If datidx <> -1 Then
            cboPeriodicCheckInterval.SelectedIndex = datidx
        End If
        Call CollaborationFiles_Load()
    End Sub

    Private Sub CollaborationFiles_Load()
        ' The tab stays only when both flags are set; otherwise it is removed from the tab
        ' control.
        If Not (COLLABOInfo.Collaborate And COLLABOInfo.Collaborate_PeriodicCheck) Then
            '連携対象でない種別の場合、連携ファイルタブページを削除する
            tabAdditionalFiles.TabPages.Remove(tbpCollaboratedFiles)
        End If
    End Sub
    '----------------------------------------------------------
    '  ロード処理
    Private Sub CardSource_Load()
        Try
            With _CardSourceValue
                ' Existing cards keep their interval fixed; only new cards may choose one.
                cboPeriodicCheckInterval.Enabled = .AddNew      '既存の場合はコンボボックスを固定

                If .AddNew Then
                    Me.Icon = Common.GetIconFromImage(img16.Images(0), Me.Icon)
                    Me.Text = "定期点検カード [一定期間毎点検] (新規登録) - MEister LE"
                    lblID.Text = "新規登録"
                    ' A new card takes its key at load time so it can show and use an ID before
                    ' saving. Its registered and updated panels are removed because those dates do
                    ' not exist yet.
                    .定期点検履歴ID = ADO.GetNewKey(enmマスタ.定期点検, "")
                    StatusStrip1.Items.Remove(sbpDateOfRegister)
                    StatusStrip1.Items.Remove(sbpDateOfUpdate)
                Else
                    Me.Icon = Common.GetIconFromImage(img16.Images(1), Me.Icon)
                    Me.Text = "定期点検カード [一定期間毎点検] (No." & .定期点検履歴ID.ToString & ") - MEister LE"
                    lblID.Text = .定期点検履歴ID.ToString
                    ' New Date is the default Date value and marks an unset timestamp; in that
                    ' case the panel is removed instead of showing a placeholder date.
                    If .データ登録日 <> New Date Then
                        sbpDateOfRegister.Text = Format(.データ登録日, "yyyy/MM/dd HH:mm:ss") & " 登録"
                    Else
                        StatusStrip1.Items.Remove(sbpDateOfRegister)
                    End If
                    If .データ更新日 <> New Date Then
                        sbpDateOfUpdate.Text = Format(.データ更新日, "yyyy/MM/dd HH:mm:ss") & " 更新"
                    Else
                        StatusStrip1.Items.Remove(sbpDateOfUpdate)
                    End If
                End If

                If Not IsNothing(.機器情報) Then
                    lblEquipNo.Text = .管理No
                    lblEquipName.Text = .機器情報.機器名称
                    lblCategoryName.Text = .機器情報.カテゴリ名
                    lblModelName.Text = .機器情報.型式
                    lblLot.Text = .機器情報.製造No
                    lblMngPostName.Text = .機器情報.管理部署名
                    lblDspPostName.Text = .機器情報.配備部署名

                    Call AttachedFile_Load()
                Else
                    lblEquipNo.Text = .管理No
                    lblEquipName.Text = ""
                    lblCategoryName.Text = ""
                    lblModelName.Text = ""
                    lblLot.Text = ""
                    lblMngPostName.Text = ""
                    lblDspPostName.Text = ""
                    lvDocuments.Items.Clear()
                End If
                ' The combo was already filled when CardSource was set. An unknown user code
                ' yields -1, which clears the selection.
                cboUser.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cboUser, .登録者ユーザコード)

                ' Purchase dates on or before 1900/01/01 are treated as blank.
                If Not IsNothing(.機器情報) AndAlso CDate(.機器情報.購入年月日) > CDate("1900/01/01") Then
                    lblDateOfPurchace.Text = Format(CDate(.機器情報.購入年月日), "yyyy/MM/dd")
                Else
                    lblDateOfPurchace.Text = ""
                End If

                ' A next-check date is computed only when the equipment has a positive month
                ' interval. With an interval of 3, it is three calendar months after the end date.
                ' DateAdd clamps to month end, so the 31st plus one month lands on the last day of
                ' a shorter month.
                If Not IsNothing(.機器情報) AndAlso .機器情報.nヶ月毎点検 > 0 Then
                    ' #12:00:00 AM# equals the default Date value, so this branch means no end
                    ' date has been recorded. The status panel then shows edit or new mode; once
                    ' an end date exists, that panel is cleared.
                    If .点検終了日 = #12:00:00 AM# Then
                        lblNextCheckDateB.Text = ""
                        If Not .AddNew Then
                            sbpInfo.Text = "#" & .定期点検履歴ID.ToString & " (編集)"
                            sbpInfo.Image = img16.Images(1)
                        Else
                            sbpInfo.Text = "(新規登録)"
                            sbpInfo.Image = img16.Images(0)
                        End If
                    Else
                        Dim dateNext As Date = DateAdd(DateInterval.Month, .機器情報.nヶ月毎点検, .点検終了日)
                        lblNextCheckDateB.Text = Format(dateNext, "yyyy/MM/dd")
                        sbpInfo.Text = ""
                        sbpInfo.Image = Nothing
                    End If

                    If .予定されていた点検年月日 <> #12:00:00 AM# Then
                        lblScheduledCheckDate.Text = Format(.予定されていた点検年月日, "yyyy/MM/dd")
                    Else
                        lblScheduledCheckDate.Text = ""
                    End If
                Else    '一定間隔毎に行わない場合
                    lblNextCheckDateB.Text = ""
                    lblScheduledCheckDate.Text = ""
                    If Not .AddNew Then
                        sbpInfo.Text = "#" & .定期点検履歴ID.ToString & " (編集)"
                        sbpInfo.Image = img16.Images(1)
                    Else
                        sbpInfo.Text = "(新規登録)"
                        sbpInfo.Image = img16.Images(0)
                    End If
                End If

                ' Shows the equipment's month interval, or nothing when there is no equipment
                ' record.
                lblCheckIntervalB_Base.Text = If(IsNothing(.機器情報), "", .機器情報.nヶ月毎点検.ToString)
                If .点検開始日 = #12:00:00 AM# Then
                    txtCheckStartDateB.Text = ""
                Else
                    txtCheckStartDateB.Text = Format(.点検開始日, "yyyy/MM/dd")
                    ' The hour and minute spinners are set only for a stored date; otherwise they
                    ' keep their designer values.
                    nudStartHour.Value = .点検開始日.Hour
                    nudStartMinute.Value = .点検開始日.Minute
                End If
                If .点検終了日 = #12:00:00 AM# Then
                    txtCheckEndDateB.Text = ""
                Else
                    txtCheckEndDateB.Text = Format(.点検終了日, "yyyy/MM/dd")
                    nudEndHour.Value = .点検終了日.Hour
                    nudEndMinute.Value = .点検終了日.Minute
                End If

                If IsNothing(.機器情報) OrElse .機器情報.前回定期点検実施日 = #12:00:00 AM# Then
                    lblLastCheckedDate.Text = ""
                Else
                    lblLastCheckedDate.Text = Format(.機器情報.前回定期点検実施日, "yyyy/MM/dd HH:mm:ss")
                End If

                If .購入後点検未実施フラグ = False Then
                    pnlPeriodicAlertMsg.Visible = False
                Else
                    pnlPeriodicAlertMsg.Visible = True
                End If

                ' The escaped backslash in the pattern prints as a literal backslash before the
                ' grouped amount, so 12345 shows as \12,345.
                txtCost.Text = Format(.保守費用, "\\#,##0")
                txtMemo.Text = .定期点検履歴備考

                ' An evaluation outside these three values leaves the option buttons as designed.
                Select Case .評価
                    Case 保守点検評価.なし
                        optNone.Checked = True
                    Case 保守点検評価.ＯＫ
                        optOK.Checked = True
                    Case 保守点検評価.ＮＧ
                        optNG.Checked = True
                End Select

                '-----------------------------------------------------
                _listViewItemSorter_Used = New ListViewItemComparer
                ' The comparer modes are matched to columns by position, so this array must follow
                ' the column order added below; the price column sorts numerically rather than as
                ' text.
                _listViewItemSorter_Used.ColumnModes = New ListViewItemComparer.ComparerMode() {
                    ListViewItemComparer.ComparerMode.String, 'name
                    ListViewItemComparer.ComparerMode.String, 'determine
                    ListViewItemComparer.ComparerMode.String, 'maker
                    ListViewItemComparer.ComparerMode.Integer 'price
                }
                With lvParts
                    .Items.Clear()
                    'パーツ一覧
                    .Columns.Clear()
                    .Columns.Add("部品名")
                    .Columns.Add("規格")
                    .Columns.Add("メーカ")
                    .Columns.Add("単価", 60, HorizontalAlignment.Right)
                    .ListViewItemSorter = _listViewItemSorter_Used
                    ' Tile view is set only so the tile size can be applied; the list switches to
                    ' Details once the items are loaded.
                    .View = View.Tile

                    .Alignment = ListViewAlignment.Default
                    .Alignment = ListViewAlignment.Top
                    .Margin = New Padding(3)
                    .LargeImageList = imgParts48
                    ' Tiles span the list width less both margins. With a margin of 3 and
                    ' 48-pixel-high images, a 300-pixel-wide list gets 294 by 51 tiles.
                    .TileSize = New Size(.Width - .Margin.All * 2, .Margin.All + imgParts48.ImageSize.Height)

                End With

                ' Only stored cards have required parts to load; a new card starts with an empty
                ' list.
                If Not .AddNew Then
                    Call RequiredParts_Load()
                End If

                lvParts.View = View.Details
                ' Columns are sized after items are added, so each width fits the loaded content.
                For Each clh As ColumnHeader In lvParts.Columns
                    clh.AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
                Next

                ' Printing and preview stay off until the card has been saved.
                tsmiPrint.Enabled = Not .AddNew
                tsmiPreview.Enabled = Not .AddNew
                tsbPrint.Enabled = Not .AddNew
                tsbPreview.Enabled = Not .AddNew

            End With


            ' The attachment buttons follow _IsExist_ListItem, which AttachedFile_Load is not
            ' called to refresh when the record has no equipment data.
            tsbATFOpen.Enabled = _IsExist_ListItem
            tsbATFOpenByApp.Enabled = _IsExist_ListItem
            tsbATFDelete.Enabled = _IsExist_ListItem
            cboUser.Select()
            cboUser.Focus()

        Catch ex As Exception
            ' Any failure is logged under this method's name, and the remaining steps are skipped,
            ' so the form can open partly filled. Stop breaks only when a debugger is attached.
            Call [Error].AppendLogFile(Reflection.MethodInfo.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            If System.Diagnostics.Debugger.IsAttached Then Stop
        End Try
    End Sub

#End Region

End Class
