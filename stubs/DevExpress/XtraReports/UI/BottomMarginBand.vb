' Stands in for the DevExpress type DevExpress.XtraReports.UI.BottomMarginBand (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>The bottom margin of each page.</summary>
    Public Class BottomMarginBand
        Inherits Band

        Public Sub New()
        End Sub
    End Class

End Namespace
