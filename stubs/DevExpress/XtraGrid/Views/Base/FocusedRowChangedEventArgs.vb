' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            _PrevFocusedRowHandle = prevFocusedRowHandle
            _FocusedRowHandle = focusedRowHandle
        End Sub

        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

End Namespace
