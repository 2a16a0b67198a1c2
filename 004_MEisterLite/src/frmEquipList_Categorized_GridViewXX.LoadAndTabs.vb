' Builds a categorized equipment-list form in which each tab page holds its own category and
' status combos above a groupable FlexGroupGrid. The constructor fills the toolbar combos. Load
' then applies the StartUp values, inserts the first list tab and selects that tab's category and
' status. The handlers here keep _CurrentTabPage, _CurrentFlexGrid and _CurrentFlexGroup pointing
' at the active tab. Every combo change funnels into fgList_Load. Controls_SetEnabled and
' ToolbarButtons_Activate derive the toolbar state from the current grid's data and selection.
Imports GlobalDefinitions.Definitions

Partial Public Class frmEquipList_Categorized_GridViewXX
    Inherits System.Windows.Forms.Form

    ''' <summary>該当部署の保守機器一覧から初期選択された部署コード(初期値)を取得／設定します。</summary>
    Public Property StartUpPostCode As Integer
    ''' <summary>該当部署の保守機器一覧から初期選択された大分類コード(初期値)を取得／設定します。</summary>
    Public Property StartUpCategoryCode As String
    ''' <summary>該当部署の保守機器一覧の初期表示時の「機器範囲」を取得／設定します。</summary>
    Public Property StartUpEquipRange As GlobalDefinitions.Definitions.enm範囲
    ''' <summary>
    ''' Applied twice in Load: once to the toolbar tscboStatus in FormDataSource_Load, and again to
    ''' the new tab's own cboStatus.
    ''' </summary>
    Friend Property StartUpStatusCode As GlobalDefinitions.Definitions.enmステータス
    ''' <summary>該当部署の保守機器一覧の初期表示時の資産区分を取得／設定します。</summary>
    Public Property StartUpAssetCode As Integer
    ''' <summary>
    ''' The order matters: the combo item sources must exist before the Load event selects the
    ''' StartUp values in them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        'フォーム初期化
        Classes.UiUtil.InitializeForm(Me)
        'コンボボックスを初期化
        Comboboxes_Load()
    End Sub

    ''' <summary>
    ''' Stays False until the Load event runs, so tab events raised while the designer builds pages
    ''' exit early.
    ''' </summary>
    Private _IsFormLoaded As Boolean = False
    Private _IsComboboxesLoaded As Boolean = False 'コンボボックスが読み込まれたらTrue 読み込み後にSelectedIndexChangedイベントが働く

#Region "フォームロード／終了処理"
    ''' <summary>
    ''' Fills the range, department and asset toolbar combos and sets their drop-down heights; it
    ''' runs once from the constructor.
    ''' </summary>
    Private Sub Comboboxes_Load()
        Dim RetVal As Integer
        Dim tip As New ToolTip
        _IsComboboxesLoaded = False
        Common.SetEquipRangeSource2Combo(tscboQuery.ComboBox)
        RetVal = ADO.GetMaster2Combo(tscboPost.ComboBox, マスタテーブル.部署マスタ, True, True, False, -1L, True, False, False, False, False)
        ' The tooltip count is one less than the value GetMaster2Combo returns.
        tip.SetToolTip(tscboPost.ComboBox, Common.GetRowItemCountMessage(RetVal - 1, "部署"))
        RetVal = ADO.GetMaster2Combo(tscboAsset.ComboBox, マスタテーブル.資産区分マスタ, True, True, False, -1L, True, False, False, False, False)
        tip.SetToolTip(tscboAsset.ComboBox, Common.GetRowItemCountMessage(RetVal - 1, "資産区分"))
        ' Mode 0 lets each drop-down size to whole items; any other mode gives all four toolbar
        ' combos the shared _Combobox_DropDownHeight. NewTabPage_Create applies the same rule to
        ' the per-tab combos.
        If REGInfo._Combobox_DropDownHeightMode = 0 Then
            tscboAsset.IntegralHeight = True
            tscboPost.IntegralHeight = True
            tscboQuery.IntegralHeight = True
            tscboStatus.IntegralHeight = True
        Else
            tscboAsset.DropDownHeight = REGInfo._Combobox_DropDownHeight
            tscboPost.DropDownHeight = REGInfo._Combobox_DropDownHeight
            tscboQuery.DropDownHeight = REGInfo._Combobox_DropDownHeight
            tscboStatus.DropDownHeight = REGInfo._Combobox_DropDownHeight
        End If


        _IsComboboxesLoaded = True

    End Sub
    Private Sub frmEquipList_Categorized_GridViewXX_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub
    ''' <summary>列名から列インデックスを取得します。</summary>
    ''' <param name="fg">FlexGridオブジェクト</param>
    ''' <param name="Name">列名</param>
    ''' <returns>列インデックス</returns>
    ''' <remarks></remarks>
    Private Function GetColumnIndexByColumnName(fg As C1.Win.C1FlexGrid.C1FlexGrid, Name As String) As Integer
        Dim cindex As Integer

        cindex = fg.Cols(Name).Index
        Return cindex
    End Function
    ''' <summary>
    ''' _IsFormLoaded is set first so that the tab events raised by NewTabPage_Add are handled
    ''' rather than skipped.
    ''' </summary>
    Private Sub frmEquipList_Categorized_GridViewXX_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        _IsFormLoaded = True
        _IsComboboxesLoaded = False
        'コンボボックスデータソースをロード
        FormDataSource_Load()
        'コントロールに初期値を設定
        Controls_SetEnabled(False)
        _IsComboboxesLoaded = True

        ' Creates the first list tab at index 0 and makes it current, so the lookups below find
        ' its combos.
        NewTabPage_Add()

        'ここでカテゴリコンボとステータスコンボの初期値を設定
        Dim cboSubCategory As ComboBox = GetCurrentCombobox("cboSubCategory")
        ' GetCurrentCombobox looks the combo up by name, so these strings must match the Name
        ' values set in NewTabPage_Create. Each assignment fires
        ' cboSubCategory_SelectedIndexChanged and reloads the list.
        cboSubCategory.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cboSubCategory, StartUpCategoryCode)

        Dim cboStatus As ComboBox = GetCurrentCombobox("cboStatus")
        cboStatus.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cboStatus, StartUpStatusCode)

        ' Repeats the facility gate of Controls_SetEnabled, because NewTabPage_Add just enabled
        ' the button when the facilities match.
        If POSTInfo.FacirityCode <> GSelectedFacilityCode Then
            tsbPost_Home.Enabled = False
        End If

    End Sub
    ''' <summary>データソース(コンボボックスアイテム)をセットします。</summary>
    ''' <remarks></remarks>
    Private Sub FormDataSource_Load()
        '機器検索部署コンボボックス
        tscboPost.SelectedIndex = Common.GetSelectIndexFromSelectedValue(tscboPost, StartUpPostCode)
        '機器検索範囲
        tscboQuery.SelectedIndex = StartUpEquipRange

        'ステータス
        tscboStatus.SelectedIndex = Common.GetSelectIndexFromSelectedValue(tscboStatus, StartUpStatusCode)
        '資産区分
        tscboAsset.SelectedIndex = Common.GetSelectIndexFromSelectedValue(tscboAsset, StartUpAssetCode)
        ' The status and asset selections are made first and only then hidden, so the combos keep
        ' their StartUp values without being shown.
        tscboStatus.Visible = False
        tscboAsset.Visible = False
    End Sub
#End Region

#Region "タブページ関連の処理 更新"
    ''' <summary>タブページ選択インデックスが変更されました。</summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks>一覧表示の更新処理はここに搭載します。</remarks>
    Private Sub tabMain_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles tabMain.SelectedIndexChanged
        'Windows Formのデザイナが、初期化処理中に
        'TabPageを作成するための
        'SelectedIndexを作成する時に、本イベントが発生する。
        'そのときMyBase.Loadイベントが発生する前に
        'このイベントが発生すると、_I変数等は
        'MyBase.Loadイベントで行う初期化処理が行われていないので
        'NullReferenceExceptionが発生します。たちが悪いことに
        'デバッグ実行しないと例外が表示されません。
        'その為、ここでMyBase.Loadイベントが発生済みか
        '判断するようにしています。
        If Me._IsFormLoaded = False Then Exit Sub

        ' When the last tab is gone there is no current page, so all list actions are disabled.
        If tabMain.TabPages.Count = 0 Then
            _CurrentTabPage = Nothing
            Controls_SetEnabled(False)
            Exit Sub
        End If
        _CurrentTabPage = tabMain.SelectedTab

        ' The tab tagged "New" is the add-tab page and has no grid; tabMain_Click turns a click on
        ' it into a new list tab.
        If tabMain.SelectedTab.Tag = "New" Then
            Controls_SetEnabled(False)
            Exit Sub
        End If

        ' Each page built by NewTabPage_Create holds exactly one AldaDex.Win.Controls.FlexGroupGrid, so the first
        ' match is taken.
        For Each ctl As Control In tabMain.SelectedTab.Controls
            If TypeOf ctl Is AldaDex.Win.Controls.FlexGroupGrid Then
                _CurrentFlexGrid = DirectCast(ctl, AldaDex.Win.Controls.FlexGroupGrid).Grid
                _CurrentFlexGroup = DirectCast(ctl, AldaDex.Win.Controls.FlexGroupGrid)
                ' A grid without a DataSource has not been loaded yet, so the record count is
                ' cleared instead of shown.
                If IsNothing(_CurrentFlexGrid.DataSource) Then
                    tsslblInfo.Text = ""
                    Controls_SetEnabled(False)
                Else
                    tsslblInfo.Text = Common.GetRecordCountMessage(GetCurrentRecordCount)
                    Controls_SetEnabled(True)
                End If
                Exit For
            End If
        Next

        'Windows 7 でカーソルが表示されない場合があるので・・
        GetCurrentCategoryCombobox.Focus()
        GetCurrentCategoryCombobox.Select()

    End Sub
    ''' <summary>
    ''' Switches the department-side toolbar controls together, then refreshes the list buttons from
    ''' the current grid.
    ''' </summary>
    Private Sub Controls_SetEnabled(ByVal Enabled As Boolean)
        '部署
        tsbAddNew.Enabled = Enabled
        tscboPost.Enabled = Enabled
        ' Home is only offered when the user's facility equals the selected facility, whatever
        ' Enabled is.
        tsbPost_Home.Enabled = Enabled AndAlso POSTInfo.FacirityCode = GSelectedFacilityCode
        tsbPost_All.Enabled = Enabled
        '機器範囲
        tscboQuery.Enabled = Enabled

        'ステータス
        tscboStatus.Enabled = Enabled
        '資産区分
        tscboAsset.Enabled = Enabled

        ToolbarButtons_Activate()
    End Sub
    ''' <summary>
    ''' Works in three tiers. With no page, no data source or an empty table, every list button is
    ''' off. With rows in the data but none in the grid, only find and the card and label buttons
    ''' stay on. Otherwise the per-row actions follow the selected row.
    ''' </summary>
    Private Sub ToolbarButtons_Activate()
        '該当タブにデータがない == Nothing
        If IsNothing(_CurrentTabPage) OrElse IsNothing(_CurrentFlexGrid.DataSource) OrElse DirectCast(_CurrentFlexGrid.DataSource, DataView).Table.Rows.Count = 0 Then
            tsbEquipCards.Enabled = False
            tsbLabel.Enabled = False
            tsbMain_Showinfo.Enabled = False
            tsbMain_Refresh.Enabled = False
            tsbMain_find.Enabled = False
            tsbMain_Status_DailyCheck.Enabled = False
            tsbMain_Status_Periodic.Enabled = False
            tsbMain_Status_Repair.Enabled = False
            tsbMain_Status_Abandon.Enabled = False
            tsbMain_Delete.Enabled = False
            tsbMain_History.Enabled = False
            Exit Sub
        Else
            tsbEquipCards.Enabled = True
            tsbLabel.Enabled = True
            tsbMain_find.Enabled = True
            tsbMain_Refresh.Enabled = True
            If _CurrentFlexGrid.Rows.Count < 1 Then
                'レコードがないなら
                tsbMain_Showinfo.Enabled = False
                tsbMain_Refresh.Enabled = False
                tsbMain_Status_DailyCheck.Enabled = False
                tsbMain_Status_Periodic.Enabled = False
                tsbMain_Status_DailyCheck.Enabled = False
                tsbMain_Status_Abandon.Enabled = False
                tsbMain_Delete.Enabled = False
                tsbMain_History.Enabled = False
                Exit Sub
            End If
        End If

        Dim Enabled As Boolean = False
        ' Row actions need a real data row. For example, RowSel 0 disables them, and RowSel 5 on a
        ' group node row (IsNode) disables them, but RowSel 5 on a plain row enables them. The
        ' RowSel > 0 test keeps Rows() from being indexed at -1, since Or evaluates both sides.
        If _CurrentFlexGrid.RowSel < 1 Or (_CurrentFlexGrid.RowSel > 0 AndAlso _CurrentFlexGrid.Rows(_CurrentFlexGrid.RowSel).IsNode) Then
            Enabled = False
        Else
            Enabled = True
        End If

        tsbMain_Showinfo.Enabled = Enabled
        tsbMain_Status_DailyCheck.Enabled = Enabled
        tsbMain_Status_Periodic.Enabled = Enabled
        tsbMain_Status_Repair.Enabled = Enabled
        tsbMain_Status_Abandon.Enabled = Enabled
        tsbMain_Delete.Enabled = Enabled
        tsbMain_History.Enabled = Enabled

    End Sub
#End Region

#Region "タブページ関連の処理 タブ追加"
    Private Sub tabMain_Click(sender As Object, e As System.EventArgs) Handles tabMain.Click
        'TabMain_SelectedIndexChanged時に初期化処理が終わっていない
        'レコードが来てしまう場合があるので・・。
        '1月21日
        If Me._IsFormLoaded = False Then Exit Sub

        ' Clicking the "New" tab inserts a fresh list tab in front of all existing pages.
        If DirectCast(sender, TabControl).SelectedTab.Tag = "New" Then
            '新しいマスタータブページがクリックされたなら
            NewTabPage_Add()
        End If

    End Sub
#Region "タブページ動的追加機能"

    ''' <summary>
    ''' Rebuilds the page list so that the new page is first: it saves every page, removes them all,
    ''' adds the new page, then re-adds the saved pages in their old order.
    ''' </summary>
    Private Sub NewTabPage_Add()
        Dim TabCnt As Integer
        Dim MinusTabCnt As Integer
        Dim lTabPage As TabPage
        ' _NewTabCount only increases, so tab captions never reuse a number within one form instance.
        _NewTabCount += 1
        ' The array grows by one slot per page and so ends one slot longer than TabCnt. For 2
        ' pages it ends with 3 slots, and only indexes 0 and 1 are re-added.
        Dim TabPageArray(0) As TabPage
        TabCnt = tabMain.TabPages.Count
        MinusTabCnt = tabMain.TabPages.Count - 1
        For i = 0 To MinusTabCnt
            TabPageArray(i) = tabMain.TabPages.Item(i)
            ReDim Preserve TabPageArray(i + 1)
        Next
        MinusTabCnt = tabMain.TabPages.Count - 1
        For i = 0 To MinusTabCnt
            ' Always index 0, because each removal shifts the remaining pages down.
            tabMain.TabPages.RemoveAt(0)
        Next
        lTabPage = NewTabPage_Create()
        lTabPage.Text = "新規タブ(" & _NewTabCount.ToString & ")"
        tabMain.TabPages.Add(lTabPage)
        For i = 0 To TabCnt - 1
            tabMain.TabPages.Add(TabPageArray(i))
        Next
        tsslblInfo.Text = ""
        ' Only the selection combos are enabled here; the list buttons stay as they are until data
        ' is loaded.
        tscboPost.Enabled = True
        tsbPost_Home.Enabled = (POSTInfo.FacirityCode = GSelectedFacilityCode)
        tsbPost_All.Enabled = True
        tscboQuery.Enabled = True
        tscboStatus.Enabled = True
        tscboAsset.Enabled = True
        ' NewTabPage_Create has already pointed _CurrentFlexGrid at the new grid; this line
        ' completes the pair so that GetCurrentCategoryCombobox targets the new page.
        _CurrentTabPage = lTabPage
        GetCurrentCategoryCombobox.Focus()
        GetCurrentCategoryCombobox.Select()
    End Sub
    ''' <summary>
    ''' Builds one list tab: a top panel with the category and status combos, and a FlexGroupGrid
    ''' filling the rest. It also makes that grid current as a side effect.
    ''' </summary>
    Private Function NewTabPage_Create() As TabPage
        Dim FlexGroup1 As New AldaDex.Win.Controls.FlexGroupGrid
        Dim cboMain As ComboBox
        Dim TabPage1 As New TabPage
        Dim FlexPanel1 As New Panel
        Dim cboSub As ComboBox
        Dim RetVal As Integer

        cboMain = New ComboBox
        RetVal = ADO.GetMaster2Combo(cboMain, マスタテーブル.大分類マスタ, True, False, False, -1L, True, False, False, False, False)
        FlexPanel1.Controls.Add(cboMain)
        ' Both per-tab combos share one handler, so changing either reloads this tab's list.
        AddHandler cboMain.SelectedIndexChanged, New EventHandler(AddressOf cboSubCategory_SelectedIndexChanged)
        cboMain.Location = New Point(0, 0)
        cboMain.Width = 174
        cboMain.DropDownStyle = ComboBoxStyle.DropDownList
        ' This Name is the key that GetCurrentCombobox searches for.
        cboMain.Name = "cboSubCategory"
        FlexPanel1.Dock = DockStyle.Top
        ' The panel is sized from the toolbar combo's height so the two rows line up.
        FlexPanel1.Height = tscboPost.Height + 2

        cboSub = New ComboBox
        ' The status items depend on the current range index cast to enm部署別機器一覧取得, so the
        ' tscboQuery order must match that enum as well.
        RetVal = ADO.GetStatusToCombo(CType(tscboQuery.ComboBox.SelectedIndex, GlobalDefinitions.Definitions.enm部署別機器一覧取得), cboSub)
        FlexPanel1.Controls.Add(cboSub)
        AddHandler cboSub.SelectedIndexChanged, New EventHandler(AddressOf cboSubCategory_SelectedIndexChanged)
        ' Placed directly after cboMain, whose width is also 174.
        cboSub.Location = New Point(174, 0)
        cboSub.Width = 174
        cboSub.DropDownStyle = ComboBoxStyle.DropDownList
        cboSub.Name = "cboStatus"
        If REGInfo._Combobox_DropDownHeightMode = 0 Then
            cboMain.IntegralHeight = True
            cboSub.IntegralHeight = True
        Else
            cboMain.DropDownHeight = REGInfo._Combobox_DropDownHeight
            cboSub.DropDownHeight = REGInfo._Combobox_DropDownHeight
        End If

        FlexGroup1.BackColor = Color.LightCyan
        FlexGroup1.ContextMenuStrip = cmnuListView
        FlexGroup1.Dock = DockStyle.Fill
        With FlexGroup1.Grid
            .AllowEditing = False
            .BackColor = Color.LightCyan
            .Cols(0).Width = 32
            .Cols.Count = 23
            .DataSource = Nothing
            .Dock = DockStyle.Bottom
            ' OwnerDraw is what makes fgList_OwnerDrawCell run for each cell.
            .DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
            ' Two fixed header rows; this is why fgList_OwnerDrawCell only draws icons for rows
            ' above 1.
            .Rows.Fixed = 2
            .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
            .ShowCursor = True
            .Styles.Alternate.BackColor = Color.White
            .Tree.Style = C1.Win.C1FlexGrid.TreeStyleFlags.Symbols
        End With
        FlexGroup1.GroupMessage = "任意のフィールドでグループ化して表示するには、ここにヘッダをドラッグしてください。"
        FlexGroup1.ShowGroups = True

        AddHandler FlexGroup1.Grid.OwnerDrawCell, New C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(AddressOf fgList_OwnerDrawCell)
        AddHandler FlexGroup1.Grid.SelChange, New EventHandler(AddressOf fgList_SelChange)
        AddHandler FlexGroup1.Grid.DoubleClick, New EventHandler(AddressOf fgList_DoubleClick)
        AddHandler FlexGroup1.Grid.GridChanged, New C1.Win.C1FlexGrid.GridChangedEventHandler(AddressOf fgList_GridChanged)
        AddHandler FlexGroup1.Grid.MouseDown, New MouseEventHandler(AddressOf fgList_MouseDown)

        TabPage1.Controls.Add(FlexPanel1)
        TabPage1.Controls.Add(FlexGroup1)
        ' Bringing the Fill-docked grid to the front makes it dock last, so it takes the space
        ' left under the top-docked panel.
        FlexGroup1.BringToFront()
        _CurrentFlexGrid = FlexGroup1.Grid
        _CurrentFlexGroup = FlexGroup1
        Return TabPage1
    End Function
    Private Sub cboSubCategory_SelectedIndexChanged(sender As Object, e As System.EventArgs)
        fgList_Load()

    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Draws the first imgAttachedFile image in column 0 of any data row whose "添付ファイル" value is
    ''' neither DBNull nor Nothing.
    ''' </summary>
    Private Sub fgList_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs)
        ' Any exception while reading the row just leaves that cell without an icon; painting goes
        ' on.
        Try
            If e.Row > 1 AndAlso e.Col = 0 Then
                If Not IsDBNull(DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid).Rows(e.Row)("添付ファイル")) Then
                    If Not IsNothing(DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid).Rows(e.Row)("添付ファイル")) Then
                        e.Image = Me.imgAttachedFile.Images.Item(0)
                    End If
                End If
            End If
        Catch ex As Exception
            'Causes of NullReferenceException
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves all four toolbar combos. tscboQuery is also wired to
    ''' cboQuery_SelectedIndexChanged below.
    ''' </summary>
    Private Sub tscboPost_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles tscboPost.SelectedIndexChanged, tscboQuery.SelectedIndexChanged, tscboStatus.SelectedIndexChanged, tscboAsset.SelectedIndexChanged
        fgList_Load()
    End Sub
    Private Sub cboQuery_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscboQuery.SelectedIndexChanged
        Dim RetVal As Integer
        ' Refills the toolbar status items for the newly chosen range before the list is reloaded.
        RetVal = ADO.GetStatusToCombo(CType(Me.tscboQuery.SelectedIndex, GlobalDefinitions.Definitions.enm部署別機器一覧取得), tscboStatus.ComboBox)
        fgList_Load()
    End Sub
End Class
