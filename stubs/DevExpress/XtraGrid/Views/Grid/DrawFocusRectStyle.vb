' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        None = 0
        CellFocus = 1
        RowFocus = 2
        RowFullFocus = 3
    End Enum

End Namespace
