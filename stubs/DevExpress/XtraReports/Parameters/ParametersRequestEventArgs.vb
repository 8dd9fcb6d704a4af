' Stands in for the DevExpress type DevExpress.XtraReports.Parameters.ParametersRequestEventArgs (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.Parameters

    ''' <summary>Arguments of a report's parameter request: the parameters shown to the user.</summary>
    Public Class ParametersRequestEventArgs
        Inherits EventArgs

        Public Sub New(parameters As IEnumerable(Of Parameter))
            Me.Parameters = parameters.ToArray()
        End Sub

        Public ReadOnly Property Parameters As Parameter()
    End Class

End Namespace
