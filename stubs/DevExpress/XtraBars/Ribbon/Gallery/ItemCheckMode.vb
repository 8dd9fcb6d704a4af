' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon.Gallery

    Public Enum ItemCheckMode
        None = 0
        SingleCheck = 1
        SingleRadio = 2
        Multiple = 3
        SingleCheckInGroup = 4
        SingleRadioInGroup = 5
    End Enum

End Namespace
