' Stands in for the DevExpress type DevExpress.XtraEditors.NavigatorButtonType (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    Public Enum NavigatorButtonType
        Custom = 0
        First = 1
        PrevPage = 2
        Prev = 3
        [Next] = 4
        NextPage = 5
        Last = 6
        Append = 7
        Remove = 8
        Edit = 9
        EndEdit = 10
        CancelEdit = 11
    End Enum

End Namespace
