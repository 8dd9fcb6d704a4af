' Stands in for the DevExpress type DevExpress.Spreadsheet.CsvExportOptions (plain stand-in written from the program's calls).
Namespace DevExpress.Spreadsheet

    ''' <summary>How a sheet is written as CSV: separator and encoding.</summary>
    Public Class CsvExportOptions
        Public Property ValueSeparator As Char = ","c
        Public Property Encoding As Text.Encoding = Text.Encoding.UTF8
    End Class

End Namespace
