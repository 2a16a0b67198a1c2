' Manages attached-document records: opening the file card dialog, deleting records and their
' links through ADO, and loading the USP_GetAttachedFileList results into a FlexGrid or a
' ListView. It also links a catalog's attachments to a piece of equipment. For periodic and daily
' checks, it copies a template into a dated checklist folder and registers the copy as an attached
' file. FileList_ListView_Load stores each item's Tag as "文書ID|full path", and
' AttachedFile_SelectedID, AttachedFile_OpenByApp and AttachedFile_DeleteSelected split that Tag
' back, so they only work on lists filled that way. CollaborationFiles_Load instead tags items
' with a plain path taken from a dated upload folder.
Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions

Module AttachedFiles
    ''' <summary>
    ''' The wait cursor is set before the modal dialog opens, and the default cursor comes back only
    ''' after ShowDialog returns.
    ''' </summary>
    Public Function FileListCard_AddNew(ByVal cs As AttachedFile) As DialogResult
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        Dim ret As DialogResult = FileListCard_ShowDialog(cs)
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        Return ret
    End Function

    ''' <summary>
    ''' Loads the record for FileID into a fresh AttachedFile with the 添付ファイル class kind, then shows
    ''' it through FileListCard_ShowDialog.
    ''' </summary>
    Public Function FileListCard_ShowCard(ByVal FileID As Long) As DialogResult
        Dim cs As New AttachedFile
        ADO.GetData2Class(FileID, cs, Definitions.クラス名.添付ファイル, Nothing)
        Return FileListCard_ShowDialog(cs)
    End Function

    ''' <summary>
    ''' The form is disposed here, so only the DialogResult leaves this function.
    ''' </summary>
    Public Function FileListCard_ShowDialog(ByVal CardSource As AttachedFile) As DialogResult
        With New frmFileCard
            .CardSource = CardSource
            Dim ret As DialogResult = .ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so Dispose is called
            ' explicitly once the result is in hand.
            .Dispose()
            Return ret
        End With
    End Function

    ''' <summary>
    ''' Returns ADO.Delete_FileCard's result unchanged; AttachedFile_DeleteSelected treats -1 as
    ''' failure and any other value as success.
    ''' </summary>
    Public Function FileListCard_Delete(ByVal FileID As Long) As Integer
        Dim cs As New AttachedFile
        Return ADO.Delete_FileCard(FileID)
    End Function

    Public Function FileListCard_Delete_ByPeriodicCheckID(ByVal PeriodicCheckID As Long) As Integer
        Return ADO.Delete_FileCard_ByPeriodicCheckID(PeriodicCheckID)
    End Function

    ''' <summary>
    ''' Moves file-card links from the old equipment number to the new one; the count or status
    ''' comes straight from ADO.
    ''' </summary>
    Public Function UpdateRelation_FileCard_Equipment_ReNumber(ByVal EquipNo_Old As String, ByVal EquipNo_New As String) As Integer
        Return ADO.UpdateRelation_FileCard_Equipment_ReNumber(EquipNo_Old, EquipNo_New)
    End Function


    Public Function FileListCard_Delete_ByEquipNo(ByVal EquipNo As String) As Integer
        Return ADO.Delete_FileCard_ByEquipNo(EquipNo)
    End Function

    Public Function FileListCard_DeleteRelation_Equipment(ByVal FileID As Long, ByVal EquipNo As String) As Integer
        Return ADO.DeleteRelation_FileCard_Equipment(FileID, EquipNo)
    End Function

    Public Function FileList_Show()
    End Function

    Public Function FileListTabs_Show()

    End Function

    Public Function FileListTabs_Show(ByVal Relation As Definitions.RelationalMode)

    End Function

    ''' <summary>
    ''' Unbinds the grid and keeps only the header row before querying, so a failed or empty query
    ''' leaves an empty grid rather than stale rows.
    ''' </summary>
    Public Function FileList_FlexGrid_Load(ByRef fg As C1.Win.C1FlexGrid.C1FlexGrid, ByVal SchParams As SchParams_AttachedFileList, ByVal imgMap As Hashtable) As Integer
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        fg.DataSource = Nothing
        fg.Rows.Count = 1

        Dim ret As Integer
        Dim ds As New DataSet
        With ds
            ' GetDatasetFromSPWithParams fills ds and returns a status; ds's With block is already
            ' open, so the call must not replace ds.
            ret = GetDatasetFromSPWithParams(ds, Definitions.enmStoredProcWithParams.USP_GetAttachedFileList, SchParams)
            ' Only a return of 0 leaves the grid unbound; every other value, negative included,
            ' binds Tables(0)'s default view.
            Select Case ret
                Case 0
                Case Else
                    fg.DataSource = .Tables(0).DefaultView
            End Select
            ' The result is the table's row count, not the stored-procedure return value.
            Return .Tables(0).Rows.Count
        End With
    End Function

    ''' <summary>
    ''' Replaces the list's contents, with no group.
    ''' </summary>
    Public Function FileList_ListView_Load(ByRef lv As ListView, ByVal SchParams As SchParams_AttachedFileList) As Integer
        Return FileList_ListView_Load(lv, SchParams, False, String.Empty)
    End Function
    ''' <summary>
    ''' Replaces the list's contents, putting every item into a new group named after groupName.
    ''' </summary>
    Public Function FileList_ListView_Load(ByRef lv As ListView, ByVal SchParams As SchParams_AttachedFileList, ByVal groupName As String) As Integer
        Return FileList_ListView_Load(lv, SchParams, False, groupName)
    End Function
    ''' <summary>
    ''' Each row becomes one item whose Text is 文書名 (or "[#col0] col1" for unlisted modes), whose
    ''' Tag is "文書ID|full path", and whose subitems are table columns 1 and up. With append set, the
    ''' rows are added under the existing columns and image lists, so several searches can be
    ''' stacked, each in its own group.
    ''' </summary>
    Public Function FileList_ListView_Load(ByRef lv As ListView, ByVal SchParams As SchParams_AttachedFileList, ByVal append As Boolean, ByVal groupName As String) As Integer
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        lv.BeginUpdate()
        ' Clearing happens only on a fresh load; an appended load keeps earlier items and columns.
        If Not append Then
            lv.Items.Clear()
            lv.Columns.Clear()
        End If
        Dim allDataCount As Integer
        Dim ds As New DataSet
        ' The loop below uses this return value as the row count of Tables(0). -1 and 0 add no
        ' rows but still fall through to the column sizing. The call replaces ds, so it comes
        ' before With takes hold of it.
        allDataCount = GetDatasetFromSPWithParams(ds, Definitions.enmStoredProcWithParams.USP_GetAttachedFileList, SchParams)
        With ds
            Dim listGroup As ListViewGroup

            If Not append Then
                ' The image lists are rebuilt only on a fresh load, and the ImageIndex from
                ' IconUtil.GetFileType indexes into them.
                Dim smallImages As ImageList = Classes.IconUtil.GenerateImageList(False)
                Dim largeImages As ImageList = Classes.IconUtil.GenerateImageList(True)
                lv.SmallImageList = smallImages
                lv.StateImageList = smallImages
                lv.LargeImageList = largeImages
            End If

            ' A new group is added on every call with a name, even when the query returns no rows;
            ' with an empty name, items stay ungrouped.
            If Not String.IsNullOrEmpty(groupName) Then
                listGroup = New ListViewGroup(String.Format("{0} に関するドキュメント", groupName))
                lv.Groups.Add(listGroup)
            End If
            Select Case allDataCount
                Case -1
                Case 0
                Case Else
                    ' The two headers are added once; appended loads reuse them.
                    If Not append Then
                        lv.Columns.Add("文書名")
                        lv.Columns.Add("ファイル名")
                    End If
                    Dim item As ListViewItem
                    Dim sitem() As ListViewItem.ListViewSubItem
                    For i As Integer = 0 To allDataCount - 1
                        'パス名を排除するため
                        item = New ListViewItem
                        ' ReDim gives an upper bound of Columns.Count, so the array has one slot
                        ' more than there are columns, and slot 0 stays unused because the subitem
                        ' loop starts at 1.
                        ReDim sitem(.Tables(0).Columns.Count)

                        ' Builds the path so exactly one separator sits between SharedFolder and
                        ' ファイル名. With SharedFolder "S\" and file "\a.pdf", Mid drops the leading
                        ' "\" to give "S\a.pdf". With "S" and "a.pdf", a "\" is inserted to give
                        ' "S\a.pdf". When only one side has the separator, the two are joined as
                        ' they are.
                        If Definitions.PATHInfo.SharedFolder(Definitions.PATHInfo.SharedFolder.Length - 1) = System.IO.Path.DirectorySeparatorChar Then
                            If CStr(.Tables(0).Rows(i).Item("ファイル名"))(0) = System.IO.Path.DirectorySeparatorChar Then
                                item.Tag = .Tables(0).Rows(i).Item("文書ID").ToString & "|" & Definitions.PATHInfo.SharedFolder & Mid(CStr(.Tables(0).Rows(i).Item("ファイル名")), 2)
                            Else
                                item.Tag = .Tables(0).Rows(i).Item("文書ID").ToString & "|" & Definitions.PATHInfo.SharedFolder & .Tables(0).Rows(i).Item("ファイル名")
                            End If
                        Else
                            'パス区切り記号がない場合
                            If CStr(.Tables(0).Rows(i).Item("ファイル名"))(0) = System.IO.Path.DirectorySeparatorChar Then
                                item.Tag = .Tables(0).Rows(i).Item("文書ID").ToString & "|" & Definitions.PATHInfo.SharedFolder & .Tables(0).Rows(i).Item("ファイル名")
                            Else
                                item.Tag = .Tables(0).Rows(i).Item("文書ID").ToString & "|" & Definitions.PATHInfo.SharedFolder & "\" & .Tables(0).Rows(i).Item("ファイル名")
                            End If
                        End If
                        'リレーションする対象大量メイン機能の場合はテキストはシンプルに
                        Select Case SchParams.RelatedData
                            Case Definitions.RelationalMode.各種書類
                                item.Text = .Tables(0).Rows(i).Item("文書名")
                            Case Definitions.RelationalMode.機器
                                item.Text = .Tables(0).Rows(i).Item("文書名")
                            Case Definitions.RelationalMode.設備
                                item.Text = .Tables(0).Rows(i).Item("文書名")
                            Case Definitions.RelationalMode.指定なし
                                item.Text = .Tables(0).Rows(i).Item("文書名")
                            Case Definitions.RelationalMode.履歴, Definitions.RelationalMode.日常点検
                                item.Text = .Tables(0).Rows(i).Item("文書名")
                            Case Definitions.RelationalMode.定期点検
                                item.Text = .Tables(0).Rows(i).Item("文書名")
                            Case Definitions.RelationalMode.研修
                                item.Text = .Tables(0).Rows(i).Item("文書名")
                            ' Every RelatedData listed above shows 文書名; only an unlisted mode
                            ' shows the first two columns as "[#value0] value1".
                            Case Else
                                item.Text = "[#" & .Tables(0).Rows(i).Item(0).ToString & "] " & .Tables(0).Rows(i).Item(1)
                        End Select

                        Dim targetFile As String
                        ' This path only feeds the icon lookup; the Tag path above is built
                        ' separately.
                        targetFile = System.IO.Path.Combine(Definitions.PATHInfo.SharedFolder, .Tables(0).Rows(i).Item("ファイル名"))
                        Dim ext = System.IO.Path.GetExtension(targetFile)

                        ' The index points into the image lists set on a fresh load; appended
                        ' loads rely on the lists already on the ListView.
                        item.ImageIndex = Classes.IconUtil.GetFileType(targetFile)

                        ' Table column 0 never becomes a subitem; DBNull2ZeroStr turns each
                        ' remaining cell into text.
                        For j As Integer = 1 To .Tables(0).Columns.Count - 1
                            sitem(j) = New ListViewItem.ListViewSubItem
                            sitem(j).Text = DBNull2ZeroStr(.Tables(0).Rows(i).Item(j))
                            item.SubItems.Add(sitem(j))
                        Next
                        If Not String.IsNullOrEmpty(groupName) Then
                            ' Only an item belonging to this call joins the group made in this
                            ' call, so appended results stay apart from earlier ones.
                            item.Group = listGroup
                        End If
                        lv.Items.Add(item)
                    Next
            End Select
        End With
        'Columns の設定
        lv.View = View.Details
        ' A width of -2 makes the ListView fit each column to its header text, and the last column
        ' to the remaining space.
        For Each c As ColumnHeader In lv.Columns
            c.Width = -2
        Next
        lv.EndUpdate()
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        ' Returns the stored-procedure count, so a caller can tell -1 from 0 found.
        Return allDataCount
    End Function

    ''' <summary>
    ''' Adds one header per table column, using each column's Caption.
    ''' </summary>
    Public Function FileList_ListColumns_Make(ByRef lv As ListView, ByVal ds As DataSet)
        For i As Integer = 0 To ds.Tables(0).Columns.Count - 1
            lv.Columns.Add(ds.Tables(0).Columns.Item(i).Caption)
        Next
    End Function

    ''' <summary>
    ''' Requires the ListView to have at least as many columns as the table, for example after
    ''' FileList_ListColumns_Make with the same DataSet; otherwise Columns.Item(i) fails.
    ''' </summary>
    Public Function FileList_ListColumns_Shrink(ByRef lv As ListView, ByVal ds As DataSet)
        For i As Integer = 0 To ds.Tables(0).Columns.Count - 1
            lv.Columns.Item(i).Width = -2
        Next
    End Function

    ''' <summary>
    ''' 機器カタログに登録されている添付ファイル情報を機器に登録する
    ''' </summary>
    ''' <param name="CatalogCode">カタログコード</param>
    ''' <param name="EquipNo">機器管理番号</param>
    ''' <returns>登録した添付ファイルの数</returns>
    ''' <remarks>一般利用者からの呼び出しを想定</remarks>
    Public Function CatalogAttachedFile_Read2Equipment(ByVal CatalogCode As Integer, ByVal EquipNo As String) As Integer
        ' Nothing from the catalog lookup means there is nothing to link, and 0 is returned.
        Dim AttachedFiles() As AttachedFile = GetAttachedFile_Catalog(CatalogCode)
        If IsNothing(AttachedFiles) Then Return 0
        Dim ret As Integer
        For i As Integer = 0 To AttachedFiles.Length - 1
            AttachedFiles(i).IsAddNew = True
            AttachedFiles(i).EquipNo = EquipNo
            ' Files with an empty Comment get a fixed note in memory.
            If AttachedFiles(i).Comment = "" Then AttachedFiles(i).Comment = "(機器カタログの添付ファイル)"
            AttachedFiles(i).RelatedData = Definitions.RelationalMode.機器
            ' Only FileID and EquipNo are passed on, so each catalog file record is linked to the
            ' equipment by ID.
            ret = CInt(UpdateRelationalFile_Equipment(AttachedFiles(i).FileID, EquipNo))
            ' A failure shows one message per file and the loop goes on with the rest.
            If ret = -1 Then
                System.Windows.Forms.MessageBox.Show("添付ファイルの登録に失敗しました。" & vbCrLf & vbCrLf & _
                "（機器カタログからの添付ファイル情報の登録）" & vbCrLf & _
                AttachedFiles(i).FileName & vbCrLf & "(" & AttachedFiles(i).FileFullName & ")", _
                                                     "エラー", Windows.Forms.MessageBoxButtons.OK, _
                                                     Windows.Forms.MessageBoxIcon.Error)
            End If
        Next
        ' The count includes files whose link failed.
        Return AttachedFiles.Length
    End Function

    ''' <summary>
    ''' Creates, registers and opens the checklist for one periodic-check history. The target is
    ''' CheckListDir &amp; start date as yyyyMMdd &amp; "\定期点検\", and the file name is "[定期点検 #ID]"
    ''' + 管理No + 機器名称 + "(型式)" + the template's extension. For example, ID 12 with template "x.xlsx"
    ''' gives "[定期点検 #12]…(型式).xlsx". An existing file is only opened; a missing one is copied from
    ''' CheckListDir\Templates, registered, then opened.
    ''' </summary>
    Public Function PeriodicCheckList_Open(ByVal PeriodicCheckInfo As PeriodicHistory)
        Dim TemplateFileName As String
        TemplateFileName = ADO.GetTemplateFileByModelCode(PeriodicCheckInfo.機器情報.型式コード).PeriodicCheck
        ' No template for the model ends the call with an error message, before any folder is
        ' created.
        If TemplateFileName = "" Then
            MessageBox.Show("テンプレートが登録されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If
        'テンプレートから履歴に対応するチェックリストファイルを作成
        '出力ディレクトリ
        Dim TargetDir As String = PATHInfo.CheckListDir & Format(PeriodicCheckInfo.点検開始日, "yyyyMMdd") & "\" & "定期点検" & "\"
        ' CreateDirectory builds every missing level of the dated path at once.
        If System.IO.Directory.Exists(TargetDir) = False Then
            System.IO.Directory.CreateDirectory(TargetDir)
        End If
        '出力ファイル
        Dim TargetFile As String
        Dim Model As String = PeriodicCheckInfo.機器情報.型式
        TargetFile = TargetDir & "[定期点検 #" & PeriodicCheckInfo.定期点検履歴ID.ToString & "]" _
         & PeriodicCheckInfo.管理No _
         & PeriodicCheckInfo.機器情報.機器名称 & "(" & Model & ")" & System.IO.Path.GetExtension(TemplateFileName)
        If System.IO.File.Exists(TargetFile) Then
            ' The checklist of this history was made before: it is opened again, not copied or
            ' registered a second time.
            System.Diagnostics.Process.Start(TargetFile)
            Return Nothing
        End If
        If TemplateFileName <> "" Then
            ' File.Copy is called without overwrite, which holds because File.Exists ruled out an
            ' existing target just above.
            System.IO.File.Copy(PATHInfo.CheckListDir & "Templates\" & TemplateFileName, TargetFile)
        End If
        Dim AttachFileInfo As New AttachedFile
        AttachFileInfo.Init()
        AttachFileInfo.RelatedData = Definitions.RelationalMode.定期点検
        AttachFileInfo.IsAddNew = True
        ' The new record gets its key from GetNewKey for 添付ファイルリスト before it is saved.
        Dim newFileID As Long = CLng(ADO.GetNewKey(Definitions.enmマスタ.添付ファイルリスト, ""))
        AttachFileInfo.FileID = newFileID
        AttachFileInfo.FileName = System.IO.Path.GetFileName(TargetFile)
        ' Every occurrence of SharedFolder is removed to store a path relative to it. With
        ' SharedFolder "S\" and target "S\chk\a.xlsx", the stored value is "chk\a.xlsx".
        AttachFileInfo.FileFullName = TargetFile.Replace(PATHInfo.SharedFolder, "")
        AttachFileInfo.PeriodicCheckID = PeriodicCheckInfo.定期点検履歴ID
        AttachFileInfo.Comment = "テンプレートからチェックリストの登録(定期点検)"
        Dim ret As Integer = UpdateAttachedFileList(AttachFileInfo)
        ' When saving fails, the copied file stays on disk, so a later call takes the File.Exists
        ' branch and opens it without registering it.
        If ret = -1 Then
            MessageBox.Show("チェックリストの添付ファイル登録に失敗しました。", _
             "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If

        '関連付けされたアプリケーションでファイルを実行
        System.Diagnostics.Process.Start(TargetFile)
    End Function

    ''' <summary>
    ''' Follows PeriodicCheckList_Open with the 日常点検 folder and HistoryID/EquipCode in the file
    ''' name. After saving the attached-file record, it also links that record to the daily-check
    ''' history.
    ''' </summary>
    Public Function DailyCheckList_Open(ByVal StatusCardInfo As StatusCard)
        'テンプレートの存在を確認
        Dim TemplateFileName As String
        ' An empty DailyCheck template name stops here with an error message.
        TemplateFileName = ADO.GetTemplateFileByModelCode(StatusCardInfo.EquipInfo.型式コード).DailyCheck
        If TemplateFileName = "" Then
            MessageBox.Show("テンプレートが登録されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If
        'テンプレートから履歴に対応するチェックリストファイルを作成
        '出力ディレクトリ
        Dim TargetDir As String = PATHInfo.CheckListDir & Format(StatusCardInfo.DateOfStart, "yyyyMMdd") & "\" & "日常点検" & "\"
        If System.IO.Directory.Exists(TargetDir) = False Then
            System.IO.Directory.CreateDirectory(TargetDir)
        End If
        '出力ファイル
        Dim TargetFile As String
        Dim Model As String = StatusCardInfo.EquipInfo.型式
        ' Example: HistoryID 7 gives a name starting "[日常点検 #7]" followed by EquipCode, 機器名称 and
        ' "(型式)".
        TargetFile = TargetDir & "[日常点検 #" & StatusCardInfo.HistoryID.ToString & "]" _
         & StatusCardInfo.EquipCode _
         & StatusCardInfo.EquipInfo.機器名称 & "(" & Model & ")" & System.IO.Path.GetExtension(TemplateFileName)
        If System.IO.File.Exists(TargetFile) Then
            ' The checklist of this history was made before: it is opened again, not copied or
            ' registered a second time.
            System.Diagnostics.Process.Start(TargetFile)
            Return Nothing
        End If
        If TemplateFileName <> "" Then
            System.IO.File.Copy(PATHInfo.CheckListDir & "Templates\" & TemplateFileName, TargetFile)
        End If

        '添付ファイルに登録
        Dim AttachFileInfo As New AttachedFile
        AttachFileInfo.Init()
        AttachFileInfo.RelatedData = Definitions.RelationalMode.日常点検
        AttachFileInfo.IsAddNew = True
        Dim newFileID As Long = CLng(ADO.GetNewKey(Definitions.enmマスタ.添付ファイルリスト, ""))
        AttachFileInfo.FileID = newFileID
        AttachFileInfo.FileName = System.IO.Path.GetFileName(TargetFile)
        AttachFileInfo.FileFullName = TargetFile.Replace(PATHInfo.SharedFolder, "")
        ' HistoryID must be set here because the link step below reads it back from
        ' AttachFileInfo.
        AttachFileInfo.HistoryID = StatusCardInfo.HistoryID

        AttachFileInfo.Comment = "テンプレートからチェックリストの登録(日常点検)"
        Dim ret As Integer = UpdateAttachedFileList(AttachFileInfo)
        If ret = -1 Then
            MessageBox.Show("チェックリストの添付ファイル登録に失敗しました。", _
             "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If
        ' The link runs only after the record was saved. If it fails, the saved record and the
        ' copied file both stay, and the file is not opened.
        ret = UpdateRelationalFile_DailyCheck(AttachFileInfo.FileID, AttachFileInfo.HistoryID)
        If ret = -1 Then
            MessageBox.Show("日常点検履歴へのチェックリストの登録に失敗しました。", _
             "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If

        '関連付けされたアプリケーションでファイルを実行
        System.Diagnostics.Process.Start(TargetFile)
    End Function


    ''' <summary>
    ''' Lists the files uploaded on TargetDate whose names begin with "(EquipNo)", with icons and
    ''' type names. If the collaboration folder or the date folder is missing, the function returns
    ''' with the list cleared and the old image lists still attached.
    ''' </summary>
    Public Function CollaborationFiles_Load(ByRef lv As ListView, _
         ByVal EquipNo As String, ByVal TargetDate As Date)
        'ListViewの設定 いったんクリア
        With lv
            .SuspendLayout()
            .BeginUpdate()
            .Items.Clear()
            .Columns.Clear()
        End With
        If IO.Directory.Exists(COLLABOInfo.CollaborationDir) = False Then
            ' Each early exit pairs EndUpdate and ResumeLayout with the BeginUpdate and
            ' SuspendLayout calls above.
            lv.EndUpdate()
            lv.ResumeLayout()
            Exit Function
        End If
        Dim UploadDir As String
        ' CollaborationDir is joined without a separator, so it must end with one. Year "00" still
        ' yields four digits, so month 3, day 5 gives "…\<year>\03\05".
        UploadDir = COLLABOInfo.CollaborationDir & TargetDate.Year.ToString("00") & "\" _
         & TargetDate.Month.ToString("00") & "\" _
         & TargetDate.Day.ToString("00")
        If IO.Directory.Exists(UploadDir) = False Then
            lv.EndUpdate()
            lv.ResumeLayout()
            Exit Function
        End If
        Dim files As _
          System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        ' Only files directly inside the date folder are listed; subfolders are ignored.
        files = My.Computer.FileSystem.GetFiles(UploadDir, FileIO.SearchOption.SearchTopLevelOnly)
        Dim sitem(1) As ListViewItem.ListViewSubItem
        Dim ilg, ils As ImageList
        ' Fresh image lists on every call keep SmallImgIndex aligned with the icons added below.
        ilg = New ImageList
        ils = New ImageList
        'Large用
        With ilg
            .Images.Clear()
            .ImageSize = New Size(32, 32)
            .ColorDepth = ColorDepth.Depth24Bit
        End With
        'Small用
        With ils
            .Images.Clear()
            .ImageSize = New Size(16, 16)
            .ColorDepth = ColorDepth.Depth24Bit
        End With
        lv.SmallImageList = ils
        lv.StateImageList = ils
        lv.LargeImageList = ilg

        lv.Columns.Add("ファイル名", 100, HorizontalAlignment.Left)
        lv.Columns.Add("ファイルの種類", 100, HorizontalAlignment.Left)
        Dim SmallImgIndex As Integer = -1
        Dim i As Integer
        For i = 0 To files.Count - 1
            Dim FN As String = IO.Path.GetFileName(files(i))
            Dim FullFN As String = UploadDir & "\" & FN
            ' The name must contain ")", begin with "(", and have its text before the first ")"
            ' equal EquipNo exactly. "(ME-001)manual.pdf" yields "ME-001" and is shown only when
            ' EquipNo is "ME-001".
            If InStr(FN, ")") > 0 Then
                '機器管理番号を基準とするフォーマットを検索する
                Dim ForFilter() As String = FN.Split(")")
                Dim EquipNoFN As String = ForFilter(0)
                If EquipNoFN.StartsWith("(") Then
                    EquipNoFN = EquipNoFN.Replace("(", "")
                    EquipNoFN = EquipNoFN.Replace(")", "")
                    If EquipNoFN <> EquipNo Then
                        'EquipNoFN <> EquipNo の場合、表示は行わない

                    Else
                        ' The index grows only for files that are shown, so it always points at
                        ' the icon added just below.
                        SmallImgIndex += 1
                        Dim bmp As Icon = API.ExtractAssociatedIcon(FullFN, 0)
                        Dim bmp32 As Icon = API.ExtractAssociatedIcon(FullFN, 0)
                        Dim Typename As String = API.GetTypeName(FullFN)
                        ' The same icon goes into both lists, and each ImageList stores it at its
                        ' own size of 16 or 32 pixels.
                        ils.Images.Add(bmp)
                        ilg.Images.Add(bmp32)
                        Dim lvItem As New ListViewItem
                        lvItem.Tag = FullFN
                        lvItem.Text = FN
                        lvItem.ImageIndex = SmallImgIndex
                        sitem(0) = New ListViewItem.ListViewSubItem
                        sitem(1) = New ListViewItem.ListViewSubItem
                        sitem(0).Text = Typename
                        lvItem.SubItems.Add(sitem(0))
                        ' Lets each subitem keep its own style instead of the item's.
                        lvItem.UseItemStyleForSubItems = False
                        lv.Items.Add(lvItem)
                    End If
                End If
            End If
        Next

        Dim SitemColumn As ColumnHeader
        lv.View = View.Details

        ' Widths are fitted to content while the list is in Details view, then the list is shown
        ' as large icons; the widths take effect when it returns to Details.
        For Each SitemColumn In lv.Columns
            SitemColumn.Width = -2
            SitemColumn.AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
        Next
        lv.View = View.LargeIcon
        With lv
            .EndUpdate()
            .ResumeLayout()
        End With

    End Function

    ''' <summary>
    ''' 一覧で選択された添付ファイルの文書ID（Tag は "文書ID|フルパス"）
    ''' </summary>
    Public Function AttachedFile_SelectedID(ByVal lv As ListView) As Long
        ' Requires at least one selected item and a Tag of the form "文書ID|path"; the part before
        ' "|" becomes the ID.
        Return CLng(Split(CStr(lv.SelectedItems(0).Tag), "|")(0))
    End Function

    Public Sub AttachedFile_OpenByApp(ByVal lv As ListView)
        If lv.SelectedItems.Count = 0 Then Exit Sub
        ' The part after "|" is the full path built by FileList_ListView_Load.
        Dim filePath As String = Split(CStr(lv.SelectedItems(0).Tag), "|")(1)
        If System.IO.File.Exists(filePath) Then
            System.Diagnostics.Process.Start(filePath)
        Else
            MessageBox.Show("ファイルが見つかりません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' 選択された添付ファイルの登録を確認の上で削除する（ファイル本体は残す）。削除したとき True
    ''' </summary>
    Public Function AttachedFile_DeleteSelected(ByVal lv As ListView) As Boolean
        If lv.SelectedItems.Count = 0 Then Return False
        If MessageBox.Show("このドキュメントを削除しますか？" & vbCrLf & lv.SelectedItems(0).Text & vbCrLf & vbCrLf & "※ファイル本体は削除されません。",
                           "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return False
        ' Removes the record through FileListCard_Delete; any result other than -1 counts as
        ' deleted.
        Return FileListCard_Delete(AttachedFile_SelectedID(lv)) <> -1
    End Function
End Module
