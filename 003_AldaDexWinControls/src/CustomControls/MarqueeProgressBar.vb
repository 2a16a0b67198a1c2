' Draws an indeterminate "marquee" bar itself instead of using the stock ProgressBar drawing, and
' the bar's Value plays no part in painting. A WinForms timer advances the band's left edge by a
' fixed step and invalidates the control. OnPaint then draws the band at that position, either
' with ProgressBarRenderer visual-style elements or with cached brush and pen objects in the
' configured colours. The constructor sets the user-paint styles, assigns the defaults through the
' property setters so those brush and pen objects exist, and then starts the timer. The colour
' setters replace and dispose those objects, and Dispose releases them along with the timer.
Imports System.Drawing
Imports System.Windows.Forms

Namespace CustomControls
''' <summary>
''' VisualStyleが適用可能なMarqueeProgressBarの実装
''' </summary>
Public Class MarqueeProgressBar
    Inherits ProgressBar

    ''' <summary>
    ''' Marquee（点滅帯）の横幅デフォルト値
    ''' </summary>
    Private Const defaultMarqueeWidth As Integer = 127

    ''' <summary>
    ''' Marquee（点滅帯）のアニメーション間隔デフォルト値
    ''' </summary>
    Private Const defaultMarqueeAnimationSpeed As Integer = 100

    ''' <summary>
    ''' Marquee（点滅帯）のアニメーションステップ数（1ステップあたりに動かす量）デフォルト値
    ''' </summary>
    Private Const defaultMarqueeAnimationStep As Integer = 6

    ''' <summary>
    ''' 前景色デフォルト値
    ''' </summary>
    Private Const defaultForeColorString As String = "Highlight"

    ''' <summary>
    ''' 背景色デフォルト値
    ''' </summary>
    Private Const defaultBackColorString As String = "ControlLight"

    ''' <summary>
    ''' 枠色デフォルト値
    ''' </summary>
    Private Const defaultFrameColorString As String = "ActiveBorder"

    ''' <summary>
    ''' Visual Styleを用いるか否か
    ''' </summary>
    Private Const defaultUseVisualStyle As Boolean = True

    ''' <summary>
    ''' Marqueeタイマー
    ''' </summary>
    Private marqueeTimer As System.Windows.Forms.Timer = Nothing

    ''' <summary>
    ''' Marquee（点滅帯）の左端座標
    ''' </summary>
    Private marqueeLeft As Integer = 0

    ''' <summary>
    ''' Marquee（点滅帯）の横幅
    ''' </summary>
    Private _marqueeWidth As Integer

    ''' <summary>
    ''' Marquee（点滅帯）の横幅
    ''' </summary>
    <System.ComponentModel.DefaultValue(defaultMarqueeWidth)> _
    Public Property MarqueeWidth() As Integer
        Get
            Return _marqueeWidth
        End Get
        Set(ByVal value As Integer)
            _marqueeWidth = value
            ' Redraws at once with the new width. The left edge is not reset here; the new width
            ' is used for the start position at the next wrap.
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Marquee（点滅帯）のアニメーション間隔（ミリ秒）
    ''' </summary>
    Private _marqueeAnimationSpeed As Integer

    ''' <summary>
    ''' Marquee（点滅帯）のアニメーション間隔（ミリ秒）
    ''' </summary>
    ''' <exception cref="ArgumentOutOfRangeException">1より小さい値を設定した場合</exception>
    <System.ComponentModel.DefaultValue(defaultMarqueeAnimationSpeed)> _
    Public Property MarqueeAnimationSpeed() As Integer
        Get
            Return _marqueeAnimationSpeed
        End Get
        Set(ByVal value As Integer)
            ' Values below 1 are rejected because the value becomes the interval of a WinForms
            ' Timer, which must be positive.
            If value < 1 Then
                Throw New ArgumentOutOfRangeException("1以上の整数を指定してください")
            Else
                _marqueeAnimationSpeed = value
                ' During construction this setter runs before StartMarquee creates the timer, so
                ' the field is still Nothing here; StartMarquee applies the interval later.
                If Not IsNothing(marqueeTimer) Then
                    marqueeTimer.Interval = _marqueeAnimationSpeed
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Marquee（点滅帯）の1回のアニメーションで動くピクセル数
    ''' </summary>
    Private _marqueeAnimationStep As Integer

    ''' <summary>
    ''' Marquee（点滅帯）の1回のアニメーションで動くピクセル数
    ''' </summary>
    ''' <exception cref="ArgumentOutOfRangeException">1より小さい値を設定した場合</exception>
    <System.ComponentModel.DefaultValue(defaultMarqueeAnimationStep)> _
    Public Property MarqueeAnimationStep() As Integer
        Get
            Return _marqueeAnimationStep
        End Get
        Set(ByVal value As Integer)
            ' A step of 0 would leave the band stationary, so SetNextMarqueeLeft would never reach
            ' its wrap condition.
            If value < 1 Then
                Throw New ArgumentOutOfRangeException("1以上の整数を指定してください")
            Else
                _marqueeAnimationStep = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' 前景色ブラシ
    ''' </summary>
    Private foreColorBrush As Brush = Nothing

    ''' <summary>
    ''' 前景色
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(System.Drawing.Color), defaultForeColorString)> _
    Public Overrides Property ForeColor() As System.Drawing.Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            MyBase.ForeColor = value
            ' The previous brush is disposed before it is replaced, so repeated colour changes do
            ' not pile up GDI objects; only the colour-based branch of OnPaint uses this brush.
            If Not IsNothing(foreColorBrush) Then
                foreColorBrush.Dispose()
            End If
            foreColorBrush = New SolidBrush(MyBase.ForeColor)
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' 背景色ブラシ
    ''' </summary>
    Private backColorBrush As Brush = Nothing

    ''' <summary>
    ''' 背景色
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(System.Drawing.Color), defaultBackColorString)> _
    Public Overrides Property BackColor() As System.Drawing.Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            MyBase.BackColor = value
            ' Same replace-and-dispose pattern as ForeColor; this brush fills the whole background
            ' in the colour-based drawing.
            If Not IsNothing(backColorBrush) Then
                backColorBrush.Dispose()
            End If
            backColorBrush = New SolidBrush(MyBase.BackColor)
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' 枠色
    ''' </summary>
    Private _frameColor As Color

    ''' <summary>
    ''' 枠色
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(System.Drawing.Color), defaultFrameColorString)> _
    Public Property FrameColor() As System.Drawing.Color
        Get
            Return _frameColor
        End Get
        Set(ByVal value As Color)
            ' An empty Color is ignored, so the previous colour and pen stay in place.
            If Not _
                value.IsEmpty Then
                _frameColor = value
                If Not IsNothing(frameColorPen) Then
                    frameColorPen.Dispose()
                End If
                ' The pen is used only for the border in the colour-based drawing.
                frameColorPen = New Pen(Me.FrameColor)
                Me.Invalidate()
            End If

        End Set
    End Property

    ''' <summary>
    ''' 枠色（ブラシ）
    ''' </summary>
    Private frameColorPen As Pen = Nothing

    ''' <summary>
    ''' Visual Styleを用いるか否か
    ''' </summary>
    Private _useVisualStyle As Boolean

    ''' <summary>
    ''' Visual Styleを用いるか否か
    ''' （Application.RenderWithVisualStylesと併用）
    ''' </summary>
    <System.ComponentModel.DefaultValue(defaultUseVisualStyle)> _
    Public Property UseVisualStyle() As Boolean
        Get
            Return _useVisualStyle
        End Get
        Set(ByVal value As Boolean)
            ' No Invalidate here; the change shows on the next repaint, which the running timer
            ' triggers every tick.
            _useVisualStyle = value
        End Set
    End Property

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        ' UserPaint routes all drawing to OnPaint. AllPaintingInWmPaint and OptimizedDoubleBuffer
        ' skip the separate background erase and draw off-screen, which reduces flicker on each
        ' tick.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        ' Going through the setters rather than the fields runs their validation and, for the
        ' colours, creates the brushes and pen that OnPaint needs.
        MarqueeAnimationSpeed = defaultMarqueeAnimationSpeed
        MarqueeAnimationStep = defaultMarqueeAnimationStep
        MarqueeWidth = defaultMarqueeWidth
        Me.ForeColor = System.Drawing.Color.FromName(defaultForeColorString)
        Me.BackColor = System.Drawing.Color.FromName(defaultBackColorString)
        Me.FrameColor = System.Drawing.Color.FromName(defaultFrameColorString)
        Me.UseVisualStyle = defaultUseVisualStyle
        ' The animation runs as soon as the control is created; callers who want it idle must call
        ' StopMarquee.
        StartMarquee()
    End Sub

    ''' <summary>
    ''' Marqueeアニメーションを開始します
    ''' </summary>
    Public Sub StartMarquee()
        ' Every start resets the band to just off the left edge, so StartMarquee after StopMarquee
        ' begins a fresh sweep rather than resuming.
        SetStartMarqueeLeft()
        ' The timer is created and its handler attached only once, so repeated StartMarquee calls
        ' do not stack Tick handlers.
        If IsNothing(marqueeTimer) Then
            marqueeTimer = New System.Windows.Forms.Timer

            AddHandler marqueeTimer.Tick, AddressOf marqueeTimer_Tick
        End If
        ' Applies the current speed again in case it was set while no timer existed.
        marqueeTimer.Interval = Me.MarqueeAnimationSpeed
        marqueeTimer.Start()
    End Sub

    ''' <summary>
    ''' Marqueeアニメーションを停止します
    ''' </summary>
    Public Sub StopMarquee()
        ' Stopping keeps the timer and the band position, so the band stays drawn where it
        ' stopped.
        If Not IsNothing(marqueeTimer) Then
            marqueeTimer.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Marqueeアニメーションに於ける次の開始地点を設定します
    ''' </summary>
    Private Sub SetStartMarqueeLeft()
        ' A left edge of minus the width puts the whole band just outside the left side, e.g.
        ' width 127 gives -127, so the band slides in.
        marqueeLeft = -1 * Me.MarqueeWidth
    End Sub

    ''' <summary>
    ''' Marqueeアニメーションに於ける次の位置を設定します
    ''' </summary>
    Private Sub SetNextMarqueeLeft()
        ' Example: width 127, step 6, client width 200. Starting at -127 the edge goes -121, -115,
        ' and so on; after 55 ticks it reaches 203, which is at least 200, so it resets to -127.
        marqueeLeft += Me.MarqueeAnimationStep
        If Me.ClientRectangle.Width <= marqueeLeft Then
            SetStartMarqueeLeft()
        End If
    End Sub

    ''' <summary>
    ''' Marquee（点滅帯）を移動し、再描画します
    ''' </summary>
    Private Sub marqueeTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
        SetNextMarqueeLeft()
        ' Invalidate only queues a repaint; DoEvents then pumps pending messages so the paint is
        ' handled within this tick.
        Me.Invalidate()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' 描画を行います
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The themed drawing needs both this control's flag and visual styles being active for the
        ' application; otherwise the colour properties are used.
        If Me.UseVisualStyle AndAlso Application.RenderWithVisualStyles Then
            ProgressBarRenderer.DrawHorizontalBar(e.Graphics, Me.ClientRectangle)
            ' Clipping to the area inside a 1-pixel border keeps the chunks, which may start off
            ' to the left, from painting over the themed frame.
            e.Graphics.SetClip(New Rectangle(1, 1, Me.ClientRectangle.Width - 2, Me.ClientRectangle.Height - 2))
            Dim marqueeRect As Rectangle = _
              New Rectangle(marqueeLeft, 0, Me.MarqueeWidth, Me.ClientSize.Height)
            ProgressBarRenderer.DrawHorizontalChunks(e.Graphics, marqueeRect)
        Else
            ' The whole client area is filled first because AllPaintingInWmPaint suppresses the
            ' separate background erase.
            e.Graphics.FillRectangle(backColorBrush, Me.ClientRectangle)

            Dim marqueeRect As Rectangle = _
              New Rectangle(marqueeLeft, 0, Me.MarqueeWidth, Me.ClientSize.Height)
            e.Graphics.FillRectangle(foreColorBrush, marqueeRect)

            ' Width and height are reduced by 1 because DrawRectangle outlines one pixel wider and
            ' taller than the given size; this keeps the frame inside the client area.
            Dim barRect As Rectangle = _
              New Rectangle(0, 0, Me.ClientSize.Width - 1, Me.ClientSize.Height - 1)
            e.Graphics.DrawRectangle(frameColorPen, barRect)
        End If
    End Sub

    ''' <summary>
    ''' リソースを開放します
    ''' </summary>
    ''' <param name="disposing">マネージリソースも開放する時True</param>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed objects are released only when disposing is True. The Tick handler is removed
        ' before the timer is disposed, and each field is set to Nothing so a second Dispose skips
        ' it.
        If disposing Then
            ' マネージリソースの開放
            If Not IsNothing(marqueeTimer) Then
                RemoveHandler marqueeTimer.Tick, AddressOf marqueeTimer_Tick
                marqueeTimer.Dispose()
                marqueeTimer = Nothing
            End If

            If Not IsNothing(foreColorBrush) Then
                foreColorBrush.Dispose()
                foreColorBrush = Nothing
            End If

            If Not IsNothing(backColorBrush) Then
                backColorBrush.Dispose()
                backColorBrush = Nothing
            End If

            If Not IsNothing(frameColorPen) Then
                frameColorPen.Dispose()
                frameColorPen = Nothing
            End If
        End If

        ' The base class is always disposed, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
