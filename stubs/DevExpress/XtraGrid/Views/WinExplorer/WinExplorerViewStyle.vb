' Stands in for the DevExpress type DevExpress.XtraGrid.Views.WinExplorer.WinExplorerViewStyle (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.WinExplorer

    Public Enum WinExplorerViewStyle
        [Default] = 0
        ExtraLarge = 1
        Large = 2
        Medium = 3
        Small = 4
        List = 5
        Tiles = 6
        Content = 7
    End Enum

End Namespace
