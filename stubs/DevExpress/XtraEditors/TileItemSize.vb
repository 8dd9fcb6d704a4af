' Stands in for the DevExpress type DevExpress.XtraEditors.TileItemSize (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    Public Enum TileItemSize
        [Default] = 0
        Small = 1
        Medium = 2
        Wide = 3
        Large = 4
    End Enum

End Namespace
