' Stands in for the DevExpress type DevExpress.XtraScheduler.AppointmentDependencyStorage (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraScheduler

    ''' <summary>The links between appointments (which one follows which).</summary>
    Public Class AppointmentDependencyStorage
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Mappings As New AppointmentDependencyMappingInfo()
    End Class

End Namespace
