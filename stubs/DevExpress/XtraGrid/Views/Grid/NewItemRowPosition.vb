' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.NewItemRowPosition (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum NewItemRowPosition
        None = 0
        Top = 1
        Bottom = 2
    End Enum

End Namespace
