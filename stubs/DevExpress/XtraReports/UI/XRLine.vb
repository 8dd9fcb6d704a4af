' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRLine (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>A drawn line, printed as dashes across its width.</summary>
    Public Class XRLine
        Inherits XRControl

        Public Sub New()
        End Sub

        Public Property LineStyle As System.Drawing.Drawing2D.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Public Property LineWidth As Single = 1
        Public Property LineDirection As Integer
    End Class

End Namespace
