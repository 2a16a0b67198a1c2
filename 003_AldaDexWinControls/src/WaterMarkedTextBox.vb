''' <summary>
''' ウォーターマーク（透かし）を実装したテキストボックスです。
''' </summary>
Public Class WaterMarkedTextBox
    Inherits System.Windows.Forms.TextBox

    ''' <summary>
    ''' The Win32 WM_PAINT message number.
    ''' </summary>
    Private Const WM_PAINT = 15

    ''' <summary>
    ''' Default colour of the hint text when WaterMarkColor is not set.
    ''' </summary>
    Private _WaterMarkColor As Color = Color.LightGray
    Private _WaterMarkText As String
#Region " プロパティー "

    ''' <summary>
    ''' ウォーターマーク文字列のカラーをあらわします。
    ''' </summary>
    Public Property WaterMarkColor() As Color
        Get
            Return _WaterMarkColor
        End Get
        Set(ByVal Value As Color)
            _WaterMarkColor = Value
        End Set
    End Property

    ''' <summary>
    ''' 透かし文字を文字列を指定します。
    ''' </summary>
    Public Property WaterMarkText() As String
        Get
            Return _WaterMarkText
        End Get
        Set(ByVal Value As String)
            _WaterMarkText = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' ウィンドウメッセージを処理します。
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'Do the default processing
        MyBase.WndProc(m)

        ' The base class paints first, so the hint is drawn over the normal text box drawing.
        If m.Msg = WM_PAINT Then
            ' The double negation reduces to "Text is empty and the box is not focused". An empty
            ' but focused box shows no hint, and the hint disappears once text is typed.
            If Not ((Not ((Me.Text.Length = 0))) Or (Me.Focused)) Then
                'Create the graphics object used for drawing
                Using g As Graphics = Me.CreateGraphics
                    'Create the stringformat used in drawing...
                    Using sf As StringFormat = New StringFormat
                        sf.LineAlignment = StringAlignment.Near
                        Using br As SolidBrush = New SolidBrush(Me._WaterMarkColor)
                            ' The hint starts at the top left of the client area, drawn in the
                            ' box's own font.
                            g.DrawString(_WaterMarkText, Me.Font, br, Me.ClientRectangle, sf)
                        End Using
                    End Using
                End Using
            End If
        End If
    End Sub

End Class
