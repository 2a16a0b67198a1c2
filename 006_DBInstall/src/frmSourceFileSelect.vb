' Lets the user pick a database source file through an open-file dialog and shows the chosen path
' in a text box. SelectFile sets the dialog title and default file name by database kind, and
' returns an empty string on cancel, on an unknown kind or when the file is missing.
Imports System.IO

Public Class frmSourceFileSelect

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnSelFile_medb_Click(sender As Object, e As EventArgs) Handles btnSelFile_medb.Click
        Dim file As String = SelectFile(Definitions.DB.medb_Lite)
        ' An empty result means no file was chosen, so the text box keeps its current value.
        If file <> "" Then txtDB_medb.Text = file
    End Sub

    Private Sub btnSelFile_Dep_Click(sender As Object, e As EventArgs) Handles btnSelFile_Dep.Click

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

    End Sub

    Private Function SelectFile(mode As Definitions.DB) As String
        Dim strTitle As String
        Dim strInitilFileName As String
        Select Case mode
            Case Definitions.DB.medb_Lite
                strTitle = "基本データベースの展開元ファイルを選択してください。"
                strInitilFileName = "medb_Lite.db_"
            Case Definitions.DB.Depreciation
                strTitle = "資産データベースの展開元ファイルを選択してください。"
                strInitilFileName = "Depreciation.db_"
            ' Other kinds return an empty string without opening a dialog.
            Case Else
                Return ""
        End Select

        '初期表示するディレクトリを設定する(起動ディレクトリ)
        Dim strInitialDir As String = Application.StartupPath
        Dim strFltr As String = "MEister データベースファイル(*.db_)|*.db_|全てのファイル(*.*)|*.*"
        Using fileDialog As New OpenFileDialog With {
                .Title = strTitle,
                .InitialDirectory = strInitialDir,
                .Multiselect = False,
                .FileName = strInitilFileName,
                .Filter = strFltr,
                .FilterIndex = 1,
                .CheckFileExists = True,
                .CheckPathExists = True}
            If fileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                strInitilFileName = fileDialog.FileName
            Else
                Return ""
            End If
        End Using

        ' Checked again after the dialog closes, so a file removed in the meantime still yields an
        ' empty string.
        If File.Exists(strInitilFileName) = False Then Return ""

        '選択されたファイル名をリターン
        Return strInitilFileName
    End Function
End Class
