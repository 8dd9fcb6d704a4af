' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRTableCell (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>A cell of a table row; its width is its Weight's share of the row.</summary>
    Public Class XRTableCell
        Inherits XRLabel

        Public Sub New()
        End Sub

        Public Property Weight As Double = 1
        Public Property RowSpan As Integer = 1
    End Class

End Namespace
