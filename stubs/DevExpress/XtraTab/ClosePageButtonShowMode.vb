' Stands in for the DevExpress type DevExpress.XtraTab.ClosePageButtonShowMode (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraTab

    Public Enum ClosePageButtonShowMode
        [Default] = 0
        InActiveTabPageHeader = 1
        InAllTabPageHeaders = 2
        InActiveTabPageAndTabControlHeader = 3
        InAllTabPagesAndTabControlHeader = 4
        InTabControlHeader = 5
        InActiveTabPageHeaderAndOnMouseHover = 6
    End Enum

End Namespace
