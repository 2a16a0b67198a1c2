' Owner-drawn combo box that shows every column of a bound DataTable or DataView side by side in
' its drop-down list. SetDataSource records the column count, binds the source and then reassigns
' FieldsWidth, so the per-column pixel widths in _DrawWidth are measured for that count and summed
' into DropDownWidth. The DrawItem handler uses those widths to place each column's text and a
' divider line after it. A _throughEvents flag is set while the selection is put back from index 0
' to -1, and it makes the overridden On... methods drop every event raised during that reset.
Imports System.Data
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>
''' 複数列表示コンボボックスコントロール
''' </summary>
''' <remarks></remarks>
Public Class MultiColumnComboBox
    Inherits System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Pixels added to the left of each column's text rectangle; the divider lines are drawn at the
    ''' plain cumulative widths without it.
    ''' </summary>
    Const COLUMN_MARGIN As Integer = 2     '// Left Margin

    '// プロパティ
    Private _ItemsCount As Integer                       '// 項目数
    ''' <summary>
    ''' Semicolon-separated widths in characters, kept as text so SetDataSource can apply it again
    ''' once the column count is known.
    ''' </summary>
    Private _FieldsWidth As String                       '// 検索範囲
    ''' <summary>
    ''' Measured size per column, indexed by column ordinal; only Width is read, and it gets 4
    ''' pixels of padding when it is not zero.
    ''' </summary>
    Private _DrawWidth() As SizeF                        '// 項目ごとの幅

    Public Property FieldsWidth() As String
        Get
            Return _FieldsWidth
        End Get
        Set(ByVal value As String)
            ' Value is a semicolon list of widths in characters, one per column. The text is
            ' stored before validation, so a rejected value stays in FieldsWidth and its
            ' non-numeric entries get the default width.
            _FieldsWidth = value

            Dim widths() As String

            ' When the text is empty, no entry is numeric, so every column takes the default width
            ' of 10 characters.
            widths = Split(_FieldsWidth, ";")
            For Each twd As String In widths
                ' Empty entries pass this check and simply take the default width; only the first
                ' bad entry is reported.
                If twd <> "" AndAlso IsNumeric(twd) = False Then
                    MessageBox.Show("各項目の長さは数字で指定し、;(セミコロン) で区切られている必要があります。",
                        Me.Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit For
                End If
            Next

            Dim itemsize(_ItemsCount - 1) As SizeF
            ' ReDim discards the old widths so the array always matches the current column count;
            ' with zero columns it is an empty array.
            ReDim _DrawWidth(_ItemsCount - 1)
            For i As Integer = 0 To _ItemsCount - 1
                Dim w As Integer
                ' Columns past the end of the list, or with a non-numeric entry, get 10
                ' characters. Example: "5;;8" on four columns gives 5, 10, 8 and 10.
                If (widths.Length - 1) >= i AndAlso IsNumeric(widths(i)) Then
                    ' An entry of 0 measures an empty string, so that column has zero width and is
                    ' neither padded nor drawn.
                    w = CInt(widths(i))
                Else
                    w = 10
                End If
                ' Widths are measured from a run of '#' characters in the current Font, so a later
                ' Font change is not reflected until FieldsWidth is set again.
                Using g As Graphics = CreateGraphics()
                    _DrawWidth(i) = g.MeasureString(StrDup(w, "#"), Font)
                End Using
            Next i

            '// 余白
            For j As Integer = 0 To _ItemsCount - 1
                ' Only visible columns are padded, so zero-width columns stay hidden.
                If _DrawWidth(j).Width <> 0 Then
                    _DrawWidth(j).Width += 4
                End If
            Next

            ' ドロップダウンの幅
            If _ItemsCount > 0 Then
                ' DropDownWidth is left as it is when there are no columns, which is the case
                ' before SetDataSource has been called.
                Me.DropDownWidth = upGetHabaTotal()
            End If

        End Set
    End Property


    '// データソースの項目数取得
    Public Sub SetDataSource(ByVal source As Object, Optional ByVal SelectOnly As Boolean = False)

        ' A DataView is reduced to its underlying Table only to count columns; the original object
        ' is what gets bound.
        Dim tbl As DataTable
        If TypeOf source Is DataTable Then
            tbl = DirectCast(source, DataTable)
        ElseIf TypeOf source Is DataView Then
            tbl = DirectCast(source, DataView).Table
        Else
            ' Any other source type throws before the control is changed.
            Throw New Exception("このコントロールの DataSource は DataTable もしくは DataView のみ設定が可能です。")
        End If
        ' The count is set before FieldsWidth is applied again, because both the measuring and the
        ' DrawItem handler size their arrays from it.
        _ItemsCount = tbl.Columns.Count
        Me.DataSource = source

        Me.BeginUpdate()
        ' Assigning the property to itself runs the setter again, so widths are measured for the
        ' new column count.
        Me.FieldsWidth = _FieldsWidth
        ' With SelectOnly the user can only pick listed items; otherwise typing is allowed and
        ' suggestions come from AutoCompleteCustomSource, which the DisplayMemberChanged handler
        ' fills.
        If SelectOnly = True Then
            Me.DropDownStyle = ComboBoxStyle.DropDownList
        Else
            Me.DropDownStyle = ComboBoxStyle.DropDown
            Me.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Me.AutoCompleteSource = AutoCompleteSource.CustomSource
        End If
        Me.EndUpdate()

    End Sub

    ''' <summary>
    ''' This overload gives an editable box.
    ''' </summary>
    Public Sub SetDataSource(ByVal source As Object, ByVal fieldswidth As String, ByVal displaymember As String, ByVal valuemember As String)
        SetDataSource(source, fieldswidth, displaymember, valuemember, False)
    End Sub

    Public Sub SetDataSource(ByVal source As Object, ByVal fieldswidth As String, ByVal displaymember As String, ByVal valuemember As String, SelectOnly As Boolean)
        ' The width text goes into the field rather than the property, because the column count is
        ' not known yet; the overload called next applies it.
        _FieldsWidth = fieldswidth
        SetDataSource(source, SelectOnly)
        ' DisplayMember is set after the style, so the DisplayMemberChanged handler sees the final
        ' style; if the name is unchanged, no event is raised and the suggestions are not rebuilt.
        Me.DisplayMember = displaymember
        Me.ValueMember = valuemember
    End Sub

    '/////////////////////////////////////////////////////////////////////////////////////////////
    '//
    '//	 機能      : 項目幅合計取得
    '//	 返り値    : 項目幅
    '//	 機能説明  : ドロップダウン表示幅を取得します。
    '//
    Private Function upGetHabaTotal() As Integer

        ' Sums the padded column widths for the drop-down and the item background; each addition
        ' of a Single is converted back to Integer, so fractions are rounded step by step rather
        ' than once.
        Dim iHabaTotal As Integer   ' 項目幅合計
        Dim i As Integer            ' 項目番号

        iHabaTotal = 0
        For i = 0 To _ItemsCount - 1 Step 1
            iHabaTotal += _DrawWidth(i).Width
        Next

        upGetHabaTotal = iHabaTotal
    End Function

    ''' <summary>
    ''' Rebuilds the suggestion list from the display column of every row in the underlying table,
    ''' replacing the previous collection.
    ''' </summary>
    Private Sub MultiColumnComboBox_DisplayMemberChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DisplayMemberChanged
        If Me.DropDownStyle <> ComboBoxStyle.DropDownList Then
            Dim tbl As DataTable
            If TypeOf Me.DataSource Is DataTable Then
                tbl = DirectCast(Me.DataSource, DataTable)
            ElseIf TypeOf Me.DataSource Is DataView Then
                tbl = DirectCast(Me.DataSource, DataView).Table
            Else
                ' With no source or any other source type, the existing suggestions stay in place.
                Exit Sub
            End If

            Dim ac As New AutoCompleteStringCollection
            For i As Integer = 0 To tbl.Rows.Count - 1
                ac.Add(tbl.Rows(i).Item(Me.DisplayMember).ToString())
            Next
            Me.AutoCompleteCustomSource = ac
        End If
    End Sub

    Private Sub MultiColumnComboBox_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles MyBase.DrawItem
        Try
            ' boxes(i) is the right edge of column i as a running sum of widths, where its divider
            ' is drawn. Example: widths 44, 0 and 34 give 44, 44 and 78.
            Dim boxes(_ItemsCount - 1) As Single
            Dim i As Integer                                '// Index
            Dim rect As Rectangle
            For i = 0 To _ItemsCount - 1 Step 1

                If i = 0 Then
                    boxes(i) = 0
                Else
                    boxes(i) = boxes(i - 1)
                End If
                If _DrawWidth(i).Width <> 0 Then
                    boxes(i) += _DrawWidth(i).Width
                End If
            Next

            ' The background spans the total column width from the item's left edge rather than
            ' e.Bounds.Width.
            rect = New Rectangle(e.Bounds.X, e.Bounds.Y, upGetHabaTotal(), e.Bounds.Height)
            If Me.Enabled = True Then
                If (e.State And DrawItemState.Selected) <> 0 Then
                    e.Graphics.FillRectangle(System.Drawing.SystemBrushes.Highlight, rect)
                Else
                    e.Graphics.FillRectangle(System.Drawing.SystemBrushes.Window, rect)
                End If
            Else
                e.Graphics.FillRectangle(System.Drawing.SystemBrushes.Control, rect)
            End If

            ' Index -1 is drawn when there is no item to show, such as the edit portion with
            ' nothing selected; only the background is painted then.
            If e.Index > -1 Then
                '// データ境界線描画
                Dim array = sender.Items(e.Index)
                For i = 0 To _ItemsCount - 1 Step 1
                    If _DrawWidth(i).Width <> 0 Then
                        Dim re As Rectangle
                        If i = 0 Then
                            ' Text X positions are counted from the control's left edge, not from
                            ' e.Bounds.X.
                            re = New Rectangle(COLUMN_MARGIN, e.Bounds.Y, _DrawWidth(i).Width, e.Bounds.Height)
                        Else
                            re = New Rectangle(CInt(boxes(i - 1)) + COLUMN_MARGIN, e.Bounds.Y, _DrawWidth(i).Width, e.Bounds.Height)
                        End If
                        Dim str As String = array(i).ToString

                        e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
                        e.Graphics.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality
                        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
                        e.Graphics.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.HighQuality
                        e.Graphics.TextContrast = 4

                        ' In the open list every column gets its text and a divider; in the closed
                        ' box only the first column's text is shown.
                        If Me.DroppedDown = True Then
                            If (e.State And DrawItemState.Selected) <> 0 Then
                                e.Graphics.DrawString(str, e.Font, System.Drawing.SystemBrushes.HighlightText, re)
                            Else
                                e.Graphics.DrawString(str, e.Font, System.Drawing.SystemBrushes.ControlText, re)
                            End If
                            e.Graphics.DrawLine(System.Drawing.SystemPens.ControlDark, boxes(i), CSng(e.Bounds.Top), boxes(i), CSng(e.Bounds.Bottom))
                        Else
                            If i = 0 Then
                                If (e.State And DrawItemState.Selected) <> 0 Then
                                    e.Graphics.DrawString(str, e.Font, System.Drawing.SystemBrushes.HighlightText, re)
                                Else
                                    e.Graphics.DrawString(str, e.Font, System.Drawing.SystemBrushes.ControlText, re)
                                End If
                            End If
                        End If
                    End If
                Next
            Else
                e.Graphics.DrawString("", e.Font, System.Drawing.SystemBrushes.ControlText, rect)
            End If
        Catch ex As Exception
            ' Any drawing error is shown to the user with its stack trace instead of being passed
            ' on.
            MessageBox.Show(ex.Message & Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex.StackTrace, Me.Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' Windows paints a combo box itself and never calls this; where the toolkit does call it and
        ' has no visual styles (Mono), the renderer below would throw.
        If Not ComboBoxRenderer.IsSupported Then Return

        Dim rc As New Rectangle(Bounds.X, Bounds.Y, Bounds.Width, Bounds.Height)
        Dim btn As New Rectangle(rc.X + rc.Width - 18, rc.Y + 1, 17, rc.Height - 2)
        Dim bmp As New Bitmap(rc.Size.Width, rc.Size.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim fmt As TextFormatFlags = TextFormatFlags.TextBoxControl
        ComboBoxRenderer.DrawTextBox(g, rc, "コンボボックス", Font, fmt, System.Windows.Forms.VisualStyles.ComboBoxState.Normal)
        ComboBoxRenderer.DrawDropDownButton(g, btn, System.Windows.Forms.VisualStyles.ComboBoxState.Normal)
        g.Dispose()
        e.Graphics.DrawImage(bmp, rc.X, rc.Y, bmp.Width, bmp.Height)
        bmp.Dispose()
    End Sub


    ''' <summary>
    ''' Undoes an automatic change from no selection to index 0: when a change to -1 is followed
    ''' directly by one to 0, the index is set back to -1.
    ''' </summary>
    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
        If _throughEvents = False Then
            ' Marks that the box now has no selection, so the next change to index 0 counts as
            ' automatic.
            If Me.SelectedIndex = -1 Then
                _IsSelectedIndexNone = True
            ElseIf Me.SelectedIndex = 0 Then
                If _IsSelectedIndexNone Then
                    'ValueMemberとDisplayMemberが同じ場合、
                    '0番目のアイテムを選択せずにフォーカスが
                    'はずれると最初の項目が設定されたことになっ
                    'てしまうので、その対応処理
                    _throughEvents = True
                    ' The class's own handlers are detached during the reset and attached again
                    ' afterwards.
                    RemoveHandler SelectedValueChanged, AddressOf Me.MultiColumnComboBox_SelectedValueChanged
                    RemoveHandler SelectedIndexChanged, AddressOf Me.MultiColumnComboBox_SelectedIndexChanged
                    RemoveHandler SelectionChangeCommitted, AddressOf Me.MultiColumnComboBox_SelectionChangeCommitted
                    RemoveHandler Validating, AddressOf Me.MultiColumnComboBox_Validating
                    RemoveHandler Validated, AddressOf Me.MultiColumnComboBox_Validated

                    ' This re-enters the method while _throughEvents is True, so it raises
                    ' nothing, and the overrides below drop any other events the change triggers.
                    Me.SelectedIndex = -1

                    _throughEvents = False
                    AddHandler SelectedValueChanged, AddressOf Me.MultiColumnComboBox_SelectedValueChanged
                    AddHandler SelectedIndexChanged, AddressOf Me.MultiColumnComboBox_SelectedIndexChanged
                    AddHandler SelectionChangeCommitted, AddressOf Me.MultiColumnComboBox_SelectionChangeCommitted
                    AddHandler Validating, AddressOf Me.MultiColumnComboBox_Validating
                    AddHandler Validated, AddressOf Me.MultiColumnComboBox_Validated
                    _IsSelectedIndexNone = False
                    ' Returning here means no listener sees the change to index 0. The mark is
                    ' cleared once the change to -1 has been raised, so a later choice of index 0
                    ' is not reverted.
                    Return
                End If
            Else
                ' Any other index clears the mark, so a later change to 0 is passed on normally.
                _IsSelectedIndexNone = False
            End If
            MyBase.OnSelectedIndexChanged(e)
            _IsSelectedIndexNone = False
        End If

    End Sub

    ''' <summary>
    ''' Each of these overrides drops its event entirely while _throughEvents is set, so outside
    ''' subscribers see nothing during the reset.
    ''' </summary>
    Protected Overrides Sub OnSelectedValueChanged(ByVal e As EventArgs)
        If _throughEvents = False Then
            MyBase.OnSelectedValueChanged(e)
        End If
    End Sub

    ''' <summary>
    ''' WinForms calls OnNotifyMessage only when the EnableNotifyMessage control style is set.
    ''' </summary>
    Protected Overrides Sub OnNotifyMessage(ByVal m As Message)
        If _throughEvents = False Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub

    Protected Overrides Sub OnSelectionChangeCommitted(ByVal e As EventArgs)
        If _throughEvents = False Then
            MyBase.OnSelectionChangeCommitted(e)
        End If
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        If _throughEvents = False Then
            MyBase.OnTextChanged(e)
        End If
    End Sub

    Protected Overrides Sub OnTextUpdate(ByVal e As EventArgs)
        If _throughEvents = False Then
            MyBase.OnTextUpdate(e)
        End If
    End Sub

    Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
        If _throughEvents = False Then
            MyBase.OnValidating(e)
        End If
    End Sub

    Protected Overrides Sub OnValidated(ByVal e As EventArgs)
        If _throughEvents = False Then
            MyBase.OnValidated(e)
        End If
    End Sub

    ''' <summary>
    ''' These handlers return early or fall through to nothing; their only role is to be the
    ''' delegates removed and added again in OnSelectedIndexChanged.
    ''' </summary>
    Private Sub MultiColumnComboBox_SelectedValueChanged(sender As Object, e As EventArgs) Handles MyBase.SelectedValueChanged
        If _throughEvents Then
            Return
        End If
    End Sub

    Private Sub MultiColumnComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MyBase.SelectedIndexChanged
        If _throughEvents Then
            Return
        End If
    End Sub

    Private Sub MultiColumnComboBox_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles MyBase.SelectionChangeCommitted
        If _throughEvents Then
            Return
        End If
    End Sub

    Private Sub MultiColumnComboBox_Validating(sender As Object, e As CancelEventArgs) Handles MyBase.Validating
        If _throughEvents Then
            Return
        End If
    End Sub

    Private Sub MultiColumnComboBox_Validated(sender As Object, e As EventArgs) Handles MyBase.Validated
        If _throughEvents Then
            Return
        End If
    End Sub

    ''' <summary>
    ''' Set when the index becomes -1; cleared after any other change is raised.
    ''' </summary>
    Private _IsSelectedIndexNone As Boolean = False
    ''' <summary>
    ''' True only during the reset in OnSelectedIndexChanged, and checked by every event override.
    ''' </summary>
    Private _throughEvents As Boolean = False

    Public Sub New()
        '// この呼び出しはデザイナーで必要です。
        InitializeComponent()

        '// InitializeComponent() 呼び出しの後で初期化を追加します。
        DataSource = Nothing     '// コントロールのデザイナーでエラーの原因になるのを防ぐ

        ' OwnerDrawFixed is what makes DrawItem fire; without it the list shows only the display
        ' member.
        Me.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    End Sub

End Class
