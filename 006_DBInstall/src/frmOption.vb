' Option dialog that collects the SQL setup program path, the sa password and a progress-display
' flag for the installer, and reports OK or Cancel through DialogResult. The caller assigns the
' properties before showing the form and reads them back afterwards. The path and password fields
' change only when OK passes IsValid, while ShowProgress follows the checkbox at once. The help
' link opens a small popup whose text lists the same password rules that IsValid enforces.
Imports System.IO

Public Class frmOption
    ''' <summary>
    ''' Result handed to DialogResult when the form closes, so closing by the title bar or any route
    ''' other than OK yields Cancel.
    ''' </summary>
    Dim _dlgRet As DialogResult = DialogResult.Cancel
    Dim _SQL_SetupFile As String
    Dim _sapwd As String
    Dim _ShowProgress As Boolean

    ''' <summary>
    ''' Setting this also fills the text box, so assign it before showing the dialog.
    ''' </summary>
    Public Property SQL_SetupFile() As String
        Get
            Return _SQL_SetupFile
        End Get
        Set(ByVal Value As String)
            _SQL_SetupFile = Value
            txtSQLSetupFile.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter fills the password box and enables the show-characters checkbox, which otherwise
    ''' stays as the designer left it.
    ''' </summary>
    Public Property SAPassword() As String
        Get
            Return _sapwd
        End Get
        Set(ByVal Value As String)
            _sapwd = value
            txtSAPwd.Text = value
            chkShowChars.Enabled = True
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other two properties, the backing field is also updated live by
    ''' chkShowProgress_CheckedChanged, even if the dialog is later cancelled.
    ''' </summary>
    Public Property ShowProgress() As Boolean
        Get
            Return _ShowProgress
        End Get
        Set(ByVal Value As Boolean)
            _ShowProgress = Value
            chkShowProgress.Checked = value
        End Set
    End Property

    Private Sub frmOption_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close path and copies _dlgRet into DialogResult.
        Me.DialogResult = _dlgRet
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        _dlgRet = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The fields are copied only after validation, so a cancelled dialog leaves the caller's
        ' earlier values in place.
        If Not IsValid() Then
            Exit Sub
        End If
        _SQL_SetupFile = txtSQLSetupFile.Text
        _sapwd = txtSAPwd.Text
        _dlgRet = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows an error box and
    ''' selects and focuses the offending text box.
    ''' </summary>
    Private Function IsValid() As Boolean
        If Not System.IO.File.Exists(txtSQLSetupFile.Text) Then
            MessageBox.Show("指定されたセットアッププログラムは存在しません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtSQLSetupFile.SelectAll()
            txtSQLSetupFile.Select()
            txtSQLSetupFile.Focus()
            Return False
        End If

        If IsNothing(txtSAPwd.Text) OrElse txtSAPwd.Text.Length < 1 Then
            MessageBox.Show("強力なパスワードを設定する必要があります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtSAPwd.SelectAll()
            txtSAPwd.Select()
            txtSAPwd.Focus()
            Return False
        End If

        ' Each side is lower-cased, so "ADMIN" or "Sa" are rejected as well.
        If txtSAPwd.Text.ToLower = "Password".ToLower _
            Or txtSAPwd.Text.ToLower = "Admin".ToLower _
            Or txtSAPwd.Text.ToLower = "Administrator".ToLower _
            Or txtSAPwd.Text.ToLower = "sa".ToLower _
            Or txtSAPwd.Text.ToLower = "sysadmin".ToLower _
            Then
            MessageBox.Show("強力なパスワードを設定する必要があります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtSAPwd.SelectAll()
            txtSAPwd.Select()
            txtSAPwd.Focus()
            Return False
        End If
        ' CompareMethod.Text makes this a case-insensitive substring test against the logged-on
        ' user name and the computer name.
        If InStr(1, txtSAPwd.Text, Environment.UserName, CompareMethod.Text) > 0 Or InStr(1, txtSAPwd.Text, Environment.MachineName, CompareMethod.Text) > 0 Then
            MessageBox.Show("強力なパスワードを設定する必要があります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtSAPwd.SelectAll()
            txtSAPwd.Select()
            txtSAPwd.Focus()
            Return False
        End If

        If txtSAPwd.Text.Length < 6 Then
            MessageBox.Show("強力なパスワードを設定する必要があります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtSAPwd.SelectAll()
            txtSAPwd.Select()
            txtSAPwd.Focus()
            Return False
        End If

        ' Collects which of four character classes appear: upper case, lower case, digit, and
        ' anything that is neither letter nor digit (such as # or a space).
        Dim bLargeChar As Boolean = False
        Dim bSmallChar As Boolean = False
        Dim bNumberChar As Boolean = False
        Dim bOthessChar As Boolean = False
        For i As Integer = 0 To txtSAPwd.Text.Length - 1
            If Char.IsUpper(txtSAPwd.Text(i)) Then bLargeChar = True
            If Char.IsLower(txtSAPwd.Text(i)) Then bSmallChar = True
            If Char.IsNumber(txtSAPwd.Text(i)) Then bNumberChar = True
            If Not Char.IsLetterOrDigit(txtSAPwd.Text(i)) Then bOthessChar = True
        Next

        Dim cnt As Integer = 0
        If bLargeChar Then cnt += 1
        If bSmallChar Then cnt += 1
        If bNumberChar Then cnt += 1
        If bOthessChar Then cnt += 1
        ' At least three classes are required. For example, "abc123" has lower case and digits (2)
        ' and is rejected, while "Abc123" adds upper case (3) and passes.
        If cnt < 3 Then
            MessageBox.Show("強力なパスワードを設定する必要があります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtSAPwd.SelectAll()
            txtSAPwd.Select()
            txtSAPwd.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' Browsing starts from the last accepted path rather than the text box contents; Nothing
        ' means the user cancelled, so the text is left unchanged.
        Dim tmpFilename As String = FileBrowse.SQLSetup(_SQL_SetupFile, FileBrowse.FileKindEnum.MSSQL)
        If Not IsNothing(tmpFilename) Then txtSQLSetupFile.Text = tmpFilename
    End Sub

    ''' <summary>
    ''' Switches the password box between plain text and '*' masking.
    ''' </summary>
    Private Sub chkShowChars_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowChars.CheckedChanged
        If chkShowChars.Checked Then
            txtSAPwd.PasswordChar = ""
        Else
            txtSAPwd.PasswordChar = "*"
        End If
    End Sub

    Private Sub chkShowProgress_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowProgress.CheckedChanged
        _ShowProgress = chkShowProgress.Checked
    End Sub

    Private Sub lnkPasswordHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkPasswordHelp.Click
        ' The help text repeats the rules in IsValid and inserts the current user name and machine
        ' name so the user sees exactly what is forbidden.
        Dim msg As String = "強力なパスワードとは、簡単に人に推測されたり、コンピュータ プログラムで容易にハッキングされないパスワードです。" & vbCrLf
        msg &= "パスワードを設定する際には、次のガイドラインに従ってください。" & vbCrLf & vbCrLf
        msg &= "・強力なパスワードには、以下の禁止された条件や表現を使用できません。" & vbCrLf
        msg &= "　　　　空白または NULL 条件" & vbCrLf
        msg &= "　　　　""Password""" & vbCrLf
        msg &= "　　　　""Admin""" & vbCrLf
        msg &= "　　　　""Administrator""" & vbCrLf
        msg &= "　　　　""sa""" & vbCrLf
        msg &= "　　　　""sysadmin""" & vbCrLf & vbCrLf
        msg &= "・強力なパスワードには、インストール コンピュータに関係する以下の表現を使用できません。" & vbCrLf
        msg &= "　　　　コンピュータに現在ログオンしているユーザーの名前 (" & Environment.UserName & ")" & vbCrLf
        msg &= "　　　　コンピュータ名 (" & Environment.MachineName & ")" & vbCrLf & vbCrLf
        msg &= "・強力なパスワードは、長さ 6 文字以上で、以下の 4 つの条件のうち 3 つ以上を満たしている必要があります。 " & vbCrLf
        msg &= "　　　　大文字を含んでいること。" & vbCrLf
        msg &= "　　　　小文字を含んでいること。" & vbCrLf
        msg &= "　　　　数字を含んでいること。" & vbCrLf
        msg &= "　　　　英数字以外の文字、たとえば # % ^ などを含んでいること。" & vbCrLf

        Dim form As New Form
        Dim Label As New Label
        Dim btn As New Button
        form.Font = Me.Font
        form.Controls.Add(Label)
        form.Controls.Add(btn)

        ' AutoSize gives the label its real width and height once the text is set, and the button
        ' and form sizes below are derived from those values.
        With Label
            .AutoSize = True
            .BorderStyle = BorderStyle.None
            .BackColor = Color.Transparent
            .Left = 8
            .Top = 8
            .Text = msg
            AddHandler .Click, AddressOf MessageLabel_Click
        End With

        With btn
            .AutoSize = True
            .Text = "閉じる"
            .Cursor = Cursors.Hand
            ' Centres the button under the label; the form is Label.Width + 16 wide, leaving an
            ' 8-pixel margin on each side.
            .Location = New Point((Label.Width + 16 - .Width) / 2, Label.Top + Label.Height + 12)
            .BackColor = SystemColors.Control
            .ForeColor = SystemColors.ControlText
            AddHandler .Click, AddressOf MessageLabel_Click
        End With

        With form
            ' KeyPreview lets the form see Escape even while the button has focus.
            .KeyPreview = True
            .ShowInTaskbar = False
            .FormBorderStyle = Windows.Forms.FormBorderStyle.None
            .Size = New Size(Label.Width + 16, btn.Top + btn.Height + 4)
            AddHandler .KeyDown, AddressOf MessageForm_KeyDown
            AddHandler .Click, AddressOf MessageForm_Click
            .BackColor = Color.Black
            .ForeColor = Color.White
            .StartPosition = FormStartPosition.Manual
            ' The popup opens at the cursor and is shifted left or up if it would run off the
            ' primary working area. For example, with a width of 1920, cursor X 1800 and form
            ' width 400, Left becomes 1800 - (2200 - 1920) = 1520.
            If (Cursor.Position.X + .Width) > Screen.PrimaryScreen.WorkingArea.Width Then
                .Left = Cursor.Position.X - ((Cursor.Position.X + .Width) - Screen.PrimaryScreen.WorkingArea.Width)
            Else
                .Left = Cursor.Position.X
            End If
            If (Cursor.Position.Y + .Height) > Screen.PrimaryScreen.WorkingArea.Height Then
                .Top = Cursor.Position.Y - ((Cursor.Position.Y + .Height) - Screen.PrimaryScreen.WorkingArea.Height)
            Else
                .Top = Cursor.Position.Y
            End If
            .Opacity = 0.75
        End With

        ' ShowDialog blocks until a click or Escape closes the popup; a form shown modally is not
        ' disposed on close, so it is disposed explicitly.
        form.ShowDialog()
        form.Dispose()
    End Sub

    Private Sub MessageForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            DirectCast(sender, Form).Close()
        End If
    End Sub
    Private Sub MessageForm_Click(ByVal sender As Object, ByVal e As EventArgs)
        DirectCast(sender, Form).Close()
    End Sub
    ''' <summary>
    ''' Shared by the label and the button; in both cases the parent is the popup form, which this
    ''' handler closes.
    ''' </summary>
    Private Sub MessageLabel_Click(ByVal sender As Object, ByVal e As EventArgs)
        CType(sender.Parent, Form).Close()
    End Sub
End Class
