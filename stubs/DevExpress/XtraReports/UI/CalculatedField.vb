' Stands in for the DevExpress type DevExpress.XtraReports.UI.CalculatedField (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>A field computed from an expression over the current row; bindings and expressions name it like a column.</summary>
    Public Class CalculatedField
        Inherits System.ComponentModel.Component

        Public Sub New()
        End Sub

        Public Sub New(dataMember As String, expression As String)
            Me.DataMember = dataMember
            Me.Expression = expression
        End Sub

        Public Property Name As String = ""
        Public Property DisplayName As String = ""
        Public Property Expression As String = ""
        Public Property FieldType As FieldType = FieldType.None
        Public Property DataMember As String = ""
        Public Property DataSource As Object
    End Class

End Namespace
