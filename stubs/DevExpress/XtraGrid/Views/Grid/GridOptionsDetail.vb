' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.GridOptionsDetail (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>Master-detail options of a grid view.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class GridOptionsDetail

        Public Property EnableMasterViewMode As Boolean = True
        Public Property ShowDetailTabs As Boolean = True
        Public Property AllowExpandEmptyDetails As Boolean
    End Class

End Namespace
