''' <summary>
''' データ操作用パスワードの入力 (照合は呼び出し元がおこなう)
''' </summary>
Public Class frmEnterPassword

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    ''' <summary>入力を求める文言</summary>
    Public WriteOnly Property Caption() As String
        Set(ByVal value As String)
            ' Write-only: the caller sets the prompt text before showing the dialog.
            lblCaption.Text = value
        End Set
    End Property

    ''' <summary>入力されたパスワード</summary>
    Public ReadOnly Property Password() As String
        Get
            ' Returns the raw text box contents. The caller compares it with the expected
            ' password.
            Return txtPassword.Text
        End Get
    End Property
End Class
