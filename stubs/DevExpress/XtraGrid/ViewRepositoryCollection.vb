' Stands in for the DevExpress type DevExpress.XtraGrid.ViewRepositoryCollection (plain stand-in written from the program's calls).
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraGrid

    ''' <summary>The views a grid owns; each added view is attached to the grid.</summary>
    Public Class ViewRepositoryCollection
        Inherits Collection(Of DevExpress.XtraGrid.Views.Base.BaseView)

        Private ReadOnly _grid As GridControl

        Public Sub New(grid As GridControl)
            _grid = grid
        End Sub

        Public Sub AddRange(views As DevExpress.XtraGrid.Views.Base.BaseView())
            If views Is Nothing Then Return
            For Each v In views
                Add(v)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As DevExpress.XtraGrid.Views.Base.BaseView)
            If item Is Nothing OrElse Contains(item) Then Return
            MyBase.InsertItem(index, item)
            If item.GridControl Is Nothing Then item.GridControl = _grid
        End Sub
    End Class

End Namespace
