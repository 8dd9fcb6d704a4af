' Stands in for the DevExpress type DevExpress.XtraEditors.Popup.PopupDateEditForm (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Popup

    ''' <summary>Drop-down calendar of a date editor: a month grid of day buttons with previous/next month buttons.</summary>
    Public Class PopupDateEditForm
        Inherits PopupBaseForm

        Private ReadOnly _title As New Label() With {.TextAlign = ContentAlignment.MiddleCenter, .Dock = DockStyle.Fill, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
        Private ReadOnly _grid As New TableLayoutPanel() With {.ColumnCount = 7, .RowCount = 7, .Dock = DockStyle.Fill}
        Private ReadOnly _days As New List(Of Button)()
        Private _month As Date
        Private _picked As Date?
        Private _cleared As Boolean

        Public Sub New(ownerEdit As DateEdit)
            MyBase.New(ownerEdit)
            Dim cur = ownerEdit.EditValue
            _month = If(TypeOf cur Is Date AndAlso CDate(cur) > Date.MinValue, CDate(cur), Date.Today)
            _month = New Date(_month.Year, _month.Month, 1)
            Dim head As New Panel() With {.Dock = DockStyle.Top, .Height = 26}
            Dim prev As New Button() With {.Text = "<", .Dock = DockStyle.Left, .Width = 28, .TabStop = False}
            Dim nxt As New Button() With {.Text = ">", .Dock = DockStyle.Right, .Width = 28, .TabStop = False}
            AddHandler prev.Click, Sub(s, e) ShowMonth(_month.AddMonths(-1))
            AddHandler nxt.Click, Sub(s, e) ShowMonth(_month.AddMonths(1))
            head.Controls.Add(_title) : head.Controls.Add(prev) : head.Controls.Add(nxt)
            For i = 0 To 6
                _grid.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 30))
                _grid.RowStyles.Add(New RowStyle(SizeType.Absolute, If(i = 0, 18, 24)))
            Next
            Dim culture = Globalization.CultureInfo.CurrentCulture
            For i = 0 To 6
                ' The grid always starts on Monday here, while DevExpress starts the week on the
                ' editor's FirstDayOfWeek, which by default follows the current culture.
                Dim dow = CType((i + 1) Mod 7, DayOfWeek)
                _grid.Controls.Add(New Label() With {.Text = culture.DateTimeFormat.GetShortestDayName(dow), .TextAlign = ContentAlignment.MiddleCenter, .Dock = DockStyle.Fill, .Margin = Padding.Empty}, i, 0)
            Next
            For i = 0 To 41
                Dim b As New Button() With {.Dock = DockStyle.Fill, .Margin = New Padding(1), .FlatStyle = FlatStyle.Flat, .TabStop = False}
                b.FlatAppearance.BorderSize = 0
                AddHandler b.Click, Sub(s, e)
                                        _picked = CDate(DirectCast(s, Button).Tag)
                                        ClosePopup(True)
                                    End Sub
                _days.Add(b)
                _grid.Controls.Add(b, i Mod 7, 1 + i \ 7)
            Next
            Dim foot As New Panel() With {.Dock = DockStyle.Bottom, .Height = 26}
            ' The captions are fixed French text here, while DevExpress takes them from its
            ' localizer.
            Dim today As New Button() With {.Text = "Aujourd'hui", .Dock = DockStyle.Left, .Width = 105, .TabStop = False}
            Dim clear As New Button() With {.Text = "Effacer", .Dock = DockStyle.Right, .Width = 105, .TabStop = False}
            AddHandler today.Click, Sub(s, e)
                                        _picked = Date.Today
                                        ClosePopup(True)
                                    End Sub
            AddHandler clear.Click, Sub(s, e)
                                        _cleared = True
                                        ClosePopup(True)
                                    End Sub
            foot.Controls.Add(today) : foot.Controls.Add(clear)
            Controls.Add(_grid) : Controls.Add(head) : Controls.Add(foot)
            ClientSize = New Size(7 * 30 + 4, 26 + 18 + 6 * 24 + 26 + 8)
            ShowMonth(_month)
        End Sub

        Private Sub ShowMonth(m As Date)
            _month = m
            _title.Text = m.ToString("MMMM yyyy")
            Dim offset = (CInt(m.DayOfWeek) + 6) Mod 7
            Dim first = m.AddDays(-offset)
            Dim cur = OwnerEdit.EditValue
            For i = 0 To 41
                Dim d = first.AddDays(i)
                Dim b = _days(i)
                b.Text = d.Day.ToString()
                b.Tag = d
                b.ForeColor = If(d.Month = m.Month, SystemColors.ControlText, SystemColors.GrayText)
                ' Days outside the editor's MinValue and MaxValue look the same and stay clickable
                ' here, unlike DevExpress, which disables them.
                b.BackColor = If(TypeOf cur Is Date AndAlso CDate(cur).Date = d, SystemColors.Highlight, If(d = Date.Today, SystemColors.ControlLight, SystemColors.Window))
                If TypeOf cur Is Date AndAlso CDate(cur).Date = d Then b.ForeColor = SystemColors.HighlightText
            Next
        End Sub

        Public Overrides ReadOnly Property ResultValue As Object
            Get
                If _cleared Then Return Nothing
                If Not _picked.HasValue Then Return OwnerEdit.EditValue
                Dim d = _picked.Value
                Dim cur = OwnerEdit.EditValue
                If TypeOf cur Is Date Then d = d.Add(CDate(cur).TimeOfDay)
                Return d
            End Get
        End Property
    End Class

End Namespace
