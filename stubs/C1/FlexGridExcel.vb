' Stands in for the ComponentOne C1FlexGrid control (C1.Win.C1FlexGrid.C1FlexGrid): SaveExcel and LoadExcel,
' handed on to NPOI (.xls through HSSF, .xlsx through XSSF, chosen by the file's extension).
Imports System.IO
Imports NPOI.SS.UserModel

Namespace C1.Win.C1FlexGrid

    Partial Public Class C1FlexGrid

        ''' <summary>Writes the grid to the first sheet of a new workbook. IncludeFixedCells adds the fixed rows/columns,
        ''' VisibleOnly (or VisualOnly) leaves out hidden rows/columns, AsDisplayed writes the formatted text. Throws on I/O failure.</summary>
        Public Sub SaveExcel(fileName As String, flags As FileFlags)
            ' IncludeMergedRanges is never read here, so merged cells come out unmerged; the
            ' ComponentOne grid writes merged ranges as merged sheet regions when that flag is
            ' set.
            Dim withFixed = (flags And FileFlags.IncludeFixedCells) <> 0
            Dim visibleOnly = (flags And (FileFlags.VisibleOnly Or FileFlags.VisualOnly)) <> 0
            Dim asDisplayed = (flags And FileFlags.AsDisplayed) <> 0
            Dim wb As IWorkbook = If(Path.GetExtension(fileName).Equals(".xls", StringComparison.OrdinalIgnoreCase), New NPOI.HSSF.UserModel.HSSFWorkbook(), DirectCast(New NPOI.XSSF.UserModel.XSSFWorkbook(), IWorkbook))
            Dim sheet = wb.CreateSheet("Sheet1")
            ' Only values, one date format and column widths reach the sheet; the grid's colours,
            ' fonts and alignment are not exported, unlike the ComponentOne SaveExcel, which
            ' writes cell formatting as well.
            Dim dateStyle = wb.CreateCellStyle()
            dateStyle.DataFormat = wb.CreateDataFormat().GetFormat("yyyy-mm-dd hh:mm:ss")
            Dim cols = Enumerable.Range(0, _cols.Count).Where(Function(c) (withFixed OrElse c >= _cols.Fixed) AndAlso (Not visibleOnly OrElse _cols.List(c).Visible)).ToList()
            Dim outRow = 0
            For r = 0 To _rows.Count - 1
                If (Not withFixed AndAlso r < _rows.Fixed) OrElse (visibleOnly AndAlso Not _rows.List(r).Visible) Then Continue For
                Dim xr = sheet.CreateRow(outRow)
                For k = 0 To cols.Count - 1
                    Dim v = If(asDisplayed OrElse r < _rows.Fixed, DisplayText(r, cols(k)), CellValue(_rows.List(r), _cols.List(cols(k))))
                    If v Is Nothing OrElse TypeOf v Is DBNull OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then Continue For
                    Dim cell = xr.CreateCell(k)
                    If TypeOf v Is Boolean Then
                        cell.SetCellValue(CBool(v))
                    ElseIf TypeOf v Is DateTime Then
                        cell.SetCellValue(CDate(v))
                        cell.CellStyle = dateStyle
                    ElseIf TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then
                        cell.SetCellValue(Convert.ToDouble(v))
                    Else
                        cell.SetCellValue(v.ToString())
                    End If
                Next
                outRow += 1
            Next
            For k = 0 To cols.Count - 1
                sheet.SetColumnWidth(k, Math.Min(255 * 256, _cols.List(cols(k)).Width * 256 \ 7))
            Next
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                wb.Write(fs)
            End Using
        End Sub

        ''' <summary>Loads the first sheet of an .xls or .xlsx file into the (unbound) grid, cell A1 at (0, 0); the first row becomes the header.</summary>
        Public Sub LoadExcel(fileName As String)
            Dim wb As IWorkbook
            Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                wb = WorkbookFactory.Create(fs)
            End Using
            Dim sheet = wb.GetSheetAt(0)
            DataSource = Nothing
            Dim nRows = Math.Max(sheet.LastRowNum + 1, _rows.Fixed), nCols = 0
            For r = 0 To sheet.LastRowNum
                Dim xr = sheet.GetRow(r)
                If xr IsNot Nothing Then nCols = Math.Max(nCols, CInt(xr.LastCellNum))
            Next
            _rows.Count = 0
            _rows.Count = nRows
            _cols.Count = 0
            _cols.Count = Math.Max(nCols, _cols.Fixed)
            For r = 0 To sheet.LastRowNum
                Dim xr = sheet.GetRow(r)
                If xr Is Nothing Then Continue For
                For c = 0 To xr.LastCellNum - 1
                    Dim cell = xr.GetCell(c)
                    If cell Is Nothing Then Continue For
                    Dim v = CellObject(cell, cell.CellType)
                    If v Is Nothing Then Continue For
                    If r = 0 AndAlso _rows.Fixed > 0 Then _cols.List(c).Caption = v.ToString() Else _rows.List(r).Values(_cols.List(c)) = v
                Next
            Next
            StructureChanged()
        End Sub

        Private Shared Function CellObject(cell As ICell, t As CellType) As Object
            Select Case t
                Case CellType.Numeric
                    If DateUtil.IsCellDateFormatted(cell) Then Return cell.DateCellValue
                    Return cell.NumericCellValue
                Case CellType.String : Return cell.StringCellValue
                Case CellType.Boolean : Return cell.BooleanCellValue
                Case CellType.Formula : Return CellObject(cell, cell.CachedFormulaResultType)
            End Select
            Return Nothing
        End Function
    End Class
End Namespace
