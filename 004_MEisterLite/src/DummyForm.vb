''' <summary>
''' 画面に見えない、ダイアログの所有者 (Owner) としてだけ表示するフォーム
''' </summary>
Public Class DummyForm

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
End Class
