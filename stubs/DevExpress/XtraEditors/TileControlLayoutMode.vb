' Stands in for the DevExpress type DevExpress.XtraEditors.TileControlLayoutMode (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    Public Enum TileControlLayoutMode
        [Default] = 0
        Adaptive = 1
    End Enum

End Namespace
