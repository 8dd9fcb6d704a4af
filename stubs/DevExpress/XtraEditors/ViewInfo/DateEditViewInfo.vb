' Stands in for the DevExpress type DevExpress.XtraEditors.ViewInfo.DateEditViewInfo (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.ViewInfo

    ''' <summary>Layout information of a date editor (unused by the stand-in's drawing).</summary>
    Public Class DateEditViewInfo
    End Class

End Namespace
