' Lets the user pick a single date on one calendar and reports whether OK or Cancel ended the
' dialog. The buttons store the outcome in a private field and close the form, and the FormClosed
' handler turns it into DialogResult.
Imports System.Windows.Forms

Namespace Dialogs
    ''' <summary>
    ''' 日付選択ダイアログ
    ''' </summary>
    Public Class DateSelectDialog

        ''' <summary>ダイアログ内で表示する説明</summary>
        Public Property Description As String
            Get
                Return Me.lblDescription.Text
            End Get
            Set(value As String)
                Me.lblDescription.Text = value
            End Set
        End Property

        ''' <summary>選択済みの日付</summary>
        Public Property SelectedDate As Date
            Get
                ' SelectionEnd equals the chosen day because the constructor limits the selection
                ' to one day.
                Return Me.calFrom.SelectionEnd
            End Get
            Set(value As Date)
                Me.calFrom.SetDate(value)
            End Set
        End Property

        ''' <summary>
        ''' Defaults to Cancel, so any close other than OK reports Cancel.
        ''' </summary>
        Private _dlgRet As DialogResult = System.Windows.Forms.DialogResult.Cancel

        Public Sub New()
            Me.New(Date.Today)
        End Sub

        Public Sub New(ByVal startDate As Date)
            Me.New(startDate, "")
        End Sub

        Public Sub New(ByVal startDate As Date, ByVal descriptionText As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            Me.InitializeComponent()

            ' InitializeComponent() 呼び出しの後で初期化を追加します。
            Me.lblDescription.Text = descriptionText
            ' Set before SelectedDate below, so SetDate selects only one day.
            Me.calFrom.MaxSelectionCount = 1
            Me.SelectedDate = startDate
            Me.ActiveControl = Me.calFrom
        End Sub

        ''' <summary>
        ''' OKボタンクリック時の処理
        ''' </summary>
        Protected Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
            Me._dlgRet = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End Sub

        ''' <summary>
        ''' Cancelクリック時の処理
        ''' </summary>
        Protected Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
            Me._dlgRet = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End Sub

        ''' <summary>
        ''' Bound by Handles Me.FormClosed, not by its name, so it runs for this form on every
        ''' close.
        ''' </summary>
        Private Sub DateScopeSelectDialog_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
            Me.DialogResult = Me._dlgRet
        End Sub
    End Class
End Namespace
