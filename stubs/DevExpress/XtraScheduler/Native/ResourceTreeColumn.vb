' Stands in for the DevExpress type DevExpress.XtraScheduler.Native.ResourceTreeColumn (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.Native

    ''' <summary>A column of the scheduler's resource tree.</summary>
    Public Class ResourceTreeColumn
        Inherits DevExpress.XtraTreeList.Columns.TreeListColumn
    End Class

End Namespace
