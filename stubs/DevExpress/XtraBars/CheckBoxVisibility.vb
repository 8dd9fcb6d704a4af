' Stands in for the DevExpress type DevExpress.XtraBars.CheckBoxVisibility (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    Public Enum CheckBoxVisibility
        None = 0
        BeforeText = 1
        AfterText = 2
    End Enum

End Namespace
