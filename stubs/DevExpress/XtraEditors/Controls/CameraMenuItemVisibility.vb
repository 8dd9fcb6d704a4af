' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.CameraMenuItemVisibility (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    Public Enum CameraMenuItemVisibility
        Auto = 0
        Always = 1
        Never = 2
    End Enum

End Namespace
