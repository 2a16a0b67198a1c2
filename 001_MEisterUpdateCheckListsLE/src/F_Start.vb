' Collects a check-list folder and database connection settings, then passes them to a
' confirmation dialog. When the form is shown, it first checks that certain other processes are
' not running, and exits the application if they are. Otherwise LoadInfo loads the shared
' definitions, GetRegInfos reads the database values from the local-machine registry into the
' shared DBInfo, and the text boxes are filled from DBInfo and PATHInfo. The Go button validates
' the inputs, asks for confirmation, builds a connection and shows F_Confirm modally while this
' form is hidden.
Imports Microsoft.Win32
Imports System.IO

Imports GlobalDefinitions.Definitions
Imports AldaDex.Common.Base
Imports AldaDex.Win.Controls
Imports MEister.UpdateCheckListsLE.Utilities.Common
Imports MEister.UpdateCheckListsLE.Utilities.DbUtil

Public Class F_Start
    Private Sub F_Start_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 何もしない
    End Sub

    Private Sub F_Start_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The environment check runs before any loading, so a failed check exits without reading
        ' definitions or the registry.
        If Not CheckEnvironment() Then
            Application.Exit()
            Exit Sub
        End If

        ' データをロード
        LoadInfo()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim url As String = "https://support.microsoft.com/ja-jp/office/excel-%E3%81%A7%E3%81%AF-%E3%83%95%E3%82%A1%E3%82%A4%E3%83%AB%E5%90%8D%E3%81%BE%E3%81%9F%E3%81%AF%E3%83%95%E3%82%A9%E3%83%AB%E3%83%80%E3%83%BC-%E3%83%91%E3%82%B9%E3%81%AE%E4%B8%80%E9%83%A8%E3%81%AE%E7%89%B9%E6%AE%8A%E6%96%87%E5%AD%97%E3%81%8C%E5%AE%8C%E5%85%A8%E3%81%AB%E3%82%B5%E3%83%9D%E3%83%BC%E3%83%88%E3%81%95%E3%82%8C%E3%81%A6%E3%81%84%E3%81%BE%E3%81%9B%E3%82%93-20728217-f08a-4d63-a741-821a14cec380"
        ' UseShellExecute lets the shell open the address with its registered handler; without it,
        ' Process.Start would try to run the string as an executable.
        Process.Start(New ProcessStartInfo(url) With {.UseShellExecute = True})
    End Sub

    Private Sub btnBrowseCheckListDir_Click(sender As Object, e As EventArgs) Handles btnBrowseCheckListDir.Click
        Using fb As New Dialogs.FolderBrowserDialog()
            ' Only an existing folder is preselected; otherwise the dialog keeps its default
            ' starting location.
            If Directory.Exists(txtCheckListDir.Text) Then fb.SelectedPath = txtCheckListDir.Text

            If fb.ShowDialog() = DialogResult.OK Then
                txtCheckListDir.Text = fb.SelectedPath
            End If
        End Using
    End Sub

    Private Sub btnDB_Confirm_Click(sender As Object, e As EventArgs) Handles btnDB_Confirm.Click
        Dim message As String = String.Empty
        ' On failure, the message text filled in by TestConnection is shown in the error box.
        If Not TestConnection(txtDB_Server.Text, txtDB_UsreID.Text, txtDB_Password.Text, txtDB_Database.Text, message) Then
            MessageBox.Show($"Database connection failed: {message}", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Database connection successful.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnGo_Click(sender As Object, e As EventArgs) Handles btnGo.Click
        Dim checkListDir As String = txtCheckListDir.Text.Trim()

        If String.IsNullOrEmpty(checkListDir) Then
            MessageBox.Show("Please specify the Check List directory.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If Not Directory.Exists(checkListDir) Then
            MessageBox.Show("The specified Check List directory does not exist.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim dbServer As String = txtDB_Server.Text.Trim()
        Dim dbUser As String = txtDB_UsreID.Text.Trim()
        Dim dbPass As String = txtDB_Password.Text.Trim()
        Dim dbName As String = txtDB_Database.Text.Trim()

        ' All four fields must be non-empty after trimming, so a value made only of spaces counts
        ' as missing.
        If String.IsNullOrEmpty(dbServer) OrElse String.IsNullOrEmpty(dbUser) OrElse String.IsNullOrEmpty(dbPass) OrElse String.IsNullOrEmpty(dbName) Then
            MessageBox.Show("Please fill in all database connection fields.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Button2 (Cancel) is the default button, so pressing Enter aborts the update.
        If MessageBox.Show("この内容で更新します。よろしいですか？", "確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.OK Then
            Exit Sub
        End If

        ' The connection is handed to F_Confirm, and this form never disposes it.
        Dim conn As SqlClient.SqlConnection = GenerateConnection(dbServer, dbUser, dbPass, dbName)

        Using f As New F_Confirm(checkListDir, conn)
            Me.Hide()

            f.ShowDialog(Me)

            ' On OK the form is shown again and then closed, which ends the startup form; on any
            ' other result it stays open for editing.
            If f.DialogResult = DialogResult.OK Then
                Me.Show()
                Me.Close()
            Else
                Me.Show()
            End If
        End Using
    End Sub

    Private Sub LoadInfo()
        Cursor.Current = Cursors.WaitCursor

        Try
            ' MEister の定義をロード (DB Server 情報を読み込み)
            Definitions_Load()

            ' レジストリからDBサーバ情報を取得
            GetRegInfos()

            ' If an exception occurs, copying stops at that point and the error is reported, and
            ' Finally always restores the cursor.
            txtCheckListDir.Text = PATHInfo.CheckListDir

            txtDB_Server.Text = DBInfo.Server
            txtDB_UsreID.Text = DBInfo.UID
            txtDB_Password.Text = DBInfo.PWD
            txtDB_Database.Text = DBInfo.DataBase
        Catch ex As Exception
            MessageBox.Show($"Error loading information: {ex.Message}", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub GetRegInfos()
        ' DBInfo fields are overwritten in this order. AuthoMode is read through
        ' GlobalDefinitions.REG instead of the local GetRegInfo, and it is applied only when it
        ' parses as an integer: "2" sets mode 2, while "abc" keeps the previous mode.
        DBInfo.Server = Functions.DbNull2ZeroString(GetRegInfo("DBServer"))
        Dim value As Object = GlobalDefinitions.REG.GetRegInfo("AuthoMode")
        Dim result As Integer
        If Integer.TryParse(value.ToString(), result) Then
            DBInfo.AuthorizationMode = CType(result, AuthoMode)
        End If
        DBInfo.UID = Functions.DbNull2ZeroString(GetRegInfo("UID"))
        ' The stored password passes through LegacyDecrypter.Decrypt before it is kept.
        DBInfo.PWD = LegacyDecrypter.Decrypt(Functions.DbNull2ZeroString(GetRegInfo("PWD")))
        DBInfo.DataBase = Functions.DbNull2ZeroString(GetRegInfo("DBName"))
    End Sub

    Private Function GetRegInfo(ValueName As String) As Object
        ' While DoSetup is set, every value reads as empty and the registry is never opened.
        If DoSetup Then Return String.Empty

        Const KeyName As String = "SOFTWARE\AldaDex\MEisterLE\Server\Database"

        Dim regkey As RegistryKey = Nothing
        Dim result As String

        Try
            regkey = Registry.LocalMachine.OpenSubKey(KeyName)
            If IsNothing(regkey) Then Return String.Empty

            ' A missing value makes GetValue return Nothing, so ToString raises
            ' NullReferenceException, which is caught below and turned into a Nothing result;
            ' callers pass the result through Functions.DbNull2ZeroString.
            result = regkey.GetValue(ValueName).ToString()

        Catch ex As NullReferenceException
            result = Nothing
        Finally
            ' The key is closed on every path, including the early return when it is absent.
            If regkey IsNot Nothing Then regkey.Close()
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Returns False after an error box at the first hit, either when IsRunningExcelApp reports a
    ''' running instance or when IsRunningApp finds MSMEMms.exe; F_Start_Shown then exits.
    ''' </summary>
    Private Function CheckEnvironment() As Boolean
        ' Excel が起動している場合はエラー
        If IsRunningExcelApp() Then
            MessageBox.Show("Excelが起動しています。全ての Excel を終了してから再度実行してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' MEister が起動している場合はエラー
        If IsRunningApp("MSMEMms.exe") Then
            MessageBox.Show("MEister が起動しています。全ての MEister を終了してから再度実行してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True
    End Function
End Class
