Option Explicit On

Imports GlobalDefinitions.Definitions

''' <summary>
''' 添付ファイル（関連ドキュメント）の登録情報カード
''' </summary>
Public Class frmFileCard
    ''' <summary>
    ''' Stays Cancel unless OK succeeds; the Closed handler copies it into DialogResult, so closing
    ''' with the window's close box also reports Cancel.
    ''' </summary>
    Dim _dlgRet As DialogResult = Windows.Forms.DialogResult.Cancel
    Dim _CardSourceValue As AttachedFile

    ''' <summary>
    ''' 添付ファイル情報（IsAddNew = True で新規登録）
    ''' </summary>
    Public Property CardSource() As AttachedFile
        Get
            Return _CardSourceValue
        End Get
        Set(ByVal value As AttachedFile)
            _CardSourceValue = value
        End Set
    End Property

    Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    Private Sub frmFileCard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' CardSource must be assigned before the form is shown, because Load reads its fields
        ' directly.
        With _CardSourceValue
            If .IsAddNew Then
                Me.Text = "添付ファイル (新規登録) - MEister LE"
            Else
                Me.Text = "添付ファイル (No." & .FileID.ToString & ") - MEister LE"
            End If
            txtFileName.Text = .FileName
            txtFileFullName.Text = .FileFullName
            txtComment.Text = .Comment
        End With
    End Sub

    Private Sub frmFileCard_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Me.DialogResult = _dlgRet
    End Sub

    ''' <summary>
    ''' 共有フォルダからの相対パスを実際のパスにする
    ''' </summary>
    Private Function GetFullPath() As String
        ' A rooted path such as C:\docs\a.pdf is used as it is; a relative path such as docs\a.pdf
        ' is combined with PATHInfo.SharedFolder.
        If System.IO.Path.IsPathRooted(txtFileFullName.Text) Then Return txtFileFullName.Text
        Return System.IO.Path.Combine(PATHInfo.SharedFolder, txtFileFullName.Text)
    End Function

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Using dlg As New OpenFileDialog
            dlg.Title = "添付ファイルの選択"
            If dlg.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' 一覧は共有フォルダからの相対パスで読むので、共有フォルダ外のファイルは共有フォルダへコピーする
            Dim file As String = dlg.FileName
            ' For example, a file picked at D:\tmp\a.pdf is copied to the shared folder as a.pdf
            ' and replaces any file of that name already there; files already under the shared
            ' folder are not copied.
            If Not file.StartsWith(PATHInfo.SharedFolder) Then
                file = System.IO.Path.Combine(PATHInfo.SharedFolder, System.IO.Path.GetFileName(file))
                System.IO.File.Copy(dlg.FileName, file, True)
            End If
            ' Only the part after the shared-folder prefix is stored, and GetFullPath combines it
            ' with the folder again when the file is opened.
            txtFileFullName.Text = file.Replace(PATHInfo.SharedFolder, "")
            ' The display name is filled in only when it is empty, so a name the user typed is
            ' kept.
            If txtFileName.Text = "" Then txtFileName.Text = System.IO.Path.GetFileName(dlg.FileName)
        End Using
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        If System.IO.File.Exists(GetFullPath()) Then
            ' Process.Start opens the file with the program the system associates with its type.
            Process.Start(GetFullPath())
        Else
            MessageBox.Show("ファイルが見つかりません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtFileFullName.Text.Trim = "" Then
            MessageBox.Show("ファイルを指定してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFileFullName.Focus()
            Exit Sub
        End If
        ' Gives a path typed by hand the same default display name that Browse would give.
        If txtFileName.Text.Trim = "" Then txtFileName.Text = System.IO.Path.GetFileName(txtFileFullName.Text)

        Dim ret As Integer
        With _CardSourceValue
            .FileName = txtFileName.Text
            .FileFullName = txtFileFullName.Text
            .Comment = txtComment.Text
            ' A new record gets its key before it is saved, so the relation calls below can use
            ' FileID.
            If .IsAddNew Then .FileID = CLng(ADO.GetNewKey(enmマスタ.添付ファイルリスト, ""))
            ' A FileID of -1 counts as failure without calling UpdateAttachedFileList.
            ret = If(.FileID = -1, -1, ADO.UpdateAttachedFileList(_CardSourceValue))
            ' 新規登録では関連先との関連付けを登録する（定期点検は PeriodicCheckID で関連付け済）
            If ret <> -1 AndAlso .IsAddNew Then
                ' A RelatedData value not listed here leaves ret as the result of the list update,
                ' so the save still counts as successful.
                Select Case .RelatedData
                    Case RelationalMode.機器
                        ret = ADO.UpdateRelationalFile_Equipment(.FileID, .EquipNo)
                    Case RelationalMode.marHistory
                        ret = ADO.UpdateRelationalFile_RepairHistory(.FileID, .HistoryID)
                    Case RelationalMode.日常点検
                        ret = ADO.UpdateRelationalFile_DailyCheck(.FileID, .HistoryID)
                    Case RelationalMode.Catalog
                        ret = ADO.UpdateRelationalFile_Catalog(.FileID, .CatalogCode)
                End Select
            End If
        End With
        ' On failure the form stays open and _dlgRet is unchanged, so the user can retry or
        ' cancel.
        If ret = -1 Then
            MessageBox.Show("添付ファイルの登録に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        _dlgRet = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        _dlgRet = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
