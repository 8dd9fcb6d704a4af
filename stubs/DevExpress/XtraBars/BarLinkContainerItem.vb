' Stands in for the DevExpress type DevExpress.XtraBars.BarLinkContainerItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>An item holding other items' links (shown as a drop-down).</summary>
    Public Class BarLinkContainerItem
        Inherits BarItem

        Public Sub New()
            AddHandler ItemLinks.CollectionChanged, Sub(s, e) OnChanged()
            LinksPersistInfo = New LinksInfo(ItemLinks)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property LinksPersistInfo As LinksInfo

        Public Function AddItem(item As BarItem) As BarItemLink
            Return ItemLinks.Add(item)
        End Function

        Public Sub AddItems(items As BarItem())
            ItemLinks.AddRange(items)
        End Sub

        Public Sub ClearLinks()
            ItemLinks.Clear()
        End Sub

        ''' <summary>
        ''' BeginUpdate does nothing in this stub, so each link change still raises Changed at once,
        ''' unlike DevExpress, which holds updates until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            OnChanged()
        End Sub

        Public Overrides Function CreateToolStripItem(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim dd As ToolStripDropDownItem = If(inMenu, DirectCast(New ToolStripMenuItem(), ToolStripDropDownItem), New ToolStripDropDownButton())
            dd.DropDown = New ToolStripDropDownMenu()
            AddHandler dd.DropDownOpening, Sub(s, e)
                                               FillMenu(dd.DropDownItems, ItemLinks)
                                               OnClick(link)
                                           End Sub
            dd.DropDownItems.Add(New ToolStripMenuItem(""))
            Return dd
        End Function

        ''' <summary>Fills a menu with the tool strip items of links.</summary>
        Public Shared Sub FillMenu(target As ToolStripItemCollection, links As BarItemLinkCollection)
            target.Clear()
            For Each l In links
                If Not l.Item.IsVisible OrElse Not l.Visible Then Continue For
                If l.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                Dim ti = l.Item.CreateToolStripItem(l, True)
                l.Item.UpdateToolStripItem(ti, l)
                target.Add(ti)
            Next
        End Sub
    End Class

End Namespace
