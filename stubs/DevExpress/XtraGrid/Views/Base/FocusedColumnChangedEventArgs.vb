' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    Public Class FocusedColumnChangedEventArgs
        Inherits EventArgs

        Public Sub New(prevFocusedColumn As DevExpress.XtraGrid.Columns.GridColumn, focusedColumn As DevExpress.XtraGrid.Columns.GridColumn)
            _PrevFocusedColumn = prevFocusedColumn
            _FocusedColumn = focusedColumn
        End Sub

        Public ReadOnly Property PrevFocusedColumn As DevExpress.XtraGrid.Columns.GridColumn
        Public ReadOnly Property FocusedColumn As DevExpress.XtraGrid.Columns.GridColumn
    End Class

End Namespace
