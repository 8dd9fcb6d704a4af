' Stands in for the DevExpress type DevExpress.XtraReports.UI.XtraReportPreviewExtensions (plain stand-in written from the program's calls).
Imports System.Runtime.CompilerServices

Namespace DevExpress.XtraReports.UI

    ''' <summary>Preview helpers callable on any report.</summary>
    Public Module XtraReportPreviewExtensions

        <Extension()>
        Public Sub ShowPreviewDialog(report As XtraReport)
            report.ShowPreviewDialog()
        End Sub

        <Extension()>
        Public Sub ShowRibbonPreviewDialog(report As XtraReport)
            report.ShowPreviewDialog()
        End Sub

        <Extension()>
        Public Sub ShowRibbonPreview(report As XtraReport)
            report.ShowRibbonPreview()
        End Sub
    End Module

End Namespace
