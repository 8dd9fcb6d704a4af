' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.ColumnViewOptionsSelection (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>Selection rules of a view.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ColumnViewOptionsSelection

        Public Property MultiSelect As Boolean
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property EnableAppearanceHideSelection As Boolean = True
    End Class

End Namespace
