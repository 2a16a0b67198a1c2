''' <summary>
''' 環境設定: データベースと添付ファイル等のバックアップ先 (My.Settings に保存)
''' </summary>
Public Class frmSettings

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        txtBackupDestDir_DB.Text = My.Settings.BackupDestDir_DB
        txtBackupDestDir_Files.Text = My.Settings.BackupDestDir_Files
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse_DB.Click, btnBrowse_Files.Click
        ' One handler serves both buttons. Any sender other than btnBrowse_DB edits the
        ' attachment-files box.
        Dim txt As TextBox = If(sender Is btnBrowse_DB, txtBackupDestDir_DB, txtBackupDestDir_Files)
        Using fbd As New FolderBrowserDialog
            fbd.SelectedPath = txt.Text
            If fbd.ShowDialog() = DialogResult.OK Then txt.Text = fbd.SelectedPath
        End Using
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Both folders must be filled in. Otherwise nothing is saved and the form stays open.
        If String.IsNullOrEmpty(txtBackupDestDir_DB.Text) OrElse String.IsNullOrEmpty(txtBackupDestDir_Files.Text) Then
            MessageBox.Show("バックアップ先を指定してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        My.Settings.BackupDestDir_DB = txtBackupDestDir_DB.Text
        My.Settings.BackupDestDir_Files = txtBackupDestDir_Files.Text
        ' Save persists both values, and frmPrompt_DB and frmPrompt_Files read them back as their
        ' starting folders.
        My.Settings.Save()
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
