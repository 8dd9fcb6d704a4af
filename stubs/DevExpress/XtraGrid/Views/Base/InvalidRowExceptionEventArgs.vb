' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A row that failed validation; ExceptionMode says what the view does next.</summary>
    Public Class InvalidRowExceptionEventArgs
        Inherits EventArgs

        Public Sub New(errorText As String, exception As Exception, rowHandle As Integer, row As Object)
            _ErrorText = errorText
            _Exception = exception
            _RowHandle = rowHandle
            _Row = row
        End Sub

        Public Property ErrorText As String
        Public ReadOnly Property Exception As Exception
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
        Public Property WindowCaption As String = "Erreur"
        Public Property ExceptionMode As DevExpress.XtraEditors.Controls.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.DisplayError
    End Class

End Namespace
