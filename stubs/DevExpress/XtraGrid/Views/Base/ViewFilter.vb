' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.ViewFilter (plain stand-in written from the program's calls).
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>The column filters of a view (each column's FilterInfo); their criteria strings joined with And
    ''' form the view's filter.</summary>
    Public Class ViewFilter
        Implements IEnumerable

        Private ReadOnly _view As ColumnView

        Public Sub New(view As ColumnView)
            _view = view
        End Sub

        Public Sub Add(column As GridColumn, filter As ColumnFilterInfo)
            If column Is Nothing Then Return
            column.FilterInfo = filter
        End Sub

        Public Sub Remove(column As GridColumn)
            If column Is Nothing Then Return
            column.FilterInfo = ColumnFilterInfo.Empty
        End Sub

        Public Sub Clear()
            _view.BeginUpdate()
            Try
                For Each c As GridColumn In _view.Columns
                    If c.FilterInfo.FilterString <> "" Then c.FilterInfo = ColumnFilterInfo.Empty
                Next
            Finally
                _view.EndUpdate()
            End Try
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Items().Count
            End Get
        End Property

        ''' <summary>The columns' criteria strings joined with And ("" when none).</summary>
        Public ReadOnly Property Expression As String
            Get
                Dim parts = Items().Select(Function(c) "(" & c.FilterInfo.FilterString & ")").ToList()
                Return String.Join(" And ", parts)
            End Get
        End Property

        Private Function Items() As List(Of GridColumn)
            Return _view.Columns.Where(Function(c) c.FilterInfo IsNot Nothing AndAlso c.FilterInfo.FilterString <> "").ToList()
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items().GetEnumerator()
        End Function
    End Class

End Namespace
