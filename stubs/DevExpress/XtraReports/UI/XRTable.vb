' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRTable (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraReports.UI

    ''' <summary>A table of rows and cells, printed one text line per row.</summary>
    Public Class XRTable
        Inherits XRControl
        Implements ISupportInitialize

        Private _rows As XRTableRowCollection

        Public Sub New()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Rows As XRTableRowCollection
            Get
                If _rows Is Nothing Then _rows = New XRTableRowCollection(Me)
                Return _rows
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
