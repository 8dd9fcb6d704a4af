' Stands in for the DevExpress type DevExpress.XtraScheduler.ResourceMappingInfo (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    ''' <summary>Which data members hold a resource's fields.</summary>
    Public Class ResourceMappingInfo
        Public Property Id As String = ""
        Public Property Caption As String = ""
        Public Property Color As String = ""
        Public Property ParentId As String = ""
        Public Property Image As String = ""
    End Class

End Namespace
