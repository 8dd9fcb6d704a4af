Imports System.IO
Imports System.Text
Imports DevExpress.Xpo
Imports ZenvaLin.ORDER

''' <summary>
''' Préparation des commandes enregistrée en PDF au démarrage (DOSSIER.sauvegarderPrepaCde, appelée
''' par XMdi quand soc_sauvegarderPrepaCde est coché) : l'état de préparation par commande liste les
''' lignes à livrer.
''' </summary>
<Collection("XpoDefault")>
Public Class PreparationPdfTests
    Inherits BaseDeTest

    <Fact>
    Public Sub PreparationAuDemarrage_EcritLePdfDesLignesALivrer()
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1, .dos_gestionPoids = True, .soc_sauvegarderPrepaCde = True,
                                              .soc_repertoirePrepaCde = Dossier & Path.DirectorySeparatorChar}
            Dim cli As New CLIENT(uow) With {.cli_code = "C001", .cli_facintitule = "Dupont", .cli_type = "CLIENT"}
            Dim art As New ARTICLE(uow) With {.art_code = "PL00001", .art_libelle = "Plateau"}
            ' Delivery tomorrow falls inside the range of today to two months ahead that is passed
            ' below.
            Dim doc As New DOCENTETE(uow) With {.doe_piece = "CDE0001", .doe_tiers = cli, .dot_code = 20, .doe_datelivraison = Today.AddDays(1)}
            ' The line's doe_type of 20 matches the piece's dot_code of 20.
            Dim ligne As New DOCLIGNE(uow) With {.doe_code = doc, .doe_type = 20, .art_code = art, .dol_designation = "Plateau", .dol_quantite = 2}
            uow.CommitChanges()
            ' The save is called directly, with a window running from today to two months ahead.
            dos.sauvegarderPrepaCde(uow, Today, Today.AddMonths(2))
        End Using

        ' The expected name is the fixed prefix followed by today's date as year, month and day,
        ' each followed by an underscore.
        Dim texte = File.ReadAllText(Path.Combine(Dossier, "Preparations de commande " & Today.ToString("yyyy_MM_dd_") & ".pdf"), Encoding.GetEncoding(28591))
        Assert.Contains("CDE0001", texte)
        Assert.Contains("Plateau", texte)
    End Sub

    <Fact>
    Public Sub NiveauComposantEfface_NumeroDeRecette_LaisseLesLignesHorsPeriode()
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1, .soc_editionPrepaRecette = True}
            Dim cli As New CLIENT(uow) With {.cli_code = "C001", .cli_facintitule = "Dupont", .cli_type = "CLIENT"}
            ' The article is of type COMPOSE, and its order was delivered a year back, which
            ' places its line outside the period named in the test.
            Dim art As New ARTICLE(uow) With {.art_code = "PL00001", .art_libelle = "Plateau", .art_type = "COMPOSE"}
            Dim doc As New DOCENTETE(uow) With {.doe_piece = "CDE0001", .doe_tiers = cli, .dot_code = 20, .doe_datelivraison = Today.AddYears(-1)}
            Dim ligne As New DOCLIGNE(uow) With {.doe_code = doc, .doe_type = 20, .art_code = art, .dol_designation = "Plateau", .dol_quantite = 2}
            uow.CommitChanges()
        End Using
        ' Both resources are disposed at the end of the block, in reverse order: the screen first,
        ' then the message boxes.
        Using boites As New BoitesDeMessage(), ecran As New XRUAnalyseCommande()
            ecran.Show()
            ' The component level is cleared and recipe preparation is ticked before the numbers
            ' are generated, which is the case under test.
            Champ(Of DevExpress.XtraBars.BarEditItem)(ecran, "BarEditNivComposant").EditValue = Nothing
            Champ(Of DevExpress.XtraBars.BarEditItem)(ecran, "BarEditItemPrepaRecette").EditValue = True
            ecran.GenereNumPrepaRecette()
        End Using

        Using uow As New UnitOfWork()
            ' Single fails unless there is exactly one line. Its dol_numEdition must still be 0,
            ' meaning no recipe number was given to the out-of-period line.
            Assert.Equal(0, New XPCollection(Of DOCLIGNE)(uow).Single().dol_numEdition)
        End Using
    End Sub

    <Fact>
    Public Sub EncoursMemorise_DroitsParSite_SeulesLesCommandesDuSiteAutorise()
        ' The current user runs without admin status, while soc_droitsParSite is on for the
        ' dossier.
        Principale.MajAdmin(False)
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1, .soc_droitsParSite = True}
            Dim cli As New CLIENT(uow) With {.cli_code = "C001", .cli_facintitule = "Dupont", .cli_type = "CLIENT"}
            Dim art As New ARTICLE(uow) With {.art_code = "PL00001", .art_libelle = "Plateau"}
            Dim nord As New SITE(uow) With {.sit_libelle = "Nord"}
            Dim sud As New SITE(uow) With {.sit_libelle = "Sud"}
            ' The user is looked up by login and must already exist in the test database,
            ' otherwise the next lines fail on Nothing.
            Dim admin = uow.FindObject(Of UTILISATEUR)(New DevExpress.Data.Filtering.BinaryOperator("login", "AdminRALNONO"))
            ' This user gets an active right on site Nord only.
            Dim droit As New UTILISATEUR_SITE(uow) With {.usi_actif = True, .sit_code = nord, .CodeUtilisateur = admin}
            ' Two orders, CDE0001 on Nord and CDE0002 on Sud, both delivered today, each with one
            ' printable line.
            For Each c In {New With {.piece = "CDE0001", .site = nord}, New With {.piece = "CDE0002", .site = sud}}
                Dim doc As New DOCENTETE(uow) With {.doe_piece = c.piece, .doe_tiers = cli, .dot_code = 20, .doe_site = c.site, .doe_datelivraison = Today}
                Dim ligne As New DOCLIGNE(uow) With {.doe_code = doc, .doe_type = 20, .art_code = art, .dol_designation = "Plateau", .dol_quantite = 2, .dol_imprimer = True}
            Next
            uow.CommitChanges()
            ' The global current user is set only after the commit, to the user who holds the Nord
            ' right.
            ModMain.GlobCodeUtilisateur = admin.CodeUtilisateur
        End Using
        ' Oui à la confirmation, qui ferme aussi le message de fin.
        Using boites As New BoitesDeMessage(DialogResult.Yes), ecran As New XRUHistoriqueCommandes()
            ecran.Show()
            ' PerformClick runs the stop handler in code before the screen is disposed.
            Champ(Of DevExpress.XtraBars.BarButtonItem)(ecran, "BarBtnArrete").PerformClick()
        End Using

        Using uow As New UnitOfWork()
            ' Only the Nord order may be memorised: the history lines, mapped to their piece
            ' numbers, must be exactly CDE0001.
            Assert.Equal({"CDE0001"}, New XPCollection(Of HISTO_COMMANDE_LIGNE)(uow).Select(Function(l) l.doe_code.doe_piece))
        End Using
    End Sub

End Class
