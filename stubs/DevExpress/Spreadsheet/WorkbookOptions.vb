' Stands in for the DevExpress type DevExpress.Spreadsheet.WorkbookOptions (plain stand-in written from the program's calls).
Namespace DevExpress.Spreadsheet

    ''' <summary>Options of a workbook.</summary>
    Public Class WorkbookOptions
        Public ReadOnly Property Export As New WorkbookExportOptions()
    End Class

End Namespace
