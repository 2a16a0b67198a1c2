''' <summary>
''' 文字列を1つ入力させるダイアログ (パスワード入力と同じ画面。IsPassword でないときは入力をそのまま表示)
''' </summary>
Public Class frmInputBox
    Inherits frmEnterPassword

    Public Sub New(ByVal Prompt As String, ByVal IsPassword As Boolean)
        MyBase.New()

        Me.Text = "入力 - MEister LE"
        Caption = Prompt
        ' Clearing PasswordChar to NullChar makes the text box show typed characters as they are.
        If Not IsPassword Then txtPassword.PasswordChar = ControlChars.NullChar
    End Sub

    ''' <summary>入力された文字列</summary>
    Public ReadOnly Property Value() As String
        Get
            ' Reads the base form's Password property, so it holds the typed text in either mode.
            Return Password
        End Get
    End Property
End Class
