' Stands in for the DevExpress type DevExpress.XtraReports.UI.ReportHeaderBand (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Printed once before the rows.</summary>
    Public Class ReportHeaderBand
        Inherits Band

        Public Sub New()
        End Sub
    End Class

End Namespace
