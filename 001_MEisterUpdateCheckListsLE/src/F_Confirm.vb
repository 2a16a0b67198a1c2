' Runs a two-step update once the dialog is shown. It first rewrites the M_AttachedFileList table
' through DbUtil, then renames workbook files under the target folder with Common.OptimizeText,
' the same substitution the SQL applies. Everything runs on the UI thread from the Shown handler,
' so each step calls Update to repaint before it blocks. The outcome is kept in _dlgRet and copied
' to DialogResult on close, so the caller sees OK only when the table update succeeded. A failed
' update skips renaming entirely.
Imports System.IO
Imports System.Threading
Imports Util = MEister.UpdateCheckListsLE.Utilities

Public Class F_Confirm

    ''' <summary>
    ''' Starts as Cancel and becomes OK only after the table update succeeds; FormClosed copies it
    ''' to DialogResult.
    ''' </summary>
    Private _dlgRet As DialogResult
    Private _CheckListDir As String
    Private _DBConnection As Data.SqlClient.SqlConnection

    Public Sub New(ByVal checkListDir As String, ByVal dbConnection As Data.SqlClient.SqlConnection)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _CheckListDir = checkListDir
        _DBConnection = dbConnection

        _dlgRet = Windows.Forms.DialogResult.Cancel

        lblStatus1.Text = String.Empty
        lblTargetFolder.Text = checkListDir
        lblCurrentFileName.Text = String.Empty
        lblNewFileName.Text = String.Empty

    End Sub

    Private Sub F_Confirm_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    ''' <summary>
    ''' Work starts on Shown rather than Load so the form is already visible; TopMost keeps it above
    ''' other windows only while RunOperation blocks.
    ''' </summary>
    Private Sub F_Confirm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Me.BringToFront()
        Me.TopMost = True

        RunOperation()

        Me.TopMost = False

    End Sub

    Private Sub F_Confirm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        Me.DialogResult = _dlgRet

    End Sub

    Private Sub RunOperation()

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        ' Hides the title-bar buttons so the form cannot be closed mid-run; both branches below
        ' close it themselves.
        Me.ControlBox = False

        If UpadeteTable() Then
            RenameFiles()
            _dlgRet = Windows.Forms.DialogResult.OK
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            MessageBox.Show("処理が完了しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            MessageBox.Show("処理が失敗しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Bolds the table caption as the current step, runs the UPDATE and reports its Boolean result;
    ''' DbUtil shows its own message box if the connection probe fails.
    ''' </summary>
    Private Function UpadeteTable() As Boolean

        lblTitle_Table.Font = New Font(lblTitle_Table.Font, FontStyle.Bold)
        lblTitle_Table.Text = "▶ テーブル:"
        lblStatus1.Text = "更新中..."
        lblTitle_Folder.Font = New Font(lblTitle_Folder.Font, FontStyle.Regular)
        lblTitle_Folder.Text = "ターゲットフォルダー:"
        Update()

        Dim result As Boolean = Util.DbUtil.Update_MAttachedFileList(_DBConnection)

        Threading.Thread.Sleep(3000)

        If result Then
            lblStatus1.Text = "更新完了"
        Else
            lblStatus1.Text = "更新失敗"
        End If
        Update()

        Return result

    End Function

    Private Sub RenameFiles()

        lblTitle_Table.Font = New Font(lblTitle_Table.Font, FontStyle.Regular)
        lblTitle_Table.Text = "テーブル:"
        lblTitle_Folder.Font = New Font(lblTitle_Folder.Font, FontStyle.Bold)
        lblTitle_Folder.Text = "▶ ターゲットフォルダー:"
        Update()

        Dim dInfo As New DirectoryInfo(_CheckListDir)
        Dim wildCards() As String = New String() {"*.xlsx", "*.xlsm", "*.xlsb", "*.xls", "*.xlm", "*.xlb"}
        ' Collects Excel-type files in the folder and all its subfolders; SelectMany concatenates
        ' the per-pattern results without removing duplicates, so a file matched by several
        ' patterns is listed once per match.
        Dim fileInfos() As FileInfo = wildCards.SelectMany(
            Function(pattern As String) dInfo.GetFiles(pattern, SearchOption.AllDirectories)).ToArray

        If fileInfos.Length = 0 Then
            Return
        End If

        pbFiles.Maximum = fileInfos.Length
        pbFiles.Value = 0
        Update()

        Dim fileList As New List(Of KeyValuePair(Of String, String))

        lblCurrentFileName.Text = "情報を収集中..."
        lblNewFileName.Text = String.Empty
        ' This first pass only computes target names, advancing the bar once per file; files whose
        ' name OptimizeText leaves unchanged are not queued.
        For Each fInfo In fileInfos
            pbFiles.Value += 1
            Update()

            Dim dName As String = Path.GetDirectoryName(fInfo.FullName)
            Dim fName As String = Path.GetFileName(fInfo.FullName)
            Dim newFName As String = Util.Common.OptimizeText(fName)

            If fName = newFName Then
                Continue For
            End If

            Dim newFullName As String = Path.Combine(dName, newFName)
            fileList.Add(New KeyValuePair(Of String, String)(fInfo.FullName, newFullName))
        Next

        pbFiles.Value = 0
        Update()

        If fileList.Count = 0 Then
            lblCurrentFileName.Text = "変更するファイルがありません。"
            lblNewFileName.Text = String.Empty
            Update()
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
            Thread.Sleep(1000)
            Return
        End If

        For Each kvp In fileList
            ' Stripping the folder prefix shows paths relative to the target folder, e.g.
            ' C:\CL\a\[日常点検 X].xlsx under C:\CL shows as \a\[日常点検 X].xlsx.
            lblCurrentFileName.Text = kvp.Key.Replace(_CheckListDir, String.Empty)
            lblNewFileName.Text = kvp.Value.Replace(_CheckListDir, String.Empty)
            Update()

            ' DoEvents lets pending window messages run between moves, because the loop otherwise
            ' holds the UI thread.
            Application.DoEvents()
            Threading.Thread.Sleep(50)

            ' This check skips entries already moved through a duplicate match. File.Move throws
            ' an IOException if the new name already exists, and such a file keeps its name.
            If IO.File.Exists(kvp.Key) Then
                Try
                    IO.File.Move(kvp.Key, kvp.Value)
                Catch ex As IO.IOException
                End Try
            End If

            pbFiles.Value += 1
            Update()
        Next

    End Sub

End Class
