' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRLabel (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>A text element; with a Summary it prints an aggregate of its bound field.</summary>
    Public Class XRLabel
        Inherits XRControl

        Public Sub New()
        End Sub

        Public Property Summary As New XRSummary()
        Public Property Angle As Single
        Public Property AutoWidth As Boolean
        Public Property ProcessDuplicatesMode As Integer
    End Class

End Namespace
