' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.GridOptionsPrint (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>Print and export options of a grid view.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class GridOptionsPrint

        Public Property AutoWidth As Boolean = True
        Public Property PrintFilterInfo As Boolean
        Public Property PrintHeader As Boolean = True
        Public Property PrintFooter As Boolean = True
        Public Property ExpandAllDetails As Boolean
    End Class

End Namespace
