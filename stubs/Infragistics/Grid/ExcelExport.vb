' Stand-in for the Infragistics grid's Excel exporter: writes the grid's shown columns and rows to a workbook
' file; the file format is handed on to NPOI (.xlsx for that extension, else the Excel 97-2003 .xls format).
Imports NPOI.SS.UserModel

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    Public Class UltraGridExcelExporter
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub Export(grid As UltraGrid, fileName As String)
            Dim book As IWorkbook
            If IO.Path.GetExtension(fileName).Equals(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                book = New NPOI.XSSF.UserModel.XSSFWorkbook()
            Else
                book = New NPOI.HSSF.UserModel.HSSFWorkbook()
            End If
            Dim sheet = book.CreateSheet("Sheet1")
            Dim bold = book.CreateCellStyle()
            Dim boldFont = book.CreateFont()
            boldFont.IsBold = True
            bold.SetFont(boldFont)
            Dim dateStyle = book.CreateCellStyle()
            dateStyle.DataFormat = book.CreateDataFormat().GetFormat("yyyy-mm-dd")

            Dim columns = grid.VisibleColumns()
            Dim header = sheet.CreateRow(0)
            For i = 0 To columns.Count - 1
                Dim cell = header.CreateCell(i)
                cell.SetCellValue(columns(i).Caption)
                cell.CellStyle = bold
            Next
            ' Rows come only from a bound DataTable, so any other data source gives a sheet with
            ' just the header row; the real exporter writes the rows of whatever the grid shows.
            If grid.RowView IsNot Nothing Then
                Dim r = 1
                For Each row As DataRowView In grid.RowView
                    Dim line = sheet.CreateRow(r)
                    For i = 0 To columns.Count - 1
                        Dim value = row(columns(i).ColumnName)
                        If IsDBNull(value) OrElse value Is Nothing Then Continue For
                        Dim cell = line.CreateCell(i)
                        If TypeOf value Is Date Then
                            cell.SetCellValue(CDate(value))
                            cell.CellStyle = dateStyle
                        ElseIf TypeOf value Is Boolean Then
                            cell.SetCellValue(CBool(value))
                        ElseIf Type.GetTypeCode(value.GetType()) >= TypeCode.SByte AndAlso Type.GetTypeCode(value.GetType()) <= TypeCode.Decimal Then
                            cell.SetCellValue(CDbl(value))
                        Else
                            cell.SetCellValue(Convert.ToString(value))
                        End If
                    Next
                    r += 1
                Next
            End If
            Using file = IO.File.Create(fileName)
                book.Write(file)
            End Using
        End Sub
    End Class

End Namespace
