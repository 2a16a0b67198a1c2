''' <summary>
''' A pop-up date picker that writes the chosen date, or an empty string, into a text box the caller
''' supplies. The caller must set TargetTextBox before the form loads. On load, the form starts the
''' calendar from the box's text, places itself beside the box and sizes its controls around the
''' calendar. A date click, the clear button or Enter writes back and closes with OK. Escape or
''' cancel closes with Cancel and leaves the box unchanged.
''' </summary>
Public Class frmSelDate1

    Inherits System.Windows.Forms.Form


    Dim _TargetTextBox As System.Windows.Forms.TextBox
    Public Sub New()
        MyBase.New()

        Cursor.Current = Cursors.WaitCursor

        InitializeComponent()

        Me.Text = "日付を選択してください。 - MEister LE"

    End Sub

    Public Property TargetTextBox() As System.Windows.Forms.TextBox

        Get
            Return _TargetTextBox
        End Get
        Set(ByVal Value As System.Windows.Forms.TextBox)
            _TargetTextBox = Value
        End Set
    End Property
    Private Sub FC_SelDate1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LctnPnt As System.Drawing.Point

        Cursor.Current = Cursors.WaitCursor


        ' A text that IsDate accepts is converted implicitly and shown in the calendar. Any other
        ' text, including empty, falls back to today.
        If IsDate(_TargetTextBox.Text) Then
            cln1.SelectionStart = _TargetTextBox.Text
        Else
            cln1.SelectionStart = Today()

        End If

        LctnPnt = New System.Drawing.Point

        ' The form's left edge is placed at the box's right edge, with the top edges aligned. For
        ' example, a box at screen point (200,150) that is 100 wide puts the form at (300,150).
        LctnPnt.X = Me._TargetTextBox.PointToScreen(_TargetTextBox.ClientRectangle.Location).X + _
                        _TargetTextBox.Width

        LctnPnt.Y = Me._TargetTextBox.PointToScreen(_TargetTextBox.ClientRectangle.Location).Y

        Me.Location = LctnPnt

        cln1.Left = 0
        cln1.Top = 0
        cmdClear.Left = 16
        cmdClear.Top = cln1.Height + 4
        ' The two buttons split the calendar width minus a 16 left margin, a 4 gap and a 16 right
        ' margin. A calendar 228 wide gives buttons 96 wide, with cancel starting at 116.
        cmdClear.Width = (cln1.Width - 36) / 2
        cmdCancel.Left = cmdClear.Left + cmdClear.Width + 4
        cmdCancel.Top = cmdClear.Top
        cmdCancel.Width = cmdClear.Width

        Me.Width = cln1.Width
        Me.Height = cln1.Height + cmdClear.Height + 12

        Panel1.Left = 0
        Panel1.Top = 0
        Panel1.Width = Me.Width
        Panel1.Height = Me.Height

        Cursor.Current = Cursors.Default


    End Sub

    Private Sub FC_SelDate1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter writes the same yyyy/MM/dd text as a mouse selection unless chkNull is
                ' checked, which clears the box.
                If chkNull.Checked Then
                    _TargetTextBox.Text = ""
                Else
                    _TargetTextBox.Text = Format(cln1.SelectionStart, "yyyy/MM/dd")

                End If
                Me.DialogResult = DialogResult.OK

                Me.Close()

            Case Keys.Escape
                Me.DialogResult = DialogResult.Cancel

                Me.Close()

        End Select

    End Sub

    Private Sub cln1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles cln1.DateSelected
        _TargetTextBox.Text = Format(cln1.SelectionStart, "yyyy/MM/dd")

        Me.DialogResult = DialogResult.OK

        Me.Close()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        _TargetTextBox.Text = ""

        Me.DialogResult = DialogResult.OK

        Me.Close()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = DialogResult.Cancel

        Me.Close()

    End Sub
End Class
