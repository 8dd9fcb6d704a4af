' Stands in for the DevExpress type DevExpress.XtraReports.UI.HierarchyPrintOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Indent settings of a hierarchical detail band.</summary>
    Public Class HierarchyPrintOptions
        Public Property Indent As Single
        Public Property KeyFieldName As String = ""
        Public Property ParentFieldName As String = ""
    End Class

End Namespace
