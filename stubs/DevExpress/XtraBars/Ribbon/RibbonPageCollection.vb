' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonPageCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>Pages of a ribbon or page category.</summary>
    Public Class RibbonPageCollection
        Inherits DevExpress.Utils.StandInCollection(Of RibbonPage)

        Public Event CollectionChanged As EventHandler

        Default Public Overloads ReadOnly Property Item(text As String) As RibbonPage
            Get
                For Each p In Me
                    If p.Text = text OrElse p.Name = text Then Return p
                Next
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub OnItemAdded(item As RibbonPage)
            AddHandler item.Changed, AddressOf OnChildChanged
        End Sub

        Protected Overrides Sub OnItemRemoving(item As RibbonPage)
            RemoveHandler item.Changed, AddressOf OnChildChanged
        End Sub

        Protected Overrides Sub OnItemsChanged()
            OnChildChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub OnChildChanged(sender As Object, e As EventArgs)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
