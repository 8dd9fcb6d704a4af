' Stands in for the DevExpress type DevExpress.XtraGrid.Views.WinExplorer.WinExplorerViewColumns (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.WinExplorer

    ''' <summary>Which columns give an explorer item its text, check box, group, description and picture.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class WinExplorerViewColumns
        Public Property TextColumn As GridColumn
        Public Property CheckBoxColumn As GridColumn
        Public Property GroupColumn As GridColumn
        Public Property DescriptionColumn As GridColumn
        Public Property SmallImageColumn As GridColumn
        Public Property MediumImageColumn As GridColumn
        Public Property LargeImageColumn As GridColumn
        Public Property ExtraLargeImageColumn As GridColumn
    End Class

End Namespace
