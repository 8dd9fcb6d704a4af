' Holds the order form's header and line workflow, all working on the DOCENTETE that is current in
' the binding of XpCollCommande and on the UnitOfWork1 session. CreationEntete checks and saves a
' new header, refusing a piece number already used by the same client for the same document type.
' config adapts the form's captions, visible fields and lookup filters to m_typedoc. ValidCommande
' commits pending edits, reloads the document's top-level lines, expands composite articles
' (opening the choice dialog when the article allows it) and recomputes the header totals. The
' remaining methods refresh client contact fields, lock or unlock grid columns by article type,
' and list allergen articles.
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.ORDER
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraTreeList.Nodes

Partial Public Class XRUCommandeFiche
    Inherits XtraForm

    'region "méthodes privées"

    '''<summary>Crée la commande avec les valeurs par défaut </summary>
    ''' <returns>False si création impossible (donnée manquante, erreur…)</returns>
    Private Function CreationEntete(dot_code As Integer, doe_tiers As String, doe_piece As String) As Boolean
        ' The piece number is checked before the client, so when both are empty only the piece
        ' message appears and the piece box gets the focus.
        Try
            If String.IsNullOrEmpty(doe_piece) Then
                XtraMessageBox.Show("Vous devez saisir le numéro de pièce", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                doe_pieceTextEdit.Focus()
                Return False
            End If
            If String.IsNullOrEmpty(doe_tiers) Then
                XtraMessageBox.Show("Vous devez saisir le numéro de client", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                LkpClient.Focus()
                Return False
            End If
            ' Assumes the currency manager has a current DOCENTETE; the client is then looked up
            ' by cli_code from the lookup's value and may be Nothing if no row matches.
            Dim OCommande As DOCENTETE = TryCast(BindingContext(XpCollCommande), CurrencyManager).Current
            Dim doc As DOCENTETE
            Dim oClient As ORDER.CLIENT = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
            ' Purchase documents (type 10) also get defaults: delivery tomorrow at 12:00, and a
            ' document date of today. Each value is copied to its editor as well, so the form
            ' shows it before any rebinding.
            If m_typedoc = 10 Then ' cas achat
                OCommande.doe_datelivraison = Now.Date.AddDays(1)
                doe_datelivraisonDateEdit.EditValue = OCommande.doe_datelivraison
                ' Only the hour is meant here: the value is noon on a fixed reference day, so the
                ' time editor shows 12:00.
                OCommande.doe_heurelivraison = DateSerial(2000, 1, 1).AddHours(12)
                TimeHeureLivraison.EditValue = OCommande.doe_heurelivraison
                OCommande.doe_date = Now.Date
                doe_dateDateEdit.EditValue = OCommande.doe_date
                OCommande.dot_code = m_typedoc
                OCommande.doe_piece = doe_piece
                OCommande.doe_tiers = oClient
            Else
                OCommande.dot_code = m_typedoc
                OCommande.doe_piece = doe_piece
                OCommande.doe_tiers = oClient
            End If

            ' vérification de l'unicité de la commande
            doc = UnitOfWork1.FindObject(Of DOCENTETE)(CriteriaOperator.And(New BinaryOperator("dot_code", m_typedoc), _
                                                                            New BinaryOperator("doe_tiers!Key", LkpClient.EditValue), _
                                                                            New BinaryOperator("doe_piece", doe_pieceTextEdit.Text)))
            ' The search uses the piece box text and the lookup value, not the parameters. A match
            ' that is the current header itself is not a duplicate, so re-saving an existing
            ' document passes.
            If Not IsNothing(doc) AndAlso doc IsNot OCommande Then
                XtraMessageBox.Show("Ce numéro de pièce existe déjà pour ce client", "Doublon", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                doe_pieceTextEdit.Focus()
                Return False
            Else
                ' The commit happens only after the duplicate check passes, so a refused piece
                ' number writes nothing to the database.
                UnitOfWork1.CommitChanges()
            End If

            ' --- Positionnemnet pour impression ticket et bon de livraison --- 
            objParameteurEdition.m_codePiece = OCommande.doe_code
            objParameteurTicket.m_codePiece = OCommande.doe_code

            ' --- Supprimer tous verrous détenu par le user courant --- 
            Verrouillage.supprimerVerrou(m_typedoc & "_" & doe_piece)

            Return True
        Catch ex As Exception
            ' Any exception is logged and reported as a failed creation, with the same False
            ' result as a validation refusal.
            Messaging.LogMsg(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Retourne le bloc adresse société, pour affichage sur facture PDF
    ''' </summary>
    ''' <returns>bloc adresse société, pour affichage sur facture PDF</returns>
    Private Function getEditionAdresse(odossier As DOSSIER) As String
        ' These lines run before the Try, so an odossier of Nothing throws to the caller instead
        ' of yielding an empty string.
        Dim adr As String = odossier.soc_adresse + " - " + odossier.soc_cpville
        Dim tel As String = "Tél : " + odossier.soc_tel
        Dim fax As String = " - Fax : " + odossier.soc_fax
        Dim mail As String = "Email : " + odossier.soc_mail
        Dim strAdrConcat As String = ""
        Try
            If adr = "" Then
                adr = ""
            End If
            ' In VB a Nothing string equals "", so a missing phone, fax or email also blanks its
            ' whole labelled part.
            If odossier.soc_tel = "" Then
                tel = ""
            End If
            If odossier.soc_fax = "" Then
                fax = ""
            End If
            If odossier.soc_mail = "" Then
                mail = ""
            End If
            ' The block has three parts separated by blank lines: the address, then phone and fax
            ' on one line, then email. With no fax the middle line is just "Tél : " plus the
            ' number.
            strAdrConcat = adr + vbCrLf + vbCrLf + tel + fax + vbCrLf + vbCrLf + mail

            Return strAdrConcat
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return ""
        End Try
    End Function

    '''<summary> Configure le form en fonction du type de commande </summary>
    Public Sub config()
        Try
            ' Sets the default for the schedule group and the external-service field from billing
            ' mode; several branches below hide them again whatever the mode.
            If globModeFacturation Then
                RibbonGrpEcheancier.Visible = True
                ItemFordoe_prestaExterieur.Visibility = LayoutVisibility.Always
            Else
                RibbonGrpEcheancier.Visible = False
                ItemFordoe_prestaExterieur.Visibility = LayoutVisibility.Never
            End If

            'PANIER D'ACHAT 
            If m_typedoc = 10 Then '=TYPE_COMMANDE_ACHAT Then
                LayoutControlClient.Tag = "FOURNISSEUR"
                LayoutControlClient.Text = "FOURNISSEUR"
                GroupClient.Text = "FOURNISSEUR"
                Me.Text = "Nouvelle commande Achat"
                BarBtnAjoutAllArt.Visibility = BarItemVisibility.Always
                prixAchat.Visible = False
                MontantAchat.Visible = False
                ItemFordoe_adulte.Visibility = LayoutVisibility.Never
                ItemFordoe_nbrePersonne.Visibility = LayoutVisibility.Never
                ItemFordoe_enfant.Visibility = LayoutVisibility.Never
                XpCollClient.Criteria = New BinaryOperator("cli_type", "FOURNISSEUR")
                XpCollStatut.Criteria = New BinaryOperator("dot_code", 10)
                LayoutCtrlStatut.Visibility = LayoutVisibility.Never
                ItemFordoe_dateAction.Visibility = LayoutVisibility.Never

                ' Columns are looked up by field name; if a column is missing, the exception ends
                ' the rest of the configuration through the Catch.
                GrvLigne.Columns("dol_prixHT").Caption = "Prix Achat HT"
                GrvLigne.Columns("dol_montantHT").Caption = "Montant HT"

                'on masque l'onglet livraison
                OngletLivraison.Visibility = LayoutVisibility.Never
                LayoutCtrlLivraison.Enabled = False
                ' The purchase site selector is shown only when the dossier option is on;
                ' otherwise it keeps its designer visibility.
                If oDossier.soc_afficheSite Then
                    LayoutCtrSiteAchat.Visibility = LayoutVisibility.Always
                End If

                RibbonGrpEcheancier.Visible = False
                ItemFordoe_prestaExterieur.Visibility = LayoutVisibility.Never

                'PANIER DEVIS
            ElseIf m_typedoc = 30 Then 'TYPE_COMMANDE_DEVIS Then
                ItemFordoe_piece.Text = "N° Devis"
                prixAchat.Visible = False
                MontantAchat.Visible = False
                ItemFordoe_cloture.Visibility = LayoutVisibility.Never
                XpCollStatut.Criteria = New BinaryOperator("dot_code", 30)
                ItemFordoe_nbEtiquette.Visibility = LayoutVisibility.Never 'pas d'impression d'étiquette pour les devis

                If oDossier.soc_afficheStatut Then
                    LayoutCtrlStatut.Visibility = LayoutVisibility.Always
                    ItemFordoe_dateAction.Visibility = LayoutVisibility.Always
                Else
                    LayoutCtrlStatut.Visibility = LayoutVisibility.Never
                    ItemFordoe_dateAction.Visibility = LayoutVisibility.Never
                End If

                GroupInfo.Text = "Devis"

                RibbonGrpEcheancier.Visible = False

                If globModeFacturation = False Then
                    ItemFordoe_prestaExterieur.Visibility = LayoutVisibility.Never
                End If


                XpCollClient.Criteria = New BinaryOperator("cli_type", "CLIENT")

                BarBtnDupliquer.Visibility = BarItemVisibility.Always

                'PANIER AVOIR
            ElseIf m_typedoc = 70 Then '=TYPE_COMMANDE_AVOIR Then

                ItemFordoe_credit.Visibility = LayoutVisibility.Never
                ItemFordoe_regle.Visibility = LayoutVisibility.Never 'AVOIR
                ItemFordoe_nbEtiquette.Visibility = LayoutVisibility.Never 'AVOIR

                RibbonGrpEcheancier.Visible = False
                ItemFordoe_prestaExterieur.Visibility = LayoutVisibility.Never

                'PANIER FATCURE
            ElseIf m_typedoc = 100 Then 'TYPE_COMMANDE_FACTURE Then

                prixAchat.Visible = False
                MontantAchat.Visible = False

                BarSubTicket.Visibility = BarItemVisibility.Never 'FACTURE
                BarBtnValidDef.Visibility = BarItemVisibility.Always 'FACTURE
                BarBtnAnnuler.Visibility = BarItemVisibility.Never 'FACTURE
                BarBtnTransfert.Caption = "Générer un avoir"
                GroupInfo.Text = "Facture"
                Me.Text = "Nouvelle facture"
                LayoutCtrlStatut.Visibility = LayoutVisibility.Never 'FACTURE
                ItemFordoe_dateAction.Visibility = LayoutVisibility.Never 'FACTURE

                XpCollClient.Criteria = New BinaryOperator("cli_type", "CLIENT")
                'PANIER AVOIR
            ElseIf m_typedoc = 110 Then '=TYPE_COMMANDE_AVOIR Then
                prixAchat.Visible = False
                MontantAchat.Visible = False
                LayoutCtrlStatut.Visibility = LayoutVisibility.Never
                ItemFordoe_dateAction.Visibility = LayoutVisibility.Never
                'AVOIR
                BarSubTicket.Visibility = BarItemVisibility.Never
                BarBtnValidDef.Visibility = BarItemVisibility.Always
                BarBtnAnnuler.Visibility = BarItemVisibility.Never
                BarBtnTransfert.Visibility = BarItemVisibility.Never
                GroupInfo.Text = "Avoir"
                Me.Text = "Nouvel avoir"
                XpCollClient.Criteria = New BinaryOperator("cli_type", "CLIENT")

                'PANIER COMMANDE 
            Else

                Me.Text = "Nouvelle commande"
                XpCollClient.Criteria = New BinaryOperator("cli_type", "CLIENT")
                prixAchat.Visible = False
                MontantAchat.Visible = False
                XpCollStatut.Criteria = New BinaryOperator("dot_code", 20) 'COMMANDE 'TYPE_FCT_COMMANDE_CLIENT
                LayoutCtrlStatut.Visibility = LayoutVisibility.Never
                ItemFordoe_dateAction.Visibility = LayoutVisibility.Never

                BarBtnTransfert.Caption = "Générer une facture"
                ' The separate web comment group appears only when the shop link is active and the
                ' dossier asks for it.
                If globPrestashop Then
                    If oDossier.soc_separeCommentaireWebTranspEtPayement Then
                        LayoutControlGroupWEB.Visibility = LayoutVisibility.Always
                    Else
                        LayoutControlGroupWEB.Visibility = LayoutVisibility.Never
                    End If
                Else
                    LayoutControlGroupWEB.Visibility = LayoutVisibility.Never
                End If
                BarBtnDupliquer.Visibility = BarItemVisibility.Always
            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    '''<summary> Validation de la commande </summary>
    Public Sub ValidCommande()
        ' The guards only move the focus and return, with no message: piece, client, and the site
        ' when rights are per site.
        If String.IsNullOrEmpty(doe_pieceTextEdit.Text) Then
            doe_pieceTextEdit.Focus()
            Exit Sub
        End If
        If IsNothing(LkpClient.EditValue) OrElse String.IsNullOrEmpty(LkpClient.EditValue.ToString) Then
            LkpClient.Focus()
            Exit Sub
        End If
        If oDossier.soc_droitsParSite Then
            ' Purchases need the purchase site lookup, all other types the sales site lookup.
            Select Case m_typedoc
                Case 10
                    If IsNothing(LkpSiteAchat.EditValue) OrElse String.IsNullOrEmpty(LkpSiteAchat.EditValue.ToString) Then
                        LkpSiteAchat.Focus()
                        Exit Sub
                    End If
                Case Else
                    If IsNothing(LkpSite.EditValue) OrElse String.IsNullOrEmpty(LkpSite.EditValue.ToString) Then
                        LkpSite.Focus()
                        Exit Sub
                    End If
            End Select
        End If
        Try
            Dim signe As Integer
            ' The sign sets the stock direction of line quantities: +1 for purchases (type 10), -1
            ' for every other type, so type 20 gives the same result as the default.
            Select Case m_typedoc
                Case 20 'TYPE_COMMANDE_CLIENT
                    signe = -1
                Case 10 '=TYPE_COMMANDE_ACHAT
                    signe = 1
                Case Else
                    signe = -1
            End Select

            ' Pending edits are committed first, so the collection reloaded below reflects what
            ' the user just entered.
            UnitOfWork1.CommitChanges()
            Dim piece As String = doe_pieceTextEdit.Text
            ' Lines are chosen by piece number alone, and only top-level ones (component level 0);
            ' generated components are not iterated.
            XpCollLigne1.Criteria = CriteriaOperator.And(New BinaryOperator("doe_piece", piece),
                                                     New BinaryOperator("dol_niveaucomposant", 0))

            If XpCollLigne1.Count > 0 Then
                For Each ligne As DOCLIGNE In XpCollLigne1
                    ' Always true given the criteria above; each line is flagged for printing and
                    ' committed one at a time.
                    If ligne.dol_niveaucomposant = 0 Then
                        ligne.dol_imprimer = True
                        UnitOfWork1.CommitChanges()
                    End If
                    ligne.getCompteTVA(UnitOfWork1)

                    ' A line counts as composite only when its article is found with type
                    ' "COMPOSE"; its components are regenerated before the choice dialog may
                    ' change it.
                    If Not IsNothing(ligne.art_code) Then
                        Dim artcompose As ARTICLE = UnitOfWork1.FindObject(Of ARTICLE)(CriteriaOperator.And(New BinaryOperator("art_code", ligne.art_code.art_code),
                                                                                          New BinaryOperator("art_type", "COMPOSE")))
                        If Not IsNothing(artcompose) Then
                            DOCLIGNE.GenereCompose(UnitOfWork1, oDossier, ligne, False)
                            ' During form loading the dialog is skipped, so loading only
                            ' regenerates components and never prompts.
                            If Not m_formIsLoading Then

                                If Not IsNothing(ligne) Then
                                    If Not IsNothing(ligne.art_code) Then
                                        Dim art As ARTICLE
                                        art = ligne.art_code
                                        Dim xPrix As Decimal
                                        Dim omenu As XRUMenuChoix
                                        Try
                                            waitForm.ShowWait(Me, String.Empty)
                                            ' Only articles marked for choice at sale open the
                                            ' modal XRUMenuChoix; its quantity, comment, price,
                                            ' portions and pack count are copied back onto the
                                            ' line.
                                            If art.art_venteChoix Then

                                                omenu = New XRUMenuChoix(ligne)
                                                omenu.StartPosition = FormStartPosition.CenterScreen
                                                omenu.ShowDialog()


                                                ligne.dol_quantite = omenu.m_newQte
                                                ligne.dol_commentaire = omenu.m_newComm
                                                ligne.dol_prixHT = omenu.m_newPrixVente
                                                ligne.dol_qtePortion = omenu.m_newNbportion
                                                ligne.dol_parCbPortion = omenu.m_newPcb

                                                ' The price computed from the chosen components wins
                                                ' over the dialog's price whenever the two differ.
                                                xPrix = DOCLIGNE.SetPrixModifComposant(ligne)

                                                If xPrix <> ligne.dol_prixHT Then
                                                    ligne.dol_prixHT = xPrix
                                                End If


                                                ' Worked example: price 2.50 and quantity 4 give an
                                                ' amount of 10.00; the signed quantity is then 4 on
                                                ' a purchase and -4 on an order.
                                                ligne.dol_montantHT = ligne.dol_prixHT * ligne.dol_quantite

                                                ligne.dol_quantitesigne = signe * ligne.dol_quantite
                                                UnitOfWork1.CommitChanges()

                                                ' Choosing to drop the composite deletes the line
                                                ' and its components; otherwise the components are
                                                ' rebuilt from the updated line.
                                                If omenu.m_suppArticleCompose Then
                                                    DOCLIGNE.SupprimeLigneEtComposant(UnitOfWork1, ligne)
                                                Else
                                                    DOCLIGNE.GenereCompose(UnitOfWork1, oDossier, ligne, False)
                                                End If

                                            End If
                                            waitForm.CloseWait(Me)
                                        Catch ex As Exception
                                            ' The wait form is closed on both the normal and the
                                            ' error path, so a failure with one line does not
                                            ' leave it on screen.
                                            waitForm.CloseWait(Me)
                                            Messaging.LogMsg(ex)
                                        End Try

                                    End If

                                End If
                            End If

                        End If
                    End If
                Next
                ' The grid is then rebound to lines flagged for printing on this piece, which
                ' includes the lines just flagged above.
                XpCollLigne.Criteria = CriteriaOperator.And(New BinaryOperator("dol_imprimer", True),
                                                         New BinaryOperator("doe_piece", piece))


                XpCollLigne.Reload()
                GrvLigne.RefreshData()
                GrdCtlLigne.DataSource = XpCollLigne
                GrdCtlLigne.Refresh()
            End If


            ' The header totals are recomputed from its lines, and payment due dates only in
            ' billing mode; ocom is used as it is, and nothing is done when it is Nothing.
            If Not IsNothing(ocom) Then
                ocom.majMontantHT(UnitOfWork1, False)
                If globModeFacturation Then
                    ocom.calculEcheance(UnitOfWork1)
                End If
            End If


        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try

    End Sub

    Public Sub ActualiseClient() 'maj des infos client
        ' Works on the current bound header; Reload pulls the client's latest values from the
        ' database before they are copied to the contact boxes.
        Dim ocomm As DOCENTETE = TryCast(BindingContext(XpCollCommande), CurrencyManager).Current

        If Not IsNothing(ocomm.doe_tiers) Then
            ocomm.doe_tiers.Reload()
            TxtTel.Text = ocomm.doe_tiers.cli_telephone
            TxtPortable.Text = ocomm.doe_tiers.cli_portable
            TxtEmail.Text = ocomm.doe_tiers.cli_email
        Else
            ' With no client, the boxes are cleared so they never show the previous client's
            ' details.
            TxtTel.Text = ""
            TxtPortable.Text = ""
            TxtEmail.Text = ""
        End If

    End Sub

    Public Sub MajFocusLigne()
        Try
            ' A negative handle means no data row is focused, so the column settings stay as they
            ' were.
            If GrvLigne.FocusedRowHandle < 0 Then Exit Sub
            If IsNothing(GrvLigne.GetFocusedRowCellValue("art_code")) Then Exit Sub
            ' With weight management on, the weight column can be edited only for "POIDS"
            ' articles; if the article type is Nothing, both columns keep their previous settings.
            If m_gestionPoid Then
                If Not IsNothing(GrvLigne.GetFocusedRowCellValue("art_code.art_type")) Then
                    Dim stype As String = GrvLigne.GetFocusedRowCellValue("art_code.art_type").ToString
                    Select Case stype
                        Case "POIDS"
                            coldol_qtepoids.OptionsColumn.AllowFocus = True
                            coldol_qtepoids.OptionsColumn.ReadOnly = False
                        Case Else
                            coldol_qtepoids.OptionsColumn.AllowFocus = False
                            coldol_qtepoids.OptionsColumn.ReadOnly = True
                    End Select
                End If
            End If
            If Not IsNothing(GrvLigne.GetFocusedRowCellValue("art_code.art_type")) Then
                Dim stype As String = GrvLigne.GetFocusedRowCellValue("art_code.art_type").ToString
                ' Only "DIVERS" articles allow a free description; all others lock the description
                ' column.
                If stype = "DIVERS" Then
                    coldol_designation.OptionsColumn.AllowFocus = True
                    coldol_designation.OptionsColumn.AllowEdit = True
                    coldol_designation.OptionsColumn.ReadOnly = False
                Else
                    coldol_designation.OptionsColumn.AllowFocus = False
                    coldol_designation.OptionsColumn.AllowEdit = False
                    coldol_designation.OptionsColumn.ReadOnly = True
                End If
            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the article codes of top-level lines of the document whose key is numCde and whose
    ''' article is flagged as allergen. An article used on two lines appears twice.
    ''' </summary>
    Private Function getListeArticleAllergene(numCde As Integer) As ArrayList
        Dim listeCodeArtAllergene As New ArrayList
        Dim xpcoll As New XPCollection(Of DOCLIGNE)(UnitOfWork1)

        Try
            xpcoll.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code!Key", numCde),
                                                   New BinaryOperator("dol_niveaucomposant", 0))
            If xpcoll.Count > 0 Then
                For Each ligne As DOCLIGNE In xpcoll
                    ' A line with no article throws here; the Catch then returns the codes
                    ' collected so far, so the list may be partial.
                    If ligne.art_code.art_estAllergene Then
                        listeCodeArtAllergene.Add(ligne.art_code.art_code)
                    End If
                Next
            End If

            Return listeCodeArtAllergene
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return listeCodeArtAllergene
        End Try
    End Function
End Class
