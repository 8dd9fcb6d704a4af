' Stands in for the DevExpress type DevExpress.XtraPivotGrid.PivotGridFieldToolTips (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraPivotGrid

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class PivotGridFieldToolTips
        Public Property ValueText As String = ""
        Public Property HeaderText As String = ""
    End Class

End Namespace
