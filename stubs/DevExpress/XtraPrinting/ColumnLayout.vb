' Stands in for the DevExpress type DevExpress.XtraPrinting.ColumnLayout (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    Public Enum ColumnLayout
        [DownThenAcross] = 0
        [AcrossThenDown] = 1
    End Enum

End Namespace
