' Stands in for the DevExpress type DevExpress.XtraEditors.Popup.IDateTouchCalendarControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Popup

    ''' <summary>A touch calendar as its handler sees it.</summary>
    Public Interface IDateTouchCalendarControl
    End Interface

End Namespace
