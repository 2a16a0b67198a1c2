''' <summary>
''' Checks a login name and password against the database, then hides itself and shows the main
''' menu, coming back into view when that menu closes. A successful check starts a login-history
''' record, and its ID is kept in _LoginHistoryID. The main menu's FormClosed handler passes that ID
''' to ADO.LoginHistory_End, so each successful login is paired with one end call. A failed check
''' shows a message chosen by the returned error code and selects the field the user should correct.
''' </summary>
Public Class frmLogin

    ''' <summary>T_LoginHistory の行 (ログオフ時に終了時刻を記録する)</summary>
    Private _LoginHistoryID As Long

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Me.Text = "ログイン - MEister LE"
    End Sub

    ''' <summary>
    ''' ログイン名とパスワードを照合し、一致すればメインメニューを開く
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' The password is encrypted before the call, so ChkLogin compares encrypted forms; a
        ' result of 0 means success.
        Select Case ADO.ChkLogin(txtLoginName.Text, AldaDex.Common.Base.LegacyDecrypter.Encrypt(txtPassword.Text))
            Case 0
                _LoginHistoryID = ADO.LoginHistory_Start()
                ' Cleared so the login screen does not still show it when it comes back after
                ' logoff.
                txtPassword.Text = ""
                Me.Hide()
                Dim frm As New frmMainMenu
                ' The handler is attached to each new main-menu instance, so closing that menu
                ' both records the logoff and brings this form back.
                AddHandler frm.FormClosed, AddressOf MainMenu_FormClosed
                frm.Show()

            Case GlobalDefinitions.Definitions.LOGINERR.ログインIDが見つからない
                MessageBox.Show("ログイン名が見つかりません。", "ログインエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtLoginName.SelectAll()
                txtLoginName.Select()

            Case GlobalDefinitions.Definitions.LOGINERR.パスワードが一致しない
                MessageBox.Show("パスワードが一致しません。", "ログインエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPassword.SelectAll()
                txtPassword.Select()

            Case Else
                MessageBox.Show("ログインできませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
    End Sub

    ''' <summary>
    ''' ログオフ：ログアウト時刻を記録してログイン画面に戻る
    ''' </summary>
    Private Sub MainMenu_FormClosed(sender As Object, e As FormClosedEventArgs)
        ADO.LoginHistory_End(_LoginHistoryID)
        Me.Show()
        txtLoginName.SelectAll()
        txtLoginName.Select()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
