' Stands in for the DevExpress type DevExpress.Export.ExportSettings (plain stand-in written from the program's calls).
Namespace DevExpress.Export

    ''' <summary>Process-wide export settings.</summary>
    Public NotInheritable Class ExportSettings
        Private Sub New()
        End Sub

        ''' <summary>Whether exports keep the data (DataAware) or what is shown (WYSIWYG).</summary>
        Public Shared Property DefaultExportType As ExportType = ExportType.Default
    End Class

End Namespace
