' Stand-in for Infragistics' WinForms suite (commercial, not served here): the grid's Excel export,
' written with the Open XML SDK.
Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Spreadsheet

Namespace Documents.Excel

    Public Enum WorkbookFormat
        Excel2007
    End Enum

End Namespace

Namespace Win.UltraWinGrid.ExcelExport

    Public Class UltraGridExcelExporter

        ''' <summary>
        ''' Writes the grid's shown columns, headed by their captions, and its shown rows, in their
        ''' order on screen, to the first sheet of an .xlsx workbook.
        ''' </summary>
        Public Sub Export(grid As UltraGrid, fileName As String, format As Documents.Excel.WorkbookFormat)
            Dim view = grid.DisplayLayout.Bands(0).GridView
            Dim columns = view.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim data As New SheetData()
            data.Append(newRow(columns.Select(Function(c) CObj(c.HeaderText))))
            For Each gridRow As DataGridViewRow In view.Rows
                data.Append(newRow(columns.Select(Function(c) gridRow.Cells(c.Index).Value)))
            Next
            Using document = SpreadsheetDocument.Create(fileName, DocumentFormat.OpenXml.SpreadsheetDocumentType.Workbook)
                Dim workbookPart = document.AddWorkbookPart()
                workbookPart.Workbook = New Workbook()
                Dim sheetPart = workbookPart.AddNewPart(Of WorksheetPart)()
                sheetPart.Worksheet = New Worksheet(data)
                workbookPart.Workbook.AppendChild(New Sheets()).Append(
                    New Sheet With {.Id = workbookPart.GetIdOfPart(sheetPart), .SheetId = 1UI, .Name = "Sheet1"})
            End Using
        End Sub

        Private Shared Function newRow(values As IEnumerable(Of Object)) As Row
            Dim row As New Row()
            For Each value In values
                If TypeOf value Is Integer OrElse TypeOf value Is Decimal OrElse TypeOf value Is Double Then
                    row.Append(New Cell With {.DataType = CellValues.Number, .CellValue = New CellValue(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))})
                Else
                    row.Append(New Cell With {.DataType = CellValues.InlineString, .InlineString = New InlineString(New Text(Convert.ToString(value)))})
                End If
            Next
            Return row
        End Function
    End Class

End Namespace
