' Stands in for the DevExpress type DevExpress.XtraReports.UI.VerticalAnchorStyles (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    <Flags()>
    Public Enum VerticalAnchorStyles
        [None] = 0
        [Top] = 1
        [Bottom] = 2
        [Both] = 3
    End Enum

End Namespace
