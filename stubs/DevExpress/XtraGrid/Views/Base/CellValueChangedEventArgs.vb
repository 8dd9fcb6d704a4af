' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A cell whose value was changed.</summary>
    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, value As Object)
            _RowHandle = rowHandle
            _Column = column
            _Value = value
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public ReadOnly Property Value As Object
    End Class

End Namespace
