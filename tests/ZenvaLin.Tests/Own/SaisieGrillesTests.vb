Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports ZenvaLin.ORDER

''' <summary>
''' Saisie dans les grilles, comme l'utilisateur la fait : tuiles de la commande tactile, cellule Type des unités, touche
''' Entrée dans une cellule ouverte, chiffres tapés sur une cellule fermée, Tab vers la cellule suivante, un clic sur la
''' cellule d'une autre ligne (même avec la liste d'une cellule ouverte), flèche bas dans une cellule ouverte, flèche droite
''' vers la cellule suivante, les premières lettres tapées dans une liste (article d'un composant, client d'une commande).
''' Un minuteur valide le pavé tactile et ferme les boîtes de message en les notant.
''' </summary>
<Collection("XpoDefault")>
Public Class SaisieGrillesTests
    Inherits BaseDeTest

    ''' <summary>
    ''' Captions of the message boxes that the responder closed, in the order they came. Tests check
    ''' that the list is empty, or that it holds exactly the expected captions. xUnit builds a new
    ''' instance for each test, so the list starts empty every time.
    ''' </summary>
    Private ReadOnly _boites As New List(Of String)

    ''' <summary>Minuteur (à fermer avec l'écran) qui valide le pavé tactile et ferme les boîtes de message en les notant (OK, ou la réponse donnée).</summary>
    Private Function Repondeur(Optional reponse As DialogResult = DialogResult.OK) As Timer
        ' Checks the open forms every 100 ms, often enough that a modal dialog opened by a click
        ' is answered while the test waits in DoEvents.
        Dim minuteur As New Timer With {.Interval = 100}
        AddHandler minuteur.Tick, Sub()
                                      ' ToList takes a snapshot, because answering a modal form
                                      ' closes it and so changes Application.OpenForms while the
                                      ' loop runs.
                                      For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                          ' The touch keypad is confirmed through its own valider
                                          ' method, so the value it holds is accepted rather than
                                          ' dropped.
                                          If TypeOf f Is XPaveTactil Then
                                              DirectCast(f, XPaveTactil).valider()
                                          ElseIf f.GetType().Name.Contains("MessageBox") Then
                                              _boites.Add(f.Text)
                                              f.DialogResult = reponse
                                          End If
                                      Next
                                  End Sub
        ' The timer is returned running. The caller owns it and puts it in the same Using as the
        ' screen, so it stops when the screen is disposed.
        minuteur.Start()
        Return minuteur
    End Function

    ''' <summary>Dossier 1, administrateur connecté, client C001, unité Kilo et deux articles de la famille Boulangerie.</summary>
    Private Sub Preparer()
        Principale.MajAdmin(False)
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1}
            Dim cli As New CLIENT(uow) With {.cli_code = "C001", .cli_facintitule = "Dupont", .cli_type = "CLIENT"}
            Dim kilo As New ARTICLE_UNITE(uow) With {.aru_libelle = "Kilo", .art_type = "STANDARD"}
            Dim fam As New ARTICLE_FAMILLE(uow) With {.fam_libelle = "Boulangerie"}
            ' This first commit gives the family its generated key, which the subfamily needs on
            ' the next line through fam.fam_code.
            uow.CommitChanges()
            Dim sfm As New ARTICLE_FAMILLE_SSFAM(uow) With {.sfm_designation = "Pains", .fam_code = fam.fam_code}
            ' Two articles, BAG at 1.2 and CRO at 0.9, sharing the Kilo unit and the family. One
            ' of each sums to 2.1, the total checked by the touch order test.
            For Each a In {New With {.code = "BAG", .nom = "Baguette", .prix = 1.2D}, New With {.code = "CRO", .nom = "Croissant", .prix = 0.9D}}
                Dim art As New ARTICLE(uow) With {.art_code = a.code, .art_libelle = a.nom, .art_prixVente = a.prix, .art_type = "STANDARD",
                    .art_unite = kilo, .fam_code = fam, .sfm_code = sfm}
            Next
            uow.CommitChanges()
            ' Sets the global user code from the admin account found by login. If that account
            ' does not exist, FindObject returns Nothing and this line throws.
            ModMain.GlobCodeUtilisateur = uow.FindObject(Of UTILISATEUR)(New BinaryOperator("login", "AdminRALNONO")).CodeUtilisateur
        End Using
    End Sub

    ''' <summary>La procédure de fenêtre d'un contrôle, qui reçoit les messages du clavier et de la souris.</summary>
    Private Shared ReadOnly WndProc As Reflection.MethodInfo = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)

    ''' <summary>Le contrôle qui a le focus dans l'écran (l'écran lui-même quand aucun ne l'a).</summary>
    Private Shared Function Focalise(fenetre As Form) As Control
        ' Follows ActiveControl down through nested containers, for example from the form to the
        ' grid and then to the grid's cell editor.
        Dim cible As Control = fenetre
        While TypeOf cible Is ContainerControl AndAlso DirectCast(cible, ContainerControl).ActiveControl IsNot Nothing
            cible = DirectCast(cible, ContainerControl).ActiveControl
        End While
        ' If the deepest active control does not really hold focus, for example because the window
        ' is not in front, the form is used so that the message still goes somewhere.
        Return If(cible.Focused, cible, fenetre)
    End Function

    ''' <summary>La touche Entrée (ou une autre touche), telle que le contrôle qui a le focus la reçoit.</summary>
    Private Shared Sub Entree(fenetre As Form, Optional code As Keys = Keys.Enter)
        Dim cible = Focalise(fenetre)
        ' The key code is passed as wParam and lParam is left at zero, which is enough for the
        ' keyboard handling of the grid and the editors.
        Dim touche = Message.Create(cible.Handle, &H100, New IntPtr(code), IntPtr.Zero)
        ' PreProcessMessage runs first, as the message loop does, so Tab, Enter, Escape and the
        ' arrows reach the grid's navigation logic. The message goes to WndProc only when
        ' preprocessing did not handle the key.
        If Not cible.PreProcessMessage(touche) Then WndProc.Invoke(cible, {touche})
        ' Lets posted work run, such as closing an editor or moving focus, before the next key is
        ' sent.
        Application.DoEvents()
    End Sub

    ''' <summary>Des caractères tapés, tels que le contrôle qui a le focus les reçoit (WM_CHAR).</summary>
    Private Shared Sub Tape(fenetre As Form, texte As String)
        ' The focused control is found again for each character. The first character can open a
        ' cell editor, and the following ones must go to that editor, not to the grid.
        For Each c In texte
            Dim cible = Focalise(fenetre)
            ' A character message carries the character code in wParam. It is sent directly,
            ' without preprocessing, because typed characters are not dialog keys.
            Dim touche = Message.Create(cible.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)
            WndProc.Invoke(cible, {touche})
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Met le focus de la grille de l'écran sur une cellule de sa première ligne.</summary>
    Private Shared Function Cellule(ecran As Form, grille As String, colonne As String) As GridView
        ' Runs pending messages first, so a grid that is still loading or laying out has its rows
        ' before row 0 is focused.
        Application.DoEvents()
        Dim vue = Champ(Of GridView)(ecran, grille)
        vue.FocusedRowHandle = 0
        ' The column is looked up by the screen's designer field name, such as colaru_libelle, not
        ' by its data field name.
        vue.FocusedColumn = Champ(Of DevExpress.XtraGrid.Columns.GridColumn)(ecran, colonne)
        Return vue
    End Function

    ''' <summary>Ouvre l'éditeur d'une cellule de la première ligne d'une grille de l'écran.</summary>
    Private Shared Function OuvrirCellule(ecran As Form, grille As String, colonne As String) As GridView
        Dim vue = Cellule(ecran, grille, colonne)
        ' Opens the editor in code, then lets its activation messages run so ActiveEditor is ready
        ' for the caller.
        vue.ShowEditor()
        Application.DoEvents()
        Return vue
    End Function

    <Fact>
    Public Sub CommandeTactile_DeuxTuilesArticle_EnregistreesAvecLeTotal()
        Preparer()
        ' Code 0 with type 20 opens an empty touch order of type 20. The check below then finds it
        ' by that type.
        Using fiche As New XRUCommandeFicheTactileV3(0, 20), minuteur = Repondeur()
            fiche.Show()
            Champ(Of DevExpress.XtraEditors.LookUpEdit)(fiche, "LkpClient").EditValue = "C001"
            For Each tuile In {0, 1}
                Champ(Of DevExpress.XtraEditors.SimpleButton)(fiche, "Spl_Article").PerformClick()
                Application.DoEvents()
                ' The article buttons are grandchildren of the article grid. They are found again
                ' on each pass, after the article button has filled the grid once more.
                Dim tuiles = Champ(Of DevExpress.XtraGrid.GridControl)(fiche, "GrdCtlArticle").Controls.Cast(Of Control)() _
                    .SelectMany(Function(c) c.Controls.Cast(Of Control)()).OfType(Of Button)().ToList()
                ' Pass 0 clicks the first tile and pass 1 the second one, giving the two articles
                ' BAG and CRO.
                tuiles(tuile).PerformClick()
            Next
            Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnValider").PerformClick()
        End Using

        Using uow As New UnitOfWork()
            Dim cde = uow.FindObject(Of DOCENTETE)(New BinaryOperator("dot_code", 20))
            ' The codes are sorted so the check does not depend on the order in which the lines
            ' were added.
            Assert.Equal({"BAG", "CRO"}, cde.DOCLIGNEs.Select(Function(l) l.art_code.art_code).OrderBy(Function(c) c))
            ' 1.2 for BAG plus 0.9 for CRO gives 2.1, one unit of each.
            Assert.Equal(2.1D, cde.doe_montantHT)
        End Using
        Assert.Empty(_boites)
    End Sub

    <Theory>
    <InlineData(10)>
    <InlineData(20)>
    Public Sub PieceTactile_ComposeSansAllergene_SansIconeAllergeneAuTicket(typeDoc As Integer)
        Preparer()
        Dim code As Integer
        Using uow As New UnitOfWork()
            Dim sand As New ARTICLE(uow) With {.art_code = "SAND", .art_libelle = "Sandwich", .art_type = "COMPOSE", .art_prixAchat = 2D}
            Dim doc As New DOCENTETE(uow) With {.doe_piece = "P0001", .doe_tiers = uow.GetObjectByKey(Of CLIENT)("C001"), .dot_code = typeDoc,
                .doe_date = Now.Date, .doe_datelivraison = Now.Date.AddDays(1), .doe_heurelivraison = New Date(2000, 1, 1, 12, 0, 0)}
            Dim ligne As New DOCLIGNE(uow) With {.doe_code = doc, .doe_type = typeDoc, .doe_piece = "P0001", .art_code = sand, .dol_designation = "Sandwich",
                .dol_quantite = 1, .dol_quantitesigne = 1, .dol_imprimer = True}
            uow.CommitChanges()
            ' doe_code is read after the commit because the key is generated when the order is
            ' saved. It is then used to reopen the piece on the touch screen.
            code = doc.doe_code
        End Using
        Using fiche As New XRUCommandeFicheTactileV3(code, typeDoc), minuteur = Repondeur()
            fiche.Show()
            Application.DoEvents()
            Dim ticket = Champ(Of DevExpress.XtraEditors.ImageListBoxControl)(fiche, "ImageTicket")
            ' Single fails if there is not exactly one ticket item with a Tag whose text starts
            ' with the composed article's label.
            Dim tete = Enumerable.Range(0, ticket.ItemCount).Select(Function(i) ticket.Items(i)).Single(Function(it) it.Tag IsNot Nothing AndAlso CStr(it.Value).StartsWith("Sandwich"))
            ' An ImageIndex of -1 means the item shows no image.
            Assert.Equal(-1, tete.ImageIndex)
        End Using
        Assert.Empty(_boites)
    End Sub

    <Fact>
    Public Sub Unites_LaCelluleTypeSOuvreSansMessage()
        Preparer()
        Using ecran As New XRUArticle_Unite(), minuteur = Repondeur()
            ecran.Show()
            ' Opening the Type cell must show the unit's STANDARD value. The empty-box check below
            ' shows that no message box appeared while the cell opened.
            Assert.Equal("STANDARD", OuvrirCellule(ecran, "GrvArticleUnite", "colart_type").ActiveEditor.EditValue)
        End Using
        Assert.Empty(_boites)
    End Sub

    <Fact>
    Public Sub Unites_LibelleModifieEtFlecheBasSurLaLigneDAjout_Enregistre()
        Preparer()
        Using ecran As New XRUArticle_Unite(), minuteur = Repondeur()
            ecran.Show()
            ' The grid control gets the focus and not a cell editor, so the first typed character
            ' is what opens the editor on the label cell.
            Cellule(ecran, "GrvArticleUnite", "colaru_libelle").GridControl.Focus()
            Tape(ecran, "Kilogramme")
            ' The Down arrow leaves the row and saves the change. The check runs while the screen
            ' is still open, and FindObject(Nothing) reads back the only unit, Kilo, under its new
            ' label.
            Entree(ecran, Keys.Down)
            Using uow As New UnitOfWork()
                Assert.Equal("Kilogramme", uow.FindObject(Of ARTICLE_UNITE)(Nothing).aru_libelle)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Unites_LibelleTapeEtTab_LesDeuxColonnesRestentEnVue()
        Preparer()
        Using ecran As New XRUArticle_Unite(), minuteur = Repondeur()
            ecran.Show()
            Dim vue = Cellule(ecran, "GrvArticleUnite", "colaru_libelle")
            vue.GridControl.Focus()
            Tape(ecran, "Kilogramme")
            ' Tab from the label moves to the Type column.
            Entree(ecran, Keys.Tab)
            Assert.Equal("colart_type", vue.FocusedColumn.Name)
            ' LeftCoord 0 means the grid did not scroll sideways, so both columns are still in
            ' view.
            Assert.Equal(0, vue.LeftCoord)
        End Using
    End Sub

    <Fact>
    Public Sub Unites_LibelleTapeSurLaLigneDAjoutEtEntree_EnregistreAvecLeTypeStandard()
        Preparer()
        Using ecran As New XRUArticle_Unite(), minuteur = Repondeur()
            ecran.Show()
            Dim vue = Cellule(ecran, "GrvArticleUnite", "colaru_libelle")
            ' Focuses the new-item row, so the typed label starts a new unit instead of renaming
            ' Kilo.
            vue.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle
            vue.GridControl.Focus()
            Tape(ecran, "Piece")
            Entree(ecran)
            ' Enter is pressed twice. The asserts below require the new row saved, given the
            ' STANDARD type, and counted with Kilo for two units.
            Entree(ecran)
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal("STANDARD", uow.FindObject(Of ARTICLE_UNITE)(New BinaryOperator("aru_libelle", "Piece")).art_type)
            Assert.Equal(2, New XPCollection(Of ARTICLE_UNITE)(uow).Count)
        End Using
        Assert.Empty(_boites)
    End Sub

    <Fact>
    Public Sub Unites_ListeDuTypeOuverteEtClicSurUneAutreLigne_LaListeSeFerme()
        Preparer()
        Using uow As New UnitOfWork()
            Dim piece As New ARTICLE_UNITE(uow) With {.aru_libelle = "Piece", .art_type = "STANDARD"}
            uow.CommitChanges()
        End Using
        Using ecran As New XRUArticle_Unite(), minuteur = Repondeur()
            ecran.Show()
            Dim vue = OuvrirCellule(ecran, "GrvArticleUnite", "colart_type")
            ' Opens the drop-down list of the Type editor, so the click that follows must close
            ' the popup form as well as move to row 1.
            DirectCast(vue.ActiveEditor, DevExpress.XtraEditors.PopupBaseEdit).ShowPopup()
            Application.DoEvents()
            Clic(vue, 1, "colaru_libelle")
            Assert.Empty(Application.OpenForms.OfType(Of DevExpress.XtraEditors.Popup.PopupBaseForm)())
        End Using
    End Sub

    ''' <summary>Un clic sur la cellule d'une ligne de la grille, tel que la grille le reçoit de la souris.</summary>
    Private Shared Sub Clic(vue As GridView, ligne As Integer, colonne As String)
        ' The grid shown here is a DataGridView child of the GridControl, so clicks are sent to
        ' that child.
        Dim grille = vue.GridControl.Controls.OfType(Of DataGridView)().Single()
        Dim visibles = vue.VisibleColumns
        ' The child may have more columns than the view shows, so the visible index is moved by
        ' the difference. For example, with 5 child columns, 3 visible and a target at visible
        ' index 1, the cell used is 5 - 3 + 1 = 3.
        Dim zone = grille.GetCellDisplayRectangle(grille.ColumnCount - visibles.Count + visibles.IndexOf(vue.Columns.ColumnByName(colonne)), ligne, False)
        ' Packs the centre of the cell as y in the high 16 bits and x in the low ones. For a cell
        ' at x 100, width 80, y 40, height 20, this gives (50 << 16) Or 140.
        Dim point = New IntPtr((zone.Y + zone.Height \ 2) << 16 Or (zone.X + zone.Width \ 2))
        ' The two messages of one left click, sent in order with wParam 1, straight to the grid.
        For Each code In {&H201, &H202}
            WndProc.Invoke(grille, {Message.Create(grille.Handle, code, New IntPtr(1), point)})
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Quantité enregistrée de la ligne d'une baguette (commande de C001) après la saisie donnée, Entrée et Valider.</summary>
    Private Function QuantiteValidee(saisie As Action(Of Form)) As Decimal
        Return QuantitesValidees(saisie, "BAG").Single()
    End Function

    ''' <summary>Quantités enregistrées des lignes des articles donnés (commande de C001, une ligne chacun à 1) après la
    ''' saisie donnée, Entrée et Valider.</summary>
    Private Function QuantitesValidees(saisie As Action(Of Form), ParamArray articles As String()) As Decimal()
        ' Calls Preparer itself, so the tests that use this helper must not call it too. The order
        ' is of type 20 for C001 and has one line at quantity 1 per article code given.
        Preparer()
        Dim code As Integer
        Using uow As New UnitOfWork()
            Dim cde As New DOCENTETE(uow) With {.doe_piece = "CDE2600001", .doe_tiers = uow.GetObjectByKey(Of CLIENT)("C001"), .dot_code = 20,
                .doe_date = New Date(2026, 12, 14), .doe_datelivraison = New Date(2026, 12, 15), .doe_heurelivraison = New Date(2000, 1, 1, 12, 0, 0)}
            For Each article In articles
                Dim ligne As New DOCLIGNE(uow) With {.doe_code = cde, .doe_type = 20, .art_code = uow.GetObjectByKey(Of ARTICLE)(article), .dol_quantite = 1, .dol_imprimer = True}
            Next
            uow.CommitChanges()
            code = cde.doe_code
        End Using
        Using fiche As New XRUCommandeFiche(code, 20), minuteur = Repondeur()
            fiche.Show()
            saisie(fiche)
            ' The final Enter closes whatever editor the input left open, so Valider sees the
            ' committed value.
            Entree(fiche)
            Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnValider").PerformClick()
        End Using

        Using uow As New UnitOfWork()
            ' Lines are sorted by article code, with an empty code for lines that have no article.
            ' Passing "BAG", "CRO" gives the BAG quantity first, then the CRO one.
            Return uow.GetObjectByKey(Of DOCENTETE)(code).DOCLIGNEs.OrderBy(Function(l) If(l.art_code Is Nothing, "", l.art_code.art_code)).Select(Function(l) l.dol_quantite).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub LigneDeCommande_QuantiteSaisieEtEntree_GardeeALaValidation()
        ' Sets the open editor's text directly, so only the Enter and Valider that follow must
        ' keep the value.
        Assert.Equal(2D, QuantiteValidee(Sub(fiche) OuvrirCellule(fiche, "GrvLigne", "coldol_quantite").ActiveEditor.Text = "2"))
    End Sub

    <Fact>
    Public Sub LigneDeCommande_QuantiteTapeeSurLaCelluleFermee_GardeeALaValidation()
        Assert.Equal(12D, QuantiteValidee(Sub(fiche)
                                              Cellule(fiche, "GrvLigne", "coldol_quantite").GridControl.Focus()
                                              Tape(fiche, "12")
                                          End Sub))
    End Sub

    <Fact>
    Public Sub LigneDeCommande_TabDuCommentaireALaQuantite_GardeeALaValidation()
        Assert.Equal(4D, QuantiteValidee(Sub(fiche)
                                             OuvrirCellule(fiche, "GrvLigne", "coldol_commentaire")
                                             ' Tab leaves the comment cell and lands on the
                                             ' quantity, where the typed 4 must go.
                                             Entree(fiche, Keys.Tab)
                                             Tape(fiche, "4")
                                         End Sub))
    End Sub

    <Fact>
    Public Sub LigneDeCommande_EntreeOuvreLaCelluleFermee_QuantiteGardeeALaValidation()
        Assert.Equal(3D, QuantiteValidee(Sub(fiche)
                                             Cellule(fiche, "GrvLigne", "coldol_quantite").GridControl.Focus()
                                             ' Enter on a closed cell opens its editor, and the 3
                                             ' typed after it must replace the 1.
                                             Entree(fiche)
                                             Tape(fiche, "3")
                                         End Sub))
    End Sub

    <Fact>
    Public Sub LigneDeCommande_UnClicSurLaQuantiteDUneAutreLigne_QuantiteTapeeGardeeSurCetteLigne()
        ' The focus starts on BAG's comment. After a click on CRO's quantity, the typed 4 goes to
        ' CRO and BAG keeps 1.
        Assert.Equal({1D, 4D}, QuantitesValidees(Sub(fiche)
                                                     Dim vue = Cellule(fiche, "GrvLigne", "coldol_commentaire")
                                                     Clic(vue, 1, "coldol_quantite")
                                                     Tape(fiche, "4")
                                                 End Sub, "BAG", "CRO"))
    End Sub

    <Fact>
    Public Sub LigneDeCommande_QuantiteEtFlecheBas_GardeeSurSaLigneEtLaSuivanteSaisie()
        ' 3 goes to BAG, the Down arrow saves it and moves to CRO, and 5 is typed there.
        Assert.Equal({3D, 5D}, QuantitesValidees(Sub(fiche)
                                                     Cellule(fiche, "GrvLigne", "coldol_quantite").GridControl.Focus()
                                                     Tape(fiche, "3")
                                                     Entree(fiche, Keys.Down)
                                                     Tape(fiche, "5")
                                                 End Sub, "BAG", "CRO"))
    End Sub

    ''' <summary>Laisse passer le délai du double clic, après lequel la grille ouvre l'éditeur de la cellule cliquée.</summary>
    Private Shared Sub AttendreLEditeur()
        ' The grid opens the editor of a clicked cell only after the double-click time has passed.
        ' The 300 ms margin and the pumping every 20 ms let that delayed opening happen.
        Dim fin = Date.Now.AddMilliseconds(SystemInformation.DoubleClickTime + 300)
        While Date.Now < fin
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub LigneDeCommande_UnClicSurLaLigneDAjoutSansRienTaper_AucuneLigneAjoutee()
        ' With one line, row 1 is the new-item row. Clicking it without typing must not add a
        ' line, so only BAG's 3 is saved.
        Assert.Equal({3D}, QuantitesValidees(Sub(fiche)
                                                 Dim vue = Cellule(fiche, "GrvLigne", "coldol_quantite")
                                                 vue.GridControl.Focus()
                                                 Tape(fiche, "3")
                                                 Clic(vue, 1, "coldol_quantite")
                                                 AttendreLEditeur()
                                             End Sub, "BAG"))
    End Sub

    <Fact>
    Public Sub LigneDeCommande_ArticleTapeSurLaLigneDAjout_LigneEnregistreeAvecSaQuantite()
        ' On the new-item row, "cro" is typed into the article list and Enter picks CRO. Row 1 is
        ' then the new CRO line, whose quantity becomes 4, while BAG keeps 1.
        Assert.Equal({1D, 4D}, QuantitesValidees(Sub(fiche)
                                                     Dim vue = Cellule(fiche, "GrvLigne", "coldol_quantite")
                                                     Clic(vue, 1, "colart_code")
                                                     AttendreLEditeur()
                                                     Tape(fiche, "cro")
                                                     Entree(fiche)
                                                     Clic(vue, 1, "coldol_quantite")
                                                     Tape(fiche, "4")
                                                 End Sub, "BAG"))
    End Sub

    <Fact>
    Public Sub LigneDeCommande_EntreeJusquAuBoutDeLaLigneDAjout_PasseLesColonnesSansFocus()
        Dim quantites = QuantitesValidees(Sub(fiche)
                                              Dim vue = Cellule(fiche, "GrvLigne", "coldol_quantite")
                                              Clic(vue, 1, "colart_code")
                                              AttendreLEditeur()
                                              Tape(fiche, "cro")
                                              ' Entrée de cellule en cellule : l'allergène, le type et l'unité de l'article ne prennent pas le focus.
                                              For i = 1 To 6
                                                  Entree(fiche)
                                              Next
                                              Tape(fiche, "Sac")
                                          End Sub, "BAG")
        Assert.Equal({1D, 1D}, quantites)
        Using uow As New UnitOfWork()
            Assert.Equal({"Kilo"}, New XPCollection(Of ARTICLE_UNITE)(uow).Select(Function(u) u.aru_libelle))
        End Using
    End Sub

    <Fact>
    Public Sub CommandeAchat_QuantiteRefuseeParLeColisage_RevientALaPrecedenteEtEnregistree()
        Preparer()
        Dim code As Integer
        Using uow As New UnitOfWork()
            uow.FindObject(Of DOSSIER)(Nothing).soc_optExportCdeFourn = True
            Dim fou As New CLIENT(uow) With {.cli_code = "F001", .cli_facintitule = "Minoterie", .cli_type = "FOURNISSEUR"}
            Dim cde As New DOCENTETE(uow) With {.doe_piece = "ACHAT2600001", .doe_tiers = fou, .dot_code = 10,
                .doe_date = New Date(2026, 12, 14), .doe_datelivraison = New Date(2026, 12, 15), .doe_heurelivraison = New Date(2000, 1, 1, 12, 0, 0)}
            ' Sans unité au kilo, la quantité se saisit.
            Dim farine As New ARTICLE(uow) With {.art_code = "FAR", .art_libelle = "Farine", .art_prixAchat = 2D, .art_type = "STANDARD"}
            ' The line starts at 12 with a packing value of 6. This is the quantity the grid must
            ' restore when 10 is refused.
            Dim ligne As New DOCLIGNE(uow) With {.doe_code = cde, .doe_type = 10, .art_code = farine, .dol_quantite = 12, .dol_pcb = "6", .dol_imprimer = True}
            uow.CommitChanges()
            code = cde.doe_code
        End Using
        Using fiche As New XRUCommandeFiche(code, 10), minuteur = Repondeur()
            fiche.Show()
            Dim vue = Cellule(fiche, "GrvLigne", "coldol_quantite")
            vue.GridControl.Focus()
            Tape(fiche, "10")
            ' Le colisage refuse 10 en quittant la ligne : la grille reprend 12.
            Clic(vue, 1, "coldol_commentaire")
            Assert.Equal(12D, vue.GetRowCellValue(0, "dol_quantite"))
            Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnValider").PerformClick()
        End Using

        ' Over the whole test exactly one message box is noted, with the caption Validation.
        Assert.Equal({"Validation"}, _boites)
        Using uow As New UnitOfWork()
            Assert.Equal({12D}, uow.GetObjectByKey(Of DOCENTETE)(code).DOCLIGNEs.Select(Function(l) l.dol_quantite))
        End Using
    End Sub

    ''' <summary>Valeurs enregistrées (Energie, Sel) des valeurs nutritionnelles de la baguette après la saisie donnée dans
    ''' la grille, telle que l'écran l'ouvre, et Valider.</summary>
    Private Function ValeursNutritionnelles(saisie As Action(Of Form, GridView)) As Decimal()
        Preparer()
        Using uow As New UnitOfWork()
            Dim energie As New ELEMENTNUTRITIONNEL(uow) With {.elem_libelle = "Energie"}
            Dim sel As New ELEMENTNUTRITIONNEL(uow) With {.elem_libelle = "Sel"}
            ' The two elements are committed before the card opens, so its nutrition grid lists
            ' them as rows.
            uow.CommitChanges()
        End Using
        Using fiche As New XRUArticleFiche("BAG"), minuteur = Repondeur()
            fiche.Show()
            ' Selecting the tab creates and lays out the nutrition grid before it is focused.
            Champ(Of DevExpress.XtraLayout.TabbedControlGroup)(fiche, "TabbedControlGroup1").SelectedTabPage = Champ(Of DevExpress.XtraLayout.LayoutControlGroup)(fiche, "OngletValeurNutri")
            Application.DoEvents()
            Dim vue = Champ(Of GridView)(fiche, "GrvNutritionnelle")
            vue.GridControl.Focus()
            saisie(fiche, vue)
            ' Valider is called directly on the card instead of through a button.
            fiche.Valider()
        End Using

        Using uow As New UnitOfWork()
            ' Values are ordered by element code, giving the Energie and Sel pair that the summary
            ' describes.
            Return New XPCollection(Of ARTICLE_ELEMNUTRITIONNEL)(uow).OrderBy(Function(v) v.elem_code.elem_code).Select(Function(v) v.artelem_quantite).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub ValeursNutritionnelles_ValeurEtFlecheBas_GardeeSurSaLigneEtLaSuivanteSaisie()
        ' 320 goes on the first row, the Down arrow saves it and moves on, and 2 goes on the
        ' second row.
        Assert.Equal({320D, 2D}, ValeursNutritionnelles(Sub(fiche, vue)
                                                            Tape(fiche, "320")
                                                            Entree(fiche, Keys.Down)
                                                            Tape(fiche, "2")
                                                        End Sub))
    End Sub

    <Fact>
    Public Sub ValeursNutritionnelles_UnClicSurLeNomDUneAutreLigne_ValeurTapeeSurCetteLigne()
        ' After the click on the second row's name, the typed 3 is saved on that row. The first
        ' row is stored as 0.
        Assert.Equal({0D, 3D}, ValeursNutritionnelles(Sub(fiche, vue)
                                                          Clic(vue, 1, "colelemcode")
                                                          Tape(fiche, "3")
                                                          Entree(fiche)
                                                      End Sub))
    End Sub

    <Fact>
    Public Sub Operations_UnClicSurLeLibelleDUneAutreLigne_LibelleTapeEnregistre()
        Using uow As New UnitOfWork()
            Dim mel As New OPERATION(uow) With {.ope_code = "MEL", .ope_libelle = "Melange"}
            Dim dec As New OPERATION(uow) With {.ope_code = "DEC", .ope_libelle = "Coupe"}
            uow.CommitChanges()
        End Using
        Using ecran As New XOperation()
            ecran.Show()
            Dim vue = Cellule(ecran, "GrvOperation", "colope_code")
            ' The row of DEC is looked up by value because the grid's row order is not fixed. Its
            ' label cell is then clicked.
            Clic(vue, Enumerable.Range(0, vue.RowCount).First(Function(l) "DEC".Equals(vue.GetRowCellValue(l, "ope_code"))), "colope_libelle")
            Tape(ecran, "Decoupe")
            Entree(ecran)
            ' Moves the focus to the other of the two rows (0 becomes 1, 1 becomes 0) so the
            ' edited row is left and saved.
            vue.FocusedRowHandle = 1 - vue.FocusedRowHandle
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal({"DEC Decoupe", "MEL Melange"}, New XPCollection(Of OPERATION)(uow).Select(Function(o) o.ope_code & " " & o.ope_libelle).OrderBy(Function(o) o))
        End Using
    End Sub

    <Fact>
    Public Sub Operations_CodeEtTabPuisLibelleEtDeuxFoisEchap_RienEnregistre()
        Using uow As New UnitOfWork()
            Dim mel As New OPERATION(uow) With {.ope_code = "MEL", .ope_libelle = "Melange"}
            uow.CommitChanges()
        End Using
        Using ecran As New XOperation()
            ecran.Show()
            Dim vue = Cellule(ecran, "GrvOperation", "colope_code")
            ' The RowCount index is the new-item row just after the last data row, which is row 1
            ' here.
            Clic(vue, vue.RowCount, "colope_code")
            AttendreLEditeur()
            Tape(ecran, "ZZ")
            Entree(ecran, Keys.Tab)
            Tape(ecran, "Zed")
            ' Le premier Echap vide l'éditeur du libellé, le second abandonne la ligne en cours d'ajout.
            Entree(ecran, Keys.Escape)
            Entree(ecran, Keys.Escape)
            ' Clicking row 0 leaves the abandoned row. Only MEL must be left in the database
            ' afterwards.
            Clic(vue, 0, "colope_libelle")
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal({"MEL"}, New XPCollection(Of OPERATION)(uow).Select(Function(o) o.ope_code))
        End Using
    End Sub

    <Fact>
    Public Sub Editions_GrilleFichier_SansLigneDAjout()
        Preparer()
        Using liste As New XRUListeEditions(False, New ArrayList From {0}, False), minuteur = Repondeur()
            liste.Show()
            Application.DoEvents()
            ' The file grid's DataGridView has zero rows, so it shows no new-item row when it has
            ' no data.
            Assert.Equal(0, Champ(Of DevExpress.XtraGrid.GridControl)(liste, "GrdCtlFichier").Controls.OfType(Of DataGridView)().Single().RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub NouvelleEdition_EntreeDansLaDerniereCellule_Enregistree()
        Preparer()
        Using liste As New XRUListeEditions(False, New ArrayList From {0}, False), minuteur = Repondeur()
            liste.Show()
            Dim grille = Champ(Of GridView)(liste, "GrvEdition")
            grille.AddNewRow()
            grille.SetFocusedRowCellValue("edi_nomEdition", "Bon de commande")
            ' The last column is focused and its editor opened, so the Enter that follows is
            ' pressed in the final cell of the new row.
            grille.FocusedColumn = Champ(Of DevExpress.XtraGrid.Columns.GridColumn)(liste, "colfic_code1")
            grille.ShowEditor()
            Application.DoEvents()
            Entree(liste)
        End Using

        Using uow As New UnitOfWork()
            Assert.NotNull(uow.FindObject(Of EDITION)(New BinaryOperator("edi_nomEdition", "Bon de commande")))
        End Using
    End Sub

    <Fact>
    Public Sub Composants_FlecheDroiteJusquALaQuantite_QuantiteTapeeEnregistree()
        Preparer()
        Using uow As New UnitOfWork()
            uow.GetObjectByKey(Of ARTICLE)("CRO").art_type = "COMPOSE"
            ' CRO becomes a composed article with one component, BAG, at quantity 1. The typed 3
            ' must replace that 1.
            Dim composant As New ARTICLE_COMPOSANT(uow) With {.art_code = uow.GetObjectByKey(Of ARTICLE)("CRO"), .art_composant = "BAG", .art_composantQte = 1}
            uow.CommitChanges()
        End Using
        Using fiche As New XRUArticleFiche("CRO"), minuteur = Repondeur()
            fiche.Show()
            Champ(Of DevExpress.XtraLayout.TabbedControlGroup)(fiche, "TabbedControlGroup1").SelectedTabPage = Champ(Of DevExpress.XtraLayout.LayoutControlGroup)(fiche, "OngletComposants")
            Cellule(fiche, "GrvArticleComposant", "colart_composant").GridControl.Focus()
            ' Unité, puis la quantité : la colonne allergène, sans focus, est passée.
            Entree(fiche, Keys.Right)
            Entree(fiche, Keys.Right)
            ' 3 is typed on the quantity cell reached by the two Right presses. Enter then commits
            ' it before the card is validated.
            Tape(fiche, "3")
            Entree(fiche)
            fiche.Valider()
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal({3D}, New XPCollection(Of ARTICLE_COMPOSANT)(uow).Select(Function(c) c.art_composantQte))
        End Using
    End Sub

    <Fact>
    Public Sub Composants_DebutDuLibelleTapeEtEntree_ArticleEtQuantiteEnregistres()
        Preparer()
        Using uow As New UnitOfWork()
            uow.GetObjectByKey(Of ARTICLE)("CRO").art_type = "COMPOSE"
            uow.CommitChanges()
        End Using
        Using fiche As New XRUArticleFiche("CRO"), minuteur = Repondeur()
            fiche.Show()
            Champ(Of DevExpress.XtraLayout.TabbedControlGroup)(fiche, "TabbedControlGroup1").SelectedTabPage = Champ(Of DevExpress.XtraLayout.LayoutControlGroup)(fiche, "OngletComposants")
            Application.DoEvents()
            ' Le bouton d'ajout ouvre la liste des articles de la nouvelle ligne, où l'on tape les premières lettres du libellé.
            Champ(Of DevExpress.XtraEditors.SimpleButton)(fiche, "Spl_AjoutLigne").PerformClick()
            Application.DoEvents()
            Tape(fiche, "bag")
            Entree(fiche)
            ' The focus is put on the quantity column in code instead of by keyboard, after the
            ' component has been chosen.
            Champ(Of GridView)(fiche, "GrvArticleComposant").FocusedColumn = Champ(Of DevExpress.XtraGrid.Columns.GridColumn)(fiche, "colart_composantQte")
            Tape(fiche, "3")
            Entree(fiche)
            fiche.Valider()
        End Using

        Using uow As New UnitOfWork()
            ' Exactly one component, BAG with quantity 3, must be saved.
            Assert.Equal({"BAG 3"}, New XPCollection(Of ARTICLE_COMPOSANT)(uow).Select(Function(c) c.art_composant & " " & c.art_composantQte.ToString("0")))
        End Using
    End Sub

    <Fact>
    Public Sub NouvelleCommande_DebutDuNomDuClientTapeEtTab_ClientDeLEntete()
        Preparer()
        Using fiche As New XRUCommandeFiche(0, 20), minuteur = Repondeur()
            fiche.Show()
            Application.DoEvents()
            ' The focus goes to the client list, so "dup" matches the start of C001's name. Tab
            ' then accepts the match and the new order is saved with that client.
            Champ(Of DevExpress.XtraEditors.LookUpEdit)(fiche, "LkpClient").Focus()
            Tape(fiche, "dup")
            Entree(fiche, Keys.Tab)
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal("C001", uow.FindObject(Of DOCENTETE)(New BinaryOperator("dot_code", 20)).doe_tiers.cli_code)
        End Using
    End Sub

    <Fact>
    Public Sub ModeleDeReglement_NombreDeJoursTapeSurLaLigneDAjoutPuisMoins_SeuleLaLigneEnCoursEstOtee()
        Preparer()
        Using uow As New UnitOfWork()
            Dim modele As New CONDITION_MODELE(uow) With {.cmd_libelle = "Trente jours"}
            Dim trente As New CONDITION_MODELE_REGLEMENT(uow) With {.cmd_code = modele, .cre_nbJour = 30, .cre_solde = True}
            uow.CommitChanges()
        End Using
        Using ecran As New XRUModeleReglement(), minuteur = Repondeur()
            ecran.Show()
            Dim vue = Cellule(ecran, "GrvModeleRegl", "colcre_nbJour")
            ' Row 1 is the new-item row under the single rule. 45 is typed there and Tab commits
            ' the cell before minus is pressed.
            Clic(vue, 1, "colcre_nbJour")
            AttendreLEditeur()
            Tape(ecran, "45")
            Entree(ecran, Keys.Tab)
            Dim navigateur = Champ(Of DevExpress.XtraGrid.GridControl)(ecran, "GrdCtlModeleRegl").EmbeddedNavigator
            ' Minus must remove only the row being added, so the rule of 30 days stays.
            navigateur.PerformClick(navigateur.Buttons.Remove)
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal({30}, New XPCollection(Of CONDITION_MODELE_REGLEMENT)(uow).Select(Function(l) l.cre_nbJour))
        End Using
    End Sub

    <Fact>
    Public Sub ModeleDeReglement_ModeTapeSurLaLigneDAjoutPuisMoins_LaLigneSelectionneeReste()
        Preparer()
        Using uow As New UnitOfWork()
            Dim modele As New CONDITION_MODELE(uow) With {.cmd_libelle = "Trente jours"}
            For Each jours In {30, 60}
                Dim ligne As New CONDITION_MODELE_REGLEMENT(uow) With {.cmd_code = modele, .cre_nbJour = jours, .cre_solde = True}
            Next
            uow.CommitChanges()
        End Using
        Using ecran As New XRUModeleReglement(), minuteur = Repondeur()
            ecran.Show()
            ' La ligne de 60 jours sélectionnée, puis le début d'un mode tapé dans la liste de la ligne d'ajout, sans Tab, et « - ».
            Dim vue = Cellule(ecran, "GrvModeleRegl", "GridColumn4")
            ' Row 1, the 60-day rule, is clicked first and then row 2, the new-item row. There
            ' "es" is typed into the mode list without Tab.
            Clic(vue, 1, "GridColumn4")
            Clic(vue, 2, "GridColumn4")
            AttendreLEditeur()
            Tape(ecran, "es")
            Dim navigateur = Champ(Of DevExpress.XtraGrid.GridControl)(ecran, "GrdCtlModeleRegl").EmbeddedNavigator
            navigateur.PerformClick(navigateur.Buttons.Remove)
        End Using

        Using uow As New UnitOfWork()
            ' After minus, both the 30-day and the 60-day rules remain.
            Assert.Equal({30, 60}, New XPCollection(Of CONDITION_MODELE_REGLEMENT)(uow).Select(Function(l) l.cre_nbJour))
        End Using
    End Sub

    <Fact>
    Public Sub Echeancier_LignesSupprimeesPuisUnClicSurLeCode_EcheanceDuModeleTape()
        Preparer()
        Dim code As Integer
        Using uow As New UnitOfWork()
            Dim virement As New MODE_REGLEMENT(uow) With {.mre_libelle = "Virement"}
            Dim modele As New CONDITION_MODELE(uow) With {.cmd_libelle = "30 Jours Fin de mois"}
            Dim regle As New CONDITION_MODELE_REGLEMENT(uow) With {.cmd_code = modele, .mre_code = virement, .cre_nbJour = 30, .cre_solde = True,
                .cte_code = New CONDITION_TYPE(uow) With {.cte_code = "F", .cte_libelle = "Fin de mois"}}
            Dim cde As New DOCENTETE(uow) With {.doe_piece = "CDE2600001", .doe_tiers = uow.GetObjectByKey(Of CLIENT)("C001"), .dot_code = 20,
                .doe_date = New Date(2026, 12, 14), .doe_montantHT = 12}
            For Each jours In {0, 60}
                Dim ech As New DOCECHEANCIER(uow) With {.doe_code = cde, .doe_tiers = "C001", .dot_code = 20, .mre_code = virement, .deh_type = "F",
                    .deh_NbJour = jours, .deh_montantEcheance = 6}
            Next
            uow.CommitChanges()
            code = cde.doe_code
        End Using
        ' The responder answers Yes, so each delete confirmation is accepted.
        Using ecran As New XRUEcheancier(code), minuteur = Repondeur(DialogResult.Yes)
            ecran.Show()
            Dim vue = Cellule(ecran, "GrvEcheancier", "coldeh_montantEcheance")
            ' The button is pressed twice to delete both schedule lines, each time with its
            ' confirmation.
            For Each ligne In {0, 1}
                Champ(Of DevExpress.XtraBars.BarButtonItem)(ecran, "BarBtnSupprimer").PerformClick()
            Next
            Clic(vue, 0, "colcmd_code")
            AttendreLEditeur()
            ' "30" typed in the code cell of row 0 must select the model whose label starts with
            ' it. That gives a single schedule line with the model's 30 days.
            Tape(ecran, "30")
            Entree(ecran, Keys.Tab)
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal({30}, New XPCollection(Of DOCECHEANCIER)(uow).Select(Function(l) l.deh_NbJour))
        End Using
    End Sub

End Class
