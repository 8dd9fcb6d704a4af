' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum GridMultiSelectMode
        RowSelect = 0
        CellSelect = 1
        CheckBoxRowSelect = 2
    End Enum

End Namespace
