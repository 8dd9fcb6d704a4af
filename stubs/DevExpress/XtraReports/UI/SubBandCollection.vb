' Stands in for the DevExpress type DevExpress.XtraReports.UI.SubBandCollection (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>The sub-bands of a band.</summary>
    Public Class SubBandCollection
        Inherits System.Collections.ObjectModel.Collection(Of SubBand)

        Private ReadOnly _owner As Band

        Public Sub New(owner As Band)
            _owner = owner
        End Sub

        Public Sub AddRange(bands As IEnumerable(Of SubBand))
            For Each b In bands
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As SubBand)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Parent = _owner
        End Sub
    End Class

End Namespace
