' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>Asks for (IsGetData) or hands over the value of an unbound column's cell.</summary>
    Public Class CustomColumnDataEventArgs
        Inherits EventArgs

        Public Sub New(column As DevExpress.XtraGrid.Columns.GridColumn, listSourceRowIndex As Integer, row As Object, isGetData As Boolean)
            _Column = column
            _ListSourceRowIndex = listSourceRowIndex
            _Row = row
            _IsGetData = isGetData
        End Sub

        Public ReadOnly Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property Row As Object
        Public ReadOnly Property IsGetData As Boolean
        Public Property Value As Object
    End Class

End Namespace
