' Stand-in for SAP Crystal Reports (CrystalDecisions.*), a report renderer that cannot be had
' here and is not rebuilt: only the types and members this program calls. A report keeps the
' rows and parameter values it is given and shows or prints them as plain text; the layouts
' (.rpt files) are not drawn.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Text
Imports System.Windows.Forms

Namespace CrystalDecisions.Shared
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Section
        Public Property Name As String
    End Class

    ''' <summary>The report's sections; any index gives a section, made when first asked for.</summary>
    Public Class Sections
        Private ReadOnly _items As New List(Of Section)
        Default Public ReadOnly Property Item(index As Integer) As Section
            Get
                While _items.Count <= index
                    _items.Add(New Section With {.Name = "Section" & (_items.Count + 1)})
                End While
                Return _items(index)
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class PrintOptions
        ''' <summary>The printer PrintToPrinter prints on; empty for the default printer.</summary>
        Public Property PrinterName As String = ""
    End Class

    Public Class ReportDocument
        Inherits Component

        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property PrintOptions As New PrintOptions
        ''' <summary>The rows the report shows: the tables of the DataSet or the one DataTable given.</summary>
        Public ReadOnly Property Tables As New List(Of DataTable)
        Public ReadOnly Property ParameterValues As New Dictionary(Of String, Object)

        Public Sub SetDataSource(dataSet As DataSet)
            Tables.Clear()
            For Each t As DataTable In dataSet.Tables
                Tables.Add(t)
            Next
        End Sub

        Public Sub SetDataSource(dataTable As DataTable)
            Tables.Clear()
            Tables.Add(dataTable)
        End Sub

        Public Sub SetParameterValue(name As String, value As Object)
            ParameterValues(name) = value
        End Sub

        ''' <summary>The report as plain text: its name, its parameters, then each table's rows.</summary>
        Public Function ToText() As String
            Dim sb As New StringBuilder
            sb.AppendLine(Me.GetType().Name)
            For Each p In ParameterValues
                sb.AppendLine(p.Key & ": " & Convert.ToString(p.Value))
            Next
            For Each t In Tables
                sb.AppendLine()
                sb.AppendLine(String.Join(vbTab, t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each r As DataRow In t.Rows
                    sb.AppendLine(String.Join(vbTab, r.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Prints the text of the report on the default printer.</summary>
        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
            Dim lines = ToText().Split({vbCrLf, vbLf}, StringSplitOptions.None)
            Dim at As Integer = 0
            Using doc As New PrintDocument, f As New Font(FontFamily.GenericMonospace, 9)
                If PrintOptions.PrinterName <> "" Then doc.PrinterSettings.PrinterName = PrintOptions.PrinterName
                doc.PrinterSettings.Copies = CShort(Math.Max(1, nCopies))
                AddHandler doc.PrintPage,
                    Sub(s, e)
                        Dim y As Single = e.MarginBounds.Top
                        While at < lines.Length AndAlso y + f.Height < e.MarginBounds.Bottom
                            e.Graphics.DrawString(lines(at), f, Brushes.Black, e.MarginBounds.Left, y)
                            y += f.Height : at += 1
                        End While
                        e.HasMorePages = at < lines.Length
                    End Sub
                doc.Print()
            End Using
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    ''' <summary>Shows the text of the report it is given.</summary>
    Public Class CrystalReportViewer
        Inherits TextBox

        Public Sub New()
            Multiline = True
            Me.ReadOnly = True
            ScrollBars = ScrollBars.Both
            WordWrap = False
            Font = New Font(FontFamily.GenericMonospace, 9)
        End Sub

        Private _source As Object
        Public Property ReportSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                Dim rpt = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                Text = If(rpt Is Nothing, String.Empty, rpt.ToText().Replace(vbLf, vbCrLf))
            End Set
        End Property
    End Class
End Namespace
