' Dialog that lets the user pick one of two periodic-check options and returns the choice as a
' numeric code. The OK button and a double-click on either radio button take the same path: check
' that an option is selected, store 101 for option A or 102 otherwise, record OK and close. Cancel
' records Cancel and closes. On close, the recorded result is copied into DialogResult, and the
' form sets SelectedValue only on the OK path.
Option Explicit On 

Imports System.Windows.Forms

Public Class frmSelPeriodicCheck
    ''' <summary>
    ''' Starts as Cancel, so closing the form any other way, such as the title-bar button, reports
    ''' Cancel.
    ''' </summary>
    Dim _dlgRet As DialogResult = Windows.Forms.DialogResult.Cancel
    Dim _SelectedValue As Integer

    Public Property SelectedValue() As Integer
        Get
            Return _SelectedValue
        End Get
        Set(ByVal value As Integer)
            _SelectedValue = value
        End Set
    End Property

    ''' <summary>
    ''' フォームクラス初期化
    ''' </summary>
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.Text = "定期点検の選択 - MEister LE"

    End Sub

    ''' <summary>
    ''' フォームClose事象
    ''' </summary>
    Private Sub frmSelPeriodicCheck_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Copying the result here lets every close route share one outcome, so _dlgRet must be set
        ' before Close is called.
        Me.DialogResult = _dlgRet
    End Sub

    ''' <summary>
    ''' [OK]ボタンクリック
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SelectedValue_Return()
    End Sub

    ''' <summary>
    ''' ラジオボタンダブルクリック
    ''' </summary>
    Private Sub optPeriodic_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPeriodicA.DoubleClick, optPeriodicB.DoubleClick
        SelectedValue_Return()
    End Sub

    ''' <summary>
    ''' [Cancel]ボタンクリック
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        _dlgRet = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' 項目選択
    ''' </summary>
    Private Sub SelectedValue_Return()
        If IsValid() = True Then
            If Me.optPeriodicA.Checked = True Then
                _SelectedValue = 101
            Else
                ' Any case other than option A maps to 102, because IsValid has already ensured
                ' that one of the two options is checked.
                _SelectedValue = 102
            End If


            _dlgRet = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Function IsValid() As Boolean
        ' If neither option is checked, a warning is shown and the dialog stays open with its
        ' recorded result unchanged.
        If Me.optPeriodicA.Checked = False AndAlso Me.optPeriodicB.Checked = False Then
            Windows.Forms.MessageBox.Show("選択してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        Else
            Return True
        End If
    End Function

    
End Class
