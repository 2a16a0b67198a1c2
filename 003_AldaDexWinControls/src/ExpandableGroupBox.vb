' A group box that collapses to the height of a default Label and expands back to a remembered
' height, painting its own border lines, a triangle marker on ExpandButton and the caption.
' Clicking ExpandButton, or setting IsExpanded to a different value, runs Collapse or Expand.
' These raise the Before and After events around a height change made while layout is suspended.
' _ExpandedHeight is kept current by SizeChanged only while expanded and outside a transition,
' which the _Expanding and _Collapsing flags mark. The timer repaints both the control and the
' button.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Partial Public Class ExpandableGroupBox


#Region "Events"

    Public Event BeforeExpand(ByVal sender As Object, ByVal e As EventArgs)
    Public Event AfterExpanded(ByVal sender As Object, ByVal e As EventArgs)
    Public Event BeforeCollapse(ByVal sender As Object, ByVal e As EventArgs)
    Public Event AfterCollapsed(ByVal sender As Object, ByVal e As EventArgs)
    Public Event BorderColorChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event BorderStyleChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event CaptionForeColorChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event CaptionBackColorChanged(ByVal sender As Object, ByVal e As EventArgs)

#End Region

#Region "Declarations"

    ''' <summary>
    ''' True only while Expand or Collapse runs, so that SizeChanged skips the height changes they
    ''' make themselves.
    ''' </summary>
    Private _Expanding As Boolean = False
    Private _Collapsing As Boolean = False
    Private _MarkerColor As Color = Color.FromArgb(128, 128, 128)
    ''' <summary>
    ''' The height Expand restores. It is updated by SizeChanged while expanded, and by Collapse
    ''' just before shrinking.
    ''' </summary>
    Private _ExpandedHeight As Integer
    ''' <summary>
    ''' Reset to a new Label's default height by the constructor and by FontChanged, which
    ''' overwrites any value set through CollapsedHeight.
    ''' </summary>
    Private _CollapsedHeight As Integer
    Private _IsExpanded As Boolean
    Private _BorderColor As Color
    Private _BorderStyle As ButtonBorderStyle
    Private _CaptionForeColor As Color
    Private _CaptionBackColor As Color
    Private _Text As String

#End Region

#Region "Properties"

    Public Property MarkerColor() As Color
        Get
            Return _MarkerColor
        End Get
        Set(ByVal value As Color)
            _MarkerColor = value
        End Set
    End Property

    Public Property CollapsedHeight() As Integer
        Get
            Return _CollapsedHeight
        End Get
        Set(ByVal value As Integer)
            _CollapsedHeight = value
        End Set
    End Property

    Public Property IsExpanded() As Boolean
        Get
            Return _IsExpanded
        End Get
        Set(ByVal value As Boolean)
            If value Then
                ' Expand or Collapse runs only when the value differs from the current state, so
                ' assigning the same value raises no events.
                If Not _IsExpanded Then Me.Expand() 'if this came in as the opposite of what it already is.
            Else
                If _IsExpanded Then Me.Collapse()
            End If

            _IsExpanded = value
        End Set
    End Property

    Public Property BorderColor() As Color
        Get
            Return _BorderColor
        End Get
        Set(ByVal value As Color)
            _BorderColor = value
            Me.Update()
            RaiseEvent BorderColorChanged(Me, New EventArgs())
        End Set
    End Property


    Public Property BorderStyle() As ButtonBorderStyle
        Get
            Return _BorderStyle
        End Get
        Set(ByVal value As ButtonBorderStyle)
            _BorderStyle = value
            Me.Update()
            RaiseEvent BorderStyleChanged(Me, New EventArgs())
        End Set
    End Property

    Public Property CaptionForeColor() As Color
        Get
            Return _CaptionForeColor
        End Get
        Set(ByVal value As Color)
            _CaptionForeColor = value
            Me.Update()
            RaiseEvent CaptionForeColorChanged(Me, New EventArgs())
        End Set
    End Property

    Public Property CaptionBackColor() As Color
        Get
            Return _CaptionBackColor
        End Get
        Set(ByVal value As Color)
            _CaptionBackColor = value
            Me.Update()
            RaiseEvent CaptionBackColorChanged(Me, New EventArgs())
        End Set
    End Property
    Overrides Property Text() As String
        Get
            Return _Text
        End Get
        Set(ByVal value As String)
            _Text = value
            ' The value is kept both here and in the base, and the getter returns _Text, so
            ' OnPaint measures what was last assigned here.
            MyBase.Text = value
        End Set
    End Property

#End Region

    Public Sub New()
        InitializeComponent()

        '# Set DoubleBuffer to true
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)

        ' A fresh Label has the default font, so this control's own font does not affect the
        ' collapsed height.
        Me._CollapsedHeight = New Label().Height

        ' The top padding works out to half a Label height: with a 23-pixel Label, 23 - 11.5 =
        ' 11.5, which converts to 12.
        Me.Padding = New Padding(Me.Padding.Left, Me._CollapsedHeight - New Label().Height / 2, Me.Padding.Right, Me.Padding.Bottom) '#tricky, sigh

        Me._IsExpanded = True
        ' Takes whatever Height the designer code left, as the first height to restore.
        Me._ExpandedHeight = Me.Height
        Me._BorderColor = SystemColors.ControlLight
        Me._BorderStyle = ButtonBorderStyle.Solid
        Me._CaptionForeColor = Me.ForeColor
        Me._CaptionBackColor = Me.BackColor
    End Sub

    Public Sub Expand()
        Me._Expanding = True
        RaiseEvent BeforeExpand(Me, New EventArgs)

        ' When there is a parent, suspending its layout lets siblings reflow once, after the height
        ' change.
        If Me.Parent IsNot Nothing Then Me.Parent.SuspendLayout()
        Me.SuspendLayout()

        ' Height is read back after being set, so the stored value matches the height the control
        ' actually accepted.
        Me.Height = _ExpandedHeight
        Me._ExpandedHeight = Me.Height
        Me.ExpandButton.Image = New Bitmap(Me.ExpandButton.Size.Width, Me.ExpandButton.Size.Height)
        Me._IsExpanded = True

        ' This control is resumed without an immediate layout, while the parent's ResumeLayout()
        ' does lay out, so siblings reflow once for the new height.
        Me.ResumeLayout(False)
        If Me.Parent IsNot Nothing Then Me.Parent.ResumeLayout()

        RaiseEvent AfterExpanded(Me, New EventArgs())
        Me.Update()

        Me._Expanding = False


    End Sub

    Public Sub Collapse()
        Me._Collapsing = True
        RaiseEvent BeforeCollapse(Me, New EventArgs)

        If Me.Parent IsNot Nothing Then Me.Parent.SuspendLayout()
        Me.SuspendLayout()
        ' The snapshot is taken only when expanded, so collapsing twice cannot record the
        ' collapsed height as the expanded one.
        If Me._IsExpanded Then Me._ExpandedHeight = Me.Height
        ' This raises SizeChanged while _IsExpanded is still True, so only the _Collapsing flag
        ' keeps that handler from storing the collapsed height.
        Me.Height = Me._CollapsedHeight
        Me.ExpandButton.Image = New Bitmap(Me.ExpandButton.Size.Width, Me.ExpandButton.Size.Height)
        Me._IsExpanded = False
        Me.ResumeLayout(False)
        If Me.Parent IsNot Nothing Then Me.Parent.ResumeLayout()
        RaiseEvent AfterCollapsed(Me, New EventArgs)
        Me.Update()

        Me._Collapsing = False
    End Sub

    Protected Sub _timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
        Me.Refresh()
        Me.ExpandButton.Refresh()
    End Sub

    'Methods I am overriding.
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' The border starts half a text height down, so its top line runs through the caption's
        ' middle.
        Dim _textSize As Size = TextRenderer.MeasureText(Me.Text, Me.Font)

        Dim bounds As Rectangle = Me.ClientRectangle
        ' Integer plus Double converts back: with a text height of 15, Y becomes CInt(7.5) = 8,
        ' and a Height of 100 becomes CInt(92.5) = 92.
        bounds.Y += _textSize.Height / 2
        bounds.Height -= _textSize.Height / 2
        '# Paint GroupBor
        Dim p As New Pen(Me._BorderColor)
        Dim minX As Integer = bounds.X
        Dim maxX As Integer = bounds.X + bounds.Width - 1
        Dim minY As Integer = bounds.Y
        ' The bottom line sits one pixel above the last row of bounds.
        Dim maxY As Integer = bounds.Y + bounds.Height - 2

        '# Hooks for problematic top border
        If (Me.Top < 0) Then minY = minY + Me.Top

        ' The top line is drawn only when Top is above -6, the same limit ExpandButton_Paint uses
        ' for the caption.
        If (Me.Top > -6) Then e.Graphics.DrawLine(p, New Point(minX, minY), New Point(maxX, minY))
        e.Graphics.DrawLine(p, New Point(minX, minY), New Point(minX, maxY))
        e.Graphics.DrawLine(p, New Point(maxX, minY), New Point(maxX, maxY))

        ' Offset is how far the box sits above its parent, e.g. Top = -4 gives 4. The bottom line
        ' is drawn only when the border height plus offset equals Height - 9.
        Dim offset As Integer
        If (Me.Top < 0) Then
            offset = Me.Top * (-1)
        Else
            offset = 0
        End If
        
        '# Hook for problematic bottom border
        If bounds.Height + offset = Me.Height - 9 Then
            ' For example, with a client height equal to a Height of 100, a text height of 18 and
            ' Top at 0 or more, bounds.Height is 91, which is 100 - 9, so the line is drawn.
            e.Graphics.DrawLine(p, New Point(minX, maxY), New Point(maxX, maxY))
        End If


        p.Dispose()
        Me.Update()
    End Sub

    Protected Sub ExpandButton_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles ExpandButton.Paint
        ' The image set by Expand or Collapse is removed and disposed on every paint, and the
        ' marker is drawn directly instead.
        Dim oldImage As Image = Me.ExpandButton.Image
        Me.ExpandButton.Image = Nothing
        If oldImage IsNot Nothing Then oldImage.Dispose()
        ' The rectangle's origin is the button's Location within this control, so the marker
        ' coordinates carry that offset.
        Dim ExpandRectangle As Rectangle = New Rectangle(Me.ExpandButton.Location, Me.ExpandButton.Size)

        '# Paint Expand or Collepse button
        Dim penWide As Single = 1.5
        Dim offset As Integer = 2

        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias

        Dim pt1, pt2, pt3 As Point
        If ((Me.IsExpanded)) Then
            ' When expanded, the marker is a filled right triangle with 9-pixel legs: (X+8,Y),
            ' (X+8,Y+9) and (X-1,Y+9).
            pt1 = New Point(ExpandRectangle.X + 9 - 1, ExpandRectangle.Y)
            pt2 = New Point(pt1.X, ExpandRectangle.Y + 9)
            pt3 = New Point(pt2.X - 9, pt2.Y)
            Using markerBrush As New SolidBrush(_MarkerColor)
                e.Graphics.FillPolygon(markerBrush, New Point() {pt1, pt2, pt3})
            End Using
        Else
            pt1 = New Point(ExpandRectangle.X + offset, ExpandRectangle.Y)
            ' The Double results convert to Integer. With the origin at (0,0), pt1 = (2,0), pt2 =
            ' (8,6) and pt3 = (2,12), a right-pointing outline. Because pt3.Y doubles pt2.Y, the
            ' shape is symmetric only when pt1.Y is 0.
            pt2 = New Point(pt1.X + 6.363, (pt1.Y + 12.726) / 2)
            pt3 = New Point(pt1.X, pt2.Y * 2)
            Using markerPen As New Pen(_MarkerColor, penWide)
                e.Graphics.DrawPolygon(markerPen, New Point() {pt1, pt2, pt3})
            End Using
        End If

        If (Me.Top > -6) Then
            Dim _textSize As Size = TextRenderer.MeasureText(Me.Text, Me.Font)
            '# Paint Text
            Dim bounds As Rectangle = Me.ExpandButton.ClientRectangle
            ' The caption starts right of the button, at X 4 + 14.
            bounds.X += ExpandButton.Location.X + ExpandButton.Size.Width
            '# Hooks for problematic top border
            If (Me.Top < 0) Then bounds.Y = bounds.Y + Me.Top
            ' The caption box is sized to the measured text, and its back fill covers the border's
            ' top line behind the caption.
            bounds.Width = _textSize.Width
            bounds.Height = _textSize.Height
            Me.SuspendLayout()

            ' The caption is drawn on this control's surface, not on the button's e.Graphics, so
            ' it can land outside the button's bounds.
            Using captionGraphics As Graphics = Me.CreateGraphics()

                Using backBrush As New SolidBrush(_CaptionBackColor)
                    captionGraphics.FillRectangle(backBrush, bounds)
                End Using
                Using foreBrush As New SolidBrush(_CaptionForeColor)
                    captionGraphics.DrawString(Me.Text, Me.Font, foreBrush, bounds)
                End Using

            End Using

            Me.ResumeLayout(False)
        End If
        Me.Update()
    End Sub

    ''' <summary>
    ''' Despite its name, this handles ExpandButton.Click and toggles the current state.
    ''' </summary>
    Private Sub CloseBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExpandButton.Click
        If Me.IsExpanded Then
            Me.Collapse()
        Else
            Me.Expand()
        End If
    End Sub

    Private Sub ExpandableGroupBox_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.BackColorChanged
        ' Keeps the button background matching, so the marker sits on the control's color.
        ExpandButton.BackColor = Me.BackColor
    End Sub

    Private Sub ExpandableGroupBox_FontChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.FontChanged
        ' Repeats the constructor's calculation after a font change.
        Me._CollapsedHeight = New Label().Height
        Me.Padding = New Padding(Me.Padding.Left, Me._CollapsedHeight - New Label().Height / 2, Me.Padding.Right, Me.Padding.Bottom) '#tricky, sigh
    End Sub

    Private Sub ExpandableGroupBox_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.SizeChanged
        ' This is how resizing by the user while expanded becomes the height that Expand restores.
        If Me.IsExpanded AndAlso Not _Expanding AndAlso Not _Collapsing Then
            'if this is in the process of expanding or collapsing ignore it 
            'if expanded store the height
            Me._ExpandedHeight = Me.Height
        End If
    End Sub


End Class
