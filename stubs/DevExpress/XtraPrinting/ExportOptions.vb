' Stands in for the DevExpress type DevExpress.XtraPrinting.ExportOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    ''' <summary>Export settings of a printing system.</summary>
    Public Class ExportOptions
        Public ReadOnly Property PrintPreview As New PrintPreviewExportOptions()
        Public ReadOnly Property Email As New EmailOptions()
    End Class

End Namespace
