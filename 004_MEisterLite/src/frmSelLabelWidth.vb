' Modal dialog for choosing between the Width24 and Width36 label values. The choice is kept in
' _SelectedWidth, which is updated from the Tag of whichever radio button raises an event. The
' outcome is kept in _dlgRet, which the Closing handler copies into DialogResult. A caller reads
' SelectedWidth after ShowDialog returns.
Imports GlobalDefinitions

Public Class frmSelLabelWidth

    Dim _SelectedWidth As Definitions.PTouchLabel

    ''' <summary>
    ''' Starts as Cancel, so closing the form any way other than OK or a double-click reports
    ''' Cancel.
    ''' </summary>
    Private _dlgRet As DialogResult = Windows.Forms.DialogResult.Cancel

    Public Sub New()

        ' この呼び出しは必須です。
        InitializeComponent()

        Me.Text = "ラベルの選択 - MEister LE"
    End Sub

    Friend Property SelectedWidth() As Definitions.PTouchLabel
        Get
            Return _SelectedWidth
        End Get
        Set(ByVal value As Definitions.PTouchLabel)
            _SelectedWidth = value
        End Set
    End Property

    Private Sub frmSelLabelWidth_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each radio button carries its enum value in Tag, so one shared handler can read the
        ' width from sender.
        opt24.Tag = Definitions.PTouchLabel.Width24
        opt36.Tag = Definitions.PTouchLabel.Width36

        ' Set directly because checking opt24 raises CheckedChanged only if it was not already
        ' checked.
        Me._SelectedWidth = Definitions.PTouchLabel.Width24
        opt24.Checked = True
        AddHandler opt24.DoubleClick, AddressOf opt2436_DoubleClick
        AddHandler opt36.DoubleClick, AddressOf opt2436_DoubleClick
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        _dlgRet = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        _dlgRet = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FC_SelLabelWidth_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Copying here makes every close path, including the title-bar close, hand _dlgRet to
        ' ShowDialog.
        Me.DialogResult = _dlgRet
    End Sub

    Private Sub opt2436_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt36.CheckedChanged, opt24.CheckedChanged
        _SelectedWidth = CType(CType(sender, RadioButton).Tag, Definitions.PTouchLabel)
    End Sub

    Private Sub opt2436_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt24.DoubleClick, opt36.DoubleClick
        ' A double-click both selects the width and confirms it, acting like choosing the option
        ' and then pressing OK.
        _SelectedWidth = CType(CType(sender, RadioButton).Tag, Definitions.PTouchLabel)
        _dlgRet = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
