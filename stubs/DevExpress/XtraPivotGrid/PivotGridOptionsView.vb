' Stands in for the DevExpress type DevExpress.XtraPivotGrid.PivotGridOptionsView (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraPivotGrid

    ''' <summary>Which totals and headers a pivot grid shows.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class PivotGridOptionsView
        Public Property ShowRowGrandTotals As Boolean = True
        Public Property ShowRowGrandTotalHeader As Boolean = True
        Public Property ShowRowTotals As Boolean = True
        Public Property ShowColumnGrandTotals As Boolean = True
        Public Property ShowColumnTotals As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDataHeaders As Boolean = True
        Public Property ShowFilterHeaders As Boolean = True
        Public Property ShowRowHeaders As Boolean = True
    End Class

End Namespace
