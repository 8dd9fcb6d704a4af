' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonPageGroupCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>Groups of a ribbon page.</summary>
    Public Class RibbonPageGroupCollection
        Inherits DevExpress.Utils.StandInCollection(Of RibbonPageGroup)

        Private ReadOnly _page As RibbonPage

        Public Sub New(page As RibbonPage)
            _page = page
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As RibbonPageGroup
            Get
                For Each g In Me
                    If g.Name = name OrElse g.Text = name Then Return g
                Next
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub OnItemAdded(item As RibbonPageGroup)
            item.Page = _page
            AddHandler item.Changed, AddressOf _page.OnChildChanged
        End Sub

        Protected Overrides Sub OnItemRemoving(item As RibbonPageGroup)
            RemoveHandler item.Changed, AddressOf _page.OnChildChanged
        End Sub

        Protected Overrides Sub OnItemsChanged()
            _page.OnChildChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
