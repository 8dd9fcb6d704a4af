' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRPictureBox (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>A picture; the text document keeps no image, so it prints nothing.</summary>
    Public Class XRPictureBox
        Inherits XRControl

        Public Sub New()
        End Sub

        Public Property Image As System.Drawing.Image
        Public Property ImageUrl As String = ""
        Public Property Sizing As DevExpress.XtraPrinting.ImageSizeMode = DevExpress.XtraPrinting.ImageSizeMode.Normal

        Friend Overrides Function GetPrintText(renderer As ReportRenderer) As String
            Return ""
        End Function
    End Class

End Namespace
