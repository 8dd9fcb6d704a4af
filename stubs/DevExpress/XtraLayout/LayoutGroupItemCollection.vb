' Stands in for the DevExpress type DevExpress.XtraLayout.LayoutGroupItemCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>Items of a layout group.</summary>
    Public Class LayoutGroupItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseLayoutItem)

        Private ReadOnly _group As LayoutControlGroup

        Public Sub New(group As LayoutControlGroup)
            _group = group
        End Sub

        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseLayoutItem)
            MyBase.InsertItem(index, item)
            item.Parent = _group
            Dim o = _group.Owner
            If o IsNot Nothing Then o.RequestLayout()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Parent = Nothing
            MyBase.RemoveItem(index)
            Dim o = _group.Owner
            If o IsNot Nothing Then o.RequestLayout()
        End Sub
    End Class

End Namespace
