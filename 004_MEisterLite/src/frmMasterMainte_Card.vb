Imports GlobalDefinitions

''' <summary>
''' コード・名称・備考だけのマスタ (カテゴリ、品目分類、資産区分、クラス分類、特定保守区分) の追加・編集カード。
''' OK で ADO.UpdateMaster により保存します。
''' </summary>
Public Class frmMasterMainte_Card

    Public Sub New()
        InitializeComponent()
        Classes.UiUtil.InitializeForm(Me)
    End Sub

    ''' <summary>
    ''' Tells UpdateMaster which master to write to; the caller must set it before OK is pressed.
    ''' </summary>
    Public Property SelectedMaster As Definitions.enmマスタ
    Public Property CardSource As CodeNameMemo

    ''' <summary>
    ''' The three captions pass straight through to the labels; NameCaption must be set before
    ''' showing, since Load builds the title from it.
    ''' </summary>
    Public Property CodeCaption As String
        Get
            Return lblCode.Text
        End Get
        Set(value As String)
            lblCode.Text = value
        End Set
    End Property
    Public Property NameCaption As String
        Get
            Return lblName.Text
        End Get
        Set(value As String)
            lblName.Text = value
        End Set
    End Property
    Public Property MemoCaption As String
        Get
            Return lblMemo.Text
        End Get
        Set(value As String)
            lblMemo.Text = value
        End Set
    End Property

    Private Sub frmMasterMainte_Card_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' For example, NameCaption "品目名" on an existing row gives "品目 の編集 - MEister LE"; TrimEnd
        ' removes every trailing 名.
        Text = NameCaption.TrimEnd("名"c) & If(CardSource.IsAddNew, " の新規追加", " の編集") & " - MEister LE"
        ' An empty code here is what lets a new entry's code be typed, because of the ReadOnly
        ' check below.
        txtCode.Text = CStr(CardSource.Code)
        txtName.Text = CardSource.Name
        txtMemo.Text = CardSource.Memo
        ' 利用者が入力するコード (カテゴリ) だけは新規のとき編集できる
        txtCode.ReadOnly = Not (CardSource.IsAddNew AndAlso txtCode.Text = "")
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If txtCode.Text.Trim = "" OrElse txtName.Text.Trim = "" Then
            MessageBox.Show(CodeCaption & " と " & NameCaption & " を入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The code is stored as trimmed text, whatever type it had when loaded.
        CardSource.Code = txtCode.Text.Trim
        CardSource.Name = txtName.Text.Trim
        CardSource.Memo = txtMemo.Text
        If ADO.UpdateMaster(CardSource, SelectedMaster) < 0 Then
            MessageBox.Show("保存できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        DialogResult = DialogResult.OK
    End Sub

End Class
