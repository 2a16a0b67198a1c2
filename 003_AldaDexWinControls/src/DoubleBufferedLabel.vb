' Label subclass whose constructor turns on double buffering, user painting, all painting in
' WM_PAINT and redraw on resize.
Imports System.Windows.Forms

Class DoubleBufferedLabel
    Inherits Label


    Public Sub New()
        Me.DoubleBuffered = True

        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)

    End Sub
End Class
