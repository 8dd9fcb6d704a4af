' Stands in for the DevExpress type DevExpress.XtraReports.UI.TopMarginBand (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>The top margin of each page.</summary>
    Public Class TopMarginBand
        Inherits Band

        Public Sub New()
        End Sub
    End Class

End Namespace
