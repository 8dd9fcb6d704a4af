' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRTableRow (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraReports.UI

    ''' <summary>A row of a table; its height is its Weight's share of the table.</summary>
    Public Class XRTableRow
        Inherits XRControl

        Private _cells As XRTableCellCollection

        Public Sub New()
        End Sub

        Public Property Weight As Double = 1

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Cells As XRTableCellCollection
            Get
                If _cells Is Nothing Then _cells = New XRTableCellCollection(Me)
                Return _cells
            End Get
        End Property
    End Class

End Namespace
