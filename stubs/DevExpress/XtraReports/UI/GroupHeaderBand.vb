' Stands in for the DevExpress type DevExpress.XtraReports.UI.GroupHeaderBand (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraReports.UI

    ''' <summary>Printed when the value of its group fields changes; Level 0 is nearest the detail.</summary>
    Public Class GroupHeaderBand
        Inherits Band

        Public Sub New()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property GroupFields As New GroupFieldCollection()
        Public Property Level As Integer
        Public Property GroupUnion As GroupUnion = GroupUnion.None
        Public Property RepeatEveryPage As Boolean
    End Class

End Namespace
