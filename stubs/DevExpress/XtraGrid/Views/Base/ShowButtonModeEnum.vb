' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ShowButtonModeEnum
        [Default] = 0
        ShowAlways = 1
        ShowForFocusedRow = 2
        ShowForFocusedCell = 3
        ShowOnlyInEditor = 4
    End Enum

End Namespace
