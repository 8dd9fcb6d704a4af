' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.GridOptionsBehavior (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>Behaviour options of a grid view.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class GridOptionsBehavior
        Inherits DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior

        Public Property AllowIncrementalSearch As Boolean
        Public Property AutoExpandAllGroups As Boolean
        Public Property AllowFixedGroups As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
    End Class

End Namespace
