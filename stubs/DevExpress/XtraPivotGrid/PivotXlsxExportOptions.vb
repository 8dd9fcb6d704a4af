' Stands in for the DevExpress type DevExpress.XtraPivotGrid.PivotXlsxExportOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPivotGrid

    ''' <summary>Options of a pivot grid's xlsx export (the stand-in writes the table as shown either way).</summary>
    Public Class PivotXlsxExportOptions
        Public Property ExportType As DevExpress.Export.ExportType = DevExpress.Export.ExportType.Default
        Public Property SheetName As String = ""
    End Class

End Namespace
