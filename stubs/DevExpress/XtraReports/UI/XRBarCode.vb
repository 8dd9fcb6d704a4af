' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRBarCode (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>A bar code, printed as its encoded text between asterisks.</summary>
    Public Class XRBarCode
        Inherits XRControl

        Public Sub New()
        End Sub

        Public Property [Module] As Single = 1
        Public Property ShowText As Boolean = True
        Public Property AutoModule As Boolean
        Public Property Symbology As Object

        Friend Overrides Function GetPrintText(renderer As ReportRenderer) As String
            If String.IsNullOrEmpty(Text) Then Return ""
            Return "*" & Text & "*"
        End Function
    End Class

End Namespace
