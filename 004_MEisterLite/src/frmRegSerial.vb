' Collects a two-part numeric serial number, validates it, and if it passes, saves it to per-user
' settings and the machine registry before closing with OK. The button handlers record the outcome
' in a private field. The Closed handler copies that field into DialogResult.
Imports AldaDex.Common.Base
Imports System.Windows.Forms
Imports Microsoft.Win32

Public Class frmRegSerial
    ''' <summary>
    ''' Defaults to None, so closing the form other than by OK or Cancel reports None.
    ''' </summary>
    Private _dlgRet As DialogResult

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        Me.Text = "シリアルNoの入力 - MEister LE"
        txtSection1.Text = ""
        txtSection2.Text = ""
    End Sub
    Public Property Section1() As String
        Get
            Return txtSection1.Text
        End Get
        Set(ByVal value As String)
            txtSection1.Text = value
        End Set
    End Property
    Public Property Section2() As String
        Get
            Return txtSection2.Text
        End Get
        Set(ByVal value As String)
            txtSection2.Text = value
        End Set
    End Property
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If Me.IsValid Then
            'レジストリー書き込み
            Dim regKey As String = "SOFTWARE\AldaDex\MEisterLite"
            Dim regName As String = LegacyDecrypter.Encrypt("RegKey")
            Dim regValue As String = Me.txtSection1.Text + "-" + Me.txtSection2.Text
            ' Stores the joined serial, e.g. "1234-5678", in per-user settings, with each name
            ' passed through LegacyDecrypter.Encrypt.
            SaveSetting(LegacyDecrypter.Encrypt("MEisterLE"), LegacyDecrypter.Encrypt("Install"), LegacyDecrypter.Encrypt("RegKey"), Me.txtSection1.Text + "-" + Me.txtSection2.Text)

            Try
                ' Any exception from writing under LocalMachine is caught and ignored, so the
                ' dialog still closes with OK.
                Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey(regKey)
                key.SetValue(regName, regValue)
                key.Close()

            Catch ex As Exception
            End Try

            Me._dlgRet = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Stops at the first failed check. Both boxes must be non-empty, and an empty box gets focus.
    ''' The first part must be numeric with at most four characters, so "12345" fails. The second
    ''' part must be numeric. Last, the joined "part1-part2" string goes to Common.IsValidSerialNo.
    ''' </summary>
    Private Function IsValid() As Boolean
        If txtSection1.Text.Length < 1 Then
            MessageBox.Show("シリアルNoを入力してください。", "MEister", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txtSection1.Focus()
            Return False
        End If
        If txtSection2.Text.Length < 1 Then
            MessageBox.Show("シリアルNoを入力してください。", "MEister", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txtSection2.Focus()
            Return False
        End If

        If Not IsNumeric(txtSection1.Text) Or txtSection1.Text.Length > 4 Then
            MessageBox.Show("入力されたシリアルNoは正しくありません。", "MEister", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        If Not IsNumeric(txtSection2.Text) Then
            MessageBox.Show("入力されたシリアルNoは正しくありません。", "MEister", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If


        If Not Common.IsValidSerialNo(Me.txtSection1.Text + "-" + Me.txtSection2.Text) Then
            MessageBox.Show("入力されたシリアルNoは正しくありません。", "MEister", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True
    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me._dlgRet = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs after Close, so the caller sees the outcome chosen by OK or Cancel.
    ''' </summary>
    Private Sub F_RegSerial_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.DialogResult = _dlgRet
    End Sub
End Class
