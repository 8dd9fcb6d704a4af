' Stands in for the DevExpress type DevExpress.XtraTreeList.TreeListOptionsBehavior (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraTreeList

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class TreeListOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

End Namespace
