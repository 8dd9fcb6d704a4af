Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports ZenvaLin.ORDER

''' <summary>
''' Les premières lettres tapées dans une liste : celle de l'année des capacités, vide (elle montre son texte nul tant
''' qu'elle n'a pas le focus), celle de l'opération des barèmes, focalisée dès l'ouverture, et celle du modèle des règles
''' de règlement, dont la liste est triée par modèle ; puis une cellule tapée avant que la molette fasse défiler les
''' lignes, la flèche bas dans la nouvelle ligne du lexique, et « - » pendant qu'on y tape.
''' </summary>
Partial Public Class SaisieGrillesTests

    <Fact>
    Public Sub Capacites_DebutDeLAnneeTapeEtTab_CapacitesInitialiseesPourCetteAnnee()
        Preparer()
        Using uow As New UnitOfWork()
            For Each annee In {2026, 2027}
                Dim an As New P_ANNEE(uow) With {.can_annee = annee, .can_premierlundi = New Date(annee, 1, 5)}
                Dim semaine As New P_ANNEESEMAINE(uow) With {.cas_annee = annee, .cas_semaine = 1, .cas_premierjour = New Date(annee, 1, 5), .cas_dernierjour = New Date(annee, 1, 11)}
            Next
            Dim ope As New OPERATION(uow) With {.ope_code = "CUI", .ope_libelle = "Cuisson", .ope_ordre = 1}
            uow.CommitChanges()
        End Using
        Using ecran As New Xcapacite(), minuteur = Repondeur()
            ecran.Show()
            Application.DoEvents()
            ' Un clic dans la liste de l'année, vide, puis les premières lettres.
            Dim annee = Champ(Of DevExpress.XtraEditors.LookUpEdit)(ecran, "LkpAnnee").MaskBox
            For Each code In {&H201, &H202}
                WndProc.Invoke(annee, {Message.Create(annee.Handle, code, New IntPtr(1), New IntPtr(10 << 16 Or 100))})
            Next
            Tape(ecran, "20")
            Entree(ecran, Keys.Tab)
            Champ(Of DevExpress.XtraEditors.SimpleButton)(ecran, "SplInitAnnee").PerformClick()
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal({2026}, New XPCollection(Of CAPACITE)(uow).Select(Function(c) c.cap_annee))
        End Using
    End Sub

    <Fact>
    Public Sub Bareme_UnClicDansLOperationFocaliseeALOuvertureEtDebutTape_OperationChoisieEtBaremeAffiche()
        Preparer()
        Using uow As New UnitOfWork()
            Dim ope As New OPERATION(uow) With {.ope_code = "CUI", .ope_libelle = "Cuisson", .ope_applicationBareme = True}
            uow.CommitChanges()
        End Using
        Using principale As New Form With {.IsMdiContainer = True}, ecran As New XBareme1 With {.MdiParent = principale}
            principale.Show()
            ecran.Show()
            Application.DoEvents()
            ' La liste de l'opération, vide, a le focus dès l'ouverture : un clic dedans, puis les premières lettres.
            Dim operation = Champ(Of DevExpress.XtraEditors.LookUpEdit)(ecran, "LkpOperation")
            For Each code In {&H201, &H202}
                WndProc.Invoke(operation.MaskBox, {Message.Create(operation.MaskBox.Handle, code, New IntPtr(1), New IntPtr(10 << 16 Or 100))})
            Next
            Tape(ecran, "cu")
            Entree(ecran, Keys.Tab)
            Assert.Equal("CUI", operation.EditValue)
            Assert.True(Champ(Of DevExpress.XtraGrid.GridControl)(ecran, "GridControl1").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub RegleDeReglement_DebutDuModeleTapeEtEntree_PremierModeleDeLaListe()
        Preparer()
        Dim carte As Integer
        Using uow As New UnitOfWork()
            Dim fin As New CONDITION_TYPE(uow) With {.cte_code = "F", .cte_libelle = "Fin de mois"}
            For Each mode In {"Virement", "Carte bancaire"}
                Dim modele As New CONDITION_MODELE(uow) With {.cmd_libelle = "30 Jours Fin de mois: Par : " & mode}
                Dim ligne As New CONDITION_MODELE_REGLEMENT(uow) With {.cmd_code = modele, .mre_code = New MODE_REGLEMENT(uow) With {.mre_libelle = mode},
                    .cte_code = fin, .cre_nbJour = 30, .cre_solde = True}
                uow.CommitChanges()
                carte = modele.cmd_code
            Next
        End Using
        ModMain.globModeFacturation = True
        Using fiche As New XRUClientFiche("C001", "CLIENT"), minuteur = Repondeur()
            fiche.Show()
            ModMain.globModeFacturation = False
            Champ(Of DevExpress.XtraLayout.TabbedControlGroup)(fiche, "TabbedControlGroup1").SelectedTabPage = Champ(Of DevExpress.XtraLayout.LayoutControlGroup)(fiche, "OngletReglement")
            Application.DoEvents()
            ' La liste montre « … Carte bancaire » avant « … Virement » : les premières lettres prennent la première.
            Clic(Champ(Of GridView)(fiche, "GrvReglement"), 0, "colcmd_code")
            AttendreLEditeur()
            Tape(fiche, "30")
            Entree(fiche)
            Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnValider").PerformClick()
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal({carte}, New XPCollection(Of CLIENT_MODELE_REGLEMENT)(uow).Select(Function(r) r.cmd_code))
        End Using
    End Sub

    <Fact>
    Public Sub Lexique_ChampTapePuisMolette_ValeurEnregistreeSurSaLigne()
        Preparer()
        Using uow As New UnitOfWork()
            For i = 1 To 60
                Dim lex As New LEXIQUE(uow) With {.lex_champ = "CHAMP_" & i, .lex_LibelleClair = "-", .lex_Description = "-", .lex_typechamp = "-"}
            Next
            uow.CommitChanges()
        End Using
        Using ecran As New XLexique(), minuteur = Repondeur()
            ecran.Show()
            Dim vue = Cellule(ecran, "GrvLexique", "collex_champ")
            Clic(vue, 2, "collex_champ")
            Clic(vue, 2, "collex_champ")
            AttendreLEditeur()
            Tape(ecran, "X")
            ' La molette fait défiler les lignes : l'éditeur ouvert se ferme sur sa valeur.
            Dim grille = vue.GridControl.Controls.OfType(Of DataGridView)().Single()
            For i = 1 To 5
                WndProc.Invoke(grille, {Message.Create(grille.Handle, &H20A, New IntPtr(-120 << 16), IntPtr.Zero)})
            Next
            Application.DoEvents()
            Champ(Of DevExpress.XtraEditors.SimpleButton)(ecran, "SplValider").PerformClick()
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal({"CHAMP_1", "CHAMP_2", "X", "CHAMP_4"}, New XPCollection(Of LEXIQUE)(uow).OrderBy(Function(l) l.lex_code).Take(4).Select(Function(l) l.lex_champ))
        End Using
    End Sub

    <Fact>
    Public Sub Lexique_ChampTapePuisFlecheBasSurLaNouvelleLigne_LigneEnregistreeEtNouvelleLigneSuivante()
        Preparer()
        Using ecran As New XLexique(), minuteur = Repondeur()
            ecran.Show()
            Dim vue = Cellule(ecran, "GrvLexique", "collex_champ")
            Clic(vue, vue.RowCount, "collex_champ")
            AttendreLEditeur()
            Tape(ecran, "AAA")
            ' Flèche bas, l'éditeur encore ouvert : la ligne est enregistrée et la nouvelle ligne, offerte dessous, a le focus.
            Entree(ecran, Keys.Down)
            Tape(ecran, "BBB")
            Entree(ecran, Keys.Down)

            Using uow As New UnitOfWork()
                Dim champs = New XPCollection(Of LEXIQUE)(uow).OrderBy(Function(l) l.lex_code).Select(Function(l) l.lex_champ).ToList()
                Assert.Equal({"AAA", "BBB"}, champs.Skip(champs.Count - 2))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Lexique_ChampTapeSurLaNouvelleLignePuisMoins_LaLigneSelectionneeResteEtRienNEstAjoute()
        Preparer()
        Using uow As New UnitOfWork()
            For Each nom In {"AUTRE", "GARDE"}
                Dim lex As New LEXIQUE(uow) With {.lex_champ = nom, .lex_LibelleClair = "-", .lex_Description = "-", .lex_typechamp = "-"}
            Next
            uow.CommitChanges()
        End Using
        Using ecran As New XLexique(), minuteur = Repondeur(DialogResult.Yes)
            ecran.Show()
            ' La ligne GARDE sélectionnée, puis un clic sur la nouvelle ligne et un texte tapé.
            Dim vue = Cellule(ecran, "GrvLexique", "collex_champ")
            Clic(vue, 1, "collex_champ")
            Clic(vue, vue.RowCount, "collex_champ")
            AttendreLEditeur()
            Tape(ecran, "NEW2")
            ' « - », le texte encore dans l'éditeur : la ligne en cours d'ajout est la ligne courante, c'est elle qui est ôtée.
            Dim navigateur = Champ(Of DevExpress.XtraGrid.GridControl)(ecran, "GrdLexique").EmbeddedNavigator
            navigateur.PerformClick(navigateur.Buttons.Remove)
            Champ(Of DevExpress.XtraEditors.SimpleButton)(ecran, "SplValider").PerformClick()
        End Using

        Using uow As New UnitOfWork()
            Dim champs = New XPCollection(Of LEXIQUE)(uow).Select(Function(l) l.lex_champ).ToList()
            Assert.Contains("GARDE", champs)
            Assert.DoesNotContain("NEW2", champs)
        End Using
    End Sub

End Class
