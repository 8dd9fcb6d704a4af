' Stands in for the DevExpress type DevExpress.XtraReports.UI.BandCollection (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>The bands of a report; adding one makes the report its parent.</summary>
    Public Class BandCollection
        Inherits System.Collections.ObjectModel.Collection(Of Band)

        Private ReadOnly _owner As XRControl

        Public Sub New(owner As XRControl)
            _owner = owner
        End Sub

        Public Sub AddRange(bands As IEnumerable(Of Band))
            For Each b In bands
                Add(b)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As Band
            Get
                Return Me.FirstOrDefault(Function(b) String.Equals(b.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As Band)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Parent = _owner
        End Sub
    End Class

End Namespace
