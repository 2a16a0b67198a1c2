Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions

''' <summary>
''' 機器カタログの入力画面 (frmCatalogCard と、同じ項目を持つ旧画面 frmCatalogEntry) の共通処理。
''' 画面の項目は、各画面が自分のコントロールを渡します。
''' </summary>
Module CatalogCardView

    ''' <summary>
    ''' The item is chosen by its value, not by its position. Callers such as IntervalRow_Add read
    ''' SelectedIndex afterwards to catch a value that was not found.
    ''' </summary>
    Public Sub Combo_Select(cbo As ComboBox, value As Object)
        cbo.SelectedIndex = Common.GetSelectIndexFromSelectedValue(cbo, value)
    End Sub

    ''' <summary>
    ''' When nothing is selected (SelectedIndex is -1), the caller's fallback is returned instead of
    ''' SelectedValue. This lets each caller decide what "no selection" is stored as.
    ''' </summary>
    Public Function SelectedCode(cbo As ComboBox, empty As Object) As Object
        Return If(cbo.SelectedIndex >= 0, cbo.SelectedValue, empty)
    End Function

    ''' <summary>
    ''' Backslash, yen sign and comma are removed, and then Val reads the leading number. For
    ''' example, "¥1,234" becomes "1234" and then 1234. Text with no leading digits, or empty text,
    ''' gives 0.
    ''' </summary>
    Public Function Price(t As String) As Double
        Return Val(t.Replace("\", "").Replace("¥", "").Replace(",", ""))
    End Function

    ''' <summary>
    ''' The value is clamped into Minimum..Maximum because assigning a value outside that range
    ''' throws ArgumentOutOfRangeException. For example, with Maximum 100, a value of 150 sets 100.
    ''' </summary>
    Public Sub Nud_Set(nud As NumericUpDown, value As Decimal)
        nud.Value = Math.Min(nud.Maximum, Math.Max(nud.Minimum, value))
    End Sub

    ''' <summary>
    ''' All three category combos read the 品目 master, but the two sub-category combos pass True for
    ''' the fifth and last arguments. The memo combo takes the same arguments as the row combos
    ''' built in IntervalRow_Add.
    ''' </summary>
    Public Sub ComboBoxes_Load(cboCategory As ComboBox, cboCategorySub1 As ComboBox, cboCategorySub2 As ComboBox, cboMaker As ComboBox,
                               cboSupplier As ComboBox, cboClassDiv As ComboBox, cboEXMainteDiv As ComboBox, cboDescription0 As ComboBox)
        ADO.GetMaster2Combo(cboCategory, マスタテーブル.品目, False, False, False, -1L, False)
        ADO.GetMaster2Combo(cboCategorySub1, マスタテーブル.品目, False, False, True, -1L, True)
        ADO.GetMaster2Combo(cboCategorySub2, マスタテーブル.品目, False, False, True, -1L, True)
        ADO.GetMaster2Combo(cboMaker, マスタテーブル.メーカー)
        ADO.GetMaster2Combo(cboSupplier, マスタテーブル.仕入先)
        ADO.GetMaster2Combo(cboClassDiv, マスタテーブル.生起区分)
        ADO.GetMaster2Combo(cboEXMainteDiv, マスタテーブル.外部依頼区分)
        ADO.GetMaster2Combo(cboDescription0, マスタテーブル.定点検次回予定メモ, False, True)
    End Sub

    ''' <summary>選ばれているメーカの型式を型式コンボに読み込みます。</summary>
    Public Sub Model_Load(cboMaker As ComboBox, cboModelNo As ComboBox)
        ' If no maker is selected, -1 is passed as the filter. CLng expects the maker combo's
        ' values to convert to Long.
        ADO.GetMaster2Combo(cboModelNo, マスタテーブル.モデル, False, False, False, If(cboMaker.SelectedIndex >= 0, CLng(cboMaker.SelectedValue), -1L))
    End Sub

    ''' <summary>汎用項目 1〜10 の値を表示します。</summary>
    Public Sub AdditionalInfoValues_Show(boxes As TextBox(), ai As typAddtionalInfo)
        ' Putting the values in an array lets value i go to boxes(i). boxes must hold at least ten
        ' text boxes in field order, or an IndexOutOfRangeException is thrown.
        Dim values As String() = {ai.AdditionalInfoValue1, ai.AdditionalInfoValue2, ai.AdditionalInfoValue3, ai.AdditionalInfoValue4, ai.AdditionalInfoValue5,
                                  ai.AdditionalInfoValue6, ai.AdditionalInfoValue7, ai.AdditionalInfoValue8, ai.AdditionalInfoValue9, ai.AdditionalInfoValue10}
        For i As Integer = 0 To 9
            boxes(i).Text = values(i)
        Next
    End Sub

    ''' <summary>汎用項目 1〜10 の値を ai に移します。</summary>
    Public Function AdditionalInfoValues_Get(boxes As TextBox(), ai As typAddtionalInfo) As typAddtionalInfo
        ' ai is passed ByVal, so callers must use the returned value. If typAddtionalInfo is a
        ' structure, the return value is the only way the changes reach the caller.
        ai.AdditionalInfoValue1 = boxes(0).Text : ai.AdditionalInfoValue2 = boxes(1).Text : ai.AdditionalInfoValue3 = boxes(2).Text
        ai.AdditionalInfoValue4 = boxes(3).Text : ai.AdditionalInfoValue5 = boxes(4).Text : ai.AdditionalInfoValue6 = boxes(5).Text
        ai.AdditionalInfoValue7 = boxes(6).Text : ai.AdditionalInfoValue8 = boxes(7).Text : ai.AdditionalInfoValue9 = boxes(8).Text
        ai.AdditionalInfoValue10 = boxes(9).Text
        Return ai
    End Function

    ''' <summary>
    ''' captions must hold at least ten labels, and label i gets caption i+1. The captions are read
    ''' from Additionalinfo right after ADO.GetAdditionalInfoCaption is called.
    ''' </summary>
    Public Sub AdditionalInfoCaptions_Load(captions As Label())
        ADO.GetAdditionalInfoCaption()
        With Additionalinfo
            Dim texts As String() = {.AdditionalInfoCaption1, .AdditionalInfoCaption2, .AdditionalInfoCaption3, .AdditionalInfoCaption4, .AdditionalInfoCaption5,
                                     .AdditionalInfoCaption6, .AdditionalInfoCaption7, .AdditionalInfoCaption8, .AdditionalInfoCaption9, .AdditionalInfoCaption10}
            For i As Integer = 0 To 9
                captions(i).Text = texts(i)
            Next
        End With
    End Sub

    ''' <summary>行0 (pnlIntervalParent の中の pnlInterval0) は一定期間毎点検。2行目以降はこのカタログの定期点検間隔 (メモ付き)。</summary>
    Public Sub Intervals_Load(nud0 As NumericUpDown, cbo0 As ComboBox, del0 As Button, cs As MECatalog)
        ' The rows are reached through nud0's grandparent: nud0 sits in the row 0 panel, and that
        ' panel's parent holds every row panel. Added rows are recognised by a non-null Tag, so
        ' row 0 must keep an empty Tag to survive this clearing.
        Dim parent As Control = nud0.Parent.Parent
        ' The loop runs from the last index down so that RemoveAt does not shift controls that
        ' have not been checked yet.
        For i As Integer = parent.Controls.Count - 1 To 0 Step -1
            If parent.Controls(i).Tag IsNot Nothing Then parent.Controls.RemoveAt(i)
        Next
        ' A new catalog has nothing stored, so only row 0 remains after the clearing above.
        If cs.AddNew Then Exit Sub
        For Each r As DataRow In ADO.GetPeriodicCheckIntervals_ByCatalogCode(cs.CatalogNo).Rows
            ' Stored rows whose MemoID is 1 get no row of their own. Every other row is rebuilt
            ' through IntervalRow_Add with its interval and memo.
            If CInt(r("MemoID")) <> 1 Then IntervalRow_Add(nud0, cbo0, del0, CInt(r("PeriodicCheckInterval")), CInt(r("MemoID")))
        Next
    End Sub

    ''' <summary>行0 と同じ並びの点検間隔の行を加えます。</summary>
    Public Sub IntervalRow_Add(nud0 As NumericUpDown, cbo0 As ComboBox, del0 As Button, interval As Integer, memoID As Integer)
        Dim row0 As Control = nud0.Parent
        ' index starts at 1 and adds one for each tagged row already present. For example, with
        ' two added rows the new panel gets Tag 3 and sits three row heights below row 0, inside
        ' the same parent.
        Dim index As Integer = 1
        For Each c As Control In row0.Parent.Controls
            If c.Tag IsNot Nothing Then index += 1
        Next
        Dim pnl As New Panel With {.Size = row0.Size, .Tag = index, .Location = New Point(row0.Left, row0.Top + row0.Height * index)}
        ' Object initializers assign in the order written. Maximum is therefore copied from nud0
        ' before Value is set, and an interval above the default Maximum can be accepted.
        Dim nud As New NumericUpDown With {.Bounds = nud0.Bounds, .Maximum = nud0.Maximum, .Value = interval}
        Dim cbo As New ComboBox With {.Bounds = cbo0.Bounds, .DropDownStyle = ComboBoxStyle.DropDownList}
        Dim del As New Button With {.Bounds = del0.Bounds, .Text = del0.Text}
        ' Each added row has its own delete button, which removes only that row's panel.
        AddHandler del.Click, AddressOf IntervalRow_Delete
        pnl.Controls.AddRange(New Control() {nud, cbo, del})
        row0.Parent.Controls.Add(pnl)
        ' The memo list is filled after the panel is placed, and the memo is then selected by
        ' value. If memoID is not in the list, the first memo is selected, so the row only stays
        ' without a memo when the list is empty.
        ADO.GetMaster2Combo(cbo, マスタテーブル.定点検次回予定メモ, False, True)
        Combo_Select(cbo, memoID)
        If cbo.SelectedIndex < 0 AndAlso cbo.Items.Count > 0 Then cbo.SelectedIndex = 0
    End Sub

    ''' <summary>点検間隔の行の削除ボタン: その行 (ボタンの親のパネル) を除きます。</summary>
    Public Sub IntervalRow_Delete(sender As Object, e As EventArgs)
        ' The button was added directly to its row panel, so its Parent is that row. Once the
        ' panel is removed, Intervals_Get no longer reads it.
        Dim pnl As Control = CType(sender, Control).Parent
        pnl.Parent.Controls.Remove(pnl)
    End Sub

    ''' <summary>保存する定期点検間隔 (ADO.UpdatePeriodicCheckInterval の列順: ID, EquipNo, CatalogCode, 間隔, MemoID, 前回, 次回)。</summary>
    Public Function Intervals_Get(pnlIntervalParent As Panel, cs As MECatalog) As DataTable
        Dim dt As New DataTable
        ' The columns are untyped and Rows.Add below fills them by position. The order of this
        ' list and the order of that call's values must match.
        For Each col As String In {"IntervalID", "EquipNo", "CatalogCode", "PeriodicCheckInterval", "MemoID", "DateOfLastChecked", "DateOfNextCheck"}
            dt.Columns.Add(col)
        Next
        For Each pnl As Control In pnlIntervalParent.Controls
            ' Only tagged panels added by IntervalRow_Add are read. Row 0 and any other untagged
            ' control in the parent are skipped.
            If pnl.Tag Is Nothing Then Continue For
            Dim nud As NumericUpDown = Nothing
            Dim cbo As ComboBox = Nothing
            ' The controls are found by type, which relies on each row holding one NumericUpDown
            ' and one ComboBox, as IntervalRow_Add builds it.
            For Each c As Control In pnl.Controls
                If TypeOf c Is NumericUpDown Then nud = CType(c, NumericUpDown)
                If TypeOf c Is ComboBox Then cbo = CType(c, ComboBox)
            Next
            ' A row with no memo selected is left out of the table entirely.
            If cbo.SelectedIndex < 0 Then Continue For
            ' For example, interval 6 with memo 2 on catalog 15 gives the row (null, null, 15, 6,
            ' 2, null, null).
            dt.Rows.Add(DBNull.Value, DBNull.Value, cs.CatalogNo, CInt(nud.Value), CInt(cbo.SelectedValue), DBNull.Value, DBNull.Value)
        Next
        Return dt
    End Function

    Public Function Input_Check(txtEquipName As TextBox, cboMaker As ComboBox, cboCategory As ComboBox) As Boolean
        Dim msg As String = ""
        Dim ctl As Control = Nothing
        ' The checks run name, then maker, then category, and stop at the first failure. Only one
        ' message is shown and focus moves to that control. A name made only of spaces counts as
        ' empty.
        If txtEquipName.Text.Trim = "" Then
            msg = "機器名称を入力してください。" : ctl = txtEquipName
        ElseIf cboMaker.SelectedIndex < 0 Then
            msg = "メーカを選択してください。" : ctl = cboMaker
        ElseIf cboCategory.SelectedIndex < 0 Then
            msg = "カテゴリを選択してください。" : ctl = cboCategory
        End If
        If msg = "" Then Return True
        MessageBox.Show(msg, "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ' ctl is set in every branch that sets msg, so it is never Nothing here.
        ctl.Select()
        Return False
    End Function

    ''' <summary>画面の内容を移した cs を ADO.UpdateCatalog で保存し、点検間隔も保存します。正常なら True。</summary>
    Public Function Catalog_Save(cs As MECatalog, pnlIntervalParent As Panel) As Boolean
        With cs
            ' The new key goes through CInt. A result of -1 is treated as a failure by the check
            ' below, before anything is written.
            If .AddNew Then .CatalogNo = CInt(ADO.GetNewKey(enmマスタ.カタログ, ""))
            If .AddNew Then .DateOfRegistration = Now
            .DateOfUpdate = Now
            ' Any UpdateCatalog result other than 0 is also a failure. AddNew then stays True, so
            ' a retry takes a new key.
            If .CatalogNo = -1 OrElse ADO.UpdateCatalog(cs) <> 0 Then
                MessageBox.Show("機器カタログ情報の保存に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' This must come after the key is assigned, because Intervals_Get copies cs.CatalogNo
            ' into every row.
            Dim dt As DataTable = Intervals_Get(pnlIntervalParent, cs)
            ' The interval save receives the old AddNew flag because the flag is cleared only at
            ' the end. With no rows, an existing catalog's stored intervals are deleted.
            If dt.Rows.Count > 0 Then
                ADO.UpdatePeriodicCheckInterval(dt, .AddNew)
            ElseIf Not .AddNew Then
                ADO.DeletePeriodicCheckInterval_ByCatalogCode(.CatalogNo)
            End If
            ' Once this is cleared, later saves through the same cs update instead of inserting,
            ' and the delete and attachment methods accept the catalog.
            .AddNew = False
        End With
        Return True
    End Function

    ''' <summary>確認とデータ操作用パスワードの後、カタログを削除します。削除したら True。</summary>
    Public Function Card_Delete(cs As MECatalog) As Boolean
        ' There are three gates in order: the catalog must be stored, the user must answer Yes (No
        ' is the default button), and the password must be entered. A failure at any gate returns
        ' False with nothing deleted.
        If cs.AddNew Then Return False
        If MessageBox.Show("カタログNo：" & cs.CatalogNo.ToString & vbCrLf & vbCrLf & "このカタログ情報を削除しますか？" & vbCrLf & "（※元には戻すことはできません。）",
                           "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return False
        If Not EnterPassword("データ操作用パスワードを入力してください。", Nothing, False, False) Then Return False
        ' The intervals are deleted only after the catalog delete returns a non-negative result.
        ' If the catalog delete fails, the intervals are kept.
        If ADO.DeleteMaster(cs.CatalogNo, enmマスタ.カタログ) < 0 Then
            MessageBox.Show("削除できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        ADO.DeletePeriodicCheckInterval_ByCatalogCode(cs.CatalogNo)
        Return True
    End Function

    ''' <summary>このカタログから登録された機器の情報をカタログの内容で更新するかを尋ねます。</summary>
    Public Function EquipsUpdate_Confirm(cs As MECatalog) As Boolean
        Return MessageBox.Show("このカタログから登録された " & cs.EquipsCount.ToString & " 台の機器情報を、カタログの内容で更新します。" & vbCrLf & vbCrLf & "よろしいですか？",
                               "関連機器情報の一括更新", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK
    End Function

    ''' <summary>保存したカタログの内容で、このカタログから登録された機器の情報を更新します。</summary>
    Public Sub EquipsUpdate(cs As MECatalog, pnlIntervalParent As Panel)
        ' Every flag listed here is set True. The intervals are read fresh from the panel, and
        ' cs.CatalogNo is used as it stands, so for a new catalog this must follow Catalog_Save.
        Dim u As New UpdateFields_MEquipment
        With u
            .ApprovalNo = True : .Capacitance = True : .Name = True : .Category = True : .CategorySub1 = True : .CategorySub2 = True
            .ClassDiv = True : .ContractCost = True : .ExMainteDiv = True : .FixedPrice = True : .Life = True : .MainteContract = True
            .Maker = True : .Model = True : .PeriodicCheckA = True : .PeriodicCheckB = True : .Pict = True : .Purchace = True
            .AdditionalInfo1 = True : .AdditionalInfo2 = True : .AdditionalInfo3 = True : .AdditionalInfo4 = True : .AdditionalInfo5 = True
            .AdditionalInfo6 = True : .AdditionalInfo7 = True : .AdditionalInfo8 = True : .AdditionalInfo9 = True : .AdditionalInfo10 = True
        End With
        ADO.CorrespondedEquips_UpdateByCatalog(cs, u, Intervals_Get(pnlIntervalParent, cs))
        MessageBox.Show("関連機器情報を更新しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>このカタログから登録された機器の一覧。</summary>
    Public Sub BoughtEquips_Show(cs As MECatalog, makerName As String, catalogName As String)
        ' The list opens modally, and Using disposes of it once it closes.
        Using l As New frmEquipList_GridView_CatalogRelay
            l.CatalogNo = cs.CatalogNo
            l.MakerName = makerName
            l.CatalogName = catalogName
            l.ShowDialog()
        End Using
    End Sub

    Public Function AdditionalInfoCaptions_Edit() As Boolean
        Using d As New frmSetGeneralItemCaption
            ' Returns True only when the caption dialog closes with OK.
            Return d.ShowDialog() = DialogResult.OK
        End Using
    End Function

    Public Sub AttachedFile_Load(lv As ListView, cs As MECatalog)
        ' The list is always cleared first, so a catalog that is not yet stored shows an empty
        ' list.
        lv.Items.Clear()
        If cs.AddNew Then Exit Sub
        Dim sp As New SchParams_AttachedFileList
        sp.Init()
        sp.RelatedData = RelationalMode.Catalog
        sp.CatalogCode = cs.CatalogNo
        AttachedFiles.FileList_ListView_Load(lv, sp)
    End Sub

    ''' <summary>このカタログにドキュメントを添付します。添付したら True。</summary>
    Public Function AttachedFile_Add(cs As MECatalog) As Boolean
        ' A catalog that is not yet stored has no number to attach to, so it must be saved before
        ' a document can be added.
        If cs.AddNew Then Return False
        Dim af As New AttachedFile
        af.Init()
        af.IsAddNew = True
        af.RelatedData = RelationalMode.Catalog
        af.CatalogCode = cs.CatalogNo
        Return AttachedFiles.FileListCard_AddNew(af) = DialogResult.OK
    End Function

    ''' <summary>選ばれたドキュメントの登録情報を開きます。変更したら True。</summary>
    Public Function AttachedFile_Open(lv As ListView) As Boolean
        ' If nothing is selected, False is returned without opening a card.
        If lv.SelectedItems.Count = 0 Then Return False
        Return AttachedFiles.FileListCard_ShowCard(AttachedFile_SelectedID(lv)) = DialogResult.OK
    End Function

End Module
