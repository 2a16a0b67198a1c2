' Stand-in for ComponentOne C1FlexGrid (C1.Win.C1FlexGrid), which no registry serves: the cell
' styles the program reads and sets, written from its callers. A style that leaves a value unset
' takes it from the style it is based on, and Normal takes it from the grid.
Imports System.Text.RegularExpressions

Namespace C1.Win.C1FlexGrid

    Public Class CellBorder
        Private ReadOnly _style As CellStyle
        Private _color As Color = Color.Empty
        Friend Sub New(style As CellStyle)
            _style = style
        End Sub
        Public Property Color As Color
            Get
                If Not _color.IsEmpty Then Return _color
                If _style.BasedOn IsNot Nothing Then Return _style.BasedOn.Border.Color
                Return SystemColors.ControlDark
            End Get
            Set(value As Color)
                _color = value
            End Set
        End Property
        Public Property Direction As BorderDirEnum
    End Class

    Public Class CellStyle
        Friend BasedOn As CellStyle
        Friend Grid As C1FlexGrid
        Private _back As Color = Color.Empty
        Private _fore As Color = Color.Empty
        Private _font As Font
        Public ReadOnly Property Name As String
        Public ReadOnly Property Border As CellBorder

        Friend Sub New(name As String, basedOn As CellStyle)
            Me.Name = name
            Me.BasedOn = basedOn
            Border = New CellBorder(Me)
        End Sub

        Public Property BackColor As Color
            Get
                If Not _back.IsEmpty Then Return _back
                If BasedOn IsNot Nothing Then Return BasedOn.BackColor
                Return If(Grid Is Nothing, SystemColors.Window, Grid.BackColor)
            End Get
            Set(value As Color)
                _back = value
                Grid?.Invalidate()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                If Not _fore.IsEmpty Then Return _fore
                If BasedOn IsNot Nothing Then Return BasedOn.ForeColor
                Return If(Grid Is Nothing, SystemColors.WindowText, Grid.ForeColor)
            End Get
            Set(value As Color)
                _fore = value
                Grid?.Invalidate()
            End Set
        End Property

        Public Property Font As Font
            Get
                If _font IsNot Nothing Then Return _font
                If BasedOn IsNot Nothing Then Return BasedOn.Font
                Return If(Grid Is Nothing, Control.DefaultFont, Grid.Font)
            End Get
            Set(value As Font)
                _font = value
                Grid?.Invalidate()
            End Set
        End Property

        ''' <summary>Reads "Key:Value;" pairs as a style definition writes them (BackColor, ForeColor, Font).</summary>
        Friend Sub Parse(def As String)
            For Each m As Match In Regex.Matches(def, "(\w+):([^;]*);")
                Dim v As String = m.Groups(2).Value.Trim()
                Try
                    ' Only these three keys are read. Other keys that a C1FlexGrid style
                    ' definition can hold, such as TextAlign or Border, are skipped here, whereas
                    ' C1FlexGrid applies them to the style.
                    Select Case m.Groups(1).Value
                        Case "BackColor" : BackColor = CType(New ColorConverter().ConvertFromInvariantString(v), Color)
                        Case "ForeColor" : ForeColor = CType(New ColorConverter().ConvertFromInvariantString(v), Color)
                        Case "Font" : Font = CType(New FontConverter().ConvertFromInvariantString(v), Font)
                    End Select
                Catch ex As Exception
                    ' A value this machine cannot make (a missing font) leaves the default.
                End Try
            Next
        End Sub
    End Class

    Public Class CellStyleCollection
        Private ReadOnly _styles As New Dictionary(Of String, CellStyle)(StringComparer.OrdinalIgnoreCase)
        Private _grid As C1FlexGrid

        Public Sub New()
            Dim normal As CellStyle = Add("Normal", Nothing)
            For Each name As String In [Enum].GetNames(GetType(CellStyleEnum))
                If name <> "Normal" Then Add(name, normal)
            Next
            Fixed.BackColor = SystemColors.Control
            Fixed.ForeColor = SystemColors.ControlText
            Highlight.BackColor = SystemColors.Highlight
            Highlight.ForeColor = SystemColors.HighlightText
            EmptyArea.BackColor = SystemColors.AppWorkspace
            Item(CellStyleEnum.GrandTotal).BackColor = SystemColors.ControlDark
            For i As Integer = 0 To 5
                Item("Subtotal" & i).BackColor = SystemColors.ControlLight
            Next
        End Sub

        ''' <summary>Builds the styles from a definition such as "Normal{BackColor:White;}	Fixed{...}".</summary>
        Public Sub New(styleDef As String)
            Me.New()
            Parse(styleDef)
        End Sub

        Friend Sub Parse(styleDef As String)
            If String.IsNullOrEmpty(styleDef) Then Return
            For Each m As Match In Regex.Matches(styleDef, "(\w+)\{([^}]*)\}")
                Dim st As CellStyle = Item(m.Groups(1).Value)
                If st Is Nothing Then st = Add(m.Groups(1).Value)
                st.Parse(m.Groups(2).Value)
            Next
        End Sub

        Friend Property Grid As C1FlexGrid
            Get
                Return _grid
            End Get
            Set(value As C1FlexGrid)
                _grid = value
                For Each st As CellStyle In _styles.Values
                    st.Grid = value
                Next
            End Set
        End Property

        Default Public ReadOnly Property Item(name As String) As CellStyle
            Get
                Dim st As CellStyle = Nothing
                _styles.TryGetValue(name, st)
                Return st
            End Get
        End Property

        Default Public ReadOnly Property Item(e As CellStyleEnum) As CellStyle
            Get
                Return Item(e.ToString())
            End Get
        End Property

        Public Function Add(name As String) As CellStyle
            Return Add(name, Normal)
        End Function

        Public Function Add(name As String, basedOn As CellStyle) As CellStyle
            Dim st As New CellStyle(name, basedOn) With {.Grid = _grid}
            _styles(name) = st
            Return st
        End Function

        Public ReadOnly Property Normal As CellStyle
            Get
                Return Item(CellStyleEnum.Normal)
            End Get
        End Property
        Public ReadOnly Property Alternate As CellStyle
            Get
                Return Item(CellStyleEnum.Alternate)
            End Get
        End Property
        Public ReadOnly Property Fixed As CellStyle
            Get
                Return Item(CellStyleEnum.Fixed)
            End Get
        End Property
        Public ReadOnly Property Highlight As CellStyle
            Get
                Return Item(CellStyleEnum.Highlight)
            End Get
        End Property
        Public ReadOnly Property EmptyArea As CellStyle
            Get
                Return Item(CellStyleEnum.EmptyArea)
            End Get
        End Property
    End Class
End Namespace
