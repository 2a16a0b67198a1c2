''' <summary>
''' バックアップ先の指定 (データベース)。初期値は環境設定のバックアップ先。
''' </summary>
Public Class frmPrompt_DB

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' SavedDestination is overridable and runs from this constructor, so when frmPrompt_Files
        ' is built the box is filled from that class's override.
        txtDestination.Text = SavedDestination()
    End Sub

    ''' <summary>指定されたバックアップ先フォルダ</summary>
    Public ReadOnly Property BackupDestination() As String
        Get
            Return txtDestination.Text
        End Get
    End Property

    Protected Overridable Function SavedDestination() As String
        Return My.Settings.BackupDestDir_DB
    End Function

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Using fbd As New FolderBrowserDialog
            ' The folder dialog opens at the typed folder, and the box changes only when the user
            ' confirms with OK.
            fbd.SelectedPath = txtDestination.Text
            If fbd.ShowDialog() = DialogResult.OK Then txtDestination.Text = fbd.SelectedPath
        End Using
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Only an empty box is rejected. DialogResult then stays unset, so the dialog stays open
        ' for another try.
        If String.IsNullOrEmpty(txtDestination.Text) Then
            MessageBox.Show("バックアップ先を指定してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
