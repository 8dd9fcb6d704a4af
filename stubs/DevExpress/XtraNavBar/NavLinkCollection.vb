' Stands in for the DevExpress type DevExpress.XtraNavBar.NavLinkCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraNavBar

    ''' <summary>Links of a navigation bar group.</summary>
    Public Class NavLinkCollection
        Inherits System.Collections.ObjectModel.Collection(Of NavBarItemLink)

        Private ReadOnly _group As NavBarGroup

        Public Event CollectionChanged As EventHandler

        Public Sub New(group As NavBarGroup)
            _group = group
        End Sub

        Public Sub AddRange(links As NavBarItemLink())
            For Each l In links
                Add(l)
            Next
        End Sub

        Public Overloads Function Add(item As NavBarItem) As NavBarItemLink
            Dim l As New NavBarItemLink(item)
            Add(l)
            Return l
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As NavBarItemLink)
            MyBase.InsertItem(index, item)
            item.Group = _group
            AddHandler item.Changed, AddressOf OnChanged
            OnChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            RemoveHandler Me(index).Changed, AddressOf OnChanged
            MyBase.RemoveItem(index)
            OnChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            OnChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub OnChanged(sender As Object, e As EventArgs)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
