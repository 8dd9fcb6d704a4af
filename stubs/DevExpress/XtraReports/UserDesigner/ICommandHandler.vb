' Stands in for the DevExpress type DevExpress.XtraReports.UserDesigner.ICommandHandler (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UserDesigner

    ''' <summary>Takes over designer commands (for example saving) before the designer's own handling.</summary>
    Public Interface ICommandHandler
        Function CanHandleCommand(command As ReportCommand, ByRef useNextHandler As Boolean) As Boolean
        Sub HandleCommand(command As ReportCommand, args() As Object)
    End Interface

End Namespace
