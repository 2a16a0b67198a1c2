' Plays an animated GIF in a PictureBox by wiring it to ImageAnimator. Loading a file registers a
' frame-change callback that invalidates the control, and each paint calls UpdateFrames so the
' next frame is drawn. The parameterless ImageSet unregisters, clears and disposes the current
' image. The file overload calls it first, so only one image is ever animated by the box.
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Design
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.IO
Imports System.Data.SqlClient

Namespace CustomControls
Public Class PictureBoxForAnimationGif
    Inherits PictureBox

    ''' <summary>
    ''' Gifアニメーション
    ''' </summary>
    Public Sub ImageSet()
        Dim oldImage As Image = Me.Image
        Me.Image = Nothing
        If oldImage IsNot Nothing Then
            ImageAnimator.StopAnimate(oldImage, New EventHandler(AddressOf Image_FrameChanged))
            oldImage.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Gifアニメーション
    ''' </summary>
    Public Sub ImageSet(ByVal fileName As String)
        ImageSet()
        ' A missing file leaves the box empty, because the old image has already been removed.
        If File.Exists(fileName) Then
            Me.Image = New Bitmap(fileName)
            ImageAnimator.Animate(Me.Image, New EventHandler(AddressOf Image_FrameChanged))
        End If
    End Sub

    ''' <summary>
    ''' Gifアニメーション
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal pe As PaintEventArgs)
        MyBase.OnPaint(pe)
        ImageAnimator.UpdateFrames()
    End Sub

    ''' <summary>
    ''' Gifアニメーション
    ''' </summary>
    Private Sub Image_FrameChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Gifアニメーション
    ''' </summary>
    Public Sub New()
        Me.DoubleBuffered = True
    End Sub

End Class
End Namespace
