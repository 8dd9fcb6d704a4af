' Stands in for the DevExpress type DevExpress.XtraReports.UI.ReportFooterBand (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Printed once after the rows.</summary>
    Public Class ReportFooterBand
        Inherits Band

        Public Sub New()
        End Sub
    End Class

End Namespace
