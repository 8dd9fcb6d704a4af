' Stands in for the DevExpress type DevExpress.Export.ExportType (plain stand-in written from the program's calls).
Namespace DevExpress.Export

    Public Enum ExportType
        [Default] = 0
        DataAware = 1
        WYSIWYG = 2
    End Enum

End Namespace
