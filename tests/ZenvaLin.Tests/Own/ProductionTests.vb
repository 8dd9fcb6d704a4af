Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports ZenvaLin.ORDER

''' <summary>
''' Les écrans de production ouverts depuis leur entrée de la fenêtre principale.
''' </summary>
<Collection("XpoDefault")>
Public Class ProductionTests
    Inherits BaseDeTest

    <Fact>
    Public Sub OrdreDeFabrication_SOuvreDepuisSonEntreeDuMenu()
        Using uow As New UnitOfWork()
            Dim ordre As New OFAB(uow) With {.of_code = "OF001", .of_libelle = "Plateaux"}
            uow.CommitChanges()
        End Using

        Principale.LinkClick("NavBarOFab")
        Dim liste As XOFab = Principale.MdiChildren.OfType(Of XOFab)().Single()

        ' Double clic sur la ligne de l'ordre : le clic la sélectionne, le double clic ouvre la fiche.
        Dim grille = Champ(Of GridView)(liste, "GrvOfab")
        grille.FocusedRowHandle = 0
        Dim clic As New RowClickEventArgs(New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0), 0)
        liste.GetType().GetMethod("GrvOfab_RowClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(liste, New Object() {grille, clic})

        Dim fiche As XOfabFiche = Principale.MdiChildren.OfType(Of XOfabFiche)().Single()
        Assert.Equal("Ordre fabricationOF001", fiche.Tag)
    End Sub

End Class
