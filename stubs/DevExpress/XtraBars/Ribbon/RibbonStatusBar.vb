' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonStatusBar (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>The status bar of a ribbon form, showing its links in a status strip.</summary>
    Public Class RibbonStatusBar
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _strip As New StatusStrip() With {.SizingGrip = False, .Dock = DockStyle.Fill}
        Private ReadOnly _shown As New List(Of KeyValuePair(Of BarItem, ToolStripItem))()

        Public Sub New()
            Controls.Add(_strip)
            Dock = DockStyle.Bottom
            Height = 24
            AddHandler ItemLinks.CollectionChanged, Sub(s, e) Rebuild()
        End Sub

        ''' <summary>
        ''' Only stored by this stub, which shows its own links whatever ribbon is set; DevExpress
        ''' ties the status bar to this ribbon.
        ''' </summary>
        Public Property Ribbon As RibbonControl
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()

        Private Sub Rebuild()
            For Each kv In _shown
                RemoveHandler kv.Key.Changed, AddressOf OnItemChanged
            Next
            _shown.Clear()
            _strip.Items.Clear()
            For Each l In ItemLinks
                Dim ti = l.Item.CreateToolStripItem(l, False)
                l.Item.UpdateToolStripItem(ti, l)
                _strip.Items.Add(ti)
                _shown.Add(New KeyValuePair(Of BarItem, ToolStripItem)(l.Item, ti))
                AddHandler l.Item.Changed, AddressOf OnItemChanged
            Next
        End Sub

        Private Sub OnItemChanged(sender As Object, e As EventArgs)
            Dim item = DirectCast(sender, BarItem)
            For Each kv In _shown
                If kv.Key Is item Then item.UpdateToolStripItem(kv.Value, item.Links.FirstOrDefault())
            Next
        End Sub

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
