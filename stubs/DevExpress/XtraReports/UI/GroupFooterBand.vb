' Stands in for the DevExpress type DevExpress.XtraReports.UI.GroupFooterBand (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Printed after the rows of the group header of the same Level.</summary>
    Public Class GroupFooterBand
        Inherits Band

        Public Sub New()
        End Sub

        Public Property Level As Integer
        Public Property GroupUnion As Integer
        Public Property RepeatEveryPage As Boolean
    End Class

End Namespace
