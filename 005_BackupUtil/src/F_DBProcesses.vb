''' <summary>
''' データベースサーバーのセッション一覧 (sp_who)
''' </summary>
Public Class F_DBProcesses

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    Private Sub F_DBProcesses_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dgvProcesses.DataSource = ADO.GetDBProcesses()
    End Sub

End Class
