' Stands in for the DevExpress type DevExpress.XtraEditors.PopupFilterMode (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    Public Enum PopupFilterMode
        [Default] = 0
        StartsWith = 1
        Contains = 2
    End Enum

End Namespace
