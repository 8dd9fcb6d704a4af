' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum GroupFooterShowMode
        Hidden = 0
        VisibleIfExpanded = 1
        VisibleAlways = 2
    End Enum

End Namespace
