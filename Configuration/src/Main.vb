''' <summary>
''' 環境設定画面の入口。004 の起動処理とツールメニューの「環境設定」から呼ばれます。
''' </summary>
Public Module Main

    ''' <summary>環境設定画面をモーダルで表示します。保存されたら OK を返します。</summary>
    Public Function StartUpForm_ShowDialog() As DialogResult
        Using f As New frmEnvironment
            Return f.ShowDialog()
        End Using
    End Function

End Module
