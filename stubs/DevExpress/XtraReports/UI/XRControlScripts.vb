' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRControlScripts (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' Names of script handlers of a control. A handler whose name matches a method of the report
    ''' class, with the (sender, e) shape, is called when no handler is attached to the event.
    ''' </summary>
    Public Class XRControlScripts
        Public Property OnBeforePrint As String = ""
        Public Property OnAfterPrint As String = ""
        Public Property OnPrintOnPage As String = ""
        Public Property OnDataSourceDemanded As String = ""
    End Class

End Namespace
