Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ZenvaLin.ORDER

''' <summary>
''' Validation définitive de factures (les étapes de XRUCommandeFiche.Validation après la
''' confirmation) puis contrôle de la chaîne par l'écran L.A.F (XRUFactureValid).
''' </summary>
<Collection("XpoDefault")>
Public Class ChaineFacturesTests
    Inherits BaseDeTest

    ''' <summary>Une facture d'une ligne, validée définitivement comme le fait la fiche.</summary>
    Private Shared Sub ValiderFacture(uow As UnitOfWork, cli As CLIENT, numero As String)
        Dim facture As New DOCENTETE(uow) With {.doe_piece = numero, .doe_tiers = cli, .dot_code = 100, .doe_date = New Date(2026, 3, 2)}
        Dim ligne As New DOCLIGNE(uow) With {.doe_code = facture, .dol_designation = "Plateau", .dol_quantite = 1, .dol_montantHT = 12, .dol_imprimer = True}
        uow.CommitChanges()
        facture.majMontantHT(uow, False)
        facture.DOCECHEANCIERs.Reload()
        facture.calculEcheance(uow)
        Assert.True(facture.verifEcheance(uow))
        facture.doe_estDocValide = True
        facture.doe_cloture = True
        uow.CommitChanges()
        Assert.True(facture.AddBlock(uow, "Validation FACTURE"))
    End Sub

    ''' <summary>Le bouton de contrôle de l'écran L.A.F ; rend l'état de chaque maillon, dans l'ordre.</summary>
    Private Shared Function Controler() As Boolean()
        Using ecran As New XRUFactureValid()
            ecran.Show()
            Champ(Of DevExpress.XtraBars.BarButtonItem)(ecran, "BarButtonVerif").PerformClick()
            Return Champ(Of XPCollection)(ecran, "XpCollBlockChain").Cast(Of BLOCKCHAIN_HISTO)().Select(Function(b) b.bkc_checkValid).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub DeuxFacturesValidees_ChaineIntacte_PuisDateModifieeSignalee()
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1}
            Dim cli As New CLIENT(uow) With {.cli_code = "C001", .cli_facintitule = "Dupont", .cli_type = "CLIENT"}
            Dim modele As New CLIENT_MODELE_REGLEMENT(uow) With {.cli_code = cli, .ccr_pardefaut = True, .ccr_solde = True}
            uow.CommitChanges()
            ValiderFacture(uow, cli, "FA0001")
            ValiderFacture(uow, cli, "FA0002")
        End Using

        Assert.Equal({True, True}, Controler())

        ' Le maillon d'une pièce redonne le texte haché de la pièce.
        Using uow As New UnitOfWork()
            Dim facture As DOCENTETE = uow.FindObject(Of DOCENTETE)(New BinaryOperator("doe_piece", "FA0001"))
            Dim maillon As BLOCKCHAIN_HISTO = uow.FindObject(Of BLOCKCHAIN_HISTO)(New BinaryOperator("doe_piece", "FA0001"))
            Assert.Equal(facture.GetDataBlockChain(), maillon.GetDataBlockChain())
        End Using

        ' Une pièce validée modifiée après coup : son maillon et le suivant ne correspondent plus.
        Using uow As New UnitOfWork()
            Dim facture As DOCENTETE = uow.FindObject(Of DOCENTETE)(New BinaryOperator("doe_piece", "FA0001"))
            facture.doe_date = facture.doe_date.AddDays(1)
            uow.CommitChanges()
        End Using

        Assert.Equal({False, False}, Controler())
    End Sub

    ''' <summary>Facturation active : l'échéancier d'une commande ouverte refait dans son écran (sa propre unité de
    ''' travail), la fiche se valide sans message et se ferme.</summary>
    <Fact>
    Public Sub EcheancierRefaitDansSonEcran_LaCommandeOuverteSeValideSansMessage()
        Principale.MajAdmin(False)
        Dim code As Integer
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1}
            Dim cli As New CLIENT(uow) With {.cli_code = "C001", .cli_facintitule = "Dupont", .cli_type = "CLIENT"}
            Dim modele As New CLIENT_MODELE_REGLEMENT(uow) With {.cli_code = cli, .ccr_pardefaut = True, .ccr_solde = True}
            Dim cde As New DOCENTETE(uow) With {.doe_piece = "CDE2600001", .doe_tiers = cli, .dot_code = 20, .doe_date = New Date(2026, 12, 14),
                .doe_datelivraison = New Date(2026, 12, 15), .doe_heurelivraison = New Date(2000, 1, 1, 12, 0, 0)}
            Dim ligne As New DOCLIGNE(uow) With {.doe_code = cde, .doe_type = 20, .dol_designation = "Plateau", .dol_quantite = 1, .dol_montantHT = 30, .dol_imprimer = True}
            uow.CommitChanges()
            ModMain.GlobCodeUtilisateur = uow.FindObject(Of UTILISATEUR)(New BinaryOperator("login", "AdminRALNONO")).CodeUtilisateur
            code = cde.doe_code
        End Using
        Dim titres As New List(Of String)
        ModMain.globModeFacturation = True
        Try
            Using reponses As New Timer With {.Interval = 100}, fiche As New XRUCommandeFiche(code, 20)
                AddHandler reponses.Tick, Sub()
                                              For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.GetType().Name.Contains("MessageBox")).ToList()
                                                  titres.Add(f.Text)
                                                  f.DialogResult = DialogResult.Yes
                                              Next
                                          End Sub
                reponses.Start()
                fiche.Show()
                ' L'échéance supprimée, l'écran la refait d'après le modèle du client.
                Using ecran As New XRUEcheancier(code)
                    ecran.Show()
                    Champ(Of DevExpress.XtraBars.BarButtonItem)(ecran, "BarBtnSupprimer").PerformClick()
                    Champ(Of DevExpress.XtraBars.BarButtonItem)(ecran, "BarBtnValider").PerformClick()
                End Using
                Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnValider").PerformClick()
                Assert.Equal({"Demande de confirmation"}, titres)
                Assert.True(fiche.IsDisposed)
            End Using
        Finally
            ModMain.globModeFacturation = False
        End Try
    End Sub

    ''' <summary>Échéance à 30 jours net, arrêté au 25 : une facture du 28 compte du 1er du mois suivant.</summary>
    <Fact>
    Public Sub EcheanceNetApresLeJourArrete_DateCalculee()
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1, .soc_mars = 25}
            Dim cli As New CLIENT(uow) With {.cli_code = "C001", .cli_facintitule = "Dupont", .cli_type = "CLIENT"}
            Dim net As New CONDITION_TYPE(uow) With {.cte_code = "N", .cte_libelle = "Net"}
            Dim modele As New CLIENT_MODELE_REGLEMENT(uow) With {.cli_code = cli, .ccr_pardefaut = True, .ccr_solde = True, .cte_code = net, .ccr_nbJour = 30}
            Dim facture As New DOCENTETE(uow) With {.doe_piece = "FA0001", .doe_tiers = cli, .dot_code = 100, .doe_date = New Date(2026, 3, 28)}
            uow.CommitChanges()
            facture.calculEcheance(uow)
            Assert.Equal(New Date(2026, 5, 1), New XPCollection(Of DOCECHEANCIER)(uow).Single().deh_dateEcheance)
        End Using
    End Sub

    ''' <summary>Le dossier (écritures dans Dossier) et une facture validée FA0001 de Dupont : une ligne de Tarte et son pied de TVA à 5,5 %.</summary>
    Private Sub FactureValidee()
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1, .soc_repertoireEcriture = Dossier, .soc_prefixComptable = "411", .soc_NbreCaractCompteComptable = 10}
            Dim cli As New CLIENT(uow) With {.cli_code = "C001", .cli_facintitule = "Dupont", .cli_type = "CLIENT"}
            Dim tva As New TVA(uow) With {.tva_libelle = "Réduite", .tva_taux = 5.5D, .tva_compte = "445710"}
            Dim facture As New DOCENTETE(uow) With {.doe_piece = "FA0001", .doe_tiers = cli, .dot_code = 100, .doe_date = Today, .doe_estDocValide = True, .doe_montantHT = 10.55D}
            Dim ligne As New DOCLIGNE(uow) With {.doe_code = facture, .doe_type = 100, .art_code = New ARTICLE(uow) With {.art_code = "A1", .art_libelle = "Tarte"},
                .dol_compteArticle = "706000", .dol_quantite = 1, .dol_montantHT = 10.55D, .dol_montantReelHT = 10D, .dol_montantTVA = 0.55D}
            Dim pied As New DOCPIED(uow) With {.doe_code = facture, .tauxTva = 5.5D, .dop_montantReelHT = 10D, .dop_montantTVA = 0.55D}
            uow.CommitChanges()
        End Using
    End Sub

    ''' <summary>Transfert comptable d'une facture validée : le fichier EBP commence par sa ligne de format, puis l'en-tête de la facture.</summary>
    <Fact>
    Public Sub TransfertComptable_FactureValidee_FichierEbpOuvertParSaLigneDeFormat()
        FactureValidee()
        Dim titres As IEnumerable(Of String)
        Using boites As New BoitesDeMessage(DialogResult.Yes), ecran As New XRUTransfertComptable()
            ecran.Show()
            Champ(Of DevExpress.XtraBars.BarButtonItem)(ecran, "BarBtnValider").PerformClick()
            titres = boites.Textes.Select(Function(t) t.Substring(0, t.IndexOf(" : "))).ToList()
        End Using

        ' Le nom est fait avec « \ » : sous Linux, le fichier est à côté du dossier, le nom entier le cite.
        Dim fichier = Directory.GetFiles(Path.GetDirectoryName(Dossier), Path.GetFileName(Dossier) & "*EBP_*.txt").Concat(Directory.GetFiles(Dossier, "EBP_*.txt")).Single()
        Try
            Dim lignes = File.ReadAllLines(fichier)
            Assert.Equal({"Transfert", "Transfert"}, titres)
            Assert.Equal("###EBP v3", lignes(0))
            Assert.StartsWith("1;", lignes(1))
        Finally
            File.Delete(fichier)
        End Try
    End Sub

    Private Declare Function symlink Lib "libc" (cible As String, lien As String) As Integer

    ''' <summary>Transfert comptable sur un disque plein : le fichier EBP ne s'écrit pas, la facture n'est pas marquée transférée.</summary>
    <Fact>
    Public Sub TransfertComptable_DisquePlein_FactureNonMarqueeTransferee()
        FactureValidee()
        ' Le fichier EBP de chacune des secondes à venir mène à /dev/full, où toute écriture échoue faute de place.
        For s = 0 To 30
            symlink("/dev/full", Path.Combine(Dossier, "EBP_" & Now.AddSeconds(s).ToString("yyyyMMdd_HHmmss") & ".txt"))
        Next
        Using boites As New BoitesDeMessage(DialogResult.Yes), ecran As New XRUTransfertComptable()
            ecran.Show()
            Champ(Of DevExpress.XtraBars.BarButtonItem)(ecran, "BarBtnValider").PerformClick()
        End Using

        Using uow As New UnitOfWork()
            Assert.False(uow.FindObject(Of DOCENTETE)(New BinaryOperator("doe_piece", "FA0001")).doe_estTransfertComptable)
        End Using
    End Sub

End Class
