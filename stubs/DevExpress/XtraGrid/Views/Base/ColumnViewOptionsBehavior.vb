' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>Whether the view's cells can be edited and how editors open.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ColumnViewOptionsBehavior

        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property EditorShowMode As DevExpress.Utils.EditorShowMode = DevExpress.Utils.EditorShowMode.Default
        Public Property AutoPopulateColumns As Boolean = True
        Public Property AllowAddRows As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property AllowDeleteRows As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property FocusLeaveOnTab As Boolean
        Public Property ImmediateUpdateRowPosition As Boolean = True
    End Class

End Namespace
