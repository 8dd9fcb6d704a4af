' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.EditValueChangedFiringMode (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    Public Enum EditValueChangedFiringMode
        [Default] = 0
        Buffered = 1
    End Enum

End Namespace
