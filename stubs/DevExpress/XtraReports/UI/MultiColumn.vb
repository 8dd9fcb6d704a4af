' Stands in for the DevExpress type DevExpress.XtraReports.UI.MultiColumn (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Column layout of a detail band (labels side by side).</summary>
    Public Class MultiColumn
        Public Property Mode As MultiColumnMode = MultiColumnMode.None
        Public Property ColumnCount As Integer = 1
        Public Property ColumnWidth As Single
        Public Property ColumnSpacing As Single
        Public Property Layout As DevExpress.XtraPrinting.ColumnLayout = DevExpress.XtraPrinting.ColumnLayout.DownThenAcross
    End Class

End Namespace
