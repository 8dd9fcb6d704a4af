' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>Lets the handler change the text shown for a cell.</summary>
    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs

        Public Sub New(column As DevExpress.XtraGrid.Columns.GridColumn, listSourceRowIndex As Integer, rowHandle As Integer, value As Object, displayText As String)
            _Column = column
            _ListSourceRowIndex = listSourceRowIndex
            _RowHandle = rowHandle
            _Value = value
            _DisplayText = displayText
        End Sub

        Public ReadOnly Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class

End Namespace
