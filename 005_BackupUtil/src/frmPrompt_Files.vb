''' <summary>
''' バックアップ先の指定 (添付ファイル等)。初期値は環境設定のバックアップ先。
''' </summary>
Public Class frmPrompt_Files
    Inherits frmPrompt_DB

    Public Sub New()
        MyBase.New()
        ' These run after the base constructor, so they replace the name and caption that
        ' frmPrompt_DB's designer set.
        Me.Name = "frmPrompt_Files"
        Me.Text = "添付ファイル等のバックアップ - MEister LE"
    End Sub

    Protected Overrides Function SavedDestination() As String
        Return My.Settings.BackupDestDir_Files
    End Function

End Class
