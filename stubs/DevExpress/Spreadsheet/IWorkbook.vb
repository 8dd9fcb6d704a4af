' Stands in for the DevExpress type DevExpress.Spreadsheet.IWorkbook (plain stand-in written from the program's calls).
Namespace DevExpress.Spreadsheet

    ''' <summary>A spreadsheet document: loaded from .xlsx, .xls or .csv, saved as .xlsx, .xls or .csv.</summary>
    Public Interface IWorkbook
        Inherits IDisposable

        ReadOnly Property Options As WorkbookOptions
        Sub LoadDocument(fileName As String)
        Sub LoadDocument(fileName As String, format As DocumentFormat)
        Sub SaveDocument(fileName As String, format As DocumentFormat)
        ''' <summary>The cell texts of a sheet, row by row (empty rows kept as empty arrays).</summary>
        Function GetSheetTexts(sheetIndex As Integer) As IList(Of String())
    End Interface

End Namespace
