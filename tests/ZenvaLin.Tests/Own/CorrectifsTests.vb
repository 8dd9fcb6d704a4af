Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar
Imports ZenvaLin.ORDER

''' <summary>
''' Les travaux d'une base neuve, écrans ouverts comme leur entrée de la fenêtre principale les crée, par
''' l'administrateur que MajAdmin crée et que l'identification connecte.
''' </summary>
<Collection("XpoDefault")>
Public Class CorrectifsTests
    Inherits BaseDeTest

    ''' <summary>Dossier 1 (options données), administrateur connecté et client C001.</summary>
    Private Function Preparer(Optional exportFournisseur As Boolean = False) As CLIENT
        ' Must come first: the administrator's code is looked up by login a few lines below, and
        ' without this call that lookup finds nothing.
        Principale.MajAdmin(False)
        ' This unit of work is never disposed. The returned client stays attached to it, and
        ' callers add more objects through cli.Session and commit them there.
        Dim uow As New UnitOfWork()
        ' soc_optExportCdeFourn follows the argument, which the supplier order tests set to True.
        ' The stock period covers the calendar year in which Piece dates its documents.
        Dim dos As New DOSSIER(uow) With {.dos_code = 1, .soc_optExportCdeFourn = exportFournisseur,
            .soc_dateDebStock = New Date(2026, 1, 1), .soc_dateFinStock = New Date(2026, 12, 31)}
        Dim cli As New CLIENT(uow) With {.cli_code = "C001", .cli_facintitule = "Dupont", .cli_type = "CLIENT"}
        ' The net condition type with code N is what RegleDeReglementDuClient expects on a new
        ' payment rule.
        Dim net As New CONDITION_TYPE(uow) With {.cte_code = "N", .cte_libelle = "Net"}
        uow.CommitChanges()
        ' Makes the administrator the program's current user, as the identification screen would.
        ModMain.GlobCodeUtilisateur = uow.FindObject(Of UTILISATEUR)(New BinaryOperator("login", "AdminRALNONO")).CodeUtilisateur
        ' Points the program's log parameter file at the login preferences path given by
        ' configUser.
        ModMain.GlobFichierParamLog = configUser.GetCheminJson(configUser.typePref.prefLogin)
        Return cli
    End Function

    ''' <summary>Une pièce du type donné, d'une ligne de l'article donné (par défaut l'article A1).</summary>
    Private Shared Function Piece(cli As CLIENT, typeDoc As Integer, numero As String, quantite As Decimal, Optional art As ARTICLE = Nothing) As DOCENTETE
        ' Uses the client's own unit of work, so the piece, its line and its client are saved by
        ' one commit.
        Dim uow As UnitOfWork = CType(cli.Session, UnitOfWork)
        ' Article A1 is created only on the first call in a session. Later calls find it by key,
        ' so every default piece shares one article.
        If art Is Nothing Then art = If(uow.GetObjectByKey(Of ARTICLE)("A1"), New ARTICLE(uow) With {.art_code = "A1", .art_libelle = "Tarte"})
        ' Every piece gets the same order date, the next day as delivery date and a noon delivery
        ' time. Both dates fall inside the stock period set by Preparer.
        Dim doc As New DOCENTETE(uow) With {.doe_piece = numero, .doe_tiers = cli, .dot_code = typeDoc, .doe_date = New Date(2026, 12, 14),
            .doe_datelivraison = New Date(2026, 12, 15), .doe_heurelivraison = New Date(2000, 1, 1, 12, 0, 0)}
        ' Type 20 lines store a negative signed quantity and every other type a positive one. For
        ' example, a sale of 5 stores -5 and a purchase of 8 stores 8; AnalyseDesDisponibilites
        ' expects 8 - 5 = 3 from exactly these two lines.
        Dim ligne As New DOCLIGNE(uow) With {.doe_code = doc, .doe_type = typeDoc, .doe_piece = numero, .art_code = art, .dol_quantite = quantite,
            .dol_quantitesigne = If(typeDoc = 20, -quantite, quantite), .dol_imprimer = True}
        uow.CommitChanges()
        Return doc
    End Function

    <Fact>
    Public Sub BaseNeuve_AuSecondDemarrage_LAdministrateurVoitTousLesGroupes()
        Preparer()
        ' MajAdmin(True) and showing the home screen on the first main window stand for the first
        ' start.
        Principale.MajAdmin(True)
        Using accueil As New Xaccueil(Principale.NavBarControl1)
            accueil.Show()
        End Using

        ' A separate main window stands for the second start. Every NavBarGroup must be visible,
        ' and its caption serves as the failure message.
        Using second As New XMdi()
            second.MajAdmin(True)
            second.OpenAdmin()
            Assert.All(second.NavBarControl1.Groups.Cast(Of NavBarGroup)(), Sub(g) Assert.True(g.Visible, g.Caption))
        End Using
    End Sub

    <Fact>
    Public Sub Administrateur_VoitLaFacturationDansLeDossier()
        Preparer()
        Using fiche As New XRUdossier()
            fiche.Show()
            ' For the administrator, the billing option's layout item in the dossier fiche must be
            ' visible without any condition.
            Assert.Equal(Utils.LayoutVisibility.Always, Champ(Of LayoutControlItem)(fiche, "ItemForsoc_optFacturation").Visibility)
        End Using
    End Sub

    <Fact>
    Public Sub NouveauProfil_AjouteAvecSesDroits()
        Preparer()
        Using ecran As New XProfilUtilisateur(Principale.NavBarControl1)
            ecran.Show()
            Dim grille = Champ(Of GridView)(ecran, "GrdVwProfil")
            ' On a freshly added row the profile code column must be editable, which is asserted
            ' before any value is typed.
            grille.AddNewRow()
            Assert.True(Champ(Of GridColumn)(ecran, "colCodeProfil").OptionsColumn.AllowEdit)
            grille.SetFocusedRowCellValue("CodeProfil", 2)
            grille.SetFocusedRowCellValue("NomProfil", "Vendeur")
            ' UpdateCurrentRow saves the new profile. The rights are then read through a new unit
            ' of work, after the screen is disposed, so they must exist in the database.
            grille.UpdateCurrentRow()
        End Using

        Using uow As New UnitOfWork()
            Assert.NotEmpty(New XPCollection(Of MENU_PROFIL)(uow, New BinaryOperator("codeProfil", 2)))
        End Using
    End Sub

    <Fact>
    Public Sub RegleDeReglementDuClient_EnregistreeAvecSonClient()
        Preparer()
        Using fiche As New XRUClientFiche("C001", "CLIENT")
            fiche.Show()
            Dim grille = Champ(Of GridView)(fiche, "GrvReglement")
            grille.AddNewRow()
            ' The "!Key" suffix reads the key of the referenced object. A new rule row must
            ' already carry the open client, C001.
            Assert.Equal("C001", grille.GetFocusedRowCellValue("cli_code!Key"))
            ' The same row must default to the net condition type N created by Preparer.
            Assert.Equal("N", grille.GetFocusedRowCellValue("cte_code!Key"))
        End Using
    End Sub

    ''' <summary>Répond aux messages (Oui, Non ou OK) et valide la date de facture que le programme demande, après avoir
    ''' fait ce qui se passe pendant qu'elle est demandée.</summary>
    Private Shared Function Repondre(reponse As DialogResult, Optional pendantLaDate As Action = Nothing) As Timer
        ' Every 100 ms each modal form is handled. The date-entry dialog first gets the pending
        ' action and then its OK button; any other modal form gets the given result.
        Dim reponses As New Timer With {.Interval = 100}
        AddHandler reponses.Tick, Sub()
                                      For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                          If TypeOf f Is XInputDateDoc Then
                                              pendantLaDate?.Invoke()
                                              ' Cleared after the first call, so the action runs
                                              ' once even if the date dialog is asked again or is
                                              ' still open on a later tick.
                                              pendantLaDate = Nothing
                                              Champ(Of DevExpress.XtraBars.BarButtonItem)(f, "BarBtnOk").PerformClick()
                                          Else
                                              ' Setting DialogResult on a modal form closes it and
                                              ' hands that result back to the ShowDialog call that
                                              ' opened it.
                                              f.DialogResult = reponse
                                          End If
                                      Next
                                  End Sub
        reponses.Start()
        ' The caller owns the timer and disposes it in its Using, which stops the answers before
        ' the next test.
        Return reponses
    End Function

    ''' <summary>Clic de la souris au milieu d'une case de la grille, sa colonne nommée par son en-tête.</summary>
    Private Shared Sub Cliquer(grille As DevExpress.XtraGrid.GridControl, ligne As Integer, entete As String)
        ' The click goes to the one DataGridView inside the grid control; Single() fails if there
        ' is none or more than one.
        Dim tableau = grille.Controls.OfType(Of DataGridView)().Single()
        ' The column is chosen by its header text, not by its field name.
        Dim colonne = tableau.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = entete).Index
        ' Scrolling the column into first position keeps its cell on screen.
        ' GetCellDisplayRectangle returns an empty rectangle for a cell that is not displayed.
        tableau.FirstDisplayedScrollingColumnIndex = colonne
        Dim r = tableau.GetCellDisplayRectangle(colonne, ligne, False)
        ' The point is the cell's centre. A cell at X 200 with width 80 is clicked at x = 200 + 80
        ' \ 2 = 240, and likewise for Y.
        Dim clic As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        ' OnMouseClick is protected, so it is invoked by reflection to raise MouseClick as a real
        ' click would.
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(tableau, {clic})
        ' Lets pending messages and the answering timer run before the caller inspects the result.
        Application.DoEvents()
    End Sub

    ''' <summary>Coche « facture » sur la seconde commande de la liste, la première étant la ligne en cours, et répond
    ''' à la question ; rend le numéro de la commande cochée.</summary>
    Private Function CocherFacture(reponse As DialogResult) As String
        Dim cli = Preparer()
        ' Two sale orders give the list a second row to click while the first row stays the
        ' current line.
        Piece(cli, 20, "CV0001", 5)
        Piece(cli, 20, "CV0002", 3)
        ' Billing mode is global, so it is reset in Finally and later tests start without it.
        ModMain.globModeFacturation = True
        Try
            Using liste As New XRUCommande(20), reponses = Repondre(reponse)
                ' Fille de la fenêtre principale dans le programme, la liste en a le contexte de liaison.
                liste.BindingContext = Principale.BindingContext
                liste.Show()
                Dim grille = Champ(Of GridView)(liste, "GrvCommande")
                ' The piece number is read before the click, which may close the list.
                Dim cochee = CStr(grille.GetRowCellValue(1, "doe_piece"))
                Cliquer(Champ(Of DevExpress.XtraGrid.GridControl)(liste, "GrdCtlCommande"), 1, "Facturevente")
                ' Moves focus back to the first row, but only while the list still exists.
                If Not liste.IsDisposed Then grille.FocusedRowHandle = 0
                Return cochee
            End Using
        Finally
            ModMain.globModeFacturation = False
        End Try
    End Function

    <Fact>
    Public Sub FactureCocheeSurUneAutreCommande_OuiFactureCetteCommande()
        ' The Yes answer bills the clicked order. The order fiche left open by that path is
        ' disposed here; Single() also proves there is exactly one.
        Dim cochee = CocherFacture(DialogResult.Yes)
        Application.OpenForms.OfType(Of XRUCommandeFiche)().Single().Dispose()
        Using uow As New UnitOfWork()
            ' Among orders (type 20), only the clicked one is marked billed, and exactly one
            ' invoice (type 100) exists.
            Assert.Equal({cochee}, New XPCollection(Of DOCENTETE)(uow, New BinaryOperator("doe_factureVente", True)) _
                .Where(Function(d) d.dot_code = 20).Select(Function(d) d.doe_piece))
            Assert.Single(New XPCollection(Of DOCENTETE)(uow, New BinaryOperator("dot_code", 100)))
        End Using
    End Sub

    <Fact>
    Public Sub FactureCocheeSurUneAutreCommande_NonLaLaisseNonFacturee()
        ' With No, no document of any type ends up marked billed.
        CocherFacture(DialogResult.No)
        Using uow As New UnitOfWork()
            Assert.Empty(New XPCollection(Of DOCENTETE)(uow, New BinaryOperator("doe_factureVente", True)))
        End Using
    End Sub

    <Fact>
    Public Sub SousFamilleCocheePuisAutreFamille_ValiderEnregistreLaCoche()
        Dim uow = CType(Preparer().Session, UnitOfWork)
        Dim fruits As New ARTICLE_FAMILLE(uow) With {.fam_libelle = "Fruits"}
        Dim legumes As New ARTICLE_FAMILLE(uow) With {.fam_libelle = "Legumes"}
        ' The families are committed first, so that fruits.fam_code exists when the sub-family
        ' copies it. Legumes gives the family grid a second row to move to.
        uow.CommitChanges()
        Dim pommes As New ARTICLE_FAMILLE_SSFAM(uow) With {.sfm_designation = "Pommes", .fam_code = fruits.fam_code}
        uow.CommitChanges()
        ' The web publication flag is global and is reset in Finally.
        ModMain.globPrestashop = True
        Try
            Using ecran As New XRUArticleFamille()
                ecran.Show()
                ' Ticks the web publication box of the first sub-family row.
                Cliquer(Champ(Of DevExpress.XtraGrid.GridControl)(ecran, "GrdSsFam"), 0, "Publicationweb")
                ' Le clic sur une autre famille : sa grille prend le focus, puis la ligne cliquée.
                Champ(Of DevExpress.XtraGrid.GridControl)(ecran, "GrdCtlFam").Controls.OfType(Of DataGridView)().Single().Focus()
                Champ(Of GridView)(ecran, "GrvFam").FocusedRowHandle = 1
                ' Valider runs after focus has left the sub-family grid for another family. The
                ' tick must still be saved.
                Champ(Of DevExpress.XtraBars.BarButtonItem)(ecran, "BarBtnValider").PerformClick()
            End Using
        Finally
            ModMain.globPrestashop = False
        End Try
        Using lecture As New UnitOfWork()
            ' Read through a new unit of work, so the value comes from the database and not from
            ' objects held by the screen's session.
            Assert.True(lecture.GetObjectByKey(Of ARTICLE_FAMILLE_SSFAM)(pommes.sfm_code).sfm_publicationWeb)
        End Using
    End Sub

    <Fact>
    Public Sub NouvelUtilisateur_MoinsSupprimeLaLigneEnCours()
        Preparer()
        Using liste As New XUtilisateursListe(False), reponses = Repondre(DialogResult.Yes)
            liste.Show()
            Dim grille = Champ(Of GridView)(liste, "GrdVwUser")
            ' Two users are added and saved one after the other, leaving VEND3, the last added, as
            ' the focused row.
            For Each code In {"VEND2", "VEND3"}
                grille.AddNewRow()
                grille.SetFocusedRowCellValue("CodeUtilisateur", code)
                grille.SetFocusedRowCellValue("Nom", "Nom " & code)
                grille.SetFocusedRowCellValue("Prenom", "Prenom")
                grille.SetFocusedRowCellValue("CodeProfil", 99)
                grille.UpdateCurrentRow()
            Next
            Dim navigateur = Champ(Of DevExpress.XtraGrid.GridControl)(liste, "GrdCtlUser").EmbeddedNavigator
            ' The navigator's remove button, with Yes answered, must delete only that focused row.
            navigateur.PerformClick(navigateur.Buttons.Remove)
        End Using
        Using uow As New UnitOfWork()
            ' Left in the table: the administrator and VEND2, sorted by code.
            Assert.Equal({"AdminRalnono", "VEND2"}, New XPCollection(Of UTILISATEUR)(uow).Select(Function(u) u.CodeUtilisateur).OrderBy(Function(c) c))
        End Using
    End Sub

    <Fact>
    Public Sub ModeleDeReglement_SeulMoinsAffiche_MoinsApresUneLigneAjouteeLaSupprime()
        Dim uow = CType(Preparer().Session, UnitOfWork)
        Dim modele As New CONDITION_MODELE(uow) With {.cmd_libelle = "Trente jours"}
        Dim trente As New CONDITION_MODELE_REGLEMENT(uow) With {.cmd_code = modele, .cre_nbJour = 30, .cre_solde = True}
        ' One saved line of 30 days.
        uow.CommitChanges()
        Using ecran As New XRUModeleReglement()
            ecran.Show()
            Dim navigateur = Champ(Of DevExpress.XtraGrid.GridControl)(ecran, "GrdCtlModeleRegl").EmbeddedNavigator
            ' With that single saved line, the navigator shows one button only.
            Assert.Equal(1, navigateur.Controls.Count)
            Dim grille = Champ(Of GridView)(ecran, "GrvModeleRegl")
            grille.AddNewRow()
            grille.SetFocusedRowCellValue("cre_nbJour", 45)
            grille.UpdateCurrentRow()
            ' The new 45-day row is still the focused row after UpdateCurrentRow, so it is the one
            ' the remove button acts on.
            Assert.Equal(45, grille.GetFocusedRowCellValue("cre_nbJour"))
            navigateur.PerformClick(navigateur.Buttons.Remove)
        End Using
        Using lecture As New UnitOfWork()
            ' Only the saved 30-day line remains in the database.
            Assert.Equal({30}, New XPCollection(Of CONDITION_MODELE_REGLEMENT)(lecture).Select(Function(l) l.cre_nbJour))
        End Using
    End Sub

    <Fact>
    Public Sub DeuxArticlesCochesSupprimes_AucunAutreNeResteCoche()
        Dim uow = CType(Preparer().Session, UnitOfWork)
        ' Four articles are committed before the list opens.
        For Each code In {"A1", "A2", "A3", "A4"}
            Dim art As New ARTICLE(uow) With {.art_code = code, .art_libelle = "Article " & code}
        Next
        uow.CommitChanges()
        Using liste As New XRUArticle("STANDARD"), reponses = Repondre(DialogResult.Yes)
            liste.Show()
            Dim grille = Champ(Of GridView)(liste, "GrvArticle")
            grille.SelectRow(0)
            ' The first two rows are selected, then deleted with Yes answered.
            grille.SelectRow(1)
            Champ(Of DevExpress.XtraBars.BarButtonItem)(liste, "BarBtnSupp").PerformClick()
            ' Two rows remain, and none of them may be left selected after the deletion.
            Assert.Equal(2, grille.RowCount)
            Assert.Empty(grille.GetSelectedRows())
        End Using
    End Sub

    <Fact>
    Public Sub AnalyseDesDisponibilites_ApresUnAchatEtUneVente()
        Dim cli = Preparer()
        ' A purchase of 8 (type 10) and a sale of 5 (type 20) of the same article A1.
        Piece(cli, 10, "CA0001", 8)
        Piece(cli, 20, "CV0001", 5)
        Using ecran As New XRUAnalyseDispo()
            ecran.Show()
            ' Single() also proves that the analysis lists one article.
            Dim art As ARTICLE = Champ(Of XPCollection)(ecran, "XpCollArticle").Cast(Of ARTICLE)().Single()
            ' 8 bought minus 5 sold leaves 3 available.
            Assert.Equal(3D, art.art_quantiteDispo)
        End Using
    End Sub

    <Fact>
    Public Sub ListeDesDevis_MontreLesSeulsDevisEtOuvreLeDevis()
        Dim cli = Preparer()
        Piece(cli, 20, "CV0001", 5)
        ' A sale order and a quote (type 30) are both seeded; the quotes list must show only the
        ' quote.
        Piece(cli, 30, "DV0001", 2)
        Dim liste As New XRUCommande(30)
        liste.Show()
        Assert.Equal({"DV0001"}, Champ(Of XPCollection)(liste, "XpCollCommande").Cast(Of DOCENTETE)().Select(Function(d) d.doe_piece))

        Dim grille = Champ(Of GridView)(liste, "GrvCommande")
        grille.FocusedRowHandle = 0
        ' A click count of 2 makes the row click a double click, on row handle 0.
        Dim clic As New RowClickEventArgs(New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0), 0)
        ' The private RowClick handler is invoked directly with the grid as sender.
        liste.GetType().GetMethod("GrvCommande_RowClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(liste, New Object() {grille, clic})
        Assert.StartsWith("Devis DV0001", Application.OpenForms.OfType(Of XRUCommandeFiche)().Single().Text)
        liste.Dispose()
        ' The list was not created in a Using, so both forms are disposed by hand. The fiche
        ' opened by the handler is found through OpenForms.
        Application.OpenForms.OfType(Of XRUCommandeFiche)().Single().Dispose()
    End Sub

    <Fact>
    Public Sub EtiquetteDeCommande_105x57_ImprimeeDansUnFichier()
        Dim doc = Piece(Preparer(), 20, "CV0001", 5)
        Dim pdf As String = Path.Combine(Dossier, "etiquette.pdf")
        Using uow As New UnitOfWork()
            ' The label report is printed to a PDF file in the test folder for document type 40.
            ' Both the given code and the one-entry code list are the order's.
            Assert.True(Ralnono.Core.Imprimer.ImprimerMultiDocument(uow, 40, doc.doe_code, False, New ArrayList From {doc.doe_code}, "Etiquette - 105mm-57mm", Nothing, pdf))
        End Using
        ' The piece number must appear in the file's text.
        Assert.Contains("CV0001", File.ReadAllText(pdf))
    End Sub

    <Fact>
    Public Sub NumerotationPersoSansPrefixe_DeuxCommandes_NumerosSuivis()
        Dim cli = Preparer()
        Dim uow As UnitOfWork = CType(cli.Session, UnitOfWork)
        Dim dos As DOSSIER = uow.GetObjectByKey(Of DOSSIER)(1)
        ' Custom automatic numbering is switched on for the dossier.
        dos.soc_numerotationAutoPerso = True
        ' Le type de pièce tel que MajTypeDoc le crée : ni préfixe, ni format de date, ni largeur.
        If uow.GetObjectByKey(Of DOCTYPE)(20) Is Nothing Then
            Dim dot As New DOCTYPE(uow) With {.dot_code = 20, .dot_titre = "CommandeVente"}
        End If
        uow.CommitChanges()
        ' The two-digit current year forms the middle of the expected numbers: CDE, the year and a
        ' five-digit counter.
        Dim an As String = Now.ToString("yy")

        Dim premier As String = Ralnono.Core.Process.NumAutoDoc(uow, dos, 20, Nothing)
        ' The first number is saved on a real order before the second is asked for, so the second
        ' call sees it. The result is yy00001 and then yy00002 after CDE.
        Dim doc As New DOCENTETE(uow) With {.doe_piece = premier, .doe_tiers = cli, .dot_code = 20}
        uow.CommitChanges()

        Assert.Equal("CDE" & an & "00001", premier)
        Assert.Equal("CDE" & an & "00002", Ralnono.Core.Process.NumAutoDoc(uow, dos, 20, Nothing))
    End Sub

    <Fact>
    Public Sub CommandeAchat_EnvoyeeAuFtpDuFournisseur()
        Dim uow = CType(Preparer(True).Session, UnitOfWork)
        ' serveur.Port is copied into the FTP settings, and serveur.Dossier is where the uploaded
        ' file is looked for.
        Using serveur As PairLocal = PairLocal.Ftp("fournisseur", "secret"), reponses As New Timer With {.Interval = 100}
            Dim fou As New CLIENT(uow) With {.cli_code = "F001", .cli_facintitule = "Minoterie", .cli_type = "FOURNISSEUR",
                .EDI_GLNClient = "3010000000001", .EDI_GLNFournisseur = "3020000000002", .EDI_CommandePar = "3030000000003", .EDI_LivrePar = "3040000000004"}
            Dim ftp As New FTP(uow) With {.ftp_fournisseur = fou, .ftp_hote = "127.0.0.1", .ftp_port = serveur.Port, .ftp_user = "fournisseur",
                .ftp_mdp = "secret", .ftp_repertoireFtpExport = "/", .ftp_repertoireLocal = Path.Combine(Dossier, "local") & Path.DirectorySeparatorChar, .ftp_nomRepertoireBackup = "sauvegarde"}
            ' A delivery day in the week of the order's delivery date, so the delivery-date check
            ' passes, unlike in CommandeAchat_SansJourDeLivraisonCetteSemaine_SeulLeRefusDeLaDate.
            Dim jour As New CLIENT_JOUR_LIVRAISON(uow) With {.cli_code = fou, .clj_numSemaine = Ralnono.Core.FonctionsDate.NumSemaine(New Date(2026, 12, 15)), .clj_numJour = 2, .clj_jour = "Mardi"}
            Dim cde = Piece(fou, 10, "CA0001", 8)
            ' Links the order's article to the supplier with the Ean13 expected in the EDI line.
            Dim artFou As New ARTICLE_FOURNISSEUR(uow) With {.art_code = cde.DOCLIGNEs(0).art_code, .codeFournisseur = "F001", .Ean13 = "3012345678901", .Pcb = "4", .Duan14 = "13012345678908"}
            uow.CommitChanges()

            ' Répond Oui à la confirmation d'envoi, OK au message de fin.
            AddHandler reponses.Tick, Sub()
                                          For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.GetType().Name.Contains("MessageBox")).ToList()
                                              ' Yes only for the box titled "Envoyer commande", OK
                                              ' for every other box.
                                              f.DialogResult = If(f.Text = "Envoyer commande", DialogResult.Yes, DialogResult.OK)
                                          Next
                                      End Sub
            reponses.Start()
            Using fiche As New XRUCommandeFiche(cde.doe_code, 10)
                fiche.Show()
                ' The export group must be visible, which depends on the supplier export option
                ' passed to Preparer.
                Assert.True(Champ(Of DevExpress.XtraBars.Ribbon.RibbonPageGroup)(fiche, "RibbonGpeExport").Visible)
                Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnEnvoiFournisseur").PerformClick()
            End Using

            ' The file name starts with the piece number and varies after it, hence the wildcard;
            ' Single() requires exactly one upload.
            Assert.Contains("LIN+1++3012345678901:EN::9'", File.ReadAllText(Directory.GetFiles(serveur.Dossier, "export_CA0001_*.edi").Single()))
        End Using
    End Sub

    ''' <summary>L'article composé P1 dont le composant C1 passe par l'étape Cuisson.</summary>
    Private Shared Function Pizza(uow As UnitOfWork) As ARTICLE
        ' Assigning to the function name sets its return value. The composant and its new Cuisson
        ' step are created in the caller's unit of work and saved by its next commit.
        Pizza = New ARTICLE(uow) With {.art_code = "P1", .art_libelle = "Pizza", .art_type = "COMPOSE"}
        Dim pate As New ARTICLE_COMPOSANT(uow) With {.art_code = Pizza, .art_composant = "C1", .artc_etape = New ARTICLE_ETAPE(uow) With {.arte_etape = "Cuisson"}}
    End Function

    <Fact>
    Public Sub EtapeDesComposants_UtiliseeRefusee_InutiliseeSupprimee()
        Preparer()
        Dim uow As New UnitOfWork()
        ' Dressage is used by no composant, while Cuisson is used by P1's composant C1.
        Dim dressage As New ARTICLE_ETAPE(uow) With {.arte_etape = "Dressage"}
        Pizza(uow)
        uow.CommitChanges()
        Dim titres As New List(Of String)
        Using reponses As New Timer With {.Interval = 100}, ecran As New XRUArticleEtape()
            ' Oui à la confirmation, OK au refus ; les titres des boîtes sont gardés.
            AddHandler reponses.Tick, Sub()
                                          For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.GetType().Name.Contains("MessageBox")).ToList()
                                              titres.Add(f.Text)
                                              f.DialogResult = If(f.Text = "Confirmation", DialogResult.Yes, DialogResult.OK)
                                          Next
                                      End Sub
            reponses.Start()
            ecran.Show()
            Dim grille = Champ(Of GridView)(ecran, "GrvEtape")
            For Each etape In {"Dressage", "Cuisson"}
                ' LocateByValue gives the row handle of the step with that name.
                grille.FocusedRowHandle = grille.LocateByValue("arte_etape", etape)
                Champ(Of DevExpress.XtraBars.BarButtonItem)(ecran, "BarBtnSupprimer").PerformClick()
            Next
        End Using

        ' Each deletion is confirmed first, and only the used step adds the refusal box.
        Assert.Equal({"Confirmation", "Confirmation", "Suppression impossible"}, titres)
        ' Only the used step is left in the database.
        Assert.Equal({"Cuisson"}, New XPCollection(Of ARTICLE_ETAPE)(New UnitOfWork()).Select(Function(x) x.arte_etape))
    End Sub

    <Fact>
    Public Sub ArticleCompose_DupliqueAvecSesComposantsEtapesEtValeursNutritionnelles()
        Preparer()
        Dim uow As New UnitOfWork()
        Dim p1 = Pizza(uow)
        Dim sauce As New ARTICLE_COMPOSANT(uow) With {.art_code = p1, .art_composant = "C2"}
        ' P1 gets a second composant without a step, and an energy value of 250.
        Dim valeur As New ARTICLE_ELEMNUTRITIONNEL(uow) With {.art_code = p1, .elem_code = New ELEMENTNUTRITIONNEL(uow) With {.elem_libelle = "Energie"}, .artelem_quantite = 250}
        uow.CommitChanges()

        ' The duplication must run without any box.
        Using boites As New BoitesDeMessage(), dupl As New XRUArticle_Dupliquer(p1)
            dupl.Show()
            Champ(Of DevExpress.XtraEditors.TextEdit)(dupl, "TextCodeArt").Text = "P2"
            Champ(Of DevExpress.XtraEditors.TextEdit)(dupl, "TextLibArt").Text = "Pizza bis"
            Champ(Of DevExpress.XtraBars.BarButtonItem)(dupl, "BarBtnValider").PerformClick()
            Assert.Empty(boites.Textes)
        End Using

        Dim copie As ARTICLE = New UnitOfWork().GetObjectByKey(Of ARTICLE)("P2")
        ' The ?. operator gives Nothing for C2, which has no step, so its text is "C2 " with a
        ' trailing space.
        Assert.Equal({"C1 Cuisson", "C2 "}, copie.ARTICLE_COMPOSANTs.Select(Function(c) c.art_composant & " " & c.artc_etape?.arte_etape).OrderBy(Function(x) x))
        ' The nutritional value is copied with its quantity.
        Assert.Equal(250D, copie.ARTICLE_ELEMNUTRITIONNELs.Single().artelem_quantite)
    End Sub

    <Fact>
    Public Sub CommandeAchat_SansJourDeLivraisonCetteSemaine_SeulLeRefusDeLaDate()
        Dim uow = CType(Preparer(True).Session, UnitOfWork)
        ' A normal week type, but no delivery day is seeded for the supplier.
        Dim normale As New SEMAINE_TYPE(uow) With {.ts_libelle = "Semaine normale", .ts_codeScavo = 0}
        Dim fou As New CLIENT(uow) With {.cli_code = "F001", .cli_facintitule = "Minoterie", .cli_type = "FOURNISSEUR",
            .EDI_GLNClient = "3010000000001", .EDI_GLNFournisseur = "3020000000002", .EDI_CommandePar = "3030000000003", .EDI_LivrePar = "3040000000004"}
        Dim cde = Piece(fou, 10, "CA0001", 8)
        Using boites As New BoitesDeMessage()
            ' With no delivery day, the message ends with an empty list of days followed by a line
            ' break, and it comes back as the return value, not as a box.
            Assert.Equal("La date de livraison est érronnée. Vos jours de livraison sont le(s) " & vbCrLf, cde.isValideEnvoiFournisseur(uow))
            Assert.Empty(boites.Textes)
        End Using
    End Sub

    <Fact>
    Public Sub Facturation_UnClicPuisValider_EnregistreeEtLeDossierSeRouvre()
        Preparer()
        Using boites As New BoitesDeMessage()
            ' One tick of the billing box, then Valider.
            CocherPuisValider("soc_optFacturationCheckEdit")
            Using encore As New XRUdossier()
                encore.Show()
                ' A new dossier fiche must show the box ticked and the billing item visible.
                Assert.True(Champ(Of DevExpress.XtraEditors.CheckEdit)(encore, "soc_optFacturationCheckEdit").Checked)
                Assert.Equal(Utils.LayoutVisibility.Always, Champ(Of LayoutControlItem)(encore, "ItemForsoc_optFacturation").Visibility)
            End Using
        End Using
        Using uow As New UnitOfWork()
            Assert.True(uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1)).soc_optFacturation)
        End Using
    End Sub

    <Fact>
    Public Sub ApproParSite_CocheEtValide_EnregistreAussiLAffichageDesSites()
        Preparer()
        ' Only the site-based replenishment box is ticked.
        CocherPuisValider("soc_afficheApproParSiteCheckEdit")
        Using uow As New UnitOfWork()
            Dim dos = uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1))
            ' The site display flag is saved as well.
            Assert.Equal({True, True}, {dos.soc_afficheApproParSite, dos.soc_afficheSite})
        End Using
    End Sub

    <Fact>
    Public Sub MajNiveau_RemplitDeZeroLesNiveauxVides()
        Dim cli = Preparer()
        Dim uow = CType(cli.Session, UnitOfWork)
        Piece(cli, 20, "CV0001", 5)
        ' Both level columns are set to NULL by SQL, behind the unit of work's objects.
        uow.ExecuteNonQuery("UPDATE DOCLIGNE SET dol_niveaucomposant = NULL, dol_codeligne_compose = NULL")
        Using fiche As New XRUdossier()
            fiche.Show()
            Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnNiveau").PerformClick()
        End Using
        ' COUNT(*) is converted to Int64 before comparing. No line may keep a NULL in either
        ' column.
        Assert.Equal(0L, Convert.ToInt64(uow.ExecuteScalar("SELECT COUNT(*) FROM DOCLIGNE WHERE dol_niveaucomposant IS NULL OR dol_codeligne_compose IS NULL")))
    End Sub

    ''' <summary>Le dossier ouvert dans une fenêtre principale, une case des paramètres logiciel cochée, puis Valider.</summary>
    Private Shared Sub CocherPuisValider(caseACocher As String)
        ' The fiche runs as an MDI child of a plain MDI container, as it does inside the main
        ' window.
        Using principale As New Form With {.IsMdiContainer = True}, fiche As New XRUdossier With {.MdiParent = principale}
            principale.Show()
            fiche.Show()
            ' The options tab is selected and DoEvents is run, so the tab's controls are shown
            ' before the box is ticked.
            Champ(Of TabbedControlGroup)(fiche, "TabAnalyse").SelectedTabPage = Champ(Of LayoutControlGroup)(fiche, "TabOption")
            Application.DoEvents()
            Champ(Of DevExpress.XtraEditors.CheckEdit)(fiche, caseACocher).Checked = True
            Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnValider").PerformClick()
            ' Valider must close the fiche.
            Assert.True(fiche.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub NouvelApproTactile_Annuler_FermeSansRienEnregistrer()
        Preparer()
        Dim messages As New List(Of String)
        Using reponses As New Timer With {.Interval = 100}
            ' Oui à la confirmation d'annulation ; toute autre boîte est notée.
            AddHandler reponses.Tick, Sub()
                                          For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.GetType().Name.Contains("MessageBox")).ToList()
                                              ' Every box except the cancel confirmation is
                                              ' recorded, and any recorded box fails the test.
                                              If f.Text <> "Confirmation" Then messages.Add(f.Text)
                                              f.DialogResult = If(f.Text = "Confirmation", DialogResult.Yes, DialogResult.OK)
                                          Next
                                      End Sub
            reponses.Start()
            ' A new touch fiche: code 0 with document type 70.
            Dim fiche As New XRUCommandeFicheTactileV3(0, 70)
            fiche.Show()
            Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnAnnuler").PerformClick()
            Assert.True(fiche.IsDisposed)
        End Using
        Assert.Empty(messages)
        Using uow As New UnitOfWork()
            ' Cancelling must leave no document of any kind.
            Assert.Empty(New XPCollection(Of DOCENTETE)(uow))
        End Using
    End Sub

    <Fact>
    Public Sub ConfigFacturation_ChaqueRegleAuModeDeSonLibelle()
        ' Preparer is not called: only dossier 1 exists. A plain form serves as the owner window,
        ' and every box is answered OK.
        Using uow As New UnitOfWork(), fenetre As New Form(), reponses = Repondre(DialogResult.OK)
            Dim dos As New DOSSIER(uow) With {.dos_code = 1}
            uow.CommitChanges()
            dos.VerifConfigFacturation(uow, fenetre)
            ' Finds a rule through its model's label, following the cmd_code reference.
            Dim regle = Function(libelle As String) uow.FindObject(Of CONDITION_MODELE_REGLEMENT)(New BinaryOperator("cmd_code.cmd_libelle", libelle))
            Assert.Equal("Virement", regle("30 Jours Fin de mois:  Par : Virement").mre_code.mre_libelle)
            Assert.Equal("Espèce", regle("30 jours fin de mois: le 15 Par: Espèce").mre_code.mre_libelle)
            ' The model whose label names day 15 also gets 15 as its day.
            Assert.Equal(15, regle("30 jours fin de mois: le 15 Par: Espèce").cre_leJour)
        End Using
    End Sub

    <Fact>
    Public Sub CommandeFactureeDupliquee_LaCopieNEstNiValideeNiFacturee()
        Dim cli = Preparer()
        Dim uow = CType(cli.Session, UnitOfWork)
        Dim cde = Piece(cli, 20, "CV0001", 5)
        cde.doe_estDocValide = True
        cde.doe_factureVente = True
        cde.doe_facture = 99
        cde.doe_facturePiece = "FA0001"
        uow.CommitChanges()
        ' FindObject with no criteria returns the only dossier. The copy is made for C001 with a
        ' new delivery date and a noon time, and dupliquer returns the new code.
        Dim code = cde.dupliquer(uow, uow.FindObject(Of DOSSIER)(Nothing), "C001", 0, New Date(2026, 12, 20), New Date(2000, 1, 1, 12, 0, 0))
        Dim copie = uow.GetObjectByKey(Of DOCENTETE)(code)
        Assert.Equal({False, False}, {copie.doe_estDocValide, copie.doe_factureVente})
        Assert.Equal(0, copie.doe_facture)
        ' The billing number is reset to 0 and the invoice piece to Nothing.
        Assert.Null(copie.doe_facturePiece)
    End Sub

    <Fact>
    Public Sub CommandeDupliquee_EcheanceRefuseeParLaBase_LaDuplicationEchoue()
        Dim cli = Preparer()
        Dim uow = CType(cli.Session, UnitOfWork)
        Dim cde = Piece(cli, 20, "CV0001", 5)
        Dim echeance As New DOCECHEANCIER(uow) With {.doe_code = cde, .deh_montantEcheance = 5}
        uow.CommitChanges()
        ' A SQLite trigger that raises ABORT makes every insert into DOCECHEANCIER fail, so
        ' copying the order's due date is refused.
        uow.ExecuteNonQuery("CREATE TRIGGER refus BEFORE INSERT ON DOCECHEANCIER BEGIN SELECT RAISE(ABORT, 'refus'); END")
        Using boites As New BoitesDeMessage()
            ' The refused insert makes dupliquer return -1 instead of a code.
            Assert.Equal(-1, cde.dupliquer(uow, uow.FindObject(Of DOSSIER)(Nothing), "C001", 0, New Date(2026, 12, 20), New Date(2000, 1, 1, 12, 0, 0)))
        End Using
    End Sub

    ''' <summary>Le bouton « supprimer » du navigateur de la liste des clients, sur C001, puis la réponse donnée ;
    ''' rend les codes des clients restés en base une fois la liste enregistrée.</summary>
    Private Function SupprimerDuNavigateur(reponse As DialogResult) As String()
        Dim cli = Preparer()
        ' C002 is created in C001's session and committed through it.
        Dim autre As New CLIENT(cli.Session) With {.cli_code = "C002", .cli_facintitule = "Martin", .cli_type = "CLIENT"}
        cli.Session.CommitChanges()
        Using liste As New XRUClient(""), reponses = Repondre(reponse)
            liste.Show()
            Dim grille = Champ(Of GridView)(liste, "GrvwClient")
            ' The row is located by its code, so the test does not depend on the grid's sort
            ' order.
            grille.FocusedRowHandle = Enumerable.Range(0, grille.RowCount).First(Function(i) CStr(grille.GetRowCellValue(i, "cli_code")) = "C001")
            Dim clic As New DevExpress.XtraEditors.NavigatorButtonClickEventArgs(New DevExpress.XtraEditors.NavigatorButton(DevExpress.XtraEditors.NavigatorButtonType.Remove))
            ' Event arguments for a Remove button are passed straight to the private navigator
            ' handler instead of clicking.
            liste.GetType().GetMethod("GrdCtlClient_EmbeddedNavigator_ButtonClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(liste, New Object() {Nothing, clic})
            ' The list's own unit of work is committed afterwards, so a deletion that is marked
            ' but not yet saved also reaches the database.
            Champ(Of UnitOfWork)(liste, "UnitOfWork1").CommitChanges()
        End Using
        Using uow As New UnitOfWork()
            ' Codes are sorted so that the expected arrays can be compared in order.
            Return New XPCollection(Of CLIENT)(uow).Select(Function(c) c.cli_code).OrderBy(Function(c) c).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub ListeDesClients_SuppressionRefusee_LesClientsRestent()
        ' With No, both clients stay.
        Assert.Equal({"C001", "C002"}, SupprimerDuNavigateur(DialogResult.No))
    End Sub

    <Fact>
    Public Sub ListeDesClients_SuppressionAcceptee_SeulLeClientChoisiEstSupprime()
        ' With Yes, only C001 goes.
        Assert.Equal({"C002"}, SupprimerDuNavigateur(DialogResult.Yes))
    End Sub

    ''' <summary>Vue de la liste des clients (GrvwClient) de l'utilisateur courant, dans le dossier des vues du dossier 1.</summary>
    Private Function Vue(nom As String, defaut As Boolean) As PARAM_GRILLE
        Dim uow As New UnitOfWork()
        Dim dos = uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1))
        ' The views folder is placed inside the test folder, with a closing separator.
        dos.soc_repertoireGrille = Path.Combine(Dossier, "vues") & Path.DirectorySeparatorChar
        ' Each call adds one private view of the client grid, named after its argument, with file
        ' name GrvwClient_ followed by that name and .xml.
        Dim prm As New PARAM_GRILLE(uow) With {.prm_nom = nom, .prm_fenetre = "GrvwClient", .prm_fichier = "GrvwClient_" & nom & ".xml",
            .prm_prive = True, .prm_defaut = defaut}
        uow.CommitChanges()
        Return prm
    End Function

    <Fact>
    Public Sub Vues_NomDejaPrisRefusePuisAutreNomAjoute_UneSeuleVueDuPremierNom()
        Preparer()
        Vue("Vue1", False)
        Using liste As New XRUClient(""), reponses = Repondre(DialogResult.OK)
            liste.Show()
            Dim grille = Champ(Of GridView)(liste, "GrvwClient")
            ' Views are filtered by window name; 0 is passed as the last argument.
            Using dialogue As New XRUParamGrilleSave(grille, New BinaryOperator("prm_fenetre", "GrvwClient"), 0)
                dialogue.Show()
                For Each nom In {"Vue1", "Vue2"}
                    Champ(Of DevExpress.XtraEditors.TextEdit)(dialogue, "prm_nomTextEdit").Text = nom
                    ' Saving Vue1 again is refused with a box, answered OK; Vue2 is then added.
                    Champ(Of DevExpress.XtraEditors.SimpleButton)(dialogue, "SplEnregistrer").PerformClick()
                Next
            End Using
        End Using
        Using uow As New UnitOfWork()
            ' Exactly one view of each name ends up in the table.
            Assert.Equal({"Vue1", "Vue2"}, New XPCollection(Of PARAM_GRILLE)(uow).Select(Function(p) p.prm_nom).OrderBy(Function(n) n).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Vues_SansVueAppliquee_ModifierViseLaVueParDefaut()
        Preparer()
        Dim defaut = Vue("A", True)
        Vue("B", False)
        ' The list is never shown: the assertion reads the menu as the constructor leaves it.
        Using liste As New XRUClient("")
            Dim menu = Champ(Of DevExpress.XtraBars.BarSubItem)(liste, "BarSubParam")
            Dim modifier = menu.ItemLinks.Cast(Of DevExpress.XtraBars.BarItemLink)().Single(Function(l) l.Item.Caption = "Modifier").Item
            ' The Modifier item's Tag must be "Mod_" followed by the default view's prm_code.
            Assert.Equal("Mod_" & defaut.prm_code, CStr(modifier.Tag))
        End Using
    End Sub

    <Fact>
    Public Sub EnteteDeCommande_NumeroDejaPrisPourCeClient_RefuseeMaisPasSurElleMeme()
        Dim cli = Preparer()
        Dim cde = Piece(cli, 20, "CV0001", 5)
        ' CreationEntete is private, so it is called by reflection with type 20, client C001 and
        ' number CV0001.
        Dim creer = GetType(XRUCommandeFiche).GetMethod("CreationEntete", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Using reponses = Repondre(DialogResult.No), fiche As New XRUCommandeFiche(cde.doe_code, 20)
            fiche.Show()
            ' On the fiche of CV0001 itself, the same number is accepted.
            Assert.True(CBool(creer.Invoke(fiche, New Object() {20, "C001", "CV0001"})))
        End Using
        Using reponses = Repondre(DialogResult.No), fiche As New XRUCommandeFiche(0, 20)
            fiche.Show()
            Champ(Of DevExpress.XtraEditors.TextEdit)(fiche, "doe_pieceTextEdit").Text = "CV0001"
            Champ(Of DevExpress.XtraEditors.LookUpEdit)(fiche, "LkpClient").EditValue = "C001"
            ' On a new fiche given the same number and client, it is refused.
            Assert.False(CBool(creer.Invoke(fiche, New Object() {20, "C001", "CV0001"})))
        End Using
        Using uow As New UnitOfWork()
            ' Only one CV0001 exists after both attempts.
            Assert.Single(New XPCollection(Of DOCENTETE)(uow, New BinaryOperator("doe_piece", "CV0001")))
        End Using
    End Sub

    <Fact>
    Public Sub Facture_AjoutDesArticlesDuSiteDeVenteChoisi_LignesAjoutees()
        Dim cli = Preparer()
        Dim fac = Piece(cli, 100, "FA0001", 1)
        Dim uow = CType(cli.Session, UnitOfWork)
        ' The per-site article option is turned on for the dossier.
        uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1)).soc_optArtSite = True
        Dim site As New SITE(uow) With {.sit_libelle = "Boutique"}
        uow.CommitChanges()
        Dim art = fac.DOCLIGNEs(0).art_code
        art.art_prixVente = 10D
        ' Links article A1 to the new site by the site's code.
        Dim lien As New ARTICLE_SITE(uow) With {.art_code = art, .codeSite = site.sit_code}
        uow.CommitChanges()
        Using reponses = Repondre(DialogResult.Yes), fiche As New XRUCommandeFiche(fac.doe_code, 100)
            fiche.Show()
            Champ(Of DevExpress.XtraEditors.LookUpEdit)(fiche, "LkpSite").EditValue = site.sit_code
            ' Adds all articles of the chosen site to the invoice.
            Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnAjoutAllArt").PerformClick()
        End Using
        Using lecture As New UnitOfWork()
            ' The invoice's existing line plus A1 added for the site gives 2 lines.
            Assert.Equal(2, New XPCollection(Of DOCLIGNE)(lecture, New BinaryOperator("doe_code", fac.doe_code)).Count)
        End Using
    End Sub

    <Fact>
    Public Sub ModeleDeReglement_SansLigne_MoinsRefuseParUnMessage()
        Dim uow = CType(Preparer().Session, UnitOfWork)
        Dim modele As New CONDITION_MODELE(uow) With {.cmd_libelle = "Trente jours"}
        uow.CommitChanges()
        Using boites As New BoitesDeMessage(), ecran As New XRUModeleReglement()
            ecran.Show()
            Dim navigateur = Champ(Of DevExpress.XtraGrid.GridControl)(ecran, "GrdCtlModeleRegl").EmbeddedNavigator
            ' The model has no line, so the remove button is used with nothing to delete.
            navigateur.PerformClick(navigateur.Buttons.Remove)
            ' Exactly one box must appear, and it must start with "Suppression impossible".
            Assert.StartsWith("Suppression impossible", Assert.Single(boites.Textes))
        End Using
    End Sub

    <Fact>
    Public Sub TypeDeDocument_CodeDejaPris_RefuseEtLeTypeSuivantEnregistre()
        Preparer()
        Using uow As New UnitOfWork()
            Dim commande As New DOCTYPE(uow) With {.dot_code = 20, .dot_titre = "Commande"}
            uow.CommitChanges()
        End Using
        Using ecran As New XRUTypeDocument(), reponses = Repondre(DialogResult.OK)
            ecran.Show()
            Dim grille = Champ(Of GridView)(ecran, "GrvDocType")
            ' Code 20 is already taken, so its row is refused with a box answered OK. Code 30 is
            ' then added.
            For Each type In {New With {.code = 20, .titre = "Doublon"}, New With {.code = 30, .titre = "Facture"}}
                grille.AddNewRow()
                grille.SetFocusedRowCellValue("dot_code", type.code)
                grille.SetFocusedRowCellValue("dot_titre", type.titre)
                grille.UpdateCurrentRow()
            Next
        End Using
        Using lecture As New UnitOfWork()
            ' Sorted by code: the existing type 20 keeps its title, followed by the new type 30.
            Assert.Equal({"Commande", "Facture"}, New XPCollection(Of DOCTYPE)(lecture).OrderBy(Function(t) t.dot_code).Select(Function(t) t.dot_titre))
        End Using
    End Sub

    <Fact>
    Public Sub Verrou_DejaLibereAilleursPuisSupprime_LesAutresVerrousSeModifientEncore()
        Preparer()
        Using uow As New UnitOfWork()
            ' Two locks owned by the same station.
            For Each cle In {"20_CDE2600001", "60_C001"}
                Dim verrou As New VERROU(uow) With {.ver_cle = cle, .ver_user = "poste1"}
            Next
            uow.CommitChanges()
        End Using
        Using ecran As New XVerrou(), reponses = Repondre(DialogResult.Yes)
            ecran.Show()
            Application.DoEvents()
            ' La commande se ferme ailleurs et libère son verrou pendant que la liste est ouverte.
            Using ailleurs As New UnitOfWork()
                ailleurs.GetObjectByKey(Of VERROU)("20_CDE2600001").Delete()
                ailleurs.CommitChanges()
            End Using
            Dim grille = Champ(Of GridView)(ecran, "GrvVerrou")
            ' Finds a grid row by lock key, so the test does not depend on row order.
            Dim ligne = Function(cle As String) Enumerable.Range(0, grille.RowCount).First(Function(i) CStr(grille.GetRowCellValue(i, "ver_cle")) = cle)
            grille.FocusedRowHandle = ligne("20_CDE2600001")
            Dim navigateur = Champ(Of DevExpress.XtraGrid.GridControl)(ecran, "GrdCtrlVerrou").EmbeddedNavigator
            ' Removes the row whose lock no longer exists in the database.
            navigateur.PerformClick(navigateur.Buttons.Remove)
            grille.FocusedRowHandle = ligne("60_C001")
            grille.SetFocusedRowCellValue("ver_user", "poste2")
            ' Editing the other lock must still be saved after that removal.
            grille.UpdateCurrentRow()
        End Using
        Using lecture As New UnitOfWork()
            ' The first lock is gone and the second now belongs to poste2.
            Assert.Equal({"poste2"}, New XPCollection(Of VERROU)(lecture).Select(Function(v) v.ver_user))
        End Using
    End Sub

    ''' <summary>Annuler la clôture du mois choisit les commandes par date de livraison et par site, comme la clôture.</summary>
    <Fact>
    Public Sub AnnulerLaCloture_CommandesDuSiteLivreesDansLeMois_SeulesRouvertes()
        Dim cli = Preparer()
        Dim uow = CType(cli.Session, UnitOfWork)
        ' Site display is turned on, so the screen can filter by site.
        uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1)).soc_afficheSite = True
        Dim nord As New SITE(uow) With {.sit_libelle = "Nord"}
        Dim sud As New SITE(uow) With {.sit_libelle = "Sud"}
        ' First day of the current month. CV0001 is dated the day before it, so only its delivery
        ' date places it in the month.
        Dim debut = New Date(Today.Year, Today.Month, 1)
        Dim livreeCeMois As New DOCENTETE(uow) With {.doe_piece = "CV0001", .doe_tiers = cli, .dot_code = 20, .doe_cloture = True,
            .doe_date = debut.AddDays(-1), .doe_datelivraison = debut, .doe_site = nord}
        Dim livreeLeMoisSuivant As New DOCENTETE(uow) With {.doe_piece = "CV0002", .doe_tiers = cli, .dot_code = 20, .doe_cloture = True,
            .doe_date = debut, .doe_datelivraison = debut.AddMonths(1), .doe_site = nord}
        ' CV0002 is delivered next month and CV0003 at the other site; both must stay closed.
        Dim livreeAuSud As New DOCENTETE(uow) With {.doe_piece = "CV0003", .doe_tiers = cli, .dot_code = 20, .doe_cloture = True,
            .doe_date = debut, .doe_datelivraison = debut, .doe_site = sud}
        uow.CommitChanges()
        Using reponses = Repondre(DialogResult.OK), ecran As New XRUDateADate With {.m_typeDoc = 20}
            ecran.Show()
            ' The north site is chosen before cancelling the closing.
            Champ(Of DevExpress.XtraEditors.LookUpEdit)(ecran, "LkpSite").EditValue = nord.sit_code
            Champ(Of DevExpress.XtraBars.BarButtonItem)(ecran, "BarBtnAnnuler").PerformClick()
        End Using
        Using lecture As New UnitOfWork()
            ' Only CV0001 is reopened.
            Assert.Equal({"CV0002", "CV0003"}, New XPCollection(Of DOCENTETE)(lecture, New BinaryOperator("doe_cloture", True)).Select(Function(d) d.doe_piece).OrderBy(Function(p) p))
        End Using
    End Sub

    ''' <summary>Le menu composé (au choix) d'une commande tactile validé ligne par ligne, « supprimer le composé » choisi dans son menu.</summary>
    <Fact>
    Public Sub CommandeTactile_ComposeSupprimeDuMenu_SesComposantsPartentAvecLui()
        Dim cli = Preparer()
        Dim uow = CType(cli.Session, UnitOfWork)
        ' A composed menu sold with a choice, whose single composant is the drink.
        Dim menu As New ARTICLE(uow) With {.art_code = "MENU", .art_libelle = "Menu", .art_type = "COMPOSE", .art_venteChoix = True}
        Dim boisson As New ARTICLE(uow) With {.art_code = "BOIS", .art_libelle = "Boisson"}
        Dim compo As New ARTICLE_COMPOSANT(uow) With {.art_code = menu, .art_composant = "BOIS", .art_composantQte = 1}
        Dim doc = Piece(cli, 20, "CV0001", 1, menu)
        Using choix As New Timer With {.Interval = 100}
            AddHandler choix.Tick, Sub()
                                       For Each f In Application.OpenForms.OfType(Of XRUMenuChoix)().ToList()
                                           ' The timer answers the choice form by asking for the
                                           ' composed article to be removed, then closes it.
                                           f.m_suppArticleCompose = True
                                           f.Close()
                                       Next
                                   End Sub
            choix.Start()
            Using fiche As New XRUCommandeFicheTactileV3(doc.doe_code, 20)
                fiche.Show()
                ' Validates the order line by line, starting from the menu's line.
                fiche.ValidCommandeV1(doc.DOCLIGNEs(0).dol_code)
            End Using
        End Using
        Using lecture As New UnitOfWork()
            ' No line is left: the menu's components went with it.
            Assert.Empty(New XPCollection(Of DOCLIGNE)(lecture))
        End Using
    End Sub

    ''' <summary>Validation ligne par ligne d'un menu de 4 dont chacun a 2 sandwichs, chaque sandwich un demi-pain : 4 pains.</summary>
    <Fact>
    Public Sub CommandeTactile_ComposeDansUnCompose_QuantiteParLeComposantDuDessus()
        Dim cli = Preparer()
        Dim uow = CType(cli.Session, UnitOfWork)
        Dim menu As New ARTICLE(uow) With {.art_code = "MENU", .art_libelle = "Menu", .art_type = "COMPOSE"}
        Dim sand As New ARTICLE(uow) With {.art_code = "SAND", .art_libelle = "Sandwich", .art_type = "COMPOSE"}
        Dim pain As New ARTICLE(uow) With {.art_code = "PAIN", .art_libelle = "Pain"}
        ' Each menu holds 2 sandwiches, and each sandwich holds half a loaf.
        Dim c1 As New ARTICLE_COMPOSANT(uow) With {.art_code = menu, .art_composant = "SAND", .art_composantQte = 2}
        Dim c2 As New ARTICLE_COMPOSANT(uow) With {.art_code = sand, .art_composant = "PAIN", .art_composantQte = 0.5D}
        ' The order asks for 4 menus.
        Dim doc = Piece(cli, 20, "CV0001", 4, menu)
        Using fiche As New XRUCommandeFicheTactileV3(doc.doe_code, 20)
            fiche.Show()
            fiche.ValidCommandeV1(doc.DOCLIGNEs(0).dol_code)
        End Using
        Using lecture As New UnitOfWork()
            ' 4 menus x 2 sandwiches x 0.5 loaf gives 4 loaves on the loaf line.
            Assert.Equal(4D, lecture.FindObject(Of DOCLIGNE)(New BinaryOperator("art_code.art_code", "PAIN")).dol_quantite)
        End Using
    End Sub

    ''' <summary>Supprimer dans la liste des fournisseurs, aucune ligne n'y étant, ne supprime rien et ne plante pas.</summary>
    <Fact>
    Public Sub ListeDesFournisseursVide_Supprimer_RienNEstSupprime()
        Preparer()
        Using liste As New XRUFournisseur(), reponses = Repondre(DialogResult.Yes)
            liste.Show()
            ' Delete is pressed with no row in the supplier list.
            Champ(Of DevExpress.XtraBars.BarButtonItem)(liste, "BarBtnSupprimer").PerformClick()
        End Using
        Using lecture As New UnitOfWork()
            ' The only CLIENT row is customer C001, which the supplier list does not contain.
            Assert.Single(New XPCollection(Of CLIENT)(lecture))
        End Using
    End Sub

    ''' <summary>La commande est enregistrée ailleurs pendant qu'on choisit la date de facture : le transfert échoue (son
    ''' erreur s'affiche) et la commande ne reste pas cochée comme facturée.</summary>
    <Fact>
    Public Sub FactureCochee_CommandeEnregistreeAilleursPendantLaDate_LaCocheEstRetiree()
        Dim cli = Preparer()
        ' A price is given to the order's line before it is committed.
        Piece(cli, 20, "CV0001", 5).DOCLIGNEs(0).dol_prixHT = 2
        cli.Session.CommitChanges()
        ' Saves a comment on CV0001 from another unit of work. Repondre runs this once, while the
        ' invoice date is being asked.
        Dim ailleurs = Sub()
                           Using autre As New UnitOfWork()
                               autre.FindObject(Of DOCENTETE)(New BinaryOperator("doe_piece", "CV0001")).doe_commentaireInterne = "Vue au comptoir"
                               autre.CommitChanges()
                           End Using
                       End Sub
        ModMain.globModeFacturation = True
        Try
            Using liste As New XRUCommande(20), reponses = Repondre(DialogResult.Yes, ailleurs)
                liste.BindingContext = Principale.BindingContext
                liste.Show()
                ' Ticks the billing box of the only order.
                Cliquer(Champ(Of DevExpress.XtraGrid.GridControl)(liste, "GrdCtlCommande"), 0, "Facturevente")
                ' The failed transfer leaves the list open.
                Assert.False(liste.IsDisposed)
                ' The tick is removed again.
                Assert.False(CBool(Champ(Of GridView)(liste, "GrvCommande").GetRowCellValue(0, "doe_factureVente")))
            End Using
        Finally
            ModMain.globModeFacturation = False
        End Try
    End Sub

    ''' <summary>La base refuse la suppression du fournisseur : il reste en base, même quand la liste enregistre ensuite.</summary>
    <Fact>
    Public Sub Fournisseur_SuppressionRefuseeParLaBase_IlResteApresUnAutreEnregistrement()
        Dim uow = CType(Preparer().Session, UnitOfWork)
        Dim fou As New CLIENT(uow) With {.cli_code = "F001", .cli_facintitule = "Minoterie", .cli_type = "FOURNISSEUR"}
        uow.CommitChanges()
        ' A trigger makes every deletion of a client row fail.
        uow.ExecuteNonQuery("CREATE TRIGGER refus BEFORE DELETE ON CLIENT BEGIN SELECT RAISE(ABORT, 'refus'); END")
        Using liste As New XRUFournisseur(), reponses = Repondre(DialogResult.Yes)
            liste.Show()
            Champ(Of GridView)(liste, "GrvFournisseur").FocusedRowHandle = 0
            Champ(Of DevExpress.XtraBars.BarButtonItem)(liste, "BarBtnSupprimer").PerformClick()
            ' The refused supplier stays in the list.
            Assert.Equal(1, Champ(Of GridView)(liste, "GrvFournisseur").RowCount)
            uow.ExecuteNonQuery("DROP TRIGGER refus")
            ' With the trigger dropped, the list's unit of work is committed again. The supplier
            ' must still be in the database afterwards.
            Champ(Of UnitOfWork)(liste, "UnitOfWork1").CommitChanges()
        End Using
        Assert.NotNull(New UnitOfWork().GetObjectByKey(Of CLIENT)("F001"))
    End Sub

    ''' <summary>La base refuse la suppression de l'utilisateur : il reste en base, même quand la liste enregistre ensuite.</summary>
    <Fact>
    Public Sub Utilisateur_SuppressionRefuseeParLaBase_IlResteApresUnAutreEnregistrement()
        Dim uow = CType(Preparer().Session, UnitOfWork)
        Dim vendeur As New UTILISATEUR(uow) With {.CodeUtilisateur = "VEND2", .Nom = "Nom", .Prenom = "Prenom", .CodeProfil = 99}
        uow.CommitChanges()
        ' Same as the supplier test, but with a trigger on UTILISATEUR.
        uow.ExecuteNonQuery("CREATE TRIGGER refus BEFORE DELETE ON UTILISATEUR BEGIN SELECT RAISE(ABORT, 'refus'); END")
        Using liste As New XUtilisateursListe(False), reponses = Repondre(DialogResult.Yes)
            liste.Show()
            Dim grille = Champ(Of GridView)(liste, "GrdVwUser")
            ' The row of VEND2 is located by code before remove is pressed.
            grille.FocusedRowHandle = Enumerable.Range(0, grille.RowCount).First(Function(i) CStr(grille.GetRowCellValue(i, "CodeUtilisateur")) = "VEND2")
            Dim navigateur = Champ(Of DevExpress.XtraGrid.GridControl)(liste, "GrdCtlUser").EmbeddedNavigator
            navigateur.PerformClick(navigateur.Buttons.Remove)
            uow.ExecuteNonQuery("DROP TRIGGER refus")
            ' Committed after the trigger is dropped; VEND2 must survive this later save.
            Champ(Of UnitOfWork)(liste, "UnitOfWork1").CommitChanges()
        End Using
        Assert.NotNull(New UnitOfWork().GetObjectByKey(Of UTILISATEUR)("VEND2"))
    End Sub

    ''' <summary>Supprimer ou recodifier dans la liste des commandes, aucune ligne n'y étant, ne plante pas.</summary>
    <Fact>
    Public Sub ListeDesCommandesVide_Supprimer_NePlantePas()
        Preparer()
        Using liste As New XRUCommande(20), reponses = Repondre(DialogResult.Yes)
            liste.Show()
            ' Delete and then recode are pressed on an empty list; the test only requires that
            ' neither throws.
            Champ(Of DevExpress.XtraBars.BarButtonItem)(liste, "BarBtnSupprimer").PerformClick()
            Champ(Of DevExpress.XtraBars.BarButtonItem)(liste, "BarBtnRecodifier").PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub TuilesAvecReapproEtFacturation_FactureEtAvoirGardentLeurPlace()
        Preparer()
        Dim uow As New UnitOfWork()
        ' The administrator's profile, read from the current user.
        Dim profil As Integer = uow.FindObject(Of UTILISATEUR)(New BinaryOperator("CodeUtilisateur", ModMain.GlobCodeUtilisateur)).CodeProfil
        ' An active home tile entry for invoices in that profile.
        Dim facture As New MENU_PROFIL(uow) With {.menuItem = "NavBarFacture", .codeProfil = profil, .actif = True}
        uow.CommitChanges()
        ModMain.globModeFacturation = True
        Try
            ' Tiles are reorganised with billing mode on, and the mode is reset in Finally.
            Ralnono.skin.Menu.reorgTuile(uow, True)
        Finally
            ModMain.globModeFacturation = False
        End Try
        ' The invoice tile must end up at order 5.
        Assert.Equal(5, facture.OrdreTuile)
    End Sub

    <Fact>
    Public Sub AccueilEnModeSMS_TuileHistoriqueDesSMS()
        Preparer()
        ' SMS mode is global and is reset in Finally.
        ModMain.GlobModeSMS = True
        Try
            Using accueil As New Xaccueil(Principale.NavBarControl1)
                accueil.Show()
                ' Collects every tile of every group on the home screen.
                Dim tuiles = Champ(Of DevExpress.XtraEditors.TileControl)(accueil, "TileControl1").Groups.Cast(Of DevExpress.XtraEditors.TileGroup)().SelectMany(Function(g) g.Items.Cast(Of DevExpress.XtraEditors.TileItem)())
                ' One of them must be tagged with the SMS history entry.
                Assert.Contains("NavBarHistoSMS", tuiles.Select(Function(t) CStr(t.Tag)))
            End Using
        Finally
            ModMain.GlobModeSMS = False
        End Try
    End Sub

    ''' <summary>L'échéance modifiée est refusée par la base : la ligne n'est pas acceptée et reste ouverte.</summary>
    <Fact>
    Public Sub Echeancier_EcheanceRefuseeParLaBase_LaLigneResteOuverte()
        Dim cli = Preparer()
        Dim cde = Piece(cli, 20, "CV0001", 5)
        ' One due date of 5 for the order.
        Dim echeance As New DOCECHEANCIER(cli.Session) With {.doe_code = cde, .doe_tiers = "C001", .deh_type = "N", .deh_montantEcheance = 5}
        cli.Session.CommitChanges()
        ' A trigger makes every update of a due-date row fail.
        cli.Session.ExecuteNonQuery("CREATE TRIGGER refus BEFORE UPDATE ON DOCECHEANCIER BEGIN SELECT RAISE(ABORT, 'refus'); END")
        Using ecran As New XRUEcheancier(cde.doe_code), reponses = Repondre(DialogResult.Yes)
            ecran.Show()
            Dim grille = Champ(Of GridView)(ecran, "GrvEcheancier")
            grille.SetRowCellValue(0, "deh_montantEcheance", 4D)
            ' The changed amount is refused, so UpdateCurrentRow must return False.
            Assert.False(grille.UpdateCurrentRow())
        End Using
    End Sub

    ''' <summary>Dossier → test d'envoi de mail vers une adresse invalide : le mail ne part pas et une boîte le dit.</summary>
    <Fact>
    Public Sub TestDeMailDuDossier_AdresseInvalide_EchecAffiche()
        Preparer()
        Using boites As New BoitesDeMessage(), fiche As New XRUdossier()
            fiche.Show()
            ' The mail tab is selected and DoEvents is run before its fields are filled.
            Champ(Of TabbedControlGroup)(fiche, "TabAnalyse").SelectedTabPage = Champ(Of LayoutControlGroup)(fiche, "TabMail")
            Application.DoEvents()
            Champ(Of DevExpress.XtraEditors.TextEdit)(fiche, "soc_mailTextEdit").Text = "compta@traiteur.test"
            Champ(Of DevExpress.XtraEditors.TextEdit)(fiche, "soc_portTextEdit").Text = "25"
            ' The recipient is not a valid address, so the test mail cannot be sent.
            Champ(Of DevExpress.XtraEditors.TextEdit)(fiche, "TextMailDestinataire").Text = "pas-une-adresse"
            Champ(Of DevExpress.XtraEditors.SimpleButton)(fiche, "SplTestMail").PerformClick()
            ' At least one recorded box must start with "Envoi de mail".
            Assert.Contains(boites.Textes, Function(t) t.StartsWith("Envoi de mail"))
        End Using
    End Sub

    <Fact>
    Public Sub NouveauClient_FicheFermeeSansClient_LaCommandeResteOuverte()
        Preparer()
        Using reponses = Repondre(DialogResult.Cancel), fiche As New XRUCommandeFiche(0, 20)
            fiche.Show()
            ' The private add-client handler is invoked with the client fiche answered Cancel. The
            ' test passes if the order fiche handles this without throwing.
            fiche.GetType().GetMethod("SplAjoutClient_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(fiche, New Object() {Nothing, EventArgs.Empty})
        End Using
    End Sub

    <Fact>
    Public Sub ArticlesDuFournisseur_AjoutRefuseParLaBase_LAttenteEstFermee()
        Dim uow = CType(Preparer(True).Session, UnitOfWork)
        Dim fou As New CLIENT(uow) With {.cli_code = "F001", .cli_facintitule = "Minoterie", .cli_type = "FOURNISSEUR"}
        Dim cde = Piece(fou, 10, "CA0001", 8)
        ' The supplier's article entry that the add button works from.
        Dim artFou As New ARTICLE_FOURNISSEUR(uow) With {.art_code = cde.DOCLIGNEs(0).art_code, .codeFournisseur = "F001", .Pcb = "4"}
        uow.CommitChanges()
        ' A trigger makes every insert of an order line fail.
        uow.ExecuteNonQuery("CREATE TRIGGER refus BEFORE INSERT ON DOCLIGNE BEGIN SELECT RAISE(ABORT, 'refus'); END")
        Using reponses = Repondre(DialogResult.Yes), fiche As New XRUCommandeFiche(cde.doe_code, 10)
            fiche.Show()
            Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnAjoutArtFourn").PerformClick()
            ' After the refused insert, the fiche's cursor must be back to the default.
            Assert.Equal(Cursors.Default, fiche.Cursor)
        End Using
    End Sub

End Class
