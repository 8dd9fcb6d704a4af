' Stands in for the DevExpress type DevExpress.LookAndFeel.TouchUIMode (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.LookAndFeel

    Public Enum TouchUIMode
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

End Namespace
