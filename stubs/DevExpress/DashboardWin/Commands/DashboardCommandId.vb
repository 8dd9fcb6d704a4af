' Stands in for the DevExpress type DevExpress.DashboardWin.Commands.DashboardCommandId (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Commands

    ''' <summary>Commands of the dashboard designer's bar items.</summary>
    Public Enum DashboardCommandId
        None = 0
        FileNew
        FileOpen
        FileSave
        FileSaveAs
    End Enum

End Namespace
