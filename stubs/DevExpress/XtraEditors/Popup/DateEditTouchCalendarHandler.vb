' Stands in for the DevExpress type DevExpress.XtraEditors.Popup.DateEditTouchCalendarHandler (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Popup

    ''' <summary>Input handler of a date editor's touch calendar: builds the mask manager reading the typed date.</summary>
    Public Class DateEditTouchCalendarHandler
        Inherits DevExpress.XtraEditors.Popups.TouchCalendarHandler

        Public Sub New(calendar As IDateTouchCalendarControl)
            MyBase.New(calendar)
            UpdateMaskManager()
            AddCustomProviders()
        End Sub

        ''' <summary>The mask manager in use.</summary>
        Protected Property MaskManager As Object

        Public Overridable Sub UpdateMaskManager()
        End Sub

        Protected Overridable Sub AddCustomProviders()
        End Sub
    End Class

End Namespace
