' Stands in for the DevExpress type DevExpress.XtraEditors.NavigatorLocation (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    Public Enum NavigatorLocation
        [Default] = 0
        Near = 1
        Far = 2
    End Enum

End Namespace
