' Stands in for the DevExpress type DevExpress.XtraPrinting.ActionAfterExport (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    Public Enum ActionAfterExport
        [None] = 0
        [Open] = 1
        [AskUser] = 2
    End Enum

End Namespace
