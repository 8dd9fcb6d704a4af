' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ShowFilterPanelMode
        [Default] = 0
        ShowAlways = 1
        Never = 2
    End Enum

End Namespace
