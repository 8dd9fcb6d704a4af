' Stands in for the DevExpress type DevExpress.XtraScheduler.ResourceStorage (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraScheduler

    ''' <summary>The resources of a scheduler: rows of a data source read through mappings.</summary>
    Public Class ResourceStorage
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Mappings As New ResourceMappingInfo()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CustomFieldMappings As New ResourceCustomFieldMappingCollection()
    End Class

End Namespace
