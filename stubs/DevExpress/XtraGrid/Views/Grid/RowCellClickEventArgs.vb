' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs (plain stand-in written from the program's calls).
Imports System.Windows.Forms

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>A click on a cell (Clicks = 2 for a double click).</summary>
    Public Class RowCellClickEventArgs
        Inherits MouseEventArgs

        Public Sub New(mouse As MouseEventArgs, rowHandle As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, cellValue As Object)
            MyBase.New(mouse.Button, mouse.Clicks, mouse.X, mouse.Y, mouse.Delta)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.CellValue = cellValue
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public ReadOnly Property CellValue As Object
        Public Property Handled As Boolean
    End Class

End Namespace
