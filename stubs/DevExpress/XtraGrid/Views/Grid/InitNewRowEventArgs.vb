' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>A new row was just added; the handler fills its initial values.</summary>
    Public Class InitNewRowEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer)
            _RowHandle = rowHandle
        End Sub

        Public ReadOnly Property RowHandle As Integer
    End Class

End Namespace
