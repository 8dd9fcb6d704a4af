' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRCrossBandLine (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>A line spanning bands.</summary>
    Public Class XRCrossBandLine
        Inherits XRCrossBandControl

        Public Sub New()
        End Sub

        Public Property LineStyle As System.Drawing.Drawing2D.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
    End Class

End Namespace
