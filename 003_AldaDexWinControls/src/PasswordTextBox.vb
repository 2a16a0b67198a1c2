' A user control that places an inner TextBox, txtPassword, over a background box, txtBG, and
' passes most TextBox properties and methods straight to the inner box. The mask character is kept
' in _PasswordChar, so pressing on pbShowPlaneText can clear the mask for a moment and restore it
' when the button is released or the pointer leaves. After each paint message for the user
' control, a placeholder string is drawn over the inner box when it is empty and neither box has
' focus. Focus, keyboard and text events from the inner box are raised again as this control's own
' events.
Imports System
Imports System.Drawing
Imports System.Windows.Forms


''' <summary>
''' パスワード入力コントロール
''' </summary>
''' <remarks></remarks>
Public Class PasswordTextBox

    '非公開
    Private _PasswordChar As Char
    ''' <summary>
    ''' Windows paint message, compared against each message in WndProc.
    ''' </summary>
    Private Const WM_PAINT As Integer = &HF '//{15}
    ''' <summary>
    ''' Color of the placeholder text; light gray until changed.
    ''' </summary>
    Private _WaterMarkColor As Color '//透かし文字色
    ''' <summary>
    ''' Placeholder shown while the inner box is empty and unfocused; when it is Nothing, no
    ''' placeholder is drawn.
    ''' </summary>
    Private _WaterMarkText As String '//透かし文字
    '公開
    Public _AllowShowPlaneText As Boolean '//平文表示を許可

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        '透かし文字色や背景色設定などの下処理設定
        _WaterMarkColor = Color.LightGray
        ' The control's height is tied to the background box; the Resize handler repeats this, so
        ' height changes made from outside are undone.
        Me.Height = txtBG.Height
        txtPassword.AcceptsReturn = False
        txtPassword.AcceptsTab = False
        ' Set through the property so the reveal picture box starts hidden and disabled.
        Me.AllowShowPlaneText = False
    End Sub
#Region " Public Properties "


    ''' <summary>
    ''' Neither this setter nor WaterMarkText repaints; a new value appears on the next paint
    ''' message.
    ''' </summary>
    Public Property WaterMarkColor() As System.Drawing.Color
        Get
            Return _WaterMarkColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            _WaterMarkColor = Value
        End Set
    End Property

    Public Property WaterMarkText() As System.String
        Get
            Return _WaterMarkText
        End Get
        Set(ByVal Value As System.String)
            _WaterMarkText = Value
        End Set
    End Property

    Public Property AllowShowPlaneText() As Boolean
        Get
            Return _AllowShowPlaneText
        End Get
        Set(ByVal value As Boolean)
            _AllowShowPlaneText = value
            ' The picture box is disabled as well as hidden, so its mouse handlers cannot reveal
            ' the text.
            pbShowPlaneText.Visible = value
            pbShowPlaneText.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' The color goes to txtBG here and reaches txtPassword through the BackColorChanged handler.
    ''' </summary>
    Public Overrides Property BackColor() As System.Drawing.Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            txtBG.BackColor = Value
            MyBase.BackColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Shadows, so code holding a base-class reference sets the user control's own border, not
    ''' txtBG's.
    ''' </summary>
    Public Shadows Property BorderStyle() As System.Windows.Forms.BorderStyle
        Get
            Return txtBG.BorderStyle
        End Get
        Set(ByVal Value As System.Windows.Forms.BorderStyle)
            txtBG.BorderStyle = Value
        End Set
    End Property

    Public ReadOnly Property CanUndo() As Boolean
        Get
            Return txtPassword.CanUndo
        End Get
    End Property

    Public Property CharacterCasing() As System.Windows.Forms.CharacterCasing
        Get
            Return txtPassword.CharacterCasing
        End Get
        Set(ByVal Value As System.Windows.Forms.CharacterCasing)
            txtPassword.CharacterCasing = Value
        End Set
    End Property

    Public Overrides Property ForeColor() As System.Drawing.Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            txtBG.ForeColor = Value
            MyBase.ForeColor = Value
        End Set
    End Property

    Public Property HideSelection() As Boolean
        Get
            Return txtPassword.HideSelection
        End Get
        Set(ByVal Value As Boolean)
            txtPassword.HideSelection = Value
        End Set
    End Property

    Public Property MaxLength() As Integer
        Get
            Return txtPassword.MaxLength
        End Get
        Set(ByVal Value As Integer)
            txtPassword.MaxLength = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept separately because the inner box's mask is cleared while the reveal picture is held
    ''' down; this is the value put back.
    ''' </summary>
    Public Property PasswordChar() As Char
        Get
            Return _PasswordChar
        End Get
        Set(ByVal Value As Char)
            _PasswordChar = Value
            txtPassword.PasswordChar = Value
        End Set
    End Property

    Public Property SelectedText() As String
        Get
            Return txtPassword.SelectedText
        End Get
        Set(ByVal Value As String)
            txtPassword.SelectedText = Value
        End Set
    End Property

    Public Property SelectionLength() As Integer
        Get
            Return txtPassword.SelectionLength
        End Get
        Set(ByVal Value As Integer)
            txtPassword.SelectionLength = Value
        End Set
    End Property

    Public Property SelectionStart() As Integer
        Get
            Return txtPassword.SelectionStart
        End Get
        Set(ByVal Value As Integer)
            txtPassword.SelectionStart = Value
        End Set
    End Property

    ''' <summary>
    ''' Both Text and ToString return the inner box's real contents, not the mask characters.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return txtPassword.Text
        End Get
        Set(ByVal Value As String)
            txtPassword.Text = Value
        End Set
    End Property

    Public Shadows Property TextAlign() As HorizontalAlignment
        Get
            Return txtPassword.TextAlign
        End Get
        Set(ByVal Value As HorizontalAlignment)
            txtPassword.TextAlign = Value
        End Set
    End Property

    Public ReadOnly Property TextLength() As Integer
        Get
            Return txtPassword.TextLength
        End Get
    End Property

    Public ReadOnly Property TextBox() As TextBox
        Get
            Return txtPassword
        End Get
    End Property

#End Region

#Region " Protected Methods "

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Base painting runs first, so the placeholder is drawn on top of it.
        MyBase.WndProc(m)

        '透かし文字描画
        If m.Msg = WM_PAINT AndAlso _
            ((Me.txtPassword.Text.Length = 0) And (Not (Me.Focused) And Not (Me.txtPassword.Focused))) Then
            ' The placeholder is drawn straight onto the inner box's surface, top-aligned in its
            ' client area, using this control's Font.
            Using g As System.Drawing.Graphics = txtPassword.CreateGraphics
                Using sf As New StringFormat
                    sf.LineAlignment = StringAlignment.Near
                    Using br As New SolidBrush(_WaterMarkColor)
                        g.DrawString(_WaterMarkText, Font, _
                                     br, _
                                     txtPassword.ClientRectangle, sf)
                    End Using
                End Using
            End Using
        End If
    End Sub

#End Region

#Region " Public Methods "

    Public Sub AppendText(ByVal text As String)
        txtPassword.AppendText(text)
    End Sub

    Public Sub Clear()
        txtPassword.Clear()
    End Sub

    Public Sub ClearUndo()
        txtPassword.ClearUndo()
    End Sub

    Public Sub Copy()
        txtPassword.Copy()
    End Sub

    Public Sub Cut()
        txtPassword.Cut()
    End Sub

    Public Sub DeselectAll()
        txtPassword.DeselectAll()
    End Sub

    ''' <summary>
    ''' Shadows, so this call moves focus into the inner box; through a base-class reference, the
    ''' user control itself gets focus.
    ''' </summary>
    Public Shadows Sub Focus()
        txtPassword.Focus()
    End Sub

    Public Sub Paste()
        txtPassword.Paste()
    End Sub

    Public Overrides Sub ResetText()
        txtPassword.ResetText()
    End Sub

    Public Sub ScrollToCaret()
        txtPassword.ScrollToCaret()
    End Sub

    Public Sub [Select](ByVal start As Integer, ByVal length As Integer)
        txtPassword.Select(start, length)
    End Sub

    Public Sub SelectAll()
        txtPassword.SelectAll()
    End Sub

    Public Sub Undo()
        txtPassword.Undo()
    End Sub

    ''' <summary>
    ''' Shadows as well: only the inner box is repainted when this is called directly.
    ''' </summary>
    Public Shadows Sub Update()
        txtPassword.Update()
    End Sub

#End Region

#Region " Public Overridden Methods "

    Public Overrides Function ToString() As String
        Return txtPassword.Text
    End Function

#End Region

#Region " Control Events "

    ''' <summary>
    ''' ChrW(0) turns masking off in the inner box while the button is held down.
    ''' </summary>
    Private Sub pbShowPlaneText_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbShowPlaneText.MouseDown
        txtPassword.PasswordChar = ChrW(0)
    End Sub

    ''' <summary>
    ''' Leaving the picture box also restores the mask, so the text is hidden again even if the
    ''' button is released elsewhere.
    ''' </summary>
    Private Sub pbShowPlaneText_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbShowPlaneText.MouseLeave
        txtPassword.PasswordChar = _PasswordChar
    End Sub

    Private Sub pbShowPlaneText_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbShowPlaneText.MouseUp
        txtPassword.PasswordChar = _PasswordChar
    End Sub

    ''' <summary>
    ''' Keeps the height fixed to the background box whenever the control is resized.
    ''' </summary>
    Private Sub PasswordTextBox_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        '高さ再設定
        Me.Height = txtBG.Height
    End Sub

    ''' <summary>
    ''' The inner box follows this control's colors whenever they change.
    ''' </summary>
    Private Sub PasswordTextBox_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.BackColorChanged
        txtPassword.BackColor = Me.BackColor
    End Sub

    Private Sub PasswordTextBox_ForeColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ForeColorChanged
        txtPassword.ForeColor = Me.ForeColor
    End Sub


    ''' <summary>
    ''' Inner box events are raised as this control's events by calling the base On... methods with
    ''' the same arguments.
    ''' </summary>
    Private Sub txtPassword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged
        MyBase.OnTextChanged(e)
    End Sub

    Private Sub txtPassword_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.Enter
        MyBase.OnEnter(e)
    End Sub

    Private Sub txtPassword_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.Leave
        MyBase.OnLeave(e)
    End Sub

    ''' <summary>
    ''' Keys reach the inner box because it holds keyboard focus, so they are raised again here as
    ''' the control's own key events.
    ''' </summary>
    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        MyBase.OnKeyDown(e)
    End Sub

    Private Sub txtPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        MyBase.OnKeyPress(e)
    End Sub

    Private Sub txtPassword_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyUp
        MyBase.OnKeyUp(e)
    End Sub

#End Region

End Class
