''' <summary>
''' バージョン情報
''' </summary>
Public Class AboutBox1

    ''' <summary>
    ''' InitializeComponent must run first so that the labels set in the Load handler already exist.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    Private Sub AboutBox1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = String.Format("{0} のバージョン情報", My.Application.Info.Title)
        Me.LabelProductName.Text = My.Application.Info.ProductName
        ' The version label puts the text from Classes.UiUtil.GetVersionString in front of
        ' AppDefinitions.RELEASEDATE, which is shown in parentheses.
        Me.LabelVersion.Text = String.Format("Ver. {0}  ({1})", Classes.UiUtil.GetVersionString(), AppDefinitions.RELEASEDATE)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
    End Sub
End Class
