' Part of the DevExpress stand-ins (no DevExpress type of its own): the base of the stand-in collections, with their AddRange and one place to follow each insert, removal and clear.
Namespace DevExpress.Utils

    ''' <summary>A collection that adds arrays of items and tells the derived collection of each change.</summary>
    Public MustInherit Class StandInCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Public Sub AddRange(items As T())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            OnItemAdded(item)
            OnItemsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            OnItemRemoving(Me(index))
            MyBase.RemoveItem(index)
            OnItemsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each i In Me
                OnItemRemoving(i)
            Next
            MyBase.ClearItems()
            OnItemsChanged()
        End Sub

        ''' <summary>After an item has come in.</summary>
        Protected Overridable Sub OnItemAdded(item As T)
        End Sub

        ''' <summary>Before an item goes out (by removal or clear).</summary>
        Protected Overridable Sub OnItemRemoving(item As T)
        End Sub

        ''' <summary>After each insert, removal and clear.</summary>
        Protected Overridable Sub OnItemsChanged()
        End Sub
    End Class

End Namespace
