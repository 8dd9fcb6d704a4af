' Stands in for the DevExpress type DevExpress.XtraReports.UI.SubBand (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>A band printed right after its parent band.</summary>
    Public Class SubBand
        Inherits Band

        Public Sub New()
        End Sub
    End Class

End Namespace
