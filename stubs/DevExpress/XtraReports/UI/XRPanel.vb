' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRPanel (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>A container whose controls are placed relative to it.</summary>
    Public Class XRPanel
        Inherits XRControl

        Public Sub New()
        End Sub
    End Class

End Namespace
