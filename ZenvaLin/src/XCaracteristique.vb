' A form that shows GrvCarac over UnitOfWork1 without filtering, saves each edited row at once,
' and exports the grid to Excel.
Imports DevExpress.XtraGrid.Views.Base

Public Class XCaracteristique
    Private Sub XCaracteristique_Load(sender As Object, e As EventArgs) Handles Me.Load
        Ralnono.Skin.GridView.GridNoFilter(GrvCarac, UnitOfWork1)
    End Sub
    Private Sub GrvCarac_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvCarac.RowUpdated
        Try
            ' Commits after every row edit, so there is no separate save step; exceptions go to
            ' LogMsg and are not rethrown.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    Private Sub SplExportExcel_Click(sender As Object, e As EventArgs) Handles SplExportExcel.Click
        Ralnono.Skin.GridView.ExportExcel(GrvCarac, "ListeCaracteristiques.xls")
    End Sub
End Class
