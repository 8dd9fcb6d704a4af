' Stands in for the DevExpress type DevExpress.XtraEditors.Popups.TouchCalendarHandler (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Popups

    ''' <summary>Input handler of a touch calendar.</summary>
    Public Class TouchCalendarHandler
        Public Sub New(calendar As DevExpress.XtraEditors.Popup.IDateTouchCalendarControl)
            Me.Calendar = calendar
        End Sub

        Public ReadOnly Property Calendar As DevExpress.XtraEditors.Popup.IDateTouchCalendarControl
    End Class

End Namespace
