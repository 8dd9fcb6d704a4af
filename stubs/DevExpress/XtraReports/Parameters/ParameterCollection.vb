' Stands in for the DevExpress type DevExpress.XtraReports.Parameters.ParameterCollection (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.Parameters

    ''' <summary>The parameters of a report, found by name (case-insensitive); Nothing for a name not there.</summary>
    Public Class ParameterCollection
        Inherits System.Collections.ObjectModel.Collection(Of Parameter)

        Public Sub AddRange(items As IEnumerable(Of Parameter))
            For Each p In items
                Add(p)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As Parameter
            Get
                Return Me.FirstOrDefault(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Function GetByName(name As String) As Parameter
            Return Item(name)
        End Function
    End Class

End Namespace
