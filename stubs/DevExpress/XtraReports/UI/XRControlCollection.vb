' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRControlCollection (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>The controls a band or container holds; adding a control makes the owner its parent.</summary>
    Public Class XRControlCollection
        Inherits System.Collections.ObjectModel.Collection(Of XRControl)

        Private ReadOnly _owner As XRControl

        Public Sub New(owner As XRControl)
            _owner = owner
        End Sub

        Public Sub AddRange(controls As IEnumerable(Of XRControl))
            For Each c In controls
                Add(c)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As XRControl
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As XRControl)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Parent = _owner
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As XRControl)
            MyBase.SetItem(index, item)
            If item IsNot Nothing Then item.Parent = _owner
        End Sub
    End Class

End Namespace
