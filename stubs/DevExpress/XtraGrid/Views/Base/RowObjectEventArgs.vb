' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.RowObjectEventArgs (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A row of a view and its data object.</summary>
    Public Class RowObjectEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, row As Object)
            _RowHandle = rowHandle
            _Row = row
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class

End Namespace
