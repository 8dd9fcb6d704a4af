' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRSubreport (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Prints another report's lines at its place.</summary>
    Public Class XRSubreport
        Inherits XRControl

        Public Sub New()
        End Sub

        Public Property ReportSource As XtraReport
        Public Property ReportSourceUrl As String = ""
        Public Property GenerateOwnPages As Boolean
    End Class

End Namespace
