' Stands in for the DevExpress type DevExpress.XtraReports.UI.PageHeaderBand (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Printed at the top of each page.</summary>
    Public Class PageHeaderBand
        Inherits Band

        Public Sub New()
        End Sub
    End Class

End Namespace
