' Adjusts an order form's captions, visible layout items and client lookup filter to the document
' type, and validates a document line. Validation commits UnitOfWork1, flags the line for
' printing, builds its component lines when its article is composite, applies the choices made in
' a per-article choice dialog, then recomputes the header totals and, in invoicing mode, the
' payment schedule. ValidCommande hands component building to ORDER.DOCLIGNE.GenereCompose, while
' ValidCommandeV1 builds two levels of component lines itself. MajPrixTarifComposant reprices a
' line, or the parent of a component line, when its composition changed the price. Every method
' shares UnitOfWork1 and commits it many times, so each step is saved as it goes rather than in
' one final commit.
Imports System
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports System.Runtime.Serialization.Formatters.Binary

Imports DevExpress.XtraGrid.Columns

Imports DevExpress.Data
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraPrintingLinks
Imports System.Diagnostics.Eventing.Reader
Imports MailKit
Imports System.CodeDom
Imports System.Net.Mail
Imports Google.Apis.Http
Imports Utils = DevExpress.XtraLayout.Utils
Imports ZenvaLin.Ralnono.Core

Partial Public Class XRUCommandeFicheTactileV3
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonction"

    ''' <summary>
    ''' The invoicing flag sets the schedule ribbon group and the external-service item first, and
    ''' the type branches below may then override both. Moving the type block above the flag block
    ''' would let the flag overrule them.
    ''' </summary>
    Public Sub config()
        Try
            If globModeFacturation Then
                RibbonGrpEcheancier.Visible = True

                ItemFordoe_prestaExterieur.Visibility = Utils.LayoutVisibility.Always
            Else
                RibbonGrpEcheancier.Visible = False
                ItemFordoe_prestaExterieur.Visibility = Utils.LayoutVisibility.Never
            End If

            ' Type 10 turns the client picker into a supplier picker. The lookup collection is
            ' filtered to records whose cli_type is FOURNISSEUR, and the status, action date,
            ' schedule and external-service items are hidden whatever the invoicing mode.
            If m_typedoc = 10 Then
                LayoutControlClient.Tag = "FOURNISSEUR"
                LayoutControlClient.Text = "FOURNISSEUR"
                GroupClient.Text = "FOURNISSEUR"
                Me.Text = "Nouvelle commande Achat"
                XpCollClient.Criteria = New BinaryOperator("cli_type", "FOURNISSEUR")
                LayoutCtrlStatut.Visibility = Utils.LayoutVisibility.Never
                ItemFordoe_dateAction.Visibility = Utils.LayoutVisibility.Never

                RibbonGrpEcheancier.Visible = False

                ItemFordoe_prestaExterieur.Visibility = Utils.LayoutVisibility.Never
            ElseIf m_typedoc = 30 Then
                ' Type 30 is captioned as a quote. It shows status and action date, hides the
                ' closing and label-count items, allows the external-service item and the
                ' duplicate button, and filters the lookup to CLIENT records.
                Me.Text = "Nouveau Devis"
                ItemFordoe_piece.Text = "N° Devis"
                ItemFordoe_cloture.Visibility = Utils.LayoutVisibility.Never
                LayoutCtrlStatut.Visibility = Utils.LayoutVisibility.Always
                ItemFordoe_dateAction.Visibility = Utils.LayoutVisibility.Always
                ItemFordoe_nbEtiquette.Visibility = Utils.LayoutVisibility.Never

                RibbonGrpEcheancier.Visible = False

                ItemFordoe_prestaExterieur.Visibility = Utils.LayoutVisibility.Always
                XpCollClient.Criteria = New BinaryOperator("cli_type", "CLIENT")
                BarBtnDupliquer.Visibility = BarItemVisibility.Always
            ElseIf m_typedoc = 70 Then
                ' Type 70 hides the credit and paid items and shows a requesting-site field beside
                ' the supplying site. This branch leaves the window title and the lookup filter as
                ' they were.
                ItemFordoe_credit.Visibility = Utils.LayoutVisibility.Never
                ItemFordoe_regle.Visibility = Utils.LayoutVisibility.Never

                LayoutCtrlSiteDemandeur.Visibility = Utils.LayoutVisibility.Always
                LayoutCtrlSiteDemandeur.Text = "Site demandeur"

                LayoutCtrlSite.Text = "Site fournisseur"

                ItemFordoe_nbEtiquette.Visibility = Utils.LayoutVisibility.Never
                GroupInfo.Text = "Appro"
                GroupTicket.Text = "Appro"

                RibbonGrpEcheancier.Visible = False

                ItemFordoe_prestaExterieur.Visibility = Utils.LayoutVisibility.Never
            Else
                ' Every other type, including 20, which ValidCommande gives a sign factor, is set
                ' up as a customer order whose transfer button is captioned to generate an
                ' invoice.
                Me.Text = "Nouvelle commande"
                XpCollClient.Criteria = New BinaryOperator("cli_type", "CLIENT")
                LayoutCtrlStatut.Visibility = Utils.LayoutVisibility.Never
                ItemFordoe_dateAction.Visibility = Utils.LayoutVisibility.Never

                BarBtnTransfert.Caption = "Générer une facture"

                ItemFordoe_piece.Text = "Commande"

                ItemFordoe_nbEtiquette.Visibility = Utils.LayoutVisibility.Always
                ' The web comments group appears only when globPrestashop and
                ' oDossier.soc_separeCommentaireWebTranspEtPayement are both true. Every other
                ' combination hides it.
                If globPrestashop = True Then
                    If oDossier.soc_separeCommentaireWebTranspEtPayement = True Then
                        LayoutControlGroupWEB.Visibility = Utils.LayoutVisibility.Always
                    Else
                        LayoutControlGroupWEB.Visibility = Utils.LayoutVisibility.Never
                    End If
                Else
                    LayoutControlGroupWEB.Visibility = Utils.LayoutVisibility.Never
                End If


                BarBtnDupliquer.Visibility = BarItemVisibility.Always

                LayoutCtrlSiteDemandeur.Visibility = Utils.LayoutVisibility.Never
                GroupInfo.Text = "Commandes"
                GroupClient.Text = "Clients"
                GroupTicket.Text = "Commandes"
            End If

        Catch ex As Exception
            ' Errors are logged and swallowed, so a failure part way through leaves the layout
            ' partly configured.
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' numLigne is the dol_code of the line to validate. When no piece number has been typed, the
    ''' method only moves focus to the piece field and changes nothing. Pending edits are committed
    ''' before any line is touched.
    ''' </summary>
    Public Sub ValidCommande(ByVal numLigne As Integer)

        Dim coeffSigne As Integer
        If String.IsNullOrEmpty(doe_pieceTextEdit.Text) Then
            Me.doe_pieceTextEdit.Focus()
            Exit Sub
        End If
        Try
            UnitOfWork1.CommitChanges()
            ' The sign factor gives the signed quantity. Type 10 gives +1 and every other type
            ' gives -1, so a quantity of 3 stores dol_quantitesigne 3 on type 10 and -3 otherwise.
            Select Case m_typedoc
                Case 20 'Avoir
                    coeffSigne = -1
                Case 10 'BR
                    coeffSigne = 1
                Case Else
                    coeffSigne = -1
            End Select
            Dim pieceCommande = doe_pieceTextEdit.Text
            ' Only lines with this code at level 0 are loaded. Component lines carry a non-zero
            ' dol_niveaucomposant and are left out of the loop.
            XpCollLigne.Criteria = CriteriaOperator.And(New BinaryOperator("dol_code", numLigne),
                                                New BinaryOperator("dol_niveaucomposant", 0))

            Dim dateHLivraison As Date = Date.MinValue
            ' The time editor holds only a time of day, so it is rebuilt onto the delivery day.
            ' For example, doe_heurelivraison at 14:30 becomes the delivery day at 14:30, and
            ' seconds are dropped. Both the entity and the editor receive the combined value. The
            ' step is skipped when the delivery date is Date.MinValue.
            If Not IsNothing(ocom.doe_datelivraison) And Date.MinValue <> ocom.doe_datelivraison Then
                dateHLivraison = DateSerial(ocom.doe_datelivraison.Year, ocom.doe_datelivraison.Month, ocom.doe_datelivraison.Day)
                dateHLivraison = dateHLivraison.AddHours(ocom.doe_heurelivraison.Hour)
                dateHLivraison = dateHLivraison.AddMinutes(ocom.doe_heurelivraison.Minute)
                ocom.doe_heurelivraison = dateHLivraison
                TimeHeureLivraison.EditValue = dateHLivraison
            End If

            For Each objLigne As ORDER.DOCLIGNE In XpCollLigne
                ' The print flag is committed before the VAT and component steps, so it stays
                ' saved even if one of those steps throws into the outer handler.
                If objLigne.dol_niveaucomposant = 0 Then 'Si ligne normale
                    objLigne.dol_imprimer = True
                    UnitOfWork1.CommitChanges()
                End If

                'Mise à jour du compte TVA de la ligne
                objLigne.getCompteTVA(UnitOfWork1)

                'Test si l'article est un article composé
                Dim art As ORDER.ARTICLE = Nothing
                If Not IsNothing(objLigne.art_code) Then art = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(CriteriaOperator.And(New BinaryOperator("art_code", objLigne.art_code.art_code),
                            New BinaryOperator("art_type", "COMPOSE")))

                ' Component lines are generated once before the choice dialog. Unless the user
                ' removes the composite article, they are generated again after it from the values
                ' chosen in the dialog.
                ORDER.DOCLIGNE.GenereCompose(UnitOfWork1, oDossier, objLigne, False)

                If Not IsNothing(objLigne) Then
                    If Not IsNothing(objLigne.art_code) Then
                        art = objLigne.art_code
                        Try
                            ' The wait form is closed on both the success and the error path. A
                            ' failure here is logged without stopping the loop or the header
                            ' recalculation.
                            waitForm.ShowWait(Me, String.Empty)
                            ' Articles flagged art_venteChoix open XRUMenuChoix modally. After it
                            ' closes, the line is reloaded from storage before the dialog's
                            ' quantity, comment and price are written onto it.
                            If art.art_venteChoix = True Then
                                Dim frmChoix As New XRUMenuChoix(objLigne)
                                frmChoix.StartPosition = FormStartPosition.CenterScreen

                                frmChoix.ShowDialog()
                                UnitOfWork1.Reload(objLigne)
                                objLigne.dol_quantite = frmChoix.m_newQte
                                objLigne.dol_commentaire = frmChoix.m_newComm
                                objLigne.dol_prixHT = frmChoix.m_newPrixVente
                                ' The price may be replaced from the components before the amount
                                ' is derived. For example, price 2.50 and quantity 4 give
                                ' dol_montantHT 10 and, with factor -1, dol_quantitesigne -4.
                                MajPrixTarifComposant(coeffSigne, objLigne)
                                objLigne.dol_montantHT = objLigne.dol_prixHT * objLigne.dol_quantite
                                objLigne.dol_quantitesigne = coeffSigne * objLigne.dol_quantite
                                objLigne.dol_qtePortion = frmChoix.m_newNbportion
                                objLigne.dol_parCbPortion = frmChoix.m_newPcb
                                UnitOfWork1.CommitChanges()

                                ' Removing the composite article deletes the line through
                                ' SupprimeLigneEtComposant. Otherwise the components are
                                ' regenerated from the updated line.
                                If frmChoix.m_suppArticleCompose = True Then
                                    ORDER.DOCLIGNE.SupprimeLigneEtComposant(UnitOfWork1, objLigne)
                                Else
                                    ORDER.DOCLIGNE.GenereCompose(UnitOfWork1, oDossier, objLigne, False)
                                End If

                            End If
                            waitForm.CloseWait(Me)
                        Catch ex As Exception
                            waitForm.CloseWait(Me)
                            LogMsg(ex)
                        End Try
                    End If
                End If
            Next

            ' Header totals are recomputed only after every loaded line has been processed. The
            ' payment schedule is recalculated only in invoicing mode.
            If Not IsNothing(ocom) Then
                ocom.majMontantHT(Me.UnitOfWork1, False)
                If globModeFacturation = True Then
                    ocom.calculEcheance(UnitOfWork1)

                End If
            End If

        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Follows the same flow as ValidCommande, but builds the component lines inline for two
    ''' levels. The choice dialog is reached only for articles whose type is COMPOSE.
    ''' </summary>
    Public Sub ValidCommandeV1(ByVal numLigne As Integer)

        Dim coeffSigne As Integer
        If String.IsNullOrEmpty(doe_pieceTextEdit.Text) Then
            Me.doe_pieceTextEdit.Focus()
            Exit Sub
        End If
        Try
            UnitOfWork1.CommitChanges()
            Select Case m_typedoc
                Case 20 'Avoir
                    coeffSigne = -1
                Case 10 'BR
                    coeffSigne = 1
                Case Else
                    coeffSigne = -1
            End Select
            Dim pieceCommande = doe_pieceTextEdit.Text
            XpCollLigne.Criteria = CriteriaOperator.And(New BinaryOperator("dol_code", numLigne),
                                                New BinaryOperator("dol_niveaucomposant", 0))

            Dim dateHLivraison As Date = Date.MinValue
            If Not IsNothing(ocom.doe_datelivraison) And Date.MinValue <> ocom.doe_datelivraison Then
                dateHLivraison = DateSerial(ocom.doe_datelivraison.Year, ocom.doe_datelivraison.Month, ocom.doe_datelivraison.Day)
                dateHLivraison = dateHLivraison.AddHours(ocom.doe_heurelivraison.Hour)
                dateHLivraison = dateHLivraison.AddMinutes(ocom.doe_heurelivraison.Minute)
                ocom.doe_heurelivraison = dateHLivraison
                TimeHeureLivraison.EditValue = dateHLivraison
            End If

            For Each objLigne As ORDER.DOCLIGNE In XpCollLigne
                If objLigne.dol_niveaucomposant = 0 Then 'Si ligne normale
                    objLigne.dol_imprimer = True
                    UnitOfWork1.CommitChanges()
                End If

                'Mise à jour du compte TVA de la ligne
                objLigne.getCompteTVA(UnitOfWork1)

                'Test si l'article est un article composé
                Dim art As ORDER.ARTICLE = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(CriteriaOperator.And(New BinaryOperator("art_code", objLigne.art_code.art_code),
                            New BinaryOperator("art_type", "COMPOSE")))
                ' art is non-null only when the line's article has type COMPOSE. The component
                ' building and the choice dialog below are both limited to such articles.
                If Not IsNothing(art) Then 'Si le parent est un article composé
                    ' A component line is matched by component article, piece number and parent
                    ' line code. Validating again therefore updates the existing line instead of
                    ' adding a duplicate.
                    XpCollArtCompo.Criteria = New BinaryOperator("art_code!Key", art.art_code)
                    For Each compo As ORDER.ARTICLE_COMPOSANT In XpCollArtCompo
                        Dim artCompo = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(New BinaryOperator("art_code", compo.art_composant))
                        Dim objLigneCompo As ORDER.DOCLIGNE = UnitOfWork1.FindObject(Of ORDER.DOCLIGNE)(CriteriaOperator.And(New BinaryOperator("art_code!Key", compo.art_composant),
                            New BinaryOperator("doe_piece", pieceCommande),
                            New BinaryOperator("dol_codeligne_compose", objLigne.dol_code)))

                        If IsNothing(objLigneCompo) Then
                            objLigneCompo = New ORDER.DOCLIGNE(UnitOfWork1)
                            objLigneCompo.doe_code = objLigne.doe_code
                            objLigneCompo.doe_type = objLigne.doe_type
                            objLigneCompo.doe_piece = objLigne.doe_piece
                            objLigneCompo.art_code = artCompo
                            ' A new component line gets the composition quantity times the parent
                            ' quantity; for example, 2 per unit on a line of 3 gives 6. It has
                            ' zero price and amount, level 1, and is linked to its parent through
                            ' dol_codeligne_compose.
                            objLigneCompo.dol_quantite = compo.art_composantQte * objLigne.dol_quantite
                            ' The signed quantity is written only when m_AffichageQteDispoComp is
                            ' true. Otherwise the new line keeps its default.
                            If m_AffichageQteDispoComp = True Then objLigneCompo.dol_quantitesigne = coeffSigne * objLigneCompo.dol_quantite
                            objLigneCompo.dol_designation = artCompo.art_libelle
                            ' The step and its order are copied only when the composition row has
                            ' a step.
                            If Not IsNothing(compo.artc_etape) Then
                                objLigneCompo.dol_etapeComposant = compo.artc_etape
                                objLigneCompo.dol_etapeOrdre = compo.artc_etape.arte_ordre
                            End If
                            objLigneCompo.dol_prixHT = 0
                            objLigneCompo.dol_montantHT = 0
                            objLigneCompo.dol_imprimer = compo.art_composantImprimerCde

                            objLigneCompo.dol_codeligne_compose = objLigne.dol_code
                            objLigneCompo.dol_niveaucomposant = 1

                            'The first time maj tva et Montant from TvaArticle
                            objLigneCompo.MajTvaetHT(UnitOfWork1, oDossier)

                            ' MajBarquettage runs only when oDossier.soc_optBarquettage is true.
                            ' The same rule holds on every branch below.
                            If oDossier.soc_optBarquettage = True Then
                                objLigneCompo.MajBarquettage(UnitOfWork1)
                            End If

                        Else
                            ' An existing line gets its article, zero price and print flag applied
                            ' again. When m_ModifComp is true its stored quantity is kept;
                            ' otherwise the quantity is recomputed from the parent.
                            objLigneCompo.art_code = artCompo
                            objLigneCompo.dol_prixHT = 0
                            objLigneCompo.dol_montantHT = 0

                            If m_ModifComp = True Then
                                objLigneCompo.dol_quantite = objLigneCompo.dol_quantite
                            Else
                                objLigneCompo.dol_quantite = compo.art_composantQte * objLigne.dol_quantite
                            End If

                            If m_AffichageQteDispoComp = True Then objLigneCompo.dol_quantitesigne = coeffSigne * objLigneCompo.dol_quantite
                            objLigneCompo.dol_imprimer = compo.art_composantImprimerCde

                            objLigneCompo.MajTvaetHT(UnitOfWork1, oDossier)

                            If oDossier.soc_optBarquettage = True Then
                                objLigneCompo.MajBarquettage(UnitOfWork1)
                            End If
                        End If
                        ' Each component is committed before the second-level lookup. That lookup
                        ' searches stored lines by piece and parent code, and must be able to find
                        ' a line that was just created.
                        UnitOfWork1.CommitChanges()

                        'Pour chaque composant, faire un composé si c'est un article composé
                        Dim artComposeArtCompo As ORDER.ARTICLE = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(CriteriaOperator.And(New BinaryOperator("art_code", artCompo.art_code),
                           New BinaryOperator("art_type", "COMPOSE")))

                        ' When a component is itself composite, its own level-1 line is looked up.
                        ' Its composition rows then become level-2 lines linked to that line's
                        ' code, not to the top-level line.
                        If Not IsNothing(artComposeArtCompo) Then 'Si c'est un article composé
                            Dim objLigneParentCompoCompo As ORDER.DOCLIGNE = UnitOfWork1.FindObject(Of ORDER.DOCLIGNE)(CriteriaOperator.And(New BinaryOperator("art_code!Key", artComposeArtCompo.art_code),
                           New BinaryOperator("doe_piece", pieceCommande),
                           New BinaryOperator("dol_codeligne_compose", objLigne.dol_code)))
                            If Not IsNothing(objLigneParentCompoCompo) Then
                                XpCollArtCompo1.Criteria = New BinaryOperator("art_code!Key", artComposeArtCompo.art_code)
                                For Each compo2 As ORDER.ARTICLE_COMPOSANT In XpCollArtCompo1

                                    artCompo = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(New BinaryOperator("art_code", compo2.art_composant))
                                    objLigneCompo = UnitOfWork1.FindObject(Of ORDER.DOCLIGNE)(CriteriaOperator.And(New BinaryOperator("art_code!Key", compo2.art_composant),
                                                                    New BinaryOperator("doe_piece", pieceCommande),
                                                                    New BinaryOperator("dol_codeligne_compose", objLigneParentCompoCompo.dol_code)))

                                    If IsNothing(objLigneCompo) Then
                                        objLigneCompo = New ORDER.DOCLIGNE(UnitOfWork1)
                                        objLigneCompo.doe_code = objLigne.doe_code
                                        objLigneCompo.doe_type = objLigne.doe_type
                                        objLigneCompo.doe_piece = objLigne.doe_piece
                                        objLigneCompo.art_code = artCompo
                                        ' Quantity comes from the first-level line, as in
                                        ' GenereCompose: 0.5 per unit × 8 on that line = 4.
                                        objLigneCompo.dol_quantite = compo2.art_composantQte * objLigneParentCompoCompo.dol_quantite
                                        ' As on level 1, a new level-2 line gets its rows'
                                        ' quantity times its level-1 line's quantity; for example,
                                        ' 2 per unit on a level-1 line of 6 gives 12.
                                        If m_AffichageQteDispoComp = True Then objLigneCompo.dol_quantitesigne = coeffSigne * objLigneCompo.dol_quantite
                                        objLigneCompo.dol_designation = artCompo.art_libelle
                                        If Not IsNothing(compo2.artc_etape) Then
                                            objLigneCompo.dol_etapeComposant = compo2.artc_etape
                                            objLigneCompo.dol_etapeOrdre = compo2.artc_etape.arte_ordre

                                        End If
                                        objLigneCompo.dol_prixHT = 0
                                        objLigneCompo.dol_montantHT = 0

                                        ' A level-2 line is printed only if both its first-level
                                        ' composition row and its own row allow it. A false on the
                                        ' first level wins.
                                        If compo.art_composantImprimerCde = False Then
                                            objLigneCompo.dol_imprimer = compo.art_composantImprimerCde
                                        Else
                                            objLigneCompo.dol_imprimer = compo2.art_composantImprimerCde
                                        End If

                                        objLigneCompo.dol_codeligne_compose = objLigneParentCompoCompo.dol_code
                                        objLigneCompo.dol_niveaucomposant = 2

                                        If oDossier.soc_optBarquettage = True Then
                                            objLigneCompo.MajBarquettage(UnitOfWork1)
                                        End If
                                    Else
                                        ' An existing level-2 line is linked again to the current
                                        ' level-1 line. As on level 1, it keeps its quantity when
                                        ' m_ModifComp is true.
                                        objLigneCompo.dol_codeligne_compose = objLigneParentCompoCompo.dol_code
                                        objLigneCompo.art_code = artCompo
                                        objLigneCompo.dol_prixHT = 0
                                        objLigneCompo.dol_montantHT = 0

                                        If m_ModifComp = True Then
                                            objLigneCompo.dol_quantite = objLigneCompo.dol_quantite
                                        Else
                                            objLigneCompo.dol_quantite = compo2.art_composantQte * objLigneParentCompoCompo.dol_quantite
                                        End If

                                        If m_AffichageQteDispoComp = True Then objLigneCompo.dol_quantitesigne = coeffSigne * objLigneCompo.dol_quantite
                                        If compo.art_composantImprimerCde = False Then
                                            objLigneCompo.dol_imprimer = compo.art_composantImprimerCde
                                        Else
                                            objLigneCompo.dol_imprimer = compo2.art_composantImprimerCde
                                        End If

                                        objLigneCompo.MajTvaetHT(UnitOfWork1, oDossier)

                                        If oDossier.soc_optBarquettage = True Then
                                            objLigneCompo.MajBarquettage(UnitOfWork1)
                                        End If
                                    End If
                                    UnitOfWork1.CommitChanges()
                                Next
                            End If
                        End If
                    Next

                    ' The dialog runs after all component lines are saved. Unlike ValidCommande,
                    ' nothing here regenerates the components after the dialog changes the line.
                    Try
                        waitForm.ShowWait(Me, String.Empty)
                        If art.art_venteChoix = True Then
                            Dim frmChoix As New XRUMenuChoix(objLigne)
                            frmChoix.StartPosition = FormStartPosition.CenterScreen

                            frmChoix.ShowDialog()
                            UnitOfWork1.Reload(objLigne)
                            objLigne.dol_quantite = frmChoix.m_newQte
                            objLigne.dol_commentaire = frmChoix.m_newComm
                            objLigne.dol_prixHT = frmChoix.m_newPrixVente
                            objLigne.dol_qtePortion = frmChoix.m_newNbportion
                            objLigne.dol_parCbPortion = frmChoix.m_newPcb

                            ' Portions and per-pack values are set before repricing, where
                            ' ValidCommande sets them after. The amount and the signed quantity
                            ' are then taken from the price, which repricing may have changed.
                            MajPrixTarifComposant(coeffSigne, objLigne)

                            objLigne.dol_montantHT = objLigne.dol_prixHT * objLigne.dol_quantite
                            objLigne.dol_quantitesigne = coeffSigne * objLigne.dol_quantite
                            UnitOfWork1.CommitChanges()

                            ' Removing the composed article deletes the line together with its
                            ' components at both levels.
                            If frmChoix.m_suppArticleCompose = True Then
                                ORDER.DOCLIGNE.SupprimeLigneEtComposant(UnitOfWork1, objLigne)
                            End If
                        End If
                        waitForm.CloseWait(Me)
                    Catch ex As Exception
                        waitForm.CloseWait(Me)
                        LogMsg(ex)
                    End Try
                End If
            Next

            ' As in ValidCommande, header totals and, in invoicing mode, the schedule are
            ' recomputed once after the loop.
            If Not IsNothing(ocom) Then
                ocom.majMontantHT(Me.UnitOfWork1, False)
                If globModeFacturation = True Then
                    ocom.calculEcheance(UnitOfWork1)

                End If
            End If

        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Returns True unless an exception was caught and logged. Pending edits are committed first.
    ''' Only when IsNomenclatureModifiePV reports a change is the price reset to zero and recomputed
    ''' by SetPrixModifComposant.
    ''' </summary>
    Public Function MajPrixTarifComposant(ByVal coeffSigne As Integer, objligne As ORDER.DOCLIGNE) As Boolean
        Try
            UnitOfWork1.CommitChanges()
            If objligne.IsNomenclatureModifiePV(UnitOfWork1) = True Then
                objligne.dol_prixHT = 0
                Dim prix = ORDER.DOCLIGNE.SetPrixModifComposant(objligne)

                ' Because dol_prixHT was just set to zero, this comparison is against 0. A
                ' computed 0 leaves the line at 0 with its amount untouched. A computed 12 gives
                ' price 12, an amount of 12 times the quantity and a new signed quantity, followed
                ' by a commit.
                If objligne.dol_niveaucomposant = 0 Then
                    If prix = objligne.dol_prixHT Then
                    Else
                        objligne.dol_prixHT = prix
                        objligne.dol_montantHT = objligne.dol_prixHT * objligne.dol_quantite
                        objligne.dol_quantitesigne = coeffSigne * objligne.dol_quantite
                        UnitOfWork1.CommitChanges()
                    End If
                Else
                    ' A component line is repriced through its parent. The parent is looked up in
                    ' XpCollLigne by dol_codeligne_compose and repriced recursively, and the loop
                    ' stops at the first match. The validate methods filter XpCollLigne to level
                    ' 0, so when no parent is found there the component keeps only its zeroed
                    ' price.
                    For Each composerLigneMere As ORDER.DOCLIGNE In XpCollLigne
                        If composerLigneMere.dol_code = objligne.dol_codeligne_compose Then
                            MajPrixTarifComposant(coeffSigne, composerLigneMere)
                            Exit For
                        End If
                    Next
                End If
            End If
            Return True
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Takes the current ORDER.DOCENTETE from the binding position on XpCollCommande and reloads
    ''' its client from storage. It copies phone, mobile and email into the text boxes, or clears
    ''' all three when the order has no client.
    ''' </summary>
    Public Sub ActualiseClient()
        Dim obj = CType(TryCast(BindingContext(XpCollCommande), CurrencyManager).Current, ORDER.DOCENTETE)
        If Not IsNothing(obj.doe_tiers) Then
            obj.doe_tiers.Reload()
            TxtTel.Text = obj.doe_tiers.cli_telephone
            TxtPortable.Text = obj.doe_tiers.cli_portable
            TxtEmail.Text = obj.doe_tiers.cli_email
        Else
            TxtTel.Text = ""
            TxtPortable.Text = ""
            TxtEmail.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Commits pending changes only when a client has been chosen in LkpClient. With empty client
    ''' text nothing is saved and no message is shown. Commit errors are logged only.
    ''' </summary>
    Public Sub EnregistrePiece()

        Try
            If String.IsNullOrEmpty(LkpClient.Text) Then Exit Sub
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub

#End Region

End Class
