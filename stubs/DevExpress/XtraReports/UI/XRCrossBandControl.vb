' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRCrossBandControl (plain stand-in written from the program's calls).
Imports DevExpress.Utils

Namespace DevExpress.XtraReports.UI

    ''' <summary>A frame or line spanning from one band to another; the text document draws none.</summary>
    Public Class XRCrossBandControl
        Inherits XRControl

        Public Sub New()
        End Sub

        Public Property StartBand As Band
        Public Property EndBand As Band
        Public Property StartPointFloat As PointFloat
        Public Property EndPointFloat As PointFloat
    End Class

End Namespace
