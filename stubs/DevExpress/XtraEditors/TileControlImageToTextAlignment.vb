' Stands in for the DevExpress type DevExpress.XtraEditors.TileControlImageToTextAlignment (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    Public Enum TileControlImageToTextAlignment
        None = 0
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
    End Enum

End Namespace
