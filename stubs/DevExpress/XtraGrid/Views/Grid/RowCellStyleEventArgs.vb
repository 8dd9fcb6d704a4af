' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>Lets the handler colour one cell.</summary>
    Public Class RowCellStyleEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, cellValue As Object, appearance As DevExpress.Utils.AppearanceObject)
            _RowHandle = rowHandle
            _Column = column
            _CellValue = cellValue
            _Appearance = appearance
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
    End Class

End Namespace
