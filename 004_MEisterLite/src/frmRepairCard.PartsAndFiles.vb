' Fills a repair card form from its data source and lets the user edit the parts used and the
' attached documents. ComboBoxes_Load fills the cause, action type and result combos.
' CardSource_Load then selects their entries by stored code, so the combos need to be filled
' first. The same method copies CardSource into the labels and inputs, loads the parts list
' through RequiredParts_Load, and loads documents through AttachedFile_Load. Parts can be added by
' drag and drop or through the frmSelParts dialog, and each addition recomputes the totals from
' the RequiredParts object kept in every list item's Tag. Document commands are enabled through
' the shared _IsExist_ListItem flag, and every document action reloads the list when it succeeds.
Imports C1.Win.C1FlexGrid
Imports GlobalDefinitions.Definitions

Partial Public Class frmRepairCard
    Inherits System.Windows.Forms.Form

#Region "ComboBox関連"

    ''' <summary>
    ''' コンボボックスをロードする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ComboBoxes_Load()

        ' Holds the row count returned by each combo fill, which is then used to build that
        ' combo's tooltip.
        Dim _RowCount As Integer

        ' One ToolTip instance serves all three combos, and each gets its own text from the number
        ' of rows loaded into it.
        Dim _TP As New ToolTip

        _RowCount = ADO.GetMaster2Combo(cboSource, マスタテーブル.marHL, False, False, False, -1L, True, False, False, False, False)   '発生原因
        _TP.SetToolTip(cboSource, Common.GetRowItemCountMessage(_RowCount, "発生原因"))

        _RowCount = ADO.GetMaster2Combo(cboMainte, マスタテーブル.marMC, False, False, False, -1L, True, False, False, False, False)   '対応区分
        _TP.SetToolTip(cboMainte, Common.GetRowItemCountMessage(_RowCount, "対応区分"))

        _RowCount = ADO.GetMaster2Combo(cboResult, マスタテーブル.marMR, False, False, False, -1L, True, False, False, False, False)   '対応結果
        _TP.SetToolTip(cboResult, Common.GetRowItemCountMessage(_RowCount, "対応結果"))

        ' In Auto mode each drop-down sizes itself to whole items; otherwise all four combos,
        ' cboUser included, get the same fixed height from the stored setting.
        If REGInfo._Combobox_DropDownHeightMode = DropDownHeightMode.Auto Then
            cboSource.IntegralHeight = True
            cboMainte.IntegralHeight = True
            cboResult.IntegralHeight = True
            cboUser.IntegralHeight = True
        Else
            cboSource.DropDownHeight = REGInfo._Combobox_DropDownHeight
            cboMainte.DropDownHeight = REGInfo._Combobox_DropDownHeight
            cboResult.DropDownHeight = REGInfo._Combobox_DropDownHeight
            cboUser.DropDownHeight = REGInfo._Combobox_DropDownHeight
        End If

    End Sub


#End Region

#Region "マスタ情報表示関連"

    ''' <summary>
    ''' 保守カードの値を、それぞれのコントロールへ流し込み
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CardSource_Load()

        ' Any exception here is logged and the form stays as far as it was filled, so controls
        ' after the failing step keep their designer values.
        Try

            With CardSource

                '基本情報を表示
                If .AddNew = True Then
                    '新規登録モード
                    'フォームタイトル等
                    '■アイコン
                    Me.Icon = Common.GetIconFromImage(imgStatusBarPanel.Images(0), Me.Icon)
                    ' New-card mode uses icon and status image 0, while edit mode below uses image
                    ' 1.
                    Me.Text = "修理カード (新規登録) - MEister LE"
                    sbpInfo.Image = img16.Images(0)
                    sbpInfo.Text = "(新規登録)"
                    lblID.Text = "新規登録"
                    ' A new card takes its key from ADO.GetNewKey right away and keeps it as a
                    ' Long, so the card already has a 保守履歴ID before it is saved.
                    .保守履歴ID = CLng(ADO.GetNewKey(enmマスタ.Main_HistoryTable, ""))   'IDの取得
                    lvDocuments.Items.Clear()
                    ' A new card has no register or update time, so both status panels are taken
                    ' off the strip instead of being left blank.
                    StatusStrip1.Items.Remove(sbpDateOfRegister)
                    StatusStrip1.Items.Remove(sbpDateOfUpdate)
                Else
                    '「現在の状態」を表示
                    Me.Icon = Common.GetIconFromImage(imgStatusBarPanel.Images(1), Me.Icon)
                    Me.Text = "修理カード (No." & .保守履歴ID.ToString & ") - MEister LE"
                    sbpInfo.Image = img16.Images(1)
                    sbpInfo.Text = "#" & .保守履歴ID.ToString & " (編集)"
                    lblID.Text = .保守履歴ID.ToString
                    'ドキュメント情報を表示
                    AttachedFile_Load()
                    'ステータスバーに登録/更新年月日を表示
                    If Not .登録年月日 = DateTime.MinValue Then
                        sbpDateOfRegister.Text = Format(.登録年月日, "yyyy/MM/dd HH:mm:ss") & " 登録"
                    Else
                        StatusStrip1.Items.Remove(sbpDateOfRegister)
                    End If
                    If Not .更新年月日 = DateTime.MinValue Then
                        sbpDateOfUpdate.Text = Format(.更新年月日, "yyyy/MM/dd HH:mm:ss") & " 更新"
                    Else
                        StatusStrip1.Items.Remove(sbpDateOfUpdate)
                    End If
                End If

                ' The menu item copies the toolbar button, so deletion is offered only for cards
                ' that already exist.
                tsbDelete.Enabled = Not (.AddNew)   '削除ボタンは新規登録モードでは表示せず
                miDelete.Enabled = tsbDelete.Enabled

                '機器情報を表示
                lblEquipCode.Text = .管理No
                lblEquipName.Text = .機器名称
                lblCategoryName.Text = .カテゴリ名
                lblModelName.Text = .型式
                lblLotNo.Text = .製造No
                ' Dates are shown as yyyy/MM/dd and money as #,##0, so 1234567 becomes 1,234,567
                ' and 0 becomes 0.
                lblPurchaceDate.Text = Format(.購入年月日, "yyyy/MM/dd")
                ' A disposal date of MinValue means the device is still in service, so the label
                ' is left empty instead of showing year 0001.
                If .廃棄年月日 = DateTime.MinValue Then
                    lblAbondonDate.Text = ""
                Else
                    lblAbondonDate.Text = Format(.廃棄年月日, "yyyy/MM/dd")
                End If
                lblPurchacePrice.Text = Format(.購入価格, "#,##0")
                lblFixedPrice.Text = Format(.定価, "#,##0")
                chkYearyMainte.Checked = .年間保守契約有無
                lblYearyMainteCost.Text = Format(.年間保守費用, "#,##0")

                ' The loaded flag is set before the combo selections below, so anything that
                ' checks it while those selections change already sees the form as loaded.
                Me._IsLoaded = True

                ' Each combo is set by finding the item whose value matches the stored code; this
                ' works only if ComboBoxes_Load has already filled the combo.
                cboSource.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cboSource, .発生原因コード)
                cboMainte.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cboMainte, .対応区分コード)

                ' Focus goes to the cause combo, the first field the user is expected to edit.
                cboSource.Select()
                cboSource.Focus()

                If (.IsRepair = True And .ステータスコード = enmステータス.修理) Then
                ElseIf (.IsRepair = True And (.ステータスコード = enmステータス.修理完了_検収済み Or .ステータスコード = enmステータス.修理完了_検収済)) Then
                    GoTo SET_SKIP
                End If

SET_SKIP:

                chkMakerRepair.Checked = .メーカー修理フラグ
                chkFinish.Checked = .修理完了フラグ

                cboResult.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cboResult, .対応結果コード)

                '開始日
                If IsDate(.保守開始日) Then
                    nudStartHour.Value = CDate(.保守開始日).Hour
                    nudStartMinute.Value = CDate(.保守開始日).Minute
                    txtStartDate.Text = Format(CDate(.保守開始日), "yyyy/MM/dd")
                Else
                    nudStartHour.Value = Now.Hour
                    nudStartMinute.Value = Now.Minute
                    txtStartDate.Text = Format(Today, "yyyy/MM/dd")
                End If
                '終了日（修理完了でない場合は、明示的に日付を打ち消し）
                If Not .AddNew Then
                    If IsDate(.保守終了日) Then
                        nudEndHour.Value = CDate(.保守終了日).Hour
                        nudEndMinute.Value = CDate(.保守終了日).Minute
                        txtEndDate.Text = Format(CDate(.保守終了日), "yyyy/MM/dd")
                    Else
                        txtEndDate.Text = ""
                    End If
                Else
                    '新規登録モードでは、終了日を明示的に打ち消し
                    txtEndDate.Text = ""
                End If
                ' All end-time inputs follow the completion flag, so end time can only be entered
                ' for a card marked as finished.
                txtEndDate.Enabled = .修理完了フラグ
                cmdGetEndDate.Enabled = .修理完了フラグ
                cmdGetNow_CheckEnd.Enabled = cmdGetEndDate.Enabled
                nudEndHour.Enabled = cmdGetEndDate.Enabled
                nudEndMinute.Enabled = cmdGetEndDate.Enabled
                cmdSetEndTime.Enabled = cmdGetEndDate.Enabled

                lblMainteDays.Text = .保守日数.ToString
                txtMainteHours.Text = .保守時間.ToString

                lblAmountDays.Text = .累計保守日数.ToString
                lblAmountHours.Text = .累計保守時間.ToString

                txtMakerEstimated.Text = Format(.メーカー見積金額, "#,##0")
                txtMakerNeededCost.Text = Format(.メーカー修理金額, "#,##0")

                txtNeededCost.Text = Format(.保守費用, "#,##0")
                lblBalance.Text = Format(.メーカー見積と保守費用の差額, "#,##0")
                lblAmountCosts.Text = Format(.累計保守費用, "#,##0")

                ' Columns are rebuilt on each load in the same order RequiredParts_Load adds
                ' sub-items: name, spec, maker, unit price.
                lvParts_Used.Items.Clear()
                lvParts_Used.Columns.Clear()

                lvParts_Used.Columns.Add("部品名")
                lvParts_Used.Columns.Add("規格")
                lvParts_Used.Columns.Add("メーカ")
                lvParts_Used.Columns.Add("単価")

                ' Sorting uses the parts comparer, whose Column is changed by lvParts_ColumnClick.
                lvParts_Used.ListViewItemSorter = _listViewItemSorter_Used
                lvParts_Used.View = View.Tile

                lvParts_Used.Alignment = ListViewAlignment.Default
                lvParts_Used.Alignment = ListViewAlignment.Top

                Dim _PadVal As Padding
                _PadVal.All = 3 : lvParts_Used.Margin = _PadVal

                lvParts_Used.LargeImageList = Me.imgParts48
                ' Tile size is the list width less both margins by the margin plus the image
                ' height; for example, a 400-wide list with margin 3 and 48-high images gives 394
                ' by 51 tiles.
                lvParts_Used.TileSize = New System.Drawing.Size(lvParts_Used.Width - lvParts_Used.Margin.All * 2, lvParts_Used.Margin.All + imgParts48.ImageSize.Height)

                ' A new card has no saved parts yet, so only existing cards query the parts
                ' history.
                If Not .AddNew Then
                    RequiredParts_Load(True)
                End If

                cboUser.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cboUser, .登録ユーザコード)
                ' A null memo is shown through DBNull2ZeroStr instead of being assigned directly
                ' to the text box.
                txtMemo.Text = Common.DBNull2ZeroStr(.備考)

                ' Print and preview are allowed only for saved cards, and each menu item copies
                ' its toolbar button.
                miPrint.Enabled = Not .AddNew
                miPreview.Enabled = Not .AddNew
                tsbPrint.Enabled = Not .AddNew
                miPrint.Enabled = tsbPrint.Enabled
                tsbPreview.Enabled = Not .AddNew
                miPreview.Enabled = tsbPreview.Enabled

            End With

        Catch ex As Exception
            ' The log entry records the method name, error number, description and stack trace;
            ' the debugger stops here only when one is attached.
            [Error].AppendLogFile(Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            If System.Diagnostics.Debugger.IsAttached Then Stop
        Finally


        End Try

    End Sub


    ''' <summary>
    ''' 必要部品情報をロード
    ''' </summary>
    ''' <param name="through">部品情報を表示を強制する場合にTrue</param>
    ''' <remarks></remarks>
    Private Sub RequiredParts_Load(Optional ByVal through As Boolean = False)

        Dim _RetVal As Integer

        Dim _DS As New DataSet
        Dim _SP As New SchRequiredPartsHistoryParams

        With _SP
            .Init()
            .MaintenanceID = CardSource.保守履歴ID
        End With

        ' The stored procedure result is read from the first table of _DS; if that table has no
        ' rows, the list is left unchanged.
        _RetVal = ADO.GetDatasetFromSPWithParams(_DS, enmStoredProcWithParams.SchRequiredPartsHistory, _SP)

        Dim _itmX As ListViewItem
        Dim _Qty As Integer
        Dim _Price As Double

        Dim _RP As RequiredParts

        For iCnt As Integer = 0 To _DS.Tables(0).Rows.Count - 1

            With _DS.Tables(0).Rows(iCnt)

                ' Each row becomes a RequiredParts object kept in the item's Tag, because
                ' RequiredPartsInfo_Show takes quantities and amounts from the Tag and not from
                ' the text shown.
                _RP = New RequiredParts
                _RP.Init()

                _RP.保守履歴ID = CLng(.Item("保守履歴ID"))

                _RP.保守開始日 = CDate(.Item("保守開始日"))

                ' A missing or non-date end date is stored as MinValue, the same "no date" marker
                ' the form uses elsewhere; every other column is converted directly and must not
                ' be null.
                If IsDate(.Item("保守終了日")) Then
                    _RP.保守終了日 = CDate(.Item("保守終了日"))
                Else
                    _RP.保守終了日 = DateTime.MinValue
                End If

                _RP.部品コード = CLng(.Item("部品コード"))
                _RP.メーカ名 = CStr(.Item("メーカ名"))
                _RP.仕入先名 = CStr(.Item("仕入先名"))
                _RP.部品名 = CStr(.Item("部品名"))
                _RP.部品規格 = CStr(.Item("部品規格"))
                _RP.数量 = CLng(.Item("数量"))
                _RP.単価 = CDbl(.Item("単価"))
                _RP.金額 = CDbl(.Item("金額"))

                ' Image index 0 is used for every part; the sub-items must stay in the order of
                ' the four columns created in CardSource_Load.
                _itmX = New ListViewItem(.Item("部品名").ToString, 0)
                _itmX.Tag() = _RP
                _itmX.SubItems.Add(.Item("部品規格").ToString)
                _itmX.SubItems.Add(.Item("メーカ名").ToString)
                ' The unit price uses #,### and not #,##0, so a price of 0 shows as an empty
                ' string while 1500 shows as 1,500.
                _itmX.SubItems.Add(Format(.Item("単価"), "#,###"))

            End With

            lvParts_Used.Items.Add(_itmX)
            _Qty += _DS.Tables(0).Rows(iCnt).Item("数量")
            _Price += _DS.Tables(0).Rows(iCnt).Item("金額")

        Next

        ' Totals are refreshed from the list as a whole, and through is passed on unchanged.
        Call RequiredPartsInfo_Show(through)

    End Sub


    ''' <summary>
    ''' 必要部品情報を表示
    ''' </summary>
    ''' <param name="through"></param>
    ''' <remarks></remarks>
    Private Sub RequiredPartsInfo_Show(ByVal through As Boolean)

        Dim _Qty As Long = 0
        Dim _Price As Double

        For Each _LVI As ListViewItem In lvParts_Used.Items
            ' The cast fails for any item whose Tag is not a RequiredParts, so items added from
            ' elsewhere must carry one.
            _Qty += CType(_LVI.Tag, RequiredParts).数量
            _Price += CType(_LVI.Tag, RequiredParts).金額
        Next

        '個数を表示
        lblPartsCount.Text = _Qty.ToString
        lblPartsCountZ.Text = _Qty.ToString
        '部品費を表示
        lblPartsCostZ.Text = Format(_Price, "#,##0")
        lblPartsCost.Text = Format(_Price, "#,##0")

        ' After the parts totals are updated, control passes to BalanceCost_Calc.
        Call BalanceCost_Calc()

    End Sub


#End Region

#Region "必要部品操作関連"

    Private Sub lvParts_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvParts_Used.ColumnClick

        ' The clicked column index becomes the sort key before Sort re-sorts the list.
        _listViewItemSorter_Used.Column = e.Column
        CType(sender, ListView).Sort()

    End Sub


#Region "部品のDrag&Drop"

    Private Sub lvParts_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs)

    End Sub

    Private Sub lvParts_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvParts_Used.DragOver

        ' Only a dragged ListViewItem is accepted, and as a copy, so the source list keeps its
        ' item.
        If e.Data.GetDataPresent(GetType(ListViewItem)) Then
            e.Effect = DragDropEffects.Copy

        Else
            e.Effect = DragDropEffects.None

        End If

    End Sub

    Private Sub lvParts_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvParts_Used.DragDrop

        If e.Data.GetDataPresent(GetType(ListViewItem)) Then
            Dim _LVParts As ListView : _LVParts = CType(sender, ListView)
            'ドロップデータを取得
            Dim _ItmX As ListViewItem : _ItmX = CType(e.Data.GetData(GetType(ListViewItem)), ListViewItem)
            Dim _ItmY As ListViewItem : _ItmY = _LVParts.GetItemAt(e.X, e.Y)
            'コピーのための複製
            Dim _ItmC As ListViewItem = CType(_ItmX.Clone, ListViewItem)
            _LVParts.Items.Add(_ItmC)
            Call RequiredPartsInfo_Show(False)

        End If

    End Sub

#End Region


#Region "部品マスタから選択して取り込み"

    Private Sub cmdShowMParts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdShowMParts.Click

        ' The parts dialog is given the card's maker code before it opens.
        Dim f As New frmSelParts
        f.MakerCode = Me._CardSourceValue.メーカコード
        Dim _DR As DialogResult : _DR = f.ShowDialog()

        If _DR = Windows.Forms.DialogResult.OK Then
            For Each _LVI As ListViewItem In f.SelectedItems
                ' A part whose maker name differs from the card's maker is still added, but a note
                ' naming its maker, part name and spec is appended to the memo.
                If CType(_LVI.Tag, RequiredParts).メーカ名 <> _CardSourceValue.メーカ名 Then
                    txtMemo.Text += vbCrLf & "※この機器と異なるメーカの部品が使用されています。" & vbCrLf & _
                    "　「" & CType(_LVI.Tag, RequiredParts).メーカ名 & " " & CType(_LVI.Tag, RequiredParts).部品名 & " (" & CType(_LVI.Tag, RequiredParts).部品規格 & ")」"
                End If
                ' Clones are added because the selected items belong to the dialog's list, which
                ' is disposed at the end of this method.
                lvParts_Used.Items.Add(_LVI.Clone)
            Next
            Call RequiredPartsInfo_Show(False)

        Else


        End If

        ' The dialog is disposed only after its selected items have been read.
        f.Dispose()

    End Sub

    Private Sub miPartsMaster_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miPartsMaster.Click

        Proc_HideMParts(miPartsMaster.Checked)

    End Sub

    ''' <summary>
    ''' Value is read as the menu's current checked state: True sets the width to 814 and unchecks
    ''' it, False sets 1016 and checks it, so each call flips both the width and the check mark.
    ''' </summary>
    Private Sub Proc_HideMParts(Value As Boolean)

        If Value Then
            Me.Width = 814
            miPartsMaster.Checked = False
        Else
            Me.Width = 1016
            miPartsMaster.Checked = True
        End If

    End Sub


    Private Sub miClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miClose.Click

        Proc_Close()

    End Sub

    Private Sub Proc_Close()

        Me.Close()

    End Sub

#End Region

    Private Sub lvParts_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvParts_Used.MouseDown


        Select Case e.Button

            Case Windows.Forms.MouseButtons.Left

                'Do Nothing

            Case Windows.Forms.MouseButtons.Right

                ' Right-clicking empty space hides the delete entries and the separator;
                ' right-clicking an item shows them and selects that item so the delete commands
                ' act on it.
                If IsNothing(lvParts_Used.GetItemAt(e.X, e.Y)) Then
                    Me.cmiDelItem.Visible = False
                    Me.cmiDelAll.Visible = False
                    Me.cmiSeparator.Visible = False
                Else
                    Me.cmiDelItem.Visible = True
                    Me.cmiDelAll.Visible = True
                    Me.cmiSeparator.Visible = True
                    lvParts_Used.GetItemAt(e.X, e.Y).Selected = True
                End If

        End Select

    End Sub

    Private Sub cmdLVParts_Tiling_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmiTiling.Click

        ' Each view handler sets the view with its own image lists and checks only its own menu
        ' entry, so exactly one of the five view entries is checked at any time.
        lvParts_Used.View = View.Tile
        lvParts_Used.LargeImageList = imgParts48
        lvParts_Used.SmallImageList = Nothing

        cmiTiling.Checked = True
        cmiLIco.Checked = False
        cmiSIco.Checked = False
        cmiList.Checked = False
        cmiDetail.Checked = False

    End Sub

    Private Sub cmdLVParts_LICO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmiLIco.Click, cmdLVParts_LICO.Click

        lvParts_Used.View = View.LargeIcon
        ' Large-icon view uses imgPartsMaster_L, while tile view uses imgParts48.
        lvParts_Used.LargeImageList = imgPartsMaster_L
        lvParts_Used.SmallImageList = Nothing

        cmiTiling.Checked = False
        cmiLIco.Checked = True
        cmiSIco.Checked = False
        cmiList.Checked = False
        cmiDetail.Checked = False

    End Sub

    Private Sub cmdLVParts_SICO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLVParts_SICO.Click, cmiSIco.Click

        lvParts_Used.View = View.SmallIcon
        lvParts_Used.LargeImageList = Nothing
        lvParts_Used.SmallImageList = imgPartsMaster

        cmiTiling.Checked = False
        cmiLIco.Checked = False
        cmiSIco.Checked = True
        cmiList.Checked = False
        cmiDetail.Checked = False

    End Sub

    Private Sub cmdLVParts_List_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLVParts_List.Click, cmiList.Click

        lvParts_Used.LargeImageList = Nothing
        lvParts_Used.SmallImageList = imgPartsMaster
        lvParts_Used.View = View.List

        cmiTiling.Checked = False
        cmiLIco.Checked = False
        cmiSIco.Checked = False
        cmiList.Checked = True
        cmiDetail.Checked = False

    End Sub

    Private Sub cmdLVParts_Detail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmiDetail.Click, cmdLVParts_Detail.Click

        ' Details view clears both image lists, so the rows show text only under the four columns.
        lvParts_Used.View = View.Details
        lvParts_Used.LargeImageList = Nothing
        lvParts_Used.SmallImageList = Nothing

        cmiTiling.Checked = False
        cmiLIco.Checked = False
        cmiSIco.Checked = False
        cmiList.Checked = False
        cmiDetail.Checked = True

    End Sub


#End Region

#Region "保存関連"

    Private Sub Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSave.Click, miSave.Click

        Data_Save()

    End Sub

    Private Sub Preview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPreview.Click, miPreview.Click

        ' Preview and print go to the same routine, which receives True for preview and False for
        ' printing.
        Card_Print(True)

    End Sub

    Private Sub Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPrint.Click, miPrint.Click

        Card_Print(False)

    End Sub

    Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbDelete.Click, miDelete.Click

        Data_Delete()

    End Sub

#End Region

#Region "ドキュメント関連"

    Private Sub ATFAddNew_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles tsbATFAddNew.Click, miATFAdd.Click, cmiATFAdd.Click

        AttachedFile_Add()

    End Sub

    Private Sub ATFOpen_Click(sender As Object, e As EventArgs) _
        Handles tsbATFOpen.Click, miATFOpen.Click, cmiATFOpen.Click

        AttachedFile_Open()

    End Sub

    Private Sub ATFOpenByApp_Click(sender As Object, e As EventArgs) _
        Handles tsbATFOpenByApp.Click, miATFOpenByApp.Click, cmiATFOpenByApp.Click, _
            lvDocuments.DoubleClick

        AttachedFile_OpenByApp()

    End Sub


    Private Sub ATFDelete_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles tsbATFDelete.Click, miATFDelete.Click, cmiATFDelete.Click

        AttachedFile_Delete()

    End Sub

    '---

    Private Sub lvDocuments_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvDocuments.ColumnClick

        _listViewItemSorter.Column = e.Column
        CType(sender, ListView).Sort()

    End Sub

    Private Sub lvDocuments_MouseDown(sender As Object, e As MouseEventArgs) _
        Handles lvDocuments.MouseDown

        ' A mouse press counts as on an item only if the hit test finds one at that point, so
        ' clicking empty space disables the document commands even when an item is still selected.
        _IsExist_ListItem = Not IsNothing(CType(sender, ListView).GetItemAt(e.X, e.Y))

        tsbATFOpen.Enabled = _IsExist_ListItem
        tsbATFOpenByApp.Enabled = _IsExist_ListItem
        tsbATFDelete.Enabled = _IsExist_ListItem

        cmiATFOpen.Enabled = _IsExist_ListItem
        cmiATFOpenByApp.Enabled = _IsExist_ListItem
        cmiATFDelete.Enabled = _IsExist_ListItem

        miATFOpen.Enabled = _IsExist_ListItem
        miATFOpenByApp.Enabled = _IsExist_ListItem
        miATFDelete.Enabled = _IsExist_ListItem

    End Sub


    Private Sub lvDocuments_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles lvDocuments.SelectedIndexChanged

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Selection changes set the same flag from the selection count, so the most recent mouse
        ' press or selection change decides whether the nine document commands are enabled.
        _IsExist_ListItem = CType(sender, ListView).SelectedItems.Count >= 1

        tsbATFOpen.Enabled = _IsExist_ListItem
        tsbATFOpenByApp.Enabled = _IsExist_ListItem
        tsbATFDelete.Enabled = _IsExist_ListItem

        cmiATFOpen.Enabled = _IsExist_ListItem
        cmiATFOpenByApp.Enabled = _IsExist_ListItem
        cmiATFDelete.Enabled = _IsExist_ListItem

        miATFOpen.Enabled = _IsExist_ListItem
        miATFOpenByApp.Enabled = _IsExist_ListItem
        miATFDelete.Enabled = _IsExist_ListItem

        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub


    Private Sub AttachedFile_Load()

        _listViewItemSorter = New ListViewItemComparer
        ' The twelve modes apply by column index: columns 0 to 5 sort as strings, 6 to 9 as Long,
        ' 10 as Integer and 11 as a string, so they must match the column order
        ' FileList_ListView_Load builds.
        _listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() { _
            ListViewItemComparer.ComparerMode.String, _
            ListViewItemComparer.ComparerMode.String, _
            ListViewItemComparer.ComparerMode.String, _
            ListViewItemComparer.ComparerMode.String, _
            ListViewItemComparer.ComparerMode.String, _
            ListViewItemComparer.ComparerMode.String, _
            ListViewItemComparer.ComparerMode.Long, _
            ListViewItemComparer.ComparerMode.Long, _
            ListViewItemComparer.ComparerMode.Long, _
            ListViewItemComparer.ComparerMode.Long, _
            ListViewItemComparer.ComparerMode.Integer, _
            ListViewItemComparer.ComparerMode.String}


        Dim _RetVal As Integer
        Dim _SP As New SchParams_AttachedFileList

        ' Only files linked to this card's history ID are listed.
        With _SP
            .Init()
            .RelatedData = RelationalMode.marHistory
            .HistoryID = _CardSourceValue.保守履歴ID
        End With

        _RetVal = AttachedFiles.FileList_ListView_Load(lvDocuments, _SP)

        lvDocuments.ListViewItemSorter = _listViewItemSorter
        ' After a reload nothing is focused and every open and delete command is disabled until
        ' the user picks an item again.
        lvDocuments.View = View.Tile
        lvDocuments.FocusedItem = Nothing

        tsbATFOpen.Enabled = False
        tsbATFOpenByApp.Enabled = False
        tsbATFDelete.Enabled = False

        cmiATFOpen.Enabled = False
        cmiATFOpenByApp.Enabled = False
        cmiATFDelete.Enabled = False

        miATFOpen.Enabled = False
        miATFOpenByApp.Enabled = False
        miATFDelete.Enabled = False

    End Sub

    Private Sub AttachedFile_Add()

        ' The new attachment is linked to this card's history ID, and the list is reloaded only
        ' when the add dialog returns OK.
        Dim AF As New AttachedFile

        With AF
            .IsAddNew = True
            .RelatedData = RelationalMode.marHistory
            .HistoryID = _CardSourceValue.保守履歴ID
        End With

        Dim _DR As DialogResult : _DR = AttachedFiles.FileListCard_AddNew(AF)

        If _DR = Windows.Forms.DialogResult.OK Then AttachedFile_Load()

    End Sub

    Private Sub AttachedFile_Delete()

        ' The action needs both a selection and the flag set by the last mouse press or selection
        ' change.
        If lvDocuments.SelectedItems.Count > 0 AndAlso _IsExist_ListItem Then

            Dim _DR As DialogResult : _DR = MessageBox.Show( _
                "このドキュメントを削除しますか？" & vbCrLf & lvDocuments.SelectedItems(0).Text & vbCrLf & vbCrLf & "※ファイル本体は削除されません。", _
                "確認", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If Not _DR = Windows.Forms.DialogResult.Yes Then Exit Sub

            Dim _Val As Int32
            ' The item Tag is a string of the form ID|path, so "42|report.pdf" gives record 42 for
            ' deletion; the confirmation states that only the record is removed and the file
            ' itself stays.
            _Val = AttachedFiles.FileListCard_Delete(CLng(Split(CStr(lvDocuments.SelectedItems(0).Tag), "|")(0)))

            ' A return of -1 means the delete failed, so the message and the reload are skipped;
            ' any other value counts as success.
            If Not _Val = -1 Then
                MessageBox.Show("削除しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
                AttachedFile_Load()
            End If

        End If

    End Sub

    Private Sub AttachedFile_Open()

        If lvDocuments.SelectedItems.Count > 0 AndAlso _IsExist_ListItem Then

            ' The file card opens by the ID taken from the first part of the Tag, and the list is
            ' reloaded only if that card returns OK.
            Dim _DR As DialogResult : _DR = AttachedFiles.FileListCard_ShowCard(CLng(Split(CStr(lvDocuments.SelectedItems(0).Tag), "|")(0)))
            If _DR = Windows.Forms.DialogResult.OK Then AttachedFile_Load()

        End If

    End Sub

    Private Sub AttachedFile_OpenByApp()

        If lvDocuments.SelectedItems.Count > 0 AndAlso _IsExist_ListItem Then

            ' The second part of the Tag is the file path, so "42|report.pdf" opens report.pdf
            ' with whatever application is registered for it.
            Dim _filePath As String = Split(CStr(lvDocuments.SelectedItems(0).Tag), "|")(1)
            Try
                System.Diagnostics.Process.Start(_filePath)
            Catch ex As System.ComponentModel.Win32Exception
                MessageBox.Show(ex.Message & vbCrLf & _filePath, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

    End Sub


#End Region

End Class
