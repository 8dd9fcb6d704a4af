' Stands in for the DevExpress type DevExpress.Utils.Locations (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum Locations
        [Default] = 0
        Left = 1
        Right = 2
        Top = 3
        Bottom = 4
    End Enum

End Namespace
