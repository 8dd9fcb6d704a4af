' Stands in for the DevExpress type DevExpress.XtraScheduler.AppointmentStorage (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraScheduler

    ''' <summary>The appointments of a scheduler: rows of a data source read through mappings.</summary>
    Public Class AppointmentStorage
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property CommitIdToDataSource As Boolean = True
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Mappings As New AppointmentMappingInfo()
    End Class

End Namespace
