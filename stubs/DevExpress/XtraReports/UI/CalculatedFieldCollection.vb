' Stands in for the DevExpress type DevExpress.XtraReports.UI.CalculatedFieldCollection (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>The calculated fields of a report, found by name.</summary>
    Public Class CalculatedFieldCollection
        Inherits System.Collections.ObjectModel.Collection(Of CalculatedField)

        Public Sub AddRange(fields As IEnumerable(Of CalculatedField))
            For Each f In fields
                Add(f)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As CalculatedField
            Get
                Return Me.FirstOrDefault(Function(f) String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

End Namespace
