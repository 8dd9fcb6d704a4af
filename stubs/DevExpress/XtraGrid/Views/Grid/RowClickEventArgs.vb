' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.RowClickEventArgs (plain stand-in written from the program's calls).
Imports System.Windows.Forms

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>A click on a row (Clicks = 2 for a double click).</summary>
    Public Class RowClickEventArgs
        Inherits MouseEventArgs

        Public Sub New(mouse As MouseEventArgs, rowHandle As Integer)
            MyBase.New(mouse.Button, mouse.Clicks, mouse.X, mouse.Y, mouse.Delta)
            Me.RowHandle = rowHandle
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public Property Handled As Boolean
    End Class

End Namespace
