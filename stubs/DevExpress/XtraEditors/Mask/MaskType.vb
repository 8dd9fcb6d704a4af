' Stands in for the DevExpress type DevExpress.XtraEditors.Mask.MaskType (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None = 0
        DateTime = 1
        DateTimeAdvancingCaret = 2
        Numeric = 3
        RegEx = 4
        Regular = 5
        Simple = 6
        Custom = 7
        DateOnly = 8
        TimeOnly = 9
    End Enum

End Namespace
