' Stands in for the DevExpress type DevExpress.XtraEditors.Popup.DateEditTouchCalendar (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Popup

    ''' <summary>Touch calendar of a touch drop-down; keeps the handler that reads typed dates.</summary>
    Public Class DateEditTouchCalendar
        Implements IDateTouchCalendarControl

        Public Sub New(form As TouchPopupDateEditForm)
            Me.Form = form
            Handler = CreateHandler()
        End Sub

        Public ReadOnly Property Form As TouchPopupDateEditForm
        Public ReadOnly Property Handler As DevExpress.XtraEditors.Popups.TouchCalendarHandler

        Protected Overridable Function CreateHandler() As DevExpress.XtraEditors.Popups.TouchCalendarHandler
            Return New DateEditTouchCalendarHandler(Me)
        End Function
    End Class

End Namespace
