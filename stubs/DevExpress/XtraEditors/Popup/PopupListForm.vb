' Part of the DevExpress stand-in (no DevExpress type of this name): the drop-down list of combo boxes and lookups.
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Popup

    ''' <summary>Drop-down listing rows (a value and its column texts); a click or Enter picks the row.</summary>
    Public Class PopupListForm
        Inherits PopupBaseForm

        Private ReadOnly _list As New ListView()
        Private ReadOnly _values As New List(Of Object)()

        Public Sub New(ownerEdit As PopupBaseEdit, headers As String(), showHeader As Boolean)
            MyBase.New(ownerEdit)
            _list.Dock = DockStyle.Fill
            _list.View = View.Details
            _list.FullRowSelect = True
            _list.MultiSelect = False
            _list.HideSelection = False
            ' Here the header is hidden whenever there is only one column, even with showHeader
            ' set, unlike the DevExpress lookup, which shows a single column's header.
            _list.HeaderStyle = If(showHeader AndAlso headers.Length > 1, ColumnHeaderStyle.Nonclickable, ColumnHeaderStyle.None)
            For Each h In headers
                _list.Columns.Add(h, 100)
            Next
            Controls.Add(_list)
            AddHandler _list.MouseClick, Sub(s, e) If _list.SelectedIndices.Count > 0 Then ClosePopup(True)
            AddHandler _list.KeyDown, Sub(s, e)
                                          If e.KeyCode = Keys.Enter AndAlso _list.SelectedIndices.Count > 0 Then ClosePopup(True) : e.Handled = True
                                      End Sub
        End Sub

        Public Sub AddRow(value As Object, texts As String(), selected As Boolean)
            Dim it As New ListViewItem(texts)
            _list.Items.Add(it)
            _values.Add(value)
            If selected Then it.Selected = True : it.Focused = True
        End Sub

        ''' <summary>Sizes the list to its columns and at most the given number of rows.</summary>
        Public Sub FitRows(rows As Integer)
            For Each c As ColumnHeader In _list.Columns
                c.Width = -2
            Next
            Dim rowH = If(_list.Items.Count > 0, _list.GetItemRect(0).Height, 18)
            Dim n = Math.Max(1, Math.Min(If(rows > 0, rows, 7), _list.Items.Count))
            Dim w = 4
            For Each c As ColumnHeader In _list.Columns
                w += Math.Max(c.Width, 40)
            Next
            Height = n * rowH + If(_list.HeaderStyle = ColumnHeaderStyle.None, 0, rowH + 4) + 8
            ' The width is capped at a fixed 900 pixels in this stub; the DevExpress drop-down has
            ' no such fixed cap.
            Width = Math.Min(Math.Max(w + SystemInformation.VerticalScrollBarWidth, OwnerEdit.Width), 900)
            If _list.SelectedItems.Count > 0 Then _list.SelectedItems(0).EnsureVisible()
        End Sub

        Public Overrides ReadOnly Property ResultValue As Object
            Get
                If _list.SelectedIndices.Count = 0 Then Return OwnerEdit.EditValue
                Return _values(_list.SelectedIndices(0))
            End Get
        End Property

        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)
            _list.Focus()
        End Sub
    End Class

End Namespace
