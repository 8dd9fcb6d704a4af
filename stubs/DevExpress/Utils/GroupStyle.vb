' Stands in for the DevExpress type DevExpress.Utils.GroupStyle (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum GroupStyle
        [Default] = 0
        Title = 1
        Card = 2
        Light = 3
        Inherited = 4
    End Enum

End Namespace
