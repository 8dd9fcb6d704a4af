' Stands in for the DevExpress type DevExpress.XtraEditors.Popup.TouchPopupDateEditForm (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Popup

    ''' <summary>Touch-style drop-down calendar (the stand-in shows the plain calendar).</summary>
    Public Class TouchPopupDateEditForm
        Inherits PopupDateEditForm

        Public Sub New(ownerEdit As DateEdit)
            MyBase.New(ownerEdit)
            CreateTouchCalendar()
        End Sub

        Protected Overridable Sub CreateTouchCalendar()
            TouchCalendar = New DateEditTouchCalendar(Me)
        End Sub

        Protected Property TouchCalendar As DateEditTouchCalendar
    End Class

End Namespace
