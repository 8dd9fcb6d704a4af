' On load, hands the GrvParam grid and UnitOfWork1 to GridFilter.
Imports DevExpress.XtraEditors

Public Class XDossierParametre
    Private Sub XDossierParametre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.GridView.GridFilter(GrvParam, UnitOfWork1)
    End Sub
End Class
