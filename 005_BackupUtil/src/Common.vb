' Provides the dialog-driven checks used before destructive operations. EnterPassword shows the
' prompt through EnterPassword_ShowDialog and checks the entry with ADO.IsMatch_EnteredPassword,
' optionally within the caller's transaction. It then asks for a final Yes/No confirmation.
' SetDirectoryPermission_DB lets the user carry on after a failed permission grant.
Imports System.Reflection
Imports System.Security.AccessControl
Imports BackupUtil.ADO
Imports System.Data.SqlClient
Imports GlobalDefinitions

Public Module Common

    ''' <summary>
    ''' データ操作用パスワード入力プロンプト
    ''' </summary>
    ''' <param name="Caption">キャプション</param>
    ''' <param name="SkipLastConfirmMsg">True:最終確認メッセージをスキップ</param>
    ''' <returns>True:パスワードがOK　False:パスワードがNGまたはキャンセル</returns>
    ''' <remarks></remarks>
    Public Function EnterPassword(ByVal Caption As String,
                                  Optional tx As SqlTransaction = Nothing,
                                  Optional ByVal SkipLastConfirmMsg As Boolean = False,
                                  Optional ByVal NoCheck As Boolean = False) As Boolean

        ' Without an installed medb there is no stored password to check, so the gate opens
        ' without showing the prompt.
        If DBInstalled_medb = False Then
            Return True
        End If

        Dim RC As DialogResult
        Dim Password As String = Nothing

        RC = EnterPassword_ShowDialog(Caption, Password)

        '入力とりやめ
        If RC <> DialogResult.OK Then
            Return False
        End If

        '入力OK
        If NoCheck Then                     'パスワードをチェックしない
            ' NoCheck accepts any entry once the dialog returns OK.
            Return True

            ' ADOに用意されているパスワードチェック関数で照合
        ElseIf ADO.IsMatch_EnteredPassword(Password, tx) Then
            If SkipLastConfirmMsg = False Then      '最終確認メッセージ表示
                ' The default button is No, so pressing Enter refuses the operation.
                RC = MessageBox.Show("本当によろしいですか？" & vbCrLf & vbCrLf & "（※操作されたデータを元に戻すことはできません！）", "操作の最終確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                If RC = DialogResult.Yes Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return True
            End If
        Else
            ' A mismatch shows this error and then falls through to Return False.
            MessageBox.Show("データ操作用パスワードが一致しません。", "パスワードエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Return False

    End Function

    ''' <summary>
    ''' Shows the password form modally, owned by a shown DummyForm instance. The entry is returned
    ''' through Password, read before both forms are disposed, even when the dialog was cancelled.
    ''' </summary>
    Public Function EnterPassword_ShowDialog(ByVal Caption As String, ByRef Password As String) As DialogResult

        Dim RC As DialogResult

        Using frm As New DummyForm

            frm.Show()

            Using frmPass As New frmEnterPassword
                With frmPass
                    .Owner = frm

                    ' 画面表示時のキャプション設定
                    .Caption = Caption

                    RC = .ShowDialog()

                    'パスワード代入
                    Password = .Password
                End With
            End Using
        End Using

        Return RC

    End Function

    ''' <summary>
    ''' ディレクトリに適切なアクセス権限（データベース処理用）を設定する。
    ''' </summary>
    ''' <param name="s">ディレクトリ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetDirectoryPermission_DB(ByVal s As String) As Boolean
        ' A failed grant to "SERVICE" still returns True if the user answers Yes, so True means
        ' "proceed" rather than "permission set".
        If ENV.SetPermission(s, "SERVICE") = False Then
            Dim RC As DialogResult
            RC = MessageBox.Show("データベースのバックアップ先へのアクセス権の設定に失敗しました。" & vbCrLf & vbCrLf & "このまま処理を続行しますか？", "警告", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If RC <> DialogResult.Yes Then Return False
        End If
        Return True
    End Function

End Module
