' Paints a tab control entirely by hand, choosing between themed drawing through TabRenderer and
' plain raised 3D borders through ControlPaint. The constructor decides which style applies and
' stores it in _EnableVisualStyles, then fixes the tab size and layout. OnPaint fills the
' background, lets the base class and Paint handlers run, and then draws the selected page's frame
' followed by every tab. Each tab is drawn into an upright bitmap, which is rotated or flipped to
' match Alignment and then copied to its GetTabRect position. Any exception while painting is
' swallowed, so a failure leaves only the background and whatever the Paint handlers drew.
Imports System.Windows.Forms.VisualStyles
Imports System.Drawing.Drawing2D

Public Class VisualTabControl
    Inherits System.Windows.Forms.TabControl
    ''' <summary>
    ''' Set only in the constructor; OnPaint reads it to choose the TabRenderer branch when True and
    ''' the ControlPaint branch when False.
    ''' </summary>
    Private _EnableVisualStyles As Boolean

    ''' <summary>
    ''' コンストラクター。
    ''' </summary>
    Public Sub New()

        ' If any call in this block throws, the flag falls back to False and OnPaint takes the
        ' ControlPaint branch.
        Try
            Application.EnableVisualStyles()
            _EnableVisualStyles = True
            ' UserPaint is turned on before the OS and user check, so the control is drawn by
            ' OnPaint even when the check below fails.
            SetStyle(ControlStyles.UserPaint, True)
            'VisualStyleInformation.IsEnabledByUserプロパティで、
            'ユーザーが視覚効果を有効にしているかどうかを確認する
            If VisualStyleInformation.IsSupportedByOS AndAlso _
                 VisualStyleInformation.IsEnabledByUser Then
                '.NET Frameworkの視覚効果を有効にする
                Application.EnableVisualStyles()
                _EnableVisualStyles = True
                SetStyle(ControlStyles.UserPaint, True)
            Else
                ' UserPaint stays on from the earlier call, so the control is still drawn by
                ' OnPaint, using the ControlPaint branch.
                _EnableVisualStyles = False
            End If
        Catch ex As Exception
            _EnableVisualStyles = False
        End Try
        'DoubleBufferedプロパティをTrueにして、
        'イベントの乱れが起きにくくする
        DoubleBuffered = True
        'サイズが変わったときは常に再描画
        ResizeRedraw = True

        ' With Fixed sizing every tab gets the same 80 by 18 ItemSize, so GetTabRect returns
        ' uniform rectangles for OnPaint to build its bitmaps from.
        Me.SizeMode = TabSizeMode.Fixed
        Me.ItemSize = New Size(80, 18)
        Me.Appearance = TabAppearance.Normal
        ' Tabs that do not fit wrap into extra rows instead of scrolling.
        Me.Multiline = True


    End Sub
    ''' <summary>
    ''' 描画処理
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        'TabControlの背景を描画（これは再描画の乱れをなくすため）
        e.Graphics.FillRectangle(SystemBrushes.Control, Me.ClientRectangle)
        ' Paint handlers run here, after the full background fill above, so the fill does not
        ' cover what they draw.
        MyBase.OnPaint(e)

        ' Every error below is caught and ignored, so a failed paint leaves the already drawn
        ' background in place.
        Try
            'TabPageがないときは、これ以上描画しない
            If TabPages.Count = 0 Then
                ' Without pages SelectedIndex is -1, and TabPages(SelectedIndex) below could not
                ' be used.
                Exit Sub
            End If
            ' The frame grows 2 pixels to the left and top and 3 to the right and bottom. For
            ' example, bounds (4,22,192,174) become (2,20,197,179).
            Dim clientRect As Rectangle = TabPages(SelectedIndex).Bounds
            'ClientRectangleを直接使用すると、浮いた感じにならない
            Dim pageRect As Rectangle = New Rectangle( _
                clientRect.X - 2, _
                clientRect.Y - 2, _
                clientRect.Width + 5, _
                clientRect.Height + 5)
            Dim tabPage As TabPage = TabPages(SelectedIndex)
            'Visual Styleが有効な時と無効な時で描画方法を変える
            'どちらも描画しないとうまく表示されなかった...
            If _EnableVisualStyles Then
                'Visual Stylesが有効なとき
                Try
                    'TabPageを描画する
                    TabRenderer.DrawTabPage(e.Graphics, pageRect)
                Catch ex As System.Exception
                End Try
                'すべてのタブを描画する
                Dim i As Integer
                ' Every tab is redrawn on each paint, not just the invalidated ones.
                For i = 0 To TabPages.Count - 1
                    tabPage = TabPages(i)
                    'TabPageを描画する
                    Dim tabRect As Rectangle = GetTabRect(i)

                    'Tabの項目の状態を取得
                    Dim state As TabItemState
                    ' A disabled control shows every tab as disabled, whichever tab is selected.
                    If Not Me.Enabled Then
                        state = TabItemState.Disabled
                    Else
                        If Me.SelectedIndex = i Then
                            state = TabItemState.Selected
                        Else
                            state = TabItemState.Normal
                        End If
                    End If
                    ' The selected tab is enlarged toward the page so it overlaps the frame edge.
                    ' Top grows 1 pixel in height, Bottom moves up 2 and grows 2, Left grows 1 in
                    ' width, and the remaining case, Right, moves left 2 and grows 2.
                    If Me.SelectedIndex = i Then
                        If Me.Alignment = TabAlignment.Top Then
                            tabRect.Height += 1
                        ElseIf Me.Alignment = TabAlignment.Bottom Then
                            tabRect.Y -= 2
                            tabRect.Height += 2
                        ElseIf Me.Alignment = TabAlignment.Left Then
                            tabRect.Width += 1
                        Else
                            tabRect.X -= 2
                            tabRect.Width += 2
                        End If
                    End If
                    'タブコントロールの向きに合わせてサイズを取得する
                    Dim tabImageSize As Size
                    ' For side tabs the bitmap is built as a horizontal tab and rotated later. An
                    ' 18 by 80 tab rectangle gives an 80 by 18 bitmap, which becomes 18 by 80
                    ' again after rotation.
                    If Me.Alignment = TabAlignment.Left OrElse _
                        Me.Alignment = TabAlignment.Right Then
                        tabImageSize = New Size(tabRect.Height, tabRect.Width)
                    Else
                        tabImageSize = tabRect.Size
                    End If
                    Dim tabText As String = tabPage.Text
                    ' The Bottom bitmap is flipped upside down below, so its text is left blank
                    ' here and drawn after the flip to keep it upright.
                    If Me.Alignment = TabAlignment.Bottom Then
                        'テキストを透過色（.NETの場合は黒）にして書けない文字を消す
                        tabText = String.Empty
                    End If
                    '描き込むためのImageオブジェクトを作成する
                    Dim bmp As Bitmap = New Bitmap(tabImageSize.Width, tabImageSize.Height)
                    ' The tab item is drawn one pixel taller than the bitmap, so its last row
                    ' falls outside the bitmap and is cut off.
                    Dim g As Graphics = Graphics.FromImage(bmp)
                    'タブを描画する
                    TabRenderer.DrawTabItem(g, New Rectangle(0, 0, bmp.Width, bmp.Height + 1), _
                       tabText, tabPage.Font, False, state)
                    g.Dispose()
                    'タブコントロールの向きに応じて画像を回転する
                    If Me.Alignment = TabAlignment.Bottom Then
                        ' Flipping on both axes turns the tab by 180 degrees, so it opens upward
                        ' toward the page.
                        bmp.RotateFlip(RotateFlipType.RotateNoneFlipXY)
                    ElseIf Me.Alignment = TabAlignment.Left Then
                        ' Side tabs are turned with their text, so Left tabs read from bottom to
                        ' top and Right tabs from top to bottom.
                        bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
                    ElseIf Me.Alignment = TabAlignment.Right Then
                        bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
                    End If
                    'Bottomの時、タブの文字を描く
                    If Me.Alignment = TabAlignment.Bottom Then
                        ' Centred text is drawn onto the already flipped bitmap, so it reads
                        ' upright.
                        Dim sf As StringFormat = New StringFormat()
                        sf.Alignment = StringAlignment.Center
                        sf.LineAlignment = StringAlignment.Center
                        'Bitmapのグラフィックスを取得し、文字を描く
                        Dim bg As Graphics = Graphics.FromImage(bmp)
                        bg.DrawString(tabPage.Text, tabPage.Font, _
                            SystemBrushes.ControlText, _
                            New RectangleF(0, 0, bmp.Width, bmp.Height), sf)
                        bg.Dispose()
                        sf.Dispose()
                    End If
                    'TabControlにイメージを描画する
                    e.Graphics.DrawImage(bmp, tabRect.X, tabRect.Y, _
                        bmp.Width, bmp.Height)
                    ' The bitmap and its Graphics objects are created anew for every tab on every
                    ' paint and disposed here.
                    bmp.Dispose()
                Next
            Else
                '透過色の問題なし
                ControlPaint.DrawBorder3D(e.Graphics, pageRect, Border3DStyle.Raised)

                ' This branch draws no selected or disabled state and does not enlarge the
                ' selected tab, so all tabs look alike.
                Dim i As Integer
                For i = 0 To TabPages.Count - 1
                    tabPage = TabPages(i)
                    'タブコントロールの向きに合わせてサイズを取得する
                    Dim tabRect As Rectangle = GetTabRect(i)
                    Dim tabImageSize As Size
                    If Me.Alignment = TabAlignment.Left OrElse _
                        Me.Alignment = TabAlignment.Right Then
                        tabImageSize = New Size(tabRect.Height, tabRect.Width)
                    Else
                        tabImageSize = tabRect.Size
                    End If
                    Dim tabText As String = tabPage.Text
                    If Me.Alignment = TabAlignment.Bottom Then
                        'テキストを透過色（.NETの場合は黒）にして書けない文字を消す
                        tabText = String.Empty
                    End If
                    '描き込むためのImageオブジェクトを作成する
                    Dim bmp As Bitmap = New Bitmap(tabImageSize.Width, tabImageSize.Height)
                    Dim g As Graphics = Graphics.FromImage(bmp)
                    ' Each tab is a raised 3D box filling the whole bitmap.
                    ControlPaint.DrawBorder3D(g, New Rectangle(0, 0, bmp.Width, bmp.Height), Border3DStyle.Raised)
                    g.Dispose()
                    Dim sf As StringFormat = New StringFormat()
                    sf.Alignment = StringAlignment.Center
                    sf.LineAlignment = StringAlignment.Center
                    'Bitmapのグラフィックスを取得し、文字を描く
                    Dim bg As Graphics = Graphics.FromImage(bmp)
                    bg.DrawString(tabPage.Text, tabPage.Font, _
                        SystemBrushes.ControlText, _
                        New RectangleF(0, 0, bmp.Width, bmp.Height), sf)
                    bg.Dispose()
                    sf.Dispose()
                    ' Text is drawn before rotation, so side tabs rotate it with the box, while
                    ' Bottom tabs are not flipped at all in this branch.
                    If Me.Alignment = TabAlignment.Left Then
                        bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
                    ElseIf Me.Alignment = TabAlignment.Right Then
                        bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
                    End If
                    ' The bitmap is drawn at its natural size, so after rotation its width and
                    ' height match the tab rectangle.
                    e.Graphics.DrawImage(bmp, tabRect.X, tabRect.Y, _
                        bmp.Width, bmp.Height)
                    bmp.Dispose()
                Next

            End If
        Catch ex As System.Exception

        End Try
    End Sub

End Class
