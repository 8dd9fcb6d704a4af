' Stands in for the DevExpress type DevExpress.XtraPrinting.SaveMode (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    Public Enum SaveMode
        [UsingSaveFileDialog] = 0
        [UsingDefaultPath] = 1
    End Enum

End Namespace
