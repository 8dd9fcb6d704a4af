' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo (plain stand-in written from the program's calls).
Imports System.Drawing

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    ''' <summary>What lies under a point of a grid view: a row, a cell, a column header or nothing.</summary>
    Public Class GridHitInfo

        Public Sub New()
        End Sub

        Public Sub New(hitPoint As Point, rowHandle As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, inRow As Boolean, inColumn As Boolean)
            Me.HitPoint = hitPoint
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.InRow = inRow
            Me.InColumn = inColumn
        End Sub

        Public ReadOnly Property HitPoint As Point
        Public ReadOnly Property RowHandle As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Public ReadOnly Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public ReadOnly Property InRow As Boolean
        Public ReadOnly Property InColumn As Boolean

        Public ReadOnly Property InRowCell As Boolean
            Get
                Return InRow AndAlso Column IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property InColumnPanel As Boolean
            Get
                Return InColumn
            End Get
        End Property

        Public ReadOnly Property IsValid As Boolean
            Get
                Return InRow OrElse InColumn
            End Get
        End Property
    End Class

End Namespace
