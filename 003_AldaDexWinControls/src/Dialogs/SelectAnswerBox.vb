' Shows a prompt, an optional system icon and a vertical stack of answer buttons added at run
' time, and reports which button was clicked. Each button is named from a fixed prefix, an
' underscore and an index; that index comes from counting existing prefixed controls, is parsed
' back out of the name on click, and is looked up again on Load to focus the default button. The
' constructor trims the form to end just below Line1, and each AddButton places a button under the
' previous one and grows the form to fit. A click records the index and OK, then closes;
' FormClosed copies that stored result into DialogResult, so any other way of closing reports
' Cancel with SelectedIndex -1.
Imports System.Windows.Forms

Namespace Dialogs
Public Class SelectAnswerBox

    Public Enum SelectAnswerBoxIcons
        None
        Asterisk
        [Error]
        Exclamation
        Hand
        Information
        Question
        Warning
        [Stop]
    End Enum

    ''' <summary>
    ''' Remains Cancel unless an answer button is clicked, and is only applied to DialogResult in
    ''' FormClosed.
    ''' </summary>
    Private _dlgRet As DialogResult = DialogResult.Cancel
    Private _SelectAnswerBoxIcon As SelectAnswerBoxIcons

    ''' <summary>
    ''' Every answer button name starts with this prefix, which is how AnswerCount finds buttons and
    ''' how GetButton rebuilds a name from an index.
    ''' </summary>
    Private Const BTN_NAME As String = "btnRet"

    ''' <summary>
    ''' Stays -1 when the dialog is closed without clicking an answer.
    ''' </summary>
    Private _SelectedIndex As Integer = -1
    Private _DefaultIndex As Integer

    Private Const FormClientMarginBottom As Integer = 16

    Public Property SelectAnswerBoxIcon() As SelectAnswerBoxIcons
        Get
            Return _SelectAnswerBoxIcon
        End Get
        Set(ByVal value As SelectAnswerBoxIcons)
            _SelectAnswerBoxIcon = value

            ' Stop reuses the Error bitmap. None falls to Case Else, which hides the picture and
            ' moves the prompt label to the picture's left edge with equal side margins, e.g.
            ' picture Left 12 and client width 300 give a label width of 276.
            Select Case value
                Case SelectAnswerBoxIcons.Asterisk
                    PictureBox1.Image = SystemIcons.Asterisk.ToBitmap()
                Case SelectAnswerBoxIcons.Error
                    PictureBox1.Image = SystemIcons.Error.ToBitmap()
                Case SelectAnswerBoxIcons.Exclamation
                    PictureBox1.Image = SystemIcons.Exclamation.ToBitmap()
                Case SelectAnswerBoxIcons.Hand
                    PictureBox1.Image = SystemIcons.Hand.ToBitmap()
                Case SelectAnswerBoxIcons.Information
                    PictureBox1.Image = SystemIcons.Information.ToBitmap()
                Case SelectAnswerBoxIcons.Question
                    PictureBox1.Image = SystemIcons.Question.ToBitmap()
                Case SelectAnswerBoxIcons.Warning
                    PictureBox1.Image = SystemIcons.Warning.ToBitmap()
                Case SelectAnswerBoxIcons.Stop
                    PictureBox1.Image = SystemIcons.Error.ToBitmap()
                Case Else
                    lblPrompt.Left = PictureBox1.Left
                    lblPrompt.Width = Me.ClientSize.Width - lblPrompt.Left * 2
                    PictureBox1.Image = Nothing
                    PictureBox1.Visible = False
            End Select
        End Set
    End Property

    Public ReadOnly Property AnswerCount() As Integer
        Get
            Dim ret As Integer = 0
            For Each item As Control In Me.Controls
                If item.Name.StartsWith(BTN_NAME) Then
                    ret += 1
                End If
            Next
            Return ret
        End Get
    End Property

    Public Property Title() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property

    Public Property Prompt() As String
        Get
            Return Me.lblPrompt.Text
        End Get
        Set(ByVal value As String)
            lblPrompt.Text = value
        End Set
    End Property

    Public ReadOnly Property SelectedIndex() As Integer
        Get
            Return _SelectedIndex
        End Get
    End Property

    Public Property DefaultIndex() As Integer
        Get
            Return _DefaultIndex
        End Get
        Set(ByVal value As Integer)
            _DefaultIndex = value
        End Set
    End Property

    Public Sub New()
        Me.InitializeComponent()

        ' Sets the client height to end 16 pixels below Line1, so a box with no answers shows only
        ' the prompt area until AddButton enlarges it.
        Dim marginBottom As Integer = Line1.Top + Line1.Height + Line1.Margin.Bottom + Line1.Padding.Bottom + FormClientMarginBottom
        Me.ClientSize = New Size(ClientSize.Width, marginBottom)
    End Sub

    Public Sub New(ByVal titleValue As String, ByVal promptValue As String)
        Me.New()
        Me.Title = titleValue
        Me.Prompt = promptValue
        ' None runs the Case Else branch, so this overload always hides the icon.
        Me.SelectAnswerBoxIcon = SelectAnswerBoxIcons.None
    End Sub

    Public Sub New(ByVal titleValue As String, ByVal promptValue As String, ByVal icon As SelectAnswerBoxIcons)
        Me.New()
        Me.Title = titleValue
        Me.Prompt = promptValue
        Me.SelectAnswerBoxIcon = icon
    End Sub

    Public Sub New(ByVal titleValue As String, ByVal promptValue As String, ByVal icon As SelectAnswerBoxIcons, ByVal defaultIndexValue As Integer)
        Me.New(titleValue, promptValue, icon)
        Me.DefaultIndex = defaultIndexValue
    End Sub

    Private Sub btnRet_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' A name such as "btnRet_2" splits at the underscore into the index 2.
        _SelectedIndex = CInt(DirectCast(sender, Button).Name.Split("_"c)(1))
        Me._dlgRet = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub SelectAnswerBox_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'デフォルトのフォーカスをセットする
        Me.ActiveControl = GetButton(Me._DefaultIndex)
    End Sub

    Private Sub SelectAnswerBox_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Copying the stored result here makes every close path report the same value that the
        ' click handler chose.
        Me.DialogResult = _dlgRet
    End Sub

    Private Function GetButton(ByVal index As Integer) As Button
        Dim key As String = String.Format("{0}_{1}", BTN_NAME, index)
        ' Looks the button up by its control name and returns Nothing when no button has that
        ' index.
        Return CType(Me.Controls(key), Button)
    End Function

    Public Sub AddButton(ByVal caption As String)
        ' Because the count of existing prefixed buttons is used, indices run 0, 1, 2 in the order
        ' buttons are added.
        Dim idx As Integer = AnswerCount

        Dim btn As New Button
        btn.Name = String.Format("{0}_{1}", BTN_NAME, idx)
        AddHandler btn.Click, AddressOf btnRet_Click
        Me.Controls.Add(btn)

        btn.TextAlign = ContentAlignment.MiddleCenter
        caption = AddWordwrap(caption, btn.Width, btn.Font)
        btn.Text = caption

        btn.Height = 24

        btn.Left = Line1.Left
        btn.Width = (Me.ClientSize.Width - btn.Left * 2)

        ' Stacks buttons below Line1; e.g. Line1 Top 100 and Height 2, button margin top 3,
        ' padding 0 and height 24 put index 0 at 102 and index 1 at 129.
        btn.Top = Line1.Top + Line1.Height + (btn.Margin.Top + btn.Padding.Top + btn.Height) * idx

        ' Grows the form so it ends 16 pixels below the newest button, e.g. 129 + 24 + 3 + 0 + 16
        ' = 172 with a bottom margin of 3.
        Dim marginBottom As Integer = btn.Top + btn.Height + btn.Margin.Bottom + btn.Padding.Bottom + FormClientMarginBottom
        Me.ClientSize = New Size(ClientSize.Width, marginBottom)
    End Sub

    Private Function AddWordwrap(ByVal value As String, ByVal areaWidth As Integer, ByVal font As System.Drawing.Font) As String
        Return value
    End Function
End Class
End Namespace
