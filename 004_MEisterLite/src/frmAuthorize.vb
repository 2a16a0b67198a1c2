' Shows this machine's authorization key for the user to copy, and accepts a pasted authorized
' code that the Authorize object checks. The constructor creates that object first, because the
' key display and GetRegInfo's re-check of a stored code both depend on it. GetRegInfo reads any
' stored code from HKLM; a valid stored code locks the input box and OK button, and anything else
' leaves them open. OK closes the form with DialogResult.OK only when IsValidCode accepts the
' typed code, and Cancel closes it with DialogResult.Cancel.
Imports Microsoft.Win32

Public Class frmAuthorize

    ''' <summary>認証オブジェクト</summary>
    Private _auth As Authorization.Authorize

    ''' <summary>コンストラクタ</summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _auth = New Authorization.Authorize
        Dim key As String = _auth.GetAuthorizeKey()
        Me.lblAuthorizationKey.Text = key
        ' GetRegInfo calls _auth.IsValidCode, so it must run after _auth is assigned above.
        Me.GetRegInfo()
    End Sub

    ''' <summary>
    ''' 認証用キーのコピー
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Clipboard.SetText(Me.lblAuthorizationKey.Text)
    End Sub

    ''' <summary>
    ''' 認証済みキーの貼り付け
    ''' </summary>
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Me.txtAuthorizedCode.Text = Clipboard.GetText()
        Me.ActiveControl = Me.txtAuthorizedCode
        ' Focusing and selecting the pasted text lets the user see it and overwrite it in one
        ' step.
        Me.txtAuthorizedCode.SelectAll()
    End Sub

    ''' <summary>
    ''' キャンセルボタンがクリックされた時の処理
    ''' </summary>
    ''' <param name="sender">このメソッドを呼び出したオブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' 認証済みコードが登録された時の処理
    ''' </summary>
    ''' <param name="sender">このメソッドを呼び出したオブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim code As String = Me.txtAuthorizedCode.Text

        Dim result As Boolean = Me._auth.IsValidCode(code)

        ' On failure the form stays open with the text selected, so the user can correct it and
        ' press OK again.
        If result Then
            '認証成功
            Me.SetRegInfo()

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            '認証失敗
            MessageBox.Show("入力された認証済みコードは正しくありません。" & vbCrLf & "" _
                            & "※認証済みコードは全て半角で入力してください。" & vbCrLf & _
                            "　なお、大文字・小文字は区別されますのでご注意ください。", "認証エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.ActiveControl = Me.txtAuthorizedCode
            Me.txtAuthorizedCode.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' レジストリから情報を取得します。
    ''' </summary>
    Private Sub GetRegInfo()
        Dim strKeyName As String = "SOFTWARE\AldaDex\" + My.Application.Info.ProductName
        Dim strValueName As String = "RegKey"

        Dim registKey As RegistryKey
        Dim registValue As String
        Dim retValue As String

        Try
            ' OpenSubKey returns Nothing for a missing key, and GetValue returns Nothing for a
            ' missing value, so either case throws at ToString and is caught below as a first run.
            registKey = Registry.LocalMachine.OpenSubKey(strKeyName)
            registValue = registKey.GetValue(strValueName).ToString
            registKey.Close()
            retValue = registValue
        Catch ex As NullReferenceException
            retValue = "0000000000"
        End Try

        If retValue = "0000000000" Then
            '初回起動時
            Me.txtAuthorizedCode.Text = ""
            Me.txtAuthorizedCode.Enabled = True
            Me.btnOK.Text = "OK"
            Me.btnOK.Enabled = True
        Else
            '2回目以降の起動
            Dim result As Boolean = _auth.IsValidCode(retValue)
            If result Then
                '正しいコードが表示された時の挙動
                Me.txtAuthorizedCode.Text = retValue
                Me.txtAuthorizedCode.Enabled = False
                Me.btnOK.Text = "認証済み"
                Me.btnOK.Enabled = False
            Else
                '正しくないコードが表示された時の挙動
                MessageBox.Show("登録されている認証済みコードが正しくありません。", "MEister", MessageBoxButtons.OK, MessageBoxIcon.Error)

                ' An invalid stored code is discarded from the box and input is reopened, the same
                ' as a first run.
                Me.txtAuthorizedCode.Text = ""
                Me.txtAuthorizedCode.Enabled = True
                Me.btnOK.Text = "OK"
                Me.btnOK.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' レジストリに設定する
    ''' </summary>
    Private Sub SetRegInfo()

    End Sub
End Class
