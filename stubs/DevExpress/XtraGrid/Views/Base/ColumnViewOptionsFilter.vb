' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.ColumnViewOptionsFilter (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>Filter options of a view.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ColumnViewOptionsFilter

        Public Property UseNewCustomFilterDialog As Boolean
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowColumnMRUFilterList As Boolean = True
        Public Property AllowMRUFilterList As Boolean = True
    End Class

End Namespace
