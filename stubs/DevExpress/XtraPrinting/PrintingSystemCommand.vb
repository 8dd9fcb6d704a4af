' Stands in for the DevExpress type DevExpress.XtraPrinting.PrintingSystemCommand (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    Public Enum PrintingSystemCommand
        [None] = 0
        [Print] = 1
        [PrintDirect] = 2
        [ExportPdf] = 3
        [ExportXls] = 4
        [ExportXlsx] = 5
        [ClosePreview] = 6
    End Enum

End Namespace
