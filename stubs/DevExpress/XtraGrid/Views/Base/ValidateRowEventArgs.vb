' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A row about to be saved; the handler sets Valid = False and ErrorText to keep it open.</summary>
    Public Class ValidateRowEventArgs
        Inherits RowObjectEventArgs

        Public Sub New(rowHandle As Integer, row As Object)
            MyBase.New(rowHandle, row)
        End Sub

        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class

End Namespace
