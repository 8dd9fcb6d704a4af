' Stands in for the DevExpress type DevExpress.XtraEditors.Popup.PopupDateEditForm (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Popup

    ''' <summary>Drop-down calendar of a date editor.</summary>
    Public Class PopupDateEditForm
        Inherits PopupBaseForm

        Private ReadOnly _calendar As New MonthCalendar()
        Private _picked As Boolean

        Public Sub New(ownerEdit As DateEdit)
            MyBase.New(ownerEdit)
            _calendar.MaxSelectionCount = 1
            _calendar.ShowWeekNumbers = ownerEdit.Properties.ShowWeekNumbers
            _calendar.Location = New Point(1, 1)
            Dim cur = ownerEdit.EditValue
            If TypeOf cur Is Date AndAlso CDate(cur) > _calendar.MinDate AndAlso CDate(cur) < _calendar.MaxDate Then _calendar.SetDate(CDate(cur))
            Controls.Add(_calendar)
            Dim clear As New Button() With {.Text = "Effacer", .Dock = DockStyle.Bottom, .Height = 24}
            AddHandler clear.Click, Sub(s, e)
                                        _cleared = True
                                        ClosePopup(True)
                                    End Sub
            Controls.Add(clear)
            ClientSize = New Size(_calendar.Width + 2, _calendar.Height + 2 + clear.Height)
            AddHandler _calendar.DateSelected, Sub(s, e)
                                                   _picked = True
                                                   ClosePopup(True)
                                               End Sub
        End Sub

        Private _cleared As Boolean

        Public Overrides ReadOnly Property ResultValue As Object
            Get
                If _cleared Then Return Nothing
                If Not _picked Then Return OwnerEdit.EditValue
                Dim d = _calendar.SelectionStart.Date
                Dim cur = OwnerEdit.EditValue
                If TypeOf cur Is Date Then d = d.Add(CDate(cur).TimeOfDay)
                Return d
            End Get
        End Property
    End Class

End Namespace
