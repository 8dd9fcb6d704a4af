' Helper of the DevExpress stand-in (no DevExpress type of this name): draws a GridControl's TileView as a panel of
' buttons, one per row, and hands clicks back to the view.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Tile

Namespace DevExpress.XtraGrid

    Friend Class TileRowsDisplay
        Inherits FlowLayoutPanel

        Private ReadOnly _grid As GridControl
        Private _view As TileView

        Public Sub New(grid As GridControl)
            _grid = grid
            AutoScroll = True
            Padding = New Padding(4)
        End Sub

        ''' <summary>Recreates one tile per row of the view.</summary>
        Friend Sub Rebuild(view As TileView)
            _view = view
            SuspendLayout()
            Try
                For Each c As Control In Controls.Cast(Of Control)().ToList()
                    c.Dispose()
                Next
                Controls.Clear()
                If view Is Nothing Then Return
                FlowDirection = If(view.OptionsTiles.Orientation = Orientation.Vertical, FlowDirection.LeftToRight, FlowDirection.TopDown)
                WrapContents = True
                If Not view.Appearance.EmptySpace.BackColor.IsEmpty Then BackColor = view.Appearance.EmptySpace.BackColor
                Dim size = view.OptionsTiles.ItemSize
                If size.Width <= 0 OrElse size.Height <= 0 Then size = New Size(120, 80)
                For h = 0 To view.RowCount - 1
                    Dim item = view.CreateItem(h)
                    Dim b As New Button() With {.Size = size, .Tag = item, .FlatStyle = FlatStyle.Flat, .Margin = New Padding(Math.Max(1, view.OptionsTiles.IndentBetweenItems \ 2))}
                    b.Text = item.Text
                    Dim app = item.AppearanceItem.Normal
                    If Not app.BackColor.IsEmpty Then b.BackColor = app.BackColor
                    If Not app.ForeColor.IsEmpty Then b.ForeColor = app.ForeColor
                    If app.HasFont Then b.Font = app.Font
                    If item.BackgroundImage IsNot Nothing Then
                        b.BackgroundImage = item.BackgroundImage
                        b.BackgroundImageLayout = ImageLayout.Zoom
                    End If
                    Dim img = item.Elements.Select(Function(el) el.Image).FirstOrDefault(Function(i) i IsNot Nothing)
                    If img IsNot Nothing Then
                        b.Image = img
                        b.ImageAlign = ContentAlignment.BottomLeft
                    End If
                    AddHandler b.Click, AddressOf OnTileClick
                    Controls.Add(b)
                Next
            Finally
                ResumeLayout()
            End Try
            SyncFocus()
        End Sub

        ''' <summary>Marks the focused row's tile.</summary>
        Friend Sub SyncFocus()
            If _view Is Nothing Then Return
            For Each c As Control In Controls
                Dim item = TryCast(c.Tag, TileViewItem)
                Dim b = TryCast(c, Button)
                If item Is Nothing OrElse b Is Nothing Then Continue For
                b.FlatAppearance.BorderSize = If(item.RowHandle = _view.FocusedRowHandle, 3, 1)
            Next
        End Sub

        Private Sub OnTileClick(sender As Object, e As EventArgs)
            Dim item = TryCast(DirectCast(sender, Control).Tag, TileViewItem)
            If item Is Nothing OrElse _view Is Nothing Then Return
            _view.FocusedRowHandle = item.RowHandle
            SyncFocus()
            _view.RaiseItemClick(item)
        End Sub
    End Class

End Namespace
