' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRCrossBandControlCollection (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>The cross-band controls of a report.</summary>
    Public Class XRCrossBandControlCollection
        Inherits System.Collections.ObjectModel.Collection(Of XRCrossBandControl)

        Public Sub AddRange(controls As IEnumerable(Of XRCrossBandControl))
            For Each c In controls
                Add(c)
            Next
        End Sub
    End Class

End Namespace
