' Orders ListView rows for IComparer-based sorting by comparing the text of one subitem column,
' parsed according to a comparer mode. The caller sets Column, Order and Mode before a sort.
' Setting Column to the column already selected flips the order, so assigning the same column
' again toggles the direction. Compare takes the column's mode from the optional ColumnModes
' table, falls back to Mode, and then applies Order to the result.
Imports System
Imports System.Collections
Imports System.Windows.Forms

''' <summary>
''' ListView項目比較クラス
''' </summary>
Public Class ListViewItemComparer
  Implements IComparer
#Region "Declarations"
  ''' <summary>
  ''' Index into SubItems that Compare uses for both items; it must be below every item's subitem
  ''' count, or the lookup throws.
  ''' </summary>
  Private [_column] As Integer  '#Initializeプロパティ
  Private [_order] As SortOrder
  Private [_mode] As ComparerMode
  ''' <summary>
  ''' Per-column modes indexed by column number; this stays Nothing until ColumnModes is assigned.
  ''' </summary>
  Private [_columnModes] As ComparerMode()
  Public Enum ComparerMode
    [String]   '文字列
    [Integer]  '整数
    [Long]     '長い整数
    DateTime '日付時刻
    [Double]   '倍精度浮動小数
  End Enum
#End Region
#Region "Initialize"
  Public Property Column() As Integer
    Get
      Return Me.[_column]
    End Get

    Set
      ' For the same column again, Ascending becomes Descending and back, while None stays None. A
      ' different column keeps the current order: Descending on column 2 followed by Column = 3
      ' still sorts descending.
      If Me.[_column] = Value Then
        If Me.[_order] = SortOrder.Ascending Then
          Me.[_order] = SortOrder.Descending
        ElseIf Me.[_order] = SortOrder.Descending Then
          Me.[_order] = SortOrder.Ascending
        End If
      End If
      Me.[_column] = Value
    End Set
  End Property

  Public Property Order() As SortOrder
    Get
      Return Me.[_order]
    End Get

    Set
      Me.[_order] = Value
    End Set
  End Property

  Public Property Mode() As ComparerMode
    Get
      Return Me.[_mode]
    End Get

    Set
      Me.[_mode] = Value
    End Set
  End Property

  Public WriteOnly Property ColumnModes() As ComparerMode()
    Set
      Me.[_columnModes] = Value
    End Set
  End Property
  ''' <summary>
  ''' Sets the fields directly, so the toggle in the Column setter does not apply here.
  ''' </summary>
  Public Sub New(ByVal column As Integer, ByVal ord As SortOrder, ByVal cmod As ComparerMode)
    Me.[_column] = column
    Me.[_order] = ord
    Me.[_mode] = cmod
  End Sub

  ''' <summary>
  ''' The defaults are the first column, ascending order and text comparison.
  ''' </summary>
  Public Sub New()
    Me.[_column] = 0
    Me.[_order] = SortOrder.Ascending
    Me.[_mode] = ComparerMode.[String]
  End Sub
#End Region

  '比較結果を返す
  '戻り値は x が y より前なら負の数、x が y より後なら正の数、同じなら 0
  Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
    Dim result As Integer = 0
    ' A matching entry in the column-mode table gives this column's mode; Mode itself is left as
    ' set, so a column past the end of the table still falls back to it.
    Dim columnMode As ComparerMode = Me.[_mode]
    If Me.[_columnModes] IsNot Nothing AndAlso Me.[_columnModes].Length > Me.[_column] Then
      columnMode = Me.[_columnModes](Me.[_column])
    End If
    Select Case columnMode
      Case ComparerMode.[String]           '文字列
        ' Culture-sensitive text comparison through String.Compare, so "10" sorts before "9" in
        ' this mode.
        result = [String].Compare(DirectCast(x, ListViewItem).SubItems(Me.[_column]).Text, DirectCast(y, ListViewItem).SubItems(Me.[_column]).Text)
      Case ComparerMode.[Integer]          '整数                                                           ↓小さいほうから
        ' The numeric modes convert the text with CInt, CLng or CDbl, so "10" sorts after "9".
        ' Text that does not convert raises an exception out of the sort.
        result = CInt(DirectCast(x, ListViewItem).SubItems(Me.[_column]).Text).CompareTo(CInt(DirectCast(y, ListViewItem).SubItems(Me.[_column]).Text))
      Case ComparerMode.[Long]             '長い整数
        result = CLng(DirectCast(x, ListViewItem).SubItems(Me.[_column]).Text).CompareTo(CLng(DirectCast(y, ListViewItem).SubItems(Me.[_column]).Text))
      Case ComparerMode.DateTime         '日付時刻
        ' The text goes through CDate, back to a string, then through DateTime.Parse, and the two
        ' resulting dates are compared.
        result = [DateTime].Compare([DateTime].Parse(CType(CDate((DirectCast(x, ListViewItem).SubItems(Me.[_column]).Text)), String)), [DateTime].Parse(CType(CDate((DirectCast(y, ListViewItem).SubItems(Me.[_column]).Text)), String)))
      Case ComparerMode.[Double]         '倍精度浮動小数                                                    ↓小さいほうから
        result = CDbl(DirectCast(x, ListViewItem).SubItems(Me.[_column]).Text).CompareTo(CDbl(DirectCast(y, ListViewItem).SubItems(Me.[_column]).Text))
    End Select
    ' Descending negates the result, turning 1 into -1, and None forces 0, so every pair counts as
    ' equal.
    If Me.[_order] = SortOrder.Descending Then             '＃逆順に
      result = 0 - result
    ElseIf Me.[_order] = SortOrder.None Then               '＃ソートしない
      result = 0
    End If
    Return result
  End Function
End Class
