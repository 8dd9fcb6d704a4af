' Stands in for the DevExpress type DevExpress.XtraReports.UI.GroupFieldCollection (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Group or sort fields of a band, outermost first.</summary>
    Public Class GroupFieldCollection
        Inherits System.Collections.ObjectModel.Collection(Of GroupField)

        Public Sub AddRange(fields As IEnumerable(Of GroupField))
            For Each f In fields
                Add(f)
            Next
        End Sub
    End Class

End Namespace
