' Stands in for the DevExpress type DevExpress.DashboardCommon.DashboardPrintingOptions (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardCommon

    ''' <summary>Page settings of a dashboard's printing and PDF export.</summary>
    Public Class DashboardPrintingOptions
        Public Property PageLayout As DashboardExportPageLayout = DashboardExportPageLayout.Portrait
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.A4
        Public Property DashboardStatePosition As DashboardStateExportPosition = DashboardStateExportPosition.Below
        Public Property ExportFilters As Boolean
        Public Property Title As String = ""
    End Class

End Namespace
