' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRTableRowCollection (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>The rows of a table.</summary>
    Public Class XRTableRowCollection
        Inherits System.Collections.ObjectModel.Collection(Of XRTableRow)

        Private ReadOnly _owner As XRTable

        Public Sub New(owner As XRTable)
            _owner = owner
        End Sub

        Public Sub AddRange(rows As IEnumerable(Of XRTableRow))
            For Each r In rows
                Add(r)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As XRTableRow)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Parent = _owner
        End Sub
    End Class

End Namespace
