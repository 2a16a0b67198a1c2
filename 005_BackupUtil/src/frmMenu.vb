' Menu form that gates the backup and restore actions. The constructor migrates user settings
' once, sets the caption and shows the restore buttons only when Backup.IsStandAlone is True. On
' load the database check runs. On Shown, buttons are disabled when their prerequisite is missing:
' a SQL Server name for the database buttons, a reachable shared folder for the file buttons. Full
' backup runs only after the settings dialog returns OK, and full restore continues to files only
' when the database step leaves Backup.ContinueOperation True.
Imports GlobalDefinitions
Public Class frmMenu
    '  ダイアログ返り値
    Private _dlgRet As DialogResult = DialogResult.Cancel
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' Mono sized the window from ClientSize while Text was still empty and so left the caption
        ' out, which then took the bottom margin; set again, it keeps the designer's client area.
        Me.ClientSize = Me.ClientSize

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        With My.Settings
            ' Upgrade pulls in settings saved under a previous application version; clearing the
            ' flag and saving keeps it from repeating on later starts.
            If .UpgradeRequired = True Then
                .Upgrade()
                .UpgradeRequired = False
                .Save()
            End If
        End With
        Me.Text = "バックアップユーティリティ - MEister LE"

        ' Restore buttons are shown only when Backup.IsStandAlone is True, while the backup
        ' buttons stay visible.
        btnRestore_DB.Visible = Backup.IsStandAlone
        btnRestore_Files.Visible = Backup.IsStandAlone
        btnRestore_Full.Visible = Backup.IsStandAlone
    End Sub
    Private Sub frmMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ADO.DBExistCheck()
    End Sub
    Private Sub frmMenu_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim blnDisable As Boolean = False
        If String.IsNullOrEmpty(Definitions.DBInfo.Server) = True Then
            '  SQLServerの設定がされていなかった
            btnBackup_DB.Enabled = False
            btnRestore_DB.Enabled = False
            blnDisable = True
        End If
        If System.IO.Directory.Exists(Definitions.PATHInfo.SharedFolder) = False Then
            ' サーバの共有フォルダにアクセスできなかった
            btnBackup_Files.Enabled = False
            btnRestore_Files.Enabled = False
            blnDisable = True
        End If
        ' Either missing prerequisite also disables both full buttons, because each full action
        ' runs both the database and the file step.
        If blnDisable = True Then
            btnBackup_Full.Enabled = False
            btnRestore_Full.Enabled = False
            ' Focus goes to the settings button, which is never disabled here.
            btnSetEnvironment.Focus()
        End If
    End Sub

    Private Sub frmMenu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.DialogResult = _dlgRet

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        _dlgRet = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub btnBackup_Full_Click(sender As Object, e As EventArgs) Handles btnBackup_Full.Click
        Using frm As New frmSettings
            ' True marks each step as part of a full run, and the single completion message comes
            ' after both.
            If frm.ShowDialog() = DialogResult.OK Then
                ' 選択されたフォルダ配下にファイルが作成される
                Backup.Backup_DB(True)

                Backup.Backup_Files(True)

                MessageBox.Show("処理が終了しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Using
    End Sub
    Private Sub btnBackup_DB_Click(sender As Object, e As EventArgs) Handles btnBackup_DB.Click
        ' This click-time check is separate from the server-name check done on Shown.
        If ADO.DBInstalled_medb = False Then
            MessageBox.Show("現在、この機能をご利用いただくことはできません。", Me.Text,
                MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            '  選択されたフォルダ配下にファイルが作成される
            Backup.Backup_DB(False)
        End If
    End Sub

    Private Sub btnBackup_Files_Click(sender As Object, e As EventArgs) Handles btnBackup_Files.Click
        ' Checked again at click time, so a folder that becomes unreachable after Shown still
        ' blocks the file backup.
        If String.IsNullOrEmpty(Definitions.PATHInfo.SharedFolder) = True _
            OrElse System.IO.Directory.Exists(Definitions.PATHInfo.SharedFolder) = False Then
            MessageBox.Show("現在、この機能をご利用いただくことはできません。", Me.Text,
                MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            '  選択されたフォルダ配下にファイルが作成される
            Backup.Backup_Files(False)
        End If
    End Sub

    Private Sub btnRestore_DB_Click(sender As Object, e As EventArgs) Handles btnRestore_DB.Click
        Backup.Restore_DB(False)
    End Sub

    Private Sub btnRestore_Files_Click(sender As Object, e As EventArgs) Handles btnRestore_Files.Click
        Backup.Restore_Files(False)
    End Sub

    Private Sub btnRestore_Full_Click(sender As Object, e As EventArgs) Handles btnRestore_Full.Click
        ' If the database step leaves ContinueOperation False, the file restore and the message
        ' are skipped.
        Backup.Restore_DB(True)
        If Backup.ContinueOperation = True Then
            Backup.Restore_Files(True)
            MessageBox.Show("処理が終了しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnSetEnvironment_Click(sender As Object, e As EventArgs) Handles btnSetEnvironment.Click
        Using frm As New frmSettings
            If frm.ShowDialog() = DialogResult.OK Then

            End If
        End Using
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Opened modally, and nothing else follows the dialog here.
        Dim frm As New F_DBProcesses
        Dim ret As DialogResult = frm.ShowDialog
    End Sub
End Class
