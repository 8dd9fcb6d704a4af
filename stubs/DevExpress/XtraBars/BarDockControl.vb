' Stands in for the DevExpress type DevExpress.XtraBars.BarDockControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>A side of a form holding the bars docked there, as tool strips.</summary>
    <ToolboxItem(False)>
    Public Class BarDockControl
        Inherits Control
        Implements ISupportInitialize

        Private _manager As BarManager
        Private ReadOnly _strips As New List(Of ToolStrip)()
        Private ReadOnly _items As New List(Of KeyValuePair(Of BarItem, ToolStripItem))()

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
        End Sub

        Public Property Manager As BarManager
            Get
                Return _manager
            End Get
            Set(value As BarManager)
                If _manager IsNot Nothing Then RemoveHandler _manager.LayoutChanged, AddressOf OnLayoutChanged
                _manager = value
                If value IsNot Nothing Then AddHandler value.LayoutChanged, AddressOf OnLayoutChanged
                Rebuild()
            End Set
        End Property

        Private Sub OnLayoutChanged(sender As Object, e As EventArgs)
            Rebuild()
        End Sub

        Private Function MySide() As BarDockStyle
            Select Case Dock
                Case DockStyle.Top : Return BarDockStyle.Top
                Case DockStyle.Bottom : Return BarDockStyle.Bottom
                Case DockStyle.Left : Return BarDockStyle.Left
                Case DockStyle.Right : Return BarDockStyle.Right
                Case Else : Return BarDockStyle.None
            End Select
        End Function

        Protected Overrides Sub OnDockChanged(e As EventArgs)
            MyBase.OnDockChanged(e)
            Rebuild()
        End Sub

        ''' <summary>Rebuilds the tool strips of the bars docked on this side.</summary>
        Public Sub Rebuild()
            For Each kv In _items
                RemoveHandler kv.Key.Changed, AddressOf OnItemChanged
            Next
            _items.Clear()
            For Each s In _strips
                Controls.Remove(s)
                s.Dispose()
            Next
            _strips.Clear()
            If _manager Is Nothing Then Return
            Dim side = MySide()
            Dim total = 0
            For Each b In _manager.Bars
                If b.DockStyle <> side OrElse Not b.Visible Then Continue For
                ' Each bar gets its own strip, stacked with no grip, so bars cannot be dragged or
                ' share a row. DevExpress lets users move bars and puts several on one row by
                ' DockRow and DockCol.
                Dim ts As ToolStrip = If(b Is _manager.StatusBar, New StatusStrip() With {.SizingGrip = False}, New ToolStrip() With {.GripStyle = ToolStripGripStyle.Hidden})
                ts.Dock = If(side = BarDockStyle.Left OrElse side = BarDockStyle.Right, DockStyle.Left, DockStyle.Top)
                If side = BarDockStyle.Left OrElse side = BarDockStyle.Right Then ts.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                For Each l In b.ItemLinks
                    If l.BeginGroup AndAlso ts.Items.Count > 0 Then ts.Items.Add(New ToolStripSeparator())
                    Dim ti = l.Item.CreateToolStripItem(l, False)
                    l.Item.UpdateToolStripItem(ti, l)
                    If TypeOf ts Is StatusStrip AndAlso TypeOf ti Is ToolStripLabel Then ti.Alignment = If(l.Item.Alignment = BarItemLinkAlignment.Right, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
                    ts.Items.Add(ti)
                    _items.Add(New KeyValuePair(Of BarItem, ToolStripItem)(l.Item, ti))
                    AddHandler l.Item.Changed, AddressOf OnItemChanged
                Next
                _strips.Add(ts)
                Controls.Add(ts)
                total += If(ts.Dock = DockStyle.Top, ts.PreferredSize.Height, ts.PreferredSize.Width)
            Next
            If side = BarDockStyle.Top OrElse side = BarDockStyle.Bottom Then
                Height = total
            ElseIf side <> BarDockStyle.None Then
                Width = total
            End If
        End Sub

        Private Sub OnItemChanged(sender As Object, e As EventArgs)
            Dim item = DirectCast(sender, BarItem)
            For Each kv In _items
                If kv.Key Is item Then
                    Dim link = item.Links.FirstOrDefault()
                    item.UpdateToolStripItem(kv.Value, link)
                End If
            Next
        End Sub

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
