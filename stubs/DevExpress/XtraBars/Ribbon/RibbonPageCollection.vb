' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonPageCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>Pages of a ribbon or page category.</summary>
    Public Class RibbonPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPage)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(pages As RibbonPage())
            For Each p In pages
                Add(p)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(text As String) As RibbonPage
            Get
                For Each p In Me
                    If p.Text = text OrElse p.Name = text Then Return p
                Next
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPage)
            MyBase.InsertItem(index, item)
            AddHandler item.Changed, AddressOf OnChildChanged
            OnChildChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            RemoveHandler Me(index).Changed, AddressOf OnChildChanged
            MyBase.RemoveItem(index)
            OnChildChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each p In Me
                RemoveHandler p.Changed, AddressOf OnChildChanged
            Next
            MyBase.ClearItems()
            OnChildChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub OnChildChanged(sender As Object, e As EventArgs)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
