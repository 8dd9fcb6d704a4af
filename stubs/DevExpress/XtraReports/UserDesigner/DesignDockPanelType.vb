' Stands in for the DevExpress type DevExpress.XtraReports.UserDesigner.DesignDockPanelType (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UserDesigner

    Public Enum DesignDockPanelType
        [None] = 0
        [FieldList] = 1
        [PropertyGrid] = 2
        [ReportExplorer] = 3
        [ToolBox] = 4
        [GroupAndSort] = 5
        [ErrorList] = 6
    End Enum

End Namespace
