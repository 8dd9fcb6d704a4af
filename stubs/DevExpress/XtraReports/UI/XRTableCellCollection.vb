' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRTableCellCollection (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>The cells of a table row.</summary>
    Public Class XRTableCellCollection
        Inherits System.Collections.ObjectModel.Collection(Of XRTableCell)

        Private ReadOnly _owner As XRTableRow

        Public Sub New(owner As XRTableRow)
            _owner = owner
        End Sub

        Public Sub AddRange(cells As IEnumerable(Of XRTableCell))
            For Each c In cells
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As XRTableCell)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Parent = _owner
        End Sub
    End Class

End Namespace
