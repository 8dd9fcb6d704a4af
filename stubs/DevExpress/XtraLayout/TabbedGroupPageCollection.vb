' Stands in for the DevExpress type DevExpress.XtraLayout.TabbedGroupPageCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>Pages of a tabbed layout group.</summary>
    Public Class TabbedGroupPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of LayoutControlGroup)

        Private ReadOnly _owner As TabbedControlGroup

        Public Sub New(owner As TabbedControlGroup)
            _owner = owner
        End Sub

        Public Sub AddRange(pages As BaseLayoutItem())
            For Each p In pages
                Add(DirectCast(p, LayoutControlGroup))
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As LayoutControlGroup)
            MyBase.InsertItem(index, item)
            item.Parent = _owner
        End Sub
    End Class

End Namespace
