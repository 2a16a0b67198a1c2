Imports GlobalDefinitions

''' <summary>メーカの追加・編集カード。OK で ADO.UpdateMaster により保存します。</summary>
Public Class frmMM_Maker

    Public Property CardSource As MakerCard

    Public Sub New()
        InitializeComponent()
        Classes.UiUtil.InitializeForm(Me)
    End Sub

    Private Sub frmMM_Maker_Load(sender As Object, e As EventArgs) Handles Me.Load
        With CardSource
            ' MakerCode is shown as text and the box is locked below, so cmdOK never writes it
            ' back.
            txtMakerCode.Text = .MakerCode.ToString
            txtMakerName.Text = .MakerName
            txtMakerKana.Text = .MakerKana
            txtZIPCode.Text = .ZIPCode
            txtAddress.Text = .Address
            txtPhoneNo.Text = .PhoneNo
            txtFAXNo.Text = .FAXNo
            txtPersonInCharge.Text = .PersonInCharge
            txtMail.Text = .Mail
            txtURL.Text = .URL
            txtMemo.Text = .Memo
        End With
        txtMakerCode.ReadOnly = True
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Only the maker name is required.
        If txtMakerName.Text.Trim = "" Then
            MessageBox.Show("メーカ名を入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        With CardSource
            ' Only the name is trimmed; the other fields are saved exactly as typed.
            .MakerName = txtMakerName.Text.Trim
            .MakerKana = txtMakerKana.Text
            .ZIPCode = txtZIPCode.Text
            .Address = txtAddress.Text
            .PhoneNo = txtPhoneNo.Text
            .FAXNo = txtFAXNo.Text
            .PersonInCharge = txtPersonInCharge.Text
            .Mail = txtMail.Text
            .URL = txtURL.Text
            .Memo = txtMemo.Text
        End With
        ' A negative return means failure. The edited values were already written into CardSource,
        ' so on failure the caller's object holds them while the dialog stays open for a retry.
        If ADO.UpdateMaster(CardSource, Definitions.enmマスタ.MakerInfo) < 0 Then
            MessageBox.Show("保存できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        DialogResult = DialogResult.OK
    End Sub

End Class
