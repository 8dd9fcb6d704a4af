' Stands in for the DevExpress type DevExpress.XtraPrinting.PrintPreviewExportOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    ''' <summary>Where the preview window's export saves: folder and file name without a dialog.</summary>
    Public Class PrintPreviewExportOptions
        Public Property ActionAfterExport As ActionAfterExport = ActionAfterExport.AskUser
        Public Property DefaultDirectory As String = ""
        Public Property DefaultFileName As String = ""
        Public Property SaveMode As SaveMode = SaveMode.UsingSaveFileDialog
        Public Property ShowOptionsBeforeExport As Boolean = True
    End Class

End Namespace
