' Stands in for the DevExpress type DevExpress.XtraPrinting.PageInfo (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    Public Enum PageInfo
        [None] = 0
        [Number] = 1
        [NumberOfTotal] = 2
        [RomLowNumber] = 3
        [RomHiNumber] = 4
        [DateTime] = 5
        [UserName] = 6
        [Total] = 7
    End Enum

End Namespace
