' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.ScrollVisibility (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ScrollVisibility
        Auto = 0
        Always = 1
        Never = 2
    End Enum

End Namespace
