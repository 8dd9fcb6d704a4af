' Stands in for the DevExpress type DevExpress.XtraGrid.OptionsLayoutGrid (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid

    ''' <summary>What a grid view's layout save/restore covers.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsLayoutGrid
        Inherits DevExpress.Utils.OptionsLayoutBase

        Public Property StoreAllOptions As Boolean
        Public Property StoreAppearance As Boolean
        Public Property StoreDataSettings As Boolean = True
        Public Property StoreVisualOptions As Boolean = True
        Public Property StoreFormatRules As Boolean
    End Class

End Namespace
