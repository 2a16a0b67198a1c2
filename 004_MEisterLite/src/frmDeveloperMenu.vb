''' <summary>開発者メニュー (Tools.DeveloperMenu_ShowDialog、操作用パスワードの確認後): DB初期化・履歴初期化・最適化。</summary>
Public Class frmDeveloperMenu

    ''' <summary>
    ''' Returns True only when the user answers Yes. Closing the box or answering No cancels the
    ''' action.
    ''' </summary>
    Private Function Confirm(what As String) As Boolean
        Return MessageBox.Show(what & "を実行します。元に戻すことはできません。" & vbCrLf & vbCrLf & "よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes
    End Function

    Private Sub cmdDB_Init_Click(sender As Object, e As EventArgs) Handles cmdDB_Init.Click
        If Confirm("データベースの初期化") Then ADO.DB_Init()
    End Sub

    Private Sub cmdHistory_Init_Click(sender As Object, e As EventArgs) Handles cmdHistory_Init.Click
        If Confirm("履歴の初期化") Then ADO.History_Init()
    End Sub

    Private Sub cmdDB_Optimize_Click(sender As Object, e As EventArgs) Handles cmdDB_Optimize.Click
        ' Unlike the two initialisations, optimisation runs without asking for confirmation.
        ADO.DB_Optimize()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

End Class
