' Stands in for the DevExpress type DevExpress.XtraReports.UI.PageFooterBand (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Printed at the bottom of each page.</summary>
    Public Class PageFooterBand
        Inherits Band

        Public Sub New()
        End Sub
    End Class

End Namespace
