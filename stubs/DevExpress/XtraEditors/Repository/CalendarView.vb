' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.CalendarView (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    Public Enum CalendarView
        [Default] = 0
        Classic = 1
        Vista = 2
        TouchUI = 3
        Fluent = 4
        Touch = 5
    End Enum

End Namespace
