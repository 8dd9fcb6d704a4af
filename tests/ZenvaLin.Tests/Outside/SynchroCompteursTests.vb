Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports ZenvaLin.ORDER

''' <summary>
''' Écran de synchronisation web : une fois une commande web reprise, le compteur par jour et la date de la
''' dernière commande s'affichent, sans boîte d'erreur.
''' </summary>
<Collection("XpoDefault")>
Public Class SynchroCompteursTests
    Inherits BaseDeTest

    <Fact>
    Public Sub CommandeWebReprise_CompteursEtDateDerniereCommande()
        ' Only the dossier and one web order are seeded. Type 20 is the order type used throughout
        ' these tests. The order is dated today so it lands in the per-day counter grid. The unit
        ' of work is committed and disposed before the screen opens, so the screen finds both rows
        ' in the database.
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1, .soc_dateDernRecupPrestashop = Now}
            Dim cde As New DOCENTETE(uow) With {.doe_piece = "WEB1", .dot_code = 20, .doe_CdeWeb = True, .doe_date = Today}
            uow.CommitChanges()
        End Using

        Using boites As New BoitesDeMessage(), synchro As New XRUSynchroPrestashop()
            synchro.Show()
            ' DoEvents lets any work the screen queued while showing run before its grid and date
            ' field are read.
            Application.DoEvents()
            Dim compteurs = Champ(Of GridView)(synchro, "GrvCommande")
            Assert.Equal(1, compteurs.RowCount)
            ' One order dated today gives one grid row whose Nombre cell is 1.
            Assert.Equal(1, CInt(compteurs.GetRowCellValue(0, "Nombre")))
            Assert.NotEqual("", Champ(Of DevExpress.XtraEditors.TextEdit)(synchro, "TextEditDatedernCommande").Text)
            ' Any text recorded by the BoitesDeMessage scope fails the test, so the screen must
            ' finish loading without raising a single box.
            Assert.Empty(boites.Textes)
        End Using
    End Sub

    ''' <summary>
    ''' Same dossier but no web order at all: the last-order date field must stay an empty string,
    ''' again with no box.
    ''' </summary>
    <Fact>
    Public Sub SansCommandeWebRecente_DateDerniereCommandeResteVide()
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1, .soc_dateDernRecupPrestashop = Now}
            uow.CommitChanges()
        End Using

        Using boites As New BoitesDeMessage(), synchro As New XRUSynchroPrestashop()
            synchro.Show()
            Application.DoEvents()
            Assert.Equal("", Champ(Of DevExpress.XtraEditors.TextEdit)(synchro, "TextEditDatedernCommande").Text)
            Assert.Empty(boites.Textes)
        End Using
    End Sub

End Class
