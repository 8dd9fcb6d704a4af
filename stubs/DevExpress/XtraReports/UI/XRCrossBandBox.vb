' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRCrossBandBox (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>A box spanning bands.</summary>
    Public Class XRCrossBandBox
        Inherits XRCrossBandControl

        Public Sub New()
        End Sub
    End Class

End Namespace
