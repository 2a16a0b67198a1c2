' Lets the user pick a from/to date pair on two calendars, each limited to one day, and reports
' whether OK or Cancel ended the dialog. The buttons store the outcome in a private field and
' close the form, and the FormClosed handler copies that field into DialogResult.
Imports System.Windows.Forms

Namespace Dialogs
    ''' <summary>
    ''' 日付範囲選択ダイアログ
    ''' </summary>
    Public Class DateScopeSelectDialog

        ''' <summary>ダイアログ内で表示する説明</summary>
        Public Property Description As String
            Get
                Return Me.lblDescription.Text
            End Get
            Set(value As String)
                Me.lblDescription.Text = value
            End Set
        End Property

        ''' <summary>選択済みの日付From</summary>
        Public Property SelectedDateFrom As Date
            Get
                ' SelectionEnd is the chosen day here because the constructor caps selection at
                ' one day, so start and end match.
                Return Me.calFrom.SelectionEnd
            End Get
            Set(value As Date)
                Me.calFrom.SetDate(value)
            End Set
        End Property

        ''' <summary>選択済みの日付To</summary>
        Public Property SelectedDateTo As Date
            Get
                Return Me.calTo.SelectionEnd
            End Get
            Set(value As Date)
                Me.calTo.SetDate(value)
            End Set
        End Property

        ''' <summary>
        ''' Starts as Cancel, so closing by any route other than OK, such as the title-bar close
        ''' box, reports Cancel.
        ''' </summary>
        Private _dlgRet As DialogResult = System.Windows.Forms.DialogResult.Cancel

        Public Sub New()
            Me.New(Date.Today, Date.Today)
        End Sub

        Public Sub New(ByVal startDate As Date, ByVal endDate As Date)
            Me.New(startDate, endDate, "")
        End Sub

        Public Sub New(ByVal startDate As Date, ByVal endDate As Date, ByVal descriptionText As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            Me.InitializeComponent()

            ' InitializeComponent() 呼び出しの後で初期化を追加します。
            Me.lblDescription.Text = descriptionText
            ' The limits are set before the dates below are assigned, so each SetDate selects
            ' exactly one day.
            Me.calFrom.MaxSelectionCount = 1
            Me.calTo.MaxSelectionCount = 1
            Me.SelectedDateFrom = startDate
            Me.SelectedDateTo = endDate
            Me.ActiveControl = Me.calFrom
        End Sub

        ''' <summary>
        ''' OKボタンクリック時の処理
        ''' </summary>
        Protected Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
            Me._dlgRet = System.Windows.Forms.DialogResult.OK
            ' Close raises FormClosed, where the value just stored becomes the DialogResult.
            Me.Close()
        End Sub

        ''' <summary>
        ''' Cancelクリック時の処理
        ''' </summary>
        Protected Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
            Me._dlgRet = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End Sub

        Private Sub DateScopeSelectDialog_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
            ' Runs on every close, so the caller reads this value after ShowDialog returns.
            Me.DialogResult = Me._dlgRet
        End Sub
    End Class
End Namespace
