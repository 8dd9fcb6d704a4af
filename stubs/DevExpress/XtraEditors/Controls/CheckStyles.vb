' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.CheckStyles (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    Public Enum CheckStyles
        Standard = 0
        Radio = 1
        UserDefined = 2
        Style1 = 3
    End Enum

End Namespace
