' Stands in for the DevExpress type DevExpress.XtraBars.BarLinkUserDefines (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        Glyph = 2
        PaintStyle = 4
        Width = 8
        Edit = 16
        KeyTip = 32
        DropDownKeyTip = 64
        EditHeight = 128
    End Enum

End Namespace
