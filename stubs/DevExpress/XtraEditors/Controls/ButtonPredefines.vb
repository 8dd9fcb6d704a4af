' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.ButtonPredefines (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph = 0
        Close = 1
        Right = 2
        Left = 3
        Up = 4
        Down = 5
        Ok = 6
        Plus = 7
        Minus = 8
        Undo = 9
        Redo = 10
        Delete = 11
        Ellipsis = 12
        Combo = 13
        DropDown = 14
        SpinUp = 15
        SpinDown = 16
        SpinRight = 17
        SpinLeft = 18
        Clear = 19
        Search = 20
        Separator = 21
    End Enum

End Namespace
