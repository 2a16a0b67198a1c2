' Part of the form that shows one periodic check card for a check done after a set number of
' operating hours. The constructor builds the controls and fills the parts list. Setting
' CardSource fills the user combo box. The Load event then copies that record into labels, date
' fields, time spinners, rating buttons and the used-parts list, and hides the collaboration tab
' when collaboration is off. The CardSource setter and CardSource_Load both read _CardSourceValue,
' so CardSource must be assigned before the form is shown.
Imports C1.Win
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.ComponentModel
Imports MEister.Constants
Imports MEister.Functions
Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions
Imports BackupUtil


Partial Public Class frmPeriodicCheckCard_A
    Inherits System.Windows.Forms.Form

#Region "プロパティ[ContextMenuStrip]"
#End Region

#Region "プロパティ[Form]"
    Private _IsLoaded As Boolean = False
    Private _dlgRet As DialogResult = Windows.Forms.DialogResult.Cancel
    Private _IsSaved As Boolean = False
    Private _MaintOldRec As udtPeriodicMaint_A
    Private _MaintNewRec As udtPeriodicMaint_A
#End Region

    ''' <summary>
    ''' InitializeComponent runs first so every control exists before UiUtil.InitializeForm and the
    ''' parts list loading touch them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        MEisterLite.Classes.UiUtil.InitializeForm(Me)
        Proc_LoadPartsMaster2ListView()
        ' Each view menu item keeps in its Tag the View value it stands for, so one handler can
        ' take the target view straight from the clicked item.
        tsmiDetails.Tag = View.Details
        tsmiLargeIcon.Tag = View.LargeIcon
        tsmiList.Tag = View.List
        tsmiSmallIcon.Tag = View.SmallIcon
        tsmiTile.Tag = View.Tile
    End Sub

    '定期点検履歴　データソース
    Public Property CardSource() As PeriodicHistory
        Get
            Return _CardSourceValue
        End Get
        Set(ByVal Value As PeriodicHistory)
            ' Assigning the record reloads the user combo at once, because ComboBoxes_Load reads
            ' _CardSourceValue.AddNew. A Nothing value would therefore fail inside the setter.
            _CardSourceValue = Value
            ComboBoxes_Load()
        End Set
    End Property
    '新規追加モードならTrue
    Public Property IsAddNew() As Boolean
        Get
            Return _IsAddNewValue
        End Get
        Set(ByVal Value As Boolean)
            ' Only stores the flag; the load code in this class decides new-card behaviour from
            ' _CardSourceValue.AddNew instead.
            _IsAddNewValue = Value
        End Set
    End Property

    ''' <summary>
    ''' Fills cboUser from the user master and shows a tooltip with the number of choices. It runs
    ''' again on each CardSource assignment, so each call also creates a new ToolTip.
    ''' </summary>
    Private Sub ComboBoxes_Load()
        'コンボボックス（ユーザ）
        Dim toolTipComboBox As New ToolTip
        Dim obj As Object = cboUser
        ' The combo goes through an Object variable and is assigned back afterwards, so cboUser
        ' stays in step with whatever the helper leaves in obj.
        Dim intCount = GetMaster2Combo(obj, マスタテーブル.ユーザマスタ, False, True, False, -1L, False, False, False, False, _CardSourceValue.AddNew)
        cboUser = obj
        ' With 12 users, for example, the tooltip reads "[ユーザ] 12件より選択できます。".
        toolTipComboBox.SetToolTip(cboUser, "[ユーザ] " & intCount.ToString & "件より選択できます。")
        '
        '=== Combo Box設定による処理 ===
        '
        If REGInfo._Combobox_DropDownHeightMode = DropDownHeightMode.IntegralHeight Then
            cboUser.IntegralHeight = True
        Else
            cboUser.DropDownHeight = REGInfo._Combobox_DropDownHeight
        End If
    End Sub

    Private Sub Proc_HideMParts(Value As Boolean)
        ' True gives the 734-pixel layout, which is 198 pixels narrower than the 932-pixel one.
        If Value Then
            Me.Width = 734
        Else
            Me.Width = 932
        End If
    End Sub
    Private Sub frmPeriodicCheckCard_A_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' The parts count starts at "0" before the record is shown.
        lblPartsCount.Text = "0"
        CardSource_Load()
        ' The Leave handler for the cost box is attached in code here rather than through a
        ' Handles clause.
        AddHandler txtCost.Leave, AddressOf TextBoxPrice_Leave
        'collaborator
        CollaborationFiles_Load()
    End Sub
    Private Sub CollaborationFiles_Load() 'collaborator
        ' The tab stays only when both Collaborate and Collaborate_PeriodicCheck are True; And on
        ' Booleans evaluates both sides.
        If Not (COLLABOInfo.Collaborate And COLLABOInfo.Collaborate_PeriodicCheck) Then   ' collaborator "Leave this part"
            tabAdditionalFiles.TabPages.Remove(tbpCollaboratedFiles)   ' collaborator "Leave this part"
        Else   ' collaborator "Leave this part"
        End If   ' collaborator "Leave this part"
    End Sub
    Private Sub CardSource_Load()
        ' Any exception is logged, and the rest of the display setup is skipped, leaving the
        ' remaining controls as they were.
        Try
            With _CardSourceValue
                '
                '=== テンプレートの設定 ===
                '
                If .AddNew Then
                    Me.Icon = GetIconFromImage(img16.Images(0), Me.Icon)
                    Me.Text = "定期点検カード [一定運転時間毎点検] (新規登録) - MEister LE"
                    lblID.Text = "新規登録"
                    ' A new card gets its key here and writes it back into the source record, so
                    ' loading the form changes the record itself.
                    .定期点検履歴ID = CType(GetNewKey(enmマスタ.定期点検履歴, ""), Long)
                    '
                    '=== Status Bar設定 ===
                    '
                    StatusStrip1.Items.Remove(sbpDateOfRegister)
                    StatusStrip1.Items.Remove(sbpDateOfUpdate)
                Else
                    Me.Icon = GetIconFromImage(img16.Images(1), Me.Icon)
                    Me.Text = "定期点検カード [一定運転時間毎点検] (No." & .定期点検履歴ID.ToString & ") - MEister LE"
                    lblID.Text = .定期点検履歴ID.ToString
                    '
                    '=== Status Bar設定 ===
                    '
                    If .データ登録日 <> #12:00:00 AM# Then
                        sbpDateOfRegister.Text = Format(.データ登録日, "yyyy/MM/dd HH:mm:ss") & " 登録"
                    Else
                        StatusStrip1.Items.Remove(sbpDateOfRegister)
                    End If
                    If .データ更新日 <> #12:00:00 AM# Then
                        sbpDateOfUpdate.Text = Format(.データ更新日, "yyyy/MM/dd HH:mm:ss") & " 更新"
                    Else
                        StatusStrip1.Items.Remove(sbpDateOfUpdate)
                    End If
                End If
                '
                '=== 機器情報を表示 ===
                '
                If Not IsNothing(.機器情報) Then
                    Me.lblEquipNo.Text = .管理No
                    Me.lblEquipName.Text = .機器情報.機器名称
                    Me.lblCategoryName.Text = .機器情報.カテゴリ名
                    Me.lblModelName.Text = .機器情報.型式
                    Me.lblLot.Text = .機器情報.製造No
                    Me.lblMngPostName.Text = .機器情報.管理部署名
                    Me.lblDspPostName.Text = .機器情報.配備部署名
                    AttachedFile_Load()
                Else
                    Me.lblEquipNo.Text = .管理No
                    Me.lblEquipName.Text = ""
                    Me.lblCategoryName.Text = ""
                    Me.lblModelName.Text = ""
                    Me.lblLot.Text = ""
                    Me.lblMngPostName.Text = ""
                    Me.lblDspPostName.Text = ""
                    lvDocuments.Items.Clear()
                End If
                '
                '=== データ部表示 ===
                '
                '登録者ユーザコード()
                cboUser.SelectedIndex = GetSelectIndexFromSelectedValue(cboUser, .登録者ユーザコード)
                '購入年月日()
                If IsNothing(.機器情報) OrElse CType(.機器情報.購入年月日, Date) <= "1900/01/01" Then
                    Me.lblDateOfPurchace.Text = ""
                Else
                    Me.lblDateOfPurchace.Text = Format(CType(.機器情報.購入年月日, Date), "yyyy/MM/dd")
                End If
                '点検時運転時間()
                lblCurrentOperationTime.Text = Format(.点検時運転時間, "#,##0")
                '点検予定時運転時間
                If Not IsNothing(.機器情報) AndAlso .機器情報.n時間運転毎点検 > 0 Then
                    ' With 前回点検時運転時間 12000 and an interval of 500, the scheduled time shows
                    ' "12,500". With 現運転時間 12340, the next check time shows "12,840".
                    Dim t As Long = .機器情報.前回点検時運転時間 + .機器情報.n時間運転毎点検
                    lblScheduledCheckTime.Text = Format(t, "#,##0")
                    '点検予定時運転時間
                    t = .機器情報.現運転時間 + .機器情報.n時間運転毎点検
                    lblNextCheckTime.Text = Format(t, "#,##0")
                    'sbpInfo()
                    If .点検終了日 = #12:00:00 AM# Then
                        If Not .AddNew Then
                            sbpInfo.Text = "#" & .定期点検履歴ID.ToString & " (編集)"
                            sbpInfo.Image = img16.Images(1)
                        Else
                            sbpInfo.Text = "(新規登録)"
                            sbpInfo.Image = img16.Images(0)
                        End If
                    Else
                        sbpInfo.Text = ""
                        sbpInfo.Image = Nothing
                    End If
                Else
                    lblScheduledCheckTime.Text = ""
                    lblNextCheckTime.Text = ""
                End If
                ' The label button is available only once an end date has been recorded.
                If .点検終了日 = #12:00:00 AM# Then
                    tsbLabel.Enabled = False
                Else
                    tsbLabel.Enabled = True
                End If
                '点検間隔A_Base()
                lblCheckIntervalA_Base.Text = If(IsNothing(.機器情報), "", .機器情報.n時間運転毎点検.ToString)
                '点検開始日()
                If .点検開始日 = #12:00:00 AM# Then
                    Me.txtCheckStartDateB.Text = ""
                Else
                    Me.txtCheckStartDateB.Text = Format(.点検開始日, "yyyy/MM/dd")
                    nudStartHour.Value = .点検開始日.Hour
                    nudStartMinute.Value = .点検開始日.Minute
                End If
                '点検終了日()
                If .点検終了日 = #12:00:00 AM# Then
                    Me.txtCheckEndDateB.Text = ""
                Else
                    Me.txtCheckEndDateB.Text = Format(.点検終了日, "yyyy/MM/dd")
                    nudEndHour.Value = .点検終了日.Hour
                    nudEndMinute.Value = .点検終了日.Minute
                End If
                '前回点検時運転時間(機器マスタより)
                lblLastCheckedTime.Text = If(IsNothing(.機器情報), "", Format(.機器情報.前回点検時運転時間, "#,##0"))
                '購入後点検未実施フラグ
                If Not .購入後点検未実施フラグ Then
                    pnlPeriodicAlertMsg.Visible = False
                Else
                    pnlPeriodicAlertMsg.Visible = True
                End If
                '
                '=== 点検記録 ===
                '
                '保守費用()
                txtCost.Text = Format(.保守費用, "\\#,##0")
                '定期点検履歴備考()
                txtMemo.Text = .定期点検履歴備考
                ' An 評価 value outside these three cases leaves all three radio buttons unchanged.
                Select Case .評価
                    Case enmEvaluation.None
                        optNone.Checked = True
                    Case enmEvaluation.OK
                        optOK.Checked = True
                    Case enmEvaluation.NG
                        optNG.Checked = True
                End Select
                '
                '=== ListView Setup(Used Parts) ===
                '
                '
                '=== Instance Variables ===
                '
                _listViewItemSorter_Used = New ListViewItemComparer
                ' There is one mode per column added below: 部品名, 規格 and メーカ sort as strings, and
                ' 単価 sorts as an integer.
                _listViewItemSorter_Used.ColumnModes = _
                    New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String, _
                                                             ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.Integer}
                '
                '=== 初期化 ===
                '
                With lvParts
                    .Items.Clear()
                    .Columns.Clear()
                    '
                    '=== カラムヘッダの定義 ===
                    '
                    .Columns.Add("部品名")
                    .Columns.Add("規格")
                    .Columns.Add("メーカ")
                    .Columns.Add("単価")
                    '
                    '=== Set properties ===
                    '
                    .ListViewItemSorter = _listViewItemSorter_Used
                    .View = View.Tile
                    .Alignment = ListViewAlignment.Default
                    .Alignment = ListViewAlignment.Top
                    .Margin = New Padding(3)
                    .LargeImageList = imgParts48
                    ' A tile fills the list width less both margins. Its height is one margin plus
                    ' the image height; with Margin 3 and 48-pixel images, that is Width−6 by 51.
                    .TileSize = New System.Drawing.Size(.Width - (.Margin.All * 2), .Margin.All + imgParts48.ImageSize.Height)
                End With
                '
                '=== 部品使用状況 ===
                '     
                If Not .AddNew Then
                    ' Only a saved card has used parts to load. Afterwards the list switches to
                    ' Details and each column is sized to its contents.
                    RequiredParts_Load()
                End If
                lvParts.View = View.Details
                For Each ch As ColumnHeader In lvParts.Columns
                    ch.AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
                Next ch
                '
                '=== PreView/Print ===
                '
                tsmiPrint.Enabled = Not .AddNew
                tsmiPreview.Enabled = Not .AddNew
                tsbPrint.Enabled = Not .AddNew
                tsbPreview.Enabled = Not .AddNew
                '
                '=== Dispose ===
                '
            End With
            '
            '=== Tool Bar(Attached Files) ===
            '
            tsbATFOpen.Enabled = _IsExist_ListItem
            tsbATFOpenByApp.Enabled = _IsExist_ListItem
            tsbATFDelete.Enabled = _IsExist_ListItem
            ' Focus starts on the user combo.
            cboUser.Select()
            cboUser.Focus()
        Catch ex As Exception
            ' The method name, error and stack trace are logged. Stop then breaks into the
            ' debugger when one is attached.
            AppendLogFile(Reflection.MethodInfo.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            If System.Diagnostics.Debugger.IsAttached Then Stop
        Finally
        End Try
    End Sub

End Class
