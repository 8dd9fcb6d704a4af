' Stands in for the DevExpress type DevExpress.XtraReports.UI.DetailBand (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraReports.UI

    ''' <summary>The band printed once per data row.</summary>
    Public Class DetailBand
        Inherits Band

        Public Sub New()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property SortFields As New GroupFieldCollection()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property MultiColumn As New MultiColumn()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property HierarchyPrintOptions As New HierarchyPrintOptions()
        Public Property KeepTogetherWithDetailReports As Boolean
    End Class

End Namespace
