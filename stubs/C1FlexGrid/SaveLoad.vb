' Stand-in for ComponentOne C1FlexGrid (C1.Win.C1FlexGrid), which no registry serves: the grid's
' save and load members this program calls. Excel files are written by NPOI; text files and the
' XML copy of the grid by this code.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Imports System.Xml.Linq
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Namespace C1.Win.C1FlexGrid

    Partial Public Class C1FlexGrid

        ''' <summary>The rows and columns a save writes: shown columns, with the headers when asked.</summary>
        Private Sub SaveRange(flags As FileFlags, ByRef rows As List(Of Integer), ByRef cols As List(Of Integer))
            Dim withFixed As Boolean = (flags And FileFlags.IncludeFixedCells) <> 0
            rows = New List(Of Integer)
            cols = New List(Of Integer)
            For r As Integer = If(withFixed, 0, _rows.Fixed) To _rows.Count - 1
                ' Hidden rows and columns are always left out in this stub. C1FlexGrid includes
                ' them unless the VisibleOnly file flag is passed.
                If _rows(r).Visible Then rows.Add(r)
            Next
            For c As Integer = If(withFixed, 0, _cols.Fixed) To _cols.Count - 1
                If _cols(c).Visible Then cols.Add(c)
            Next
        End Sub

        ''' <summary>Writes the cells as comma- or tab-separated text.</summary>
        Public Sub SaveGrid(fileName As String, format As FileFormatEnum, flags As FileFlags, encoding As Encoding)
            Dim rows As List(Of Integer) = Nothing, cols As List(Of Integer) = Nothing
            SaveRange(flags, rows, cols)
            Dim sep As String = If(format = FileFormatEnum.TextTab, vbTab, ",")
            Using w As New StreamWriter(fileName, False, encoding)
                For Each r As Integer In rows
                    w.WriteLine(String.Join(sep, cols.Select(Function(c)
                                                                 Dim s As String = GetDataDisplay(r, c)
                                                                 If s.IndexOfAny((sep & """" & vbCr & vbLf).ToCharArray()) >= 0 Then s = """" & s.Replace("""", """""") & """"
                                                                 Return s
                                                             End Function)))
                Next
            End Using
        End Sub

        Public Sub SaveExcel(fileName As String, flags As FileFlags)
            SaveExcel(fileName, "", flags)
        End Sub

        Public Sub SaveExcel(fileName As String, sheetName As String, flags As FileFlags, ps As PrinterSettings)
            ' The printer settings are ignored in this stub. C1FlexGrid uses them for the saved
            ' sheet's page setup.
            SaveExcel(fileName, sheetName, flags)
        End Sub

        ''' <summary>
        ''' Writes the cells to an Excel book (.xlsx with OpenXml or that extension, else .xls). A sheet name given for a
        ''' book that exists adds that sheet to it (replacing one of the same name).
        ''' </summary>
        Public Sub SaveExcel(fileName As String, sheetName As String, flags As FileFlags)
            Dim book As IWorkbook = Nothing
            If sheetName <> "" AndAlso File.Exists(fileName) Then
                Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read)
                    book = WorkbookFactory.Create(fs)
                End Using
            End If
            If book Is Nothing Then book = If((flags And FileFlags.OpenXml) <> 0 OrElse Path.GetExtension(fileName).ToLowerInvariant() = ".xlsx", CType(New NPOI.XSSF.UserModel.XSSFWorkbook(), IWorkbook), New NPOI.HSSF.UserModel.HSSFWorkbook())
            Dim name As String = WorkbookUtil.CreateSafeSheetName(If(sheetName = "", "Sheet1", sheetName))
            If book.GetSheet(name) IsNot Nothing Then book.RemoveSheetAt(book.GetSheetIndex(name))
            Dim sheet As ISheet = book.CreateSheet(name)
            Dim rows As List(Of Integer) = Nothing, cols As List(Of Integer) = Nothing
            SaveRange(flags, rows, cols)
            For i As Integer = 0 To rows.Count - 1
                Dim xr As IRow = sheet.CreateRow(i)
                For j As Integer = 0 To cols.Count - 1
                    Dim v As Object = ValueOf(_rows(rows(i)), _cols(cols(j)))
                    If v Is Nothing OrElse IsDBNull(v) Then Continue For
                    Dim cell As ICell = xr.CreateCell(j)
                    If IsNumber(v) AndAlso (flags And FileFlags.AsDisplayed) = 0 Then
                        cell.SetCellValue(CDbl(v))
                    ElseIf TypeOf v Is Boolean Then
                        cell.SetCellValue(CBool(v))
                    Else
                        cell.SetCellValue(GetDataDisplay(rows(i), cols(j)))
                    End If
                Next
            Next
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                book.Write(fs)
            End Using
        End Sub

        ''' <summary>Writes the layout and the cells (with their types) to an XML file that ReadXml reads back.</summary>
        Public Sub WriteXml(fileName As String)
            ' Only the column names, captions, widths and visibility, the row visibility, the node
            ' levels and the cell values are written here. C1FlexGrid's WriteXml also saves the
            ' grid's formatting.
            Dim x As New XElement("Grid", New XAttribute("RowsFixed", _rows.Fixed), New XAttribute("ColsFixed", _cols.Fixed))
            For c As Integer = 0 To _cols.Count - 1
                Dim cl As Column = _cols(c)
                x.Add(New XElement("Col", New XAttribute("Name", cl.Name), New XAttribute("Caption", cl.Caption), New XAttribute("Width", cl.Width), New XAttribute("Visible", cl.Visible)))
            Next
            For r As Integer = 0 To _rows.Count - 1
                Dim xr As New XElement("Row", New XAttribute("Visible", _rows(r).Visible))
                If _rows(r).IsNode Then xr.Add(New XAttribute("Level", _rows(r).OwnNode.Level))
                For c As Integer = 0 To _cols.Count - 1
                    Dim v As Object = ValueOf(_rows(r), _cols(c))
                    xr.Add(If(v Is Nothing, New XElement("C"), New XElement("C", New XAttribute("Type", v.GetType().FullName), Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))))
                Next
                x.Add(xr)
            Next
            x.Save(fileName)
        End Sub

        ''' <summary>Makes this grid, unbound, a copy of the one WriteXml wrote.</summary>
        Public Sub ReadXml(fileName As String)
            Dim x As XElement = XElement.Load(fileName)
            DataSource = Nothing
            Dim xc As List(Of XElement) = x.Elements("Col").ToList()
            Dim xr As List(Of XElement) = x.Elements("Row").ToList()
            Cols = New ColumnCollection(xc.Count, CInt(x.@ColsFixed))
            Rows = New RowCollection(xr.Count, CInt(x.@RowsFixed)) With {.DefaultSize = _rows.DefaultSize}
            For c As Integer = 0 To xc.Count - 1
                _cols(c).Name = xc(c).@Name
                _cols(c).Caption = xc(c).@Caption
                _cols(c).Width = CInt(xc(c).@Width)
                _cols(c).Visible = CBool(xc(c).@Visible)
            Next
            For r As Integer = 0 To xr.Count - 1
                Dim rw As Row = _rows(r)
                rw.Visible = CBool(xr(r).@Visible)
                If xr(r).@Level IsNot Nothing Then rw.OwnNode = New Node(rw, CInt(xr(r).@Level))
                Dim cells As List(Of XElement) = xr(r).Elements("C").ToList()
                For c As Integer = 0 To cells.Count - 1
                    Dim t As String = cells(c).@Type
                    If t Is Nothing Then Continue For
                    rw.Values(_cols(c)) = If(t = GetType(DBNull).FullName, DBNull.Value, Convert.ChangeType(cells(c).Value, Type.GetType(t), Globalization.CultureInfo.InvariantCulture))
                Next
            Next
            OnLayoutChanged()
        End Sub
    End Class
End Namespace
