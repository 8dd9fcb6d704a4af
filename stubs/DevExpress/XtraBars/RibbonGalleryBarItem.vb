' Stands in for the DevExpress type DevExpress.XtraBars.RibbonGalleryBarItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>A gallery on a ribbon, shown as a drop-down of its items.</summary>
    Public Class RibbonGalleryBarItem
        Inherits BarButtonItem

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Gallery As New DevExpress.XtraBars.Ribbon.Gallery.BaseGallery()

        ''' <summary>
        ''' The link and inMenu are ignored, so every link gets the same drop-down menu; DevExpress
        ''' shows the gallery's items in place inside the ribbon group.
        ''' </summary>
        Public Overrides Function CreateToolStripItem(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim dd As New ToolStripDropDownButton()
            AddHandler dd.DropDownOpening, Sub(s, e)
                                               dd.DropDownItems.Clear()
                                               For Each g In Gallery.Groups
                                                   If Not g.Visible Then Continue For
                                                   For Each gi In g.Items
                                                       Dim mi As New ToolStripMenuItem(gi.Caption, gi.ImageOptions.Image) With {.Checked = gi.Checked, .ToolTipText = gi.Hint}
                                                       AddHandler mi.Click, Sub(s2, e2) Gallery.RaiseItemClick(gi)
                                                       dd.DropDownItems.Add(mi)
                                                   Next
                                               Next
                                           End Sub
            dd.DropDownItems.Add(New ToolStripMenuItem(""))
            Return dd
        End Function
    End Class

End Namespace
