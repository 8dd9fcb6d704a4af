' Stands in for the DevExpress type DevExpress.Spreadsheet.WorkbookExportOptions (plain stand-in written from the program's calls).
Namespace DevExpress.Spreadsheet

    ''' <summary>Export options of a workbook.</summary>
    Public Class WorkbookExportOptions
        Public ReadOnly Property Csv As New CsvExportOptions()
    End Class

End Namespace
