' Shows a topmost window with a message and a marquee progress bar, then closes itself once the
' caller signals that the work is done. The constructor sets up the bar, hides the border lines,
' switches to the wait cursor and shows the first message. A timer started on Shown checks
' OperationDone every 10 ms and closes the form when it is set. FormClosed then disposes the
' timer.
Imports System.Windows.Forms

Namespace Forms
Friend Class ProgressDialog

    Private _timer As Timer
    ''' <summary>
    ''' Set to True by the caller; the next timer tick after that closes the dialog.
    ''' </summary>
    Private _OperationDone As Boolean
    Private _BorderColor As Color

    Public Property OperationDone As Boolean
        Get
            Return _OperationDone
        End Get
        Set(value As Boolean)
            _OperationDone = value
        End Set
    End Property


    Public Property BorderColor As Color
        Get
            Return _BorderColor
        End Get
        Set(ByVal value As Color)
            _BorderColor = value
            lineL.BackColor = value
            lineT.BackColor = value
            lineR.BackColor = value
            lineB.BackColor = value
        End Set
    End Property

    Public Property ShowBorder As Boolean
        Get
            ' Only the left line is read, since the setter keeps all four lines the same.
            Return lineL.Visible
        End Get
        Set(ByVal value As Boolean)
            lineL.Visible = value
            lineT.Visible = value
            lineR.Visible = value
            lineB.Visible = value
        End Set
    End Property

    Public Property Message As String
        Get
            Return lblMessage.Text
        End Get
        Set(ByVal value As String)
            lblMessage.Text = value
            ' Repainting at once and pumping pending messages lets the new text appear even while
            ' the caller keeps the UI thread busy; other queued events can also run during this
            ' call.
            lblMessage.Refresh()
            Me.Refresh()
            Application.DoEvents()
        End Set
    End Property

    Public Property MarqueeAnimationSpeed As Integer
        Get
            Return Me.progressBar2.MarqueeAnimationSpeed
        End Get
        Set(ByVal value As Integer)
            Me.progressBar2.MarqueeAnimationSpeed = value
        End Set
    End Property

    Public Property MarqueeAnimationStep As Integer
        Get
            Return Me.progressBar2.MarqueeAnimationStep
        End Get
        Set(ByVal value As Integer)
            Me.progressBar2.MarqueeAnimationStep = value
        End Set
    End Property

    Public Sub New(ByVal msg As String)
        Me.InitializeComponent()
        Me.DoubleBuffered = True

        Me.progressBar2.ForeColor = Color.FromArgb(0, 220, 0)
        Me.progressBar2.BackColor = Me.BackColor
        Me.progressBar2.MarqueeAnimationSpeed = 10
        Me.progressBar2.MarqueeAnimationStep = 10
        Me.progressBar2.StartMarquee()

        Me.BorderColor = Color.Aqua
        Me.ShowBorder = False

        Me.TopMost = True
        ' Nothing in this class sets the cursor back.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Me.Message = msg

        ' The timer is only started in Shown, so an OperationDone set before the window is
        ' displayed cannot close it early.
        _timer = New Timer
        _timer.Interval = 10
        AddHandler _timer.Tick, AddressOf _timer_Tick
    End Sub

    Private Sub _timer_Tick(sender As Object, e As EventArgs)
        If _OperationDone Then
            Me.Close()
        End If
    End Sub

    Private Sub ProgressDialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        _timer.Enabled = True
        _timer.Start()
    End Sub

    ''' <summary>
    ''' The timer is released however the dialog closes: on OperationDone or by the caller's Close.
    ''' </summary>
    Private Sub ProgressDialog_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        _timer.Dispose()
    End Sub
End Class
End Namespace
