' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.GridOptionsSelection (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>Selection options of a grid view.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class GridOptionsSelection
        Inherits DevExpress.XtraGrid.Views.Base.ColumnViewOptionsSelection

        Public Property MultiSelectMode As GridMultiSelectMode = GridMultiSelectMode.RowSelect
        Public Property CheckBoxSelectorColumnWidth As Integer = 30
        Public Property ShowCheckBoxSelectorInColumnHeader As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property UseIndicatorForSelection As Boolean = True
    End Class

End Namespace
