Option Explicit On

Imports GlobalDefinitions.Definitions

''' <summary>
''' 修理結果（対応結果）の選択
''' </summary>
Public Class frmSelRepairResult
    Dim _dlgRet As DialogResult = Windows.Forms.DialogResult.Cancel
    ''' <summary>
    ''' Stays -1 until OK accepts a selection.
    ''' </summary>
    Dim _SelectedValue As Integer = -1

    ''' <summary>
    ''' 選択された対応結果コード（OK のときのみ有効）
    ''' </summary>
    Public ReadOnly Property SelectedValue() As Integer
        Get
            Return _SelectedValue
        End Get
    End Property

    Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.Text = "修理結果の選択 - MEister LE"
        ' The combo is filled in the constructor, so the choices are there before the form is
        ' first shown.
        ADO.GetMaster2Combo(cboResult, マスタテーブル.marMR, False, False, False, -1L, True, False, False, False, False)
    End Sub

    Private Sub frmSelRepairResult_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' The result comes from _dlgRet, so any close that skips OK reports Cancel.
        Me.DialogResult = _dlgRet
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' An entry whose value is -99 is refused in the same way as no selection.
        If cboResult.SelectedIndex < 0 OrElse CInt(cboResult.SelectedValue) = -99 Then
            MessageBox.Show("選択してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        _SelectedValue = CInt(cboResult.SelectedValue)
        _dlgRet = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        _dlgRet = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
