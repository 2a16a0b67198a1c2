''' <summary>
''' Scrolls a label's text sideways by drawing it with a timer instead of through the normal Label
''' paint. Each tick draws the text at a stored position on a Graphics from CreateGraphics, then
''' moves that position by ScrollAmount and wraps it at the edges. The start position comes from
''' TextAlign, the measured text size and ScrollStartOffset. After any text, font or size change it
''' is recalculated on the next tick. Marquee_Start and Marquee_Stop switch the timer and raise
''' matching events; the timer starts disabled.
''' </summary>
Public Class MarqueeLabel
    Inherits System.Windows.Forms.Label
    Protected WithEvents _Timer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Measured text size, used both for alignment and to decide when leftward text has fully left
    ''' the control.
    ''' </summary>
    Dim _sz As Size
    Dim _pos As Point
    ''' <summary>
    ''' Cleared by every change that affects placement; the next tick recalculates and sets it
    ''' again, so edits take effect one tick later.
    ''' </summary>
    Dim _posCalced As Boolean

    Private _ScrollDelay As Integer
    Public Property ScrollDelay() As Integer
        Get
            Return _ScrollDelay
        End Get
        Set(ByVal Value As Integer)
            ' Values below 1 are clamped to 1 rather than raising an error, because the value goes
            ' straight into the timer interval.
            If Value < 1 Then Value = 1 ' Minimum interval
            _ScrollDelay = Value
            _Timer.Interval = Value
        End Set
    End Property
    Private _ScrollAmount As Integer
    Public Property ScrollAmount() As Integer
        Get
            Return _ScrollAmount
        End Get
        Set(ByVal Value As Integer)
            ' There is no range check; a value of 0 leaves the text where it is.
            _ScrollAmount = Value
        End Set
    End Property
    Private _ScrollDirection As ScrollDirectionEnum
    Public Property ScrollDirection() As ScrollDirectionEnum
        Get
            Return _ScrollDirection
        End Get
        Set(ByVal Value As ScrollDirectionEnum)
            _ScrollDirection = Value
        End Set
    End Property
    Private _ScrollStartOffset As Point
    Public Property ScrollStartOffset() As Point
        Get
            Return _ScrollStartOffset
        End Get
        Set(ByVal Value As Point)
            _ScrollStartOffset = Value
        End Set
    End Property
    Public Sub New()
        _Timer = New Timer
        _ScrollDelay = 85
        _Timer.Interval = _ScrollDelay
        _ScrollAmount = 6
        _ScrollDirection = ScrollDirectionEnum.Left
        _Timer.Enabled = False

        ' Measured while Text is still empty; the TextChanged handler measures again once text is
        ' assigned.
        _sz = TextRenderer.MeasureText(Me.Text, Me.Font)
        _posCalced = False
        ' The default offset shifts the start 3 pixels left and up from the aligned position.
        _ScrollStartOffset = New Point(-3, -3)
    End Sub
    Public Enum ScrollDirectionEnum
        Left
        Right
    End Enum
    Event Marquee_Started(ByVal sender As Object, ByVal e As EventArgs)
    Event Marquee_Stopped(ByVal sender As Object, ByVal e As EventArgs)
    Sub Marquee_Start()
        _Timer.Enabled = True
        RaiseEvent Marquee_Started(Me, New EventArgs)
    End Sub
    Sub Marquee_Stop()
        _Timer.Enabled = False
        RaiseEvent Marquee_Stopped(Me, New EventArgs)
    End Sub

    Private Sub _Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Timer.Tick
        If _posCalced = False Then
            _pos_Recalc()
            _posCalced = True
        End If
        ' Drawing here bypasses OnPaint. A normal Label repaint draws the text in its standard
        ' place until the next tick clears and redraws it.
        Using g As Graphics = Me.CreateGraphics()
            g.Clear(Me.BackColor)
            Using b As New SolidBrush(Me.ForeColor)
                g.DrawString(Me.Text, Me.Font, b, _pos.X, _pos.Y)
            End Using
            ' The position moves after drawing, so the first tick draws at the recalculated start.
            ' Example: control width 200, text width 80, step 6 leftward: X falls until it is
            ' below -80, then jumps to 200 and the text re-enters from the right.
            Select Case _ScrollDirection
                Case ScrollDirectionEnum.Left
                    _pos.X -= _ScrollAmount
                    If _pos.X < (-_sz.Width) Then
                        _pos.X = Me.Width

                    End If
                Case ScrollDirectionEnum.Right
                    _pos.X += _ScrollAmount
                    ' Rightward text wraps to 0 once X passes the width, so it reappears at the
                    ' left edge rather than sliding in from off-screen.
                    If _pos.X > Me.Width Then
                        _pos.X = 0

                    End If
            End Select
        End Using
    End Sub
    Private Sub MarqueeLabel_FontChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FontChanged
        ' Update finishes any pending paint before the text is measured again against the current
        ' size.
        Me.Update()
        _sz = TextRenderer.MeasureText(Me.Text, Me.Font, Me.Size, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        _posCalced = False
    End Sub
    Private Sub MarqueeLabel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        _posCalced = False
    End Sub
    Private Sub MarqueeLabel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        Me.Update()
        _sz = TextRenderer.MeasureText(Me.Text, Me.Font, Me.Size, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        _posCalced = False
    End Sub

    Private Sub _pos_Recalc()
        Dim x As Integer
        Dim y As Integer
        ' Only the nine ContentAlignment values are handled. Dividing with "/" gives a Double that
        ' is rounded to the nearest whole number, with halves going to even, when stored in an
        ' Integer. Example: width 201, text 80 centred gives 60.5, stored as 60.
        Select Case Me.TextAlign
            Case ContentAlignment.BottomCenter
                x = (Me.Width - _sz.Width) / 2
                y = (Me.Height - _sz.Height)
            Case ContentAlignment.BottomLeft
                x = 0
                y = (Me.Height - _sz.Height)
            Case ContentAlignment.BottomRight
                x = (Me.Width - _sz.Width)
                y = (Me.Height - _sz.Height)
            Case ContentAlignment.MiddleCenter
                x = (Me.Width - _sz.Width) / 2
                ' Only this case subtracts the vertical padding before centring.
                y = (Me.Height - _sz.Height - Me.Padding.Top - Me.Padding.Bottom) / 2
            Case ContentAlignment.MiddleLeft
                x = 0
                y = (Me.Height - _sz.Height) / 2
            Case ContentAlignment.MiddleRight
                x = (Me.Width - _sz.Width)
                y = (Me.Height - _sz.Height) / 2
            Case ContentAlignment.TopCenter
                x = (Me.Width - _sz.Width) / 2
                y = 0
            Case ContentAlignment.TopLeft
                x = 0
                y = 0
            Case ContentAlignment.TopRight
                x = (Me.Width - _sz.Width)
                y = 0
        End Select
        ' The offset is added after alignment, so it applies equally to every TextAlign value.
        _pos = New Point(x + _ScrollStartOffset.X, y + _ScrollStartOffset.Y)

    End Sub


End Class
