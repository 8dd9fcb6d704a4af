' Stands in for the DevExpress type DevExpress.XtraScheduler.AppointmentDependencyMappingInfo (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    ''' <summary>Which data members hold a dependency's two appointment ids.</summary>
    Public Class AppointmentDependencyMappingInfo
        Public Property ParentId As String = ""
        Public Property DependentId As String = ""
        Public Property Type As String = ""
    End Class

End Namespace
