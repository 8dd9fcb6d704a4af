Imports Bukimedia.PrestaSharp.Entities
Imports Bukimedia.PrestaSharp.Factories
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ZenvaLin.ORDER

''' <summary>
''' Synchronisation avec la boutique en ligne (RalnonoPrestaShop.Synchro par PrestaSharp) : familles et articles
''' poussés, commande web reprise en pièce. La boutique est le magasin local de PrestaSharp propre à chaque test (son
''' adresse de base, sur 127.0.0.1, est unique) ; les appels HTTP directs du module (champ de personnalisation, date de
''' livraison) vont au service web de la boutique qui répond de ce magasin.
''' </summary>
<Collection("XpoDefault")>
Public Class SynchroBoutiqueTests
    Inherits BaseDeTest
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets its own store address from a free port and a GUID, so tests never share
    ''' catalogue, orders or store folder.
    ''' </summary>
    Private ReadOnly _boutique As String = "http://127.0.0.1:" & PortLibre() & "/api-" & Guid.NewGuid().ToString("N") & "/"

    ''' <summary>
    ''' Binding to port 0 lets the system choose a free loopback port. The listener is stopped at
    ''' once and only the number is kept.
    ''' </summary>
    Private Shared Function PortLibre() As Integer
        Dim ecoute As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ecoute.Start()
        PortLibre = CType(ecoute.LocalEndpoint, Net.IPEndPoint).Port
        ecoute.Stop()
    End Function

    ''' <summary>
    ''' Deletes this test's store folder, if the sync created one, before the base cleanup.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        If IO.Directory.Exists(ShopStore.Folder(_boutique)) Then IO.Directory.Delete(ShopStore.Folder(_boutique), True)
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' The family and sub-family are committed first. The article then refers to both and is
    ''' committed on its own. The sub-family is tied to its family by the code 1.
    ''' </summary>
    Private Sub Preparer()
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1, .soc_URLPrestashop = _boutique, .soc_comptePrestashop = "CLE", .soc_motDePassePrestashop = ""}
            Dim fam As New ARTICLE_FAMILLE(uow) With {.fam_code = 1, .fam_libelle = "Plateaux", .fam_publicationWeb = True}
            Dim sfm As New ARTICLE_FAMILLE_SSFAM(uow) With {.sfm_code = 1, .fam_code = 1, .sfm_designation = "Plateaux repas", .sfm_publicationWeb = True}
            uow.CommitChanges()
            Dim art As New ARTICLE(uow) With {.art_code = "A1", .art_libelle = "Plateau saumon", .fam_code = fam, .sfm_code = sfm, .art_publicationWeb = True, .art_prixVente = 14.5D}
            uow.CommitChanges()
        End Using
    End Sub

    <Fact>
    Public Sub FamilleEtArticle_PoussesVersLaBoutique()
        Preparer()

        Using uow As New UnitOfWork(), boites As New BoitesDeMessage()
            RalnonoPrestaShop.Synchro.synchroArticle(uow, True, Nothing, True, False, True)

            Dim categories = New CategoryFactory(_boutique, "CLE", "").GetAll()
            ' Categories are matched by the name in their first language. The sub-family's parent
            ' must be the family's web id.
            Dim famille As category = categories.Single(Function(c) c.name(0).Value = "Plateaux")
            Dim sousFamille As category = categories.Single(Function(c) c.name(0).Value = "Plateaux repas")
            Assert.Equal(famille.id, sousFamille.id_parent)
            ' La famille sous l'accueil (2), l'accueil sous la racine (1), la racine sans parent : pas de boucle.
            Assert.Equal(New Long?() {2, 1, 0}, {famille.id_parent, categories.Single(Function(c) c.id = 2).id_parent, categories.Single(Function(c) c.id = 1).id_parent})
            Dim produit As product = New ProductFactory(_boutique, "CLE", "").GetAll().Single()
            Assert.Equal("A1", produit.reference)
            ' The product URL slug comes from the label: "Plateau saumon" becomes
            ' "plateau-saumon".
            Assert.Equal("plateau-saumon", produit.link_rewrite(0).Value)
            Assert.Equal(14.5D, produit.price)
            Assert.Equal(sousFamille.id, produit.id_category_default)
            Dim art As ARTICLE = uow.FindObject(Of ARTICLE)(New BinaryOperator("art_code", "A1"))
            ' After the push, the web ids are written back to the local article and family.
            Assert.Equal(produit.id.Value, art.art_idWeb)
            Assert.Equal(famille.id, uow.FindObject(Of ARTICLE_FAMILLE)(New BinaryOperator("fam_code", 1)).fam_idWeb)
            ' The Commentaire customization field is checked in the store's own XML file, where
            ' the module's direct HTTP call is expected to save it.
            Dim champs As String = IO.File.ReadAllText(IO.Path.Combine(ShopStore.Folder(_boutique), "product_customization_fields.xml"))
            Assert.Contains("<Value>Commentaire</Value>", champs)
            ' No message box may appear during the synchronization.
            Assert.Empty(boites.Textes)
        End Using
    End Sub

    <Fact>
    Public Sub CommandeWeb_RepriseEnPieceDeVente()
        Preparer()
        ' The customer, address and order are created in the store before synchroCommande runs, as
        ' if they came from a web checkout.
        Dim client As customer = New CustomerFactory(_boutique, "CLE", "").Add(New customer With {.email = "jeanne@exemple.test", .lastname = "Durand", .firstname = "Jeanne", .newsletter = 1})
        Dim adresse As address = New AddressFactory(_boutique, "CLE", "").Add(New address With {.[alias] = "Maison", .address1 = "3 rue des Lilas", .postcode = "44000", .city = "Nantes", .phone_mobile = "0611223344"})
        Dim cde As Bukimedia.PrestaSharp.Entities.order = New OrderFactory(_boutique, "CLE", "").Add(New Bukimedia.PrestaSharp.Entities.order With {.reference = "WEB0001", .id_customer = client.id, .id_address_invoice = adresse.id,
            .id_address_delivery = adresse.id, .id_carrier = 0, .payment = "Carte bancaire", .total_paid = 29D, .current_state = 2,
            .ddw_order_date = "2026-12-24 00:00:00", .ddw_order_time = "18:00 - 20:00"})

        Using uow As New UnitOfWork(), boites As New BoitesDeMessage()
            Dim art As ARTICLE = uow.FindObject(Of ARTICLE)(New BinaryOperator("art_code", "A1"))
            ' The order line will refer to product 77, so the local article is given that web id
            ' and committed for the sync to find it.
            art.art_idWeb = 77
            uow.CommitChanges()
            Call New OrderDetailFactory(_boutique, "CLE", "").Add(New order_detail With {.id_order = cde.id, .product_id = 77, .product_reference = "A1", .product_quantity = 2, .product_attribute_id = 0})

            RalnonoPrestaShop.Synchro.synchroCommande(uow, True, Nothing)

            ' The new piece is found by the store's order id.
            Dim piece As DOCENTETE = uow.FindObject(Of DOCENTETE)(New BinaryOperator("doe_idCdeWeb", cde.id.Value))
            Assert.Equal("WEB0001", piece.doe_refCdeWeb)
            Assert.Equal(20, piece.dot_code)
            Assert.True(piece.doe_CdeWeb)
            Assert.Equal("jeanne@exemple.test", piece.doe_tiers.cli_email)
            ' The client name is built as last name, then first name.
            Assert.Equal("Durand Jeanne", piece.doe_tiers.cli_facintitule)
            Assert.Equal(#12/24/2026#, piece.doe_datelivraison)
            ' The slot "18:00 - 20:00" on 24/12/2026 gives a delivery time of 18:00, the start of
            ' the slot.
            Assert.Equal(#12/24/2026 18:00#, piece.doe_heurelivraison)
            Dim ligne As DOCLIGNE = piece.DOCLIGNEs.Cast(Of DOCLIGNE)().Single()
            Assert.Equal("A1", ligne.art_code.art_code)
            Assert.Equal(2D, ligne.dol_quantite)
            Assert.Empty(boites.Textes)
        End Using
    End Sub

    <Fact>
    Public Sub ArticleADeclinaisonRenvoye_UneSeuleDeclinaisonDansLaBoutique()
        Preparer()
        ' The option value exists in the store first, and its id links the local attribute value
        ' to it through atd_idWeb.
        Dim valeur As product_option_value = New ProductOptionValueFactory(_boutique, "CLE", "").Add(New product_option_value With {.id_attribute_group = 1})
        Using uow As New UnitOfWork(), boites As New BoitesDeMessage()
            Dim detail As New ATTRIBUT_GROUPE_DETAIL(uow) With {.atg_code = New ATTRIBUT_GROUPE(uow) With {.atg_nom = "Barquette"}, .atd_valeur = "150 g", .atd_idWeb = valeur.id}
            Dim declinaison As New ARTICLE_VALEUR_ATTRIBUT(uow) With {.art_code = uow.FindObject(Of ARTICLE)(New BinaryOperator("art_code", "A1")), .atd_code = detail, .atv_actif = True}
            uow.CommitChanges()
            RalnonoPrestaShop.Synchro.synchroArticle(uow, True, Nothing, True, False, True)
            ' L'article modifié depuis est renvoyé à la synchronisation suivante.
            uow.FindObject(Of DOSSIER)(Nothing).soc_dateDernSynchroPrestashop = Date.MinValue
            uow.CommitChanges()
            RalnonoPrestaShop.Synchro.synchroArticle(uow, True, Nothing, True, False, True)

            ' Pushing the same article twice must not add a second combination.
            Assert.Single(New CombinationFactory(_boutique, "CLE", "").GetAll())
        End Using
    End Sub

    ''' <summary>Commande web WEB0002 livrée le 24/12/2026 au créneau donné, d'une ligne de 2 de l'article A1 rendu article au poids.</summary>
    Private Function CommandeAuPoids(uow As UnitOfWork, creneau As String) As DOCENTETE
        ' Uses its own customer and order reference, WEB0002, on the same store. It turns A1 into
        ' a POIDS article with web id 77, then syncs and returns the new piece.
        Dim client As customer = New CustomerFactory(_boutique, "CLE", "").Add(New customer With {.email = "paul@exemple.test", .lastname = "Martin", .firstname = "Paul"})
        Dim adresse As address = New AddressFactory(_boutique, "CLE", "").Add(New address With {.[alias] = "Maison", .address1 = "1 rue Haute", .postcode = "44000", .city = "Nantes"})
        Dim cde As Bukimedia.PrestaSharp.Entities.order = New OrderFactory(_boutique, "CLE", "").Add(New Bukimedia.PrestaSharp.Entities.order With {.reference = "WEB0002", .id_customer = client.id, .id_address_invoice = adresse.id,
            .id_address_delivery = adresse.id, .id_carrier = 0, .payment = "Carte bancaire", .total_paid = 29D, .current_state = 2,
            .ddw_order_date = "2026-12-24 00:00:00", .ddw_order_time = creneau})
        Dim art As ARTICLE = uow.FindObject(Of ARTICLE)(New BinaryOperator("art_code", "A1"))
        art.art_idWeb = 77
        art.art_type = "POIDS"
        uow.CommitChanges()
        Call New OrderDetailFactory(_boutique, "CLE", "").Add(New order_detail With {.id_order = cde.id, .product_id = 77, .product_reference = "A1", .product_quantity = 2, .product_attribute_id = 0})
        RalnonoPrestaShop.Synchro.synchroCommande(uow, True, Nothing)
        Return uow.FindObject(Of DOCENTETE)(New BinaryOperator("doe_idCdeWeb", cde.id.Value))
    End Function

    <Fact>
    Public Sub CommandeWeb_DateDeLivraisonSansHeure_Reprise()
        Preparer()
        Dim id As Integer
        Using uow As New UnitOfWork(), boites As New BoitesDeMessage()
            ' Only the key leaves the first unit of work, so the second one reads the saved piece
            ' from the database.
            id = CommandeAuPoids(uow, "").doe_code
        End Using
        Using uow As New UnitOfWork()
            Dim piece As DOCENTETE = uow.GetObjectByKey(Of DOCENTETE)(id)
            ' With an empty slot, only the delivery date is expected to be taken from the order.
            Assert.Equal(#12/24/2026#, piece.doe_datelivraison)
            Assert.Equal(2D, piece.DOCLIGNEs.Cast(Of DOCLIGNE)().Single().dol_quantite)
        End Using
    End Sub

    <Fact>
    Public Sub CommandeWeb_LigneDArticleAuPoids_PoidsSigneNegatif()
        Preparer()
        Using uow As New UnitOfWork(), boites As New BoitesDeMessage()
            Dim ligne As DOCLIGNE = CommandeAuPoids(uow, "18:00 - 20:00").DOCLIGNEs.Cast(Of DOCLIGNE)().Single()
            ' On a POIDS article, the ordered quantity 2 is expected to become a signed weight of
            ' -2.
            Assert.Equal(-2D, ligne.dol_poidssigne)
        End Using
    End Sub

End Class
