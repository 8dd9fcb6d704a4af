' Stands in for the DevExpress type DevExpress.XtraScheduler.ResourceCustomFieldMappingCollection (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    ''' <summary>The extra resource fields of a storage.</summary>
    Public Class ResourceCustomFieldMappingCollection
        Inherits System.Collections.ObjectModel.Collection(Of ResourceCustomFieldMapping)
    End Class

End Namespace
