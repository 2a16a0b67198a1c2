' Combo box that draws each bound row as several side-by-side columns. FieldsWidth takes a
' semicolon-separated list of widths counted in characters. SetDataSource binds a DataTable or
' DataView, turns that list into pixel widths measured with the control's current font, and sets
' the drop-down width to their sum. The DrawItem handler then paints every item from those stored
' widths, so SetDataSource must run after FieldsWidth and after any font change for the columns to
' line up.
Imports System
Imports System.Windows.Forms
Imports System.Drawing

Public Class MultiColumnComboBox
    Inherits ComboBox

    ''' <summary>
    ''' Pixels added on each side of a visible column; DrawItem also offsets text by 2 from the
    ''' column's left edge.
    ''' </summary>
    Const COLUMN_MARGIN As Integer = 2

    Dim _ItemsCount As Integer
    Dim _FieldsWidth As String
    Dim _DrawWidth() As SizeF

    Public Property FieldsWidth() As String
        Get
            Return _FieldsWidth
        End Get
        Set(ByVal Value As String)
            _FieldsWidth = Value
            '入力文字チェック
            Dim Widths() As String
            Dim Width As String
            ' Empty entries pass, so "5;;8" is accepted. Validation only warns: the string is
            ' already stored, and SetDataSource later gives any non-numeric entry the default
            ' width.
            Widths = Split(_FieldsWidth, ";")
            For Each Width In Widths
                If Width <> "" AndAlso Not IsNumeric(Width) Then
                    MessageBox.Show("各項目の長さは数字で指定し、;(セミコロン) で区切られている必要があります。", Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Property
                End If
            Next
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        Me.DataSource = Nothing
        ' Owner drawing makes the DrawItem handler below responsible for painting every item.
        MyBase.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    End Sub

    Public Sub SetDataSource(ByVal source As Object)
        Me.DataSource = Nothing
        Me.DataSource = source
        Dim i, j As Integer
        ' Only DataTable and DataView give a column count. For any other source the message is
        ' shown, the new source stays bound, and the previous widths are kept.
        If TypeOf (Me.DataSource) Is DataTable Then
            _ItemsCount = CType(Me.DataSource, DataTable).Columns.Count
        ElseIf TypeOf (Me.DataSource) Is DataView Then
            _ItemsCount = CType(Me.DataSource, DataView).Table.Columns.Count
        Else
            MessageBox.Show("このコントロールの DataSource は DataTable もしくは DataView のみ設定が可能です。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim ColPosition(_ItemsCount - 1) As SizeF
        Dim Wids() As String
        Wids = Split(_FieldsWidth, ";")
        ReDim _DrawWidth(_ItemsCount - 1)
        ' Each width is a character count, measured as that many '#' characters. A missing entry
        ' defaults to 10, a negative one is clamped to 0, and a decimal one is rounded by CInt.
        For i = 0 To _ItemsCount - 1
            If Wids.Length - 1 >= i AndAlso IsNumeric(Wids(i)) Then
                j = Math.Max(0, CInt(Wids(i)))
            Else
                'デフォルト値
                j = 10
            End If
            Using g As Graphics = Me.CreateGraphics()
                _DrawWidth(i) = g.MeasureString(StrDup(j, "#"), Me.Font)
            End Using
        Next
        For i = 0 To _ItemsCount - 1
            ' Zero-width columns get no margin and are skipped when drawing, which hides them.
            If _DrawWidth(i).Width <> 0 Then
                _DrawWidth(i).Width += COLUMN_MARGIN * 2
            End If
        Next
        Me.DropDownWidth = upGetHabaTotal()
    End Sub

    ''' <summary>
    ''' Adding Single widths to an Integer rounds at each step: widths of 40.6 and 20.6 give 41 and
    ''' then 62.
    ''' </summary>
    Private Function upGetHabaTotal() As Integer
        Dim i As Integer
        Dim HabaTotal As Integer = 0
        For i = 0 To _ItemsCount - 1
            HabaTotal += _DrawWidth(i).Width
        Next
        Return HabaTotal
    End Function

    Private Sub MultiColumnComboBox_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles MyBase.DrawItem
        Try

            Dim i As Integer
            ' ColPosition(i) is the running right edge of column i; with widths 44 and 24 it holds
            ' 44 and 68.
            Dim ColPosition(_ItemsCount - 1) As Single
            For i = 0 To _ItemsCount - 1
                If i = 0 Then
                    ColPosition(i) = 0
                Else
                    ColPosition(i) = ColPosition(i - 1)
                End If
                If _DrawWidth(i).Width <> 0 Then
                    ColPosition(i) += _DrawWidth(i).Width
                End If
            Next

            Dim mr As Rectangle = New Rectangle(
                e.Bounds.X,
                e.Bounds.Y, upGetHabaTotal,
                e.Bounds.Height)
            ' The background spans the full column total. It is highlighted when the item is
            ' selected and drawn in the control colour when the box is disabled.
            If Me.Enabled = True Then
                If (e.State And DrawItemState.Selected) <> 0 Then
                    'イベントのオブジェクトを得る
                    e.Graphics.FillRectangle(SystemBrushes.Highlight, mr)
                Else
                    e.Graphics.FillRectangle(SystemBrushes.Window, mr)
                End If
            Else
                e.Graphics.FillRectangle(SystemBrushes.Control, mr)
            End If

            If e.Index > -1 Then    'マイナス1の時に値を参照するとエラーになるため
                Dim itemrr As Rectangle
                Dim s As String
                Dim itm As Object = sender.Items(e.Index)
                For i = 0 To _ItemsCount - 1
                    If _DrawWidth(i).Width = 0 Then Continue For
                    If i = 0 Then
                        itemrr = New Rectangle(
                        2,
                        e.Bounds.Y,
                        _DrawWidth(i).Width,
                        e.Bounds.Height)
                    Else
                        ' Text starts 2 pixels right of the previous column's edge, so in the
                        ' example above the second column begins at 46; the first column uses x=2
                        ' whatever e.Bounds.X is.
                        itemrr = New Rectangle(
                        ColPosition(i - 1) + 2,
                        e.Bounds.Y,
                        _DrawWidth(i).Width,
                        e.Bounds.Height)
                    End If
                    ' Items are indexed late-bound by column position, so the column order follows
                    ' the bound table's columns.
                    s = itm(i).ToString
                    If (e.State And DrawItemState.Selected) <> 0 Then
                        e.Graphics.DrawString(s, _
                        e.Font, SystemBrushes.HighlightText, itemrr)
                    Else
                        e.Graphics.DrawString(s, _
                        e.Font, SystemBrushes.ControlText, itemrr)
                    End If
                    e.Graphics.DrawLine( _
                        SystemPens.ControlDark, _
                        ColPosition(i), e.Bounds.Top, ColPosition(i), _
                        e.Bounds.Bottom)

                Next
            Else
                e.Graphics.DrawString("", _
                e.Font, SystemBrushes.ControlText, mr)
            End If
        Catch exp As Exception
            ' Any drawing error is shown with its stack trace; because this handler runs on every
            ' item paint, the message can repeat.
            MessageBox.Show(exp.Message & vbNewLine & vbNewLine & exp.StackTrace, Me.Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
