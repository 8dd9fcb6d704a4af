' Drives the toolbar buttons and the line-grid editor events of an order entry form. The grid
' handlers decide which line cells may be edited and fill the attribute lookup with the focused
' article's active attribute values. The buttons validate the order, open its payment schedule,
' cancel a new order by deleting it together with its lines, schedules and footer, or bulk-add
' lines from every article, from a site's articles or from a supplier's articles. All of them
' share UnitOfWork1, the current DOCENTETE from XpCollCommande's binding position, the grid's
' XpCollLigne collection, the document type m_typedoc and the option flags of oDossier. Bulk
' additions commit each new line as soon as it is built.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports ZenvaLin.ORDER
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports System.ComponentModel
Partial Public Class XRUCommandeFiche
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs after the cell editor opens and, for the attribute-code column only, rebuilds the
    ''' lookup's data source from the article on the focused row. The lookup must be a LookUpEdit
    ''' for that column; any other editor type throws, and the inner handler logs it.
    ''' </summary>
    Private Sub GrvLigne_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrvLigne.ShownEditor
        Dim view As ColumnView = CType(sender, ColumnView)
        Try
            Select Case view.FocusedColumn.FieldName
                Case colatd_code.FieldName
                    Try
                        Cursor = Cursors.WaitCursor
                        Dim edit As LookUpEdit = CType(view.ActiveEditor, LookUpEdit)
                        ' "art_code!Key" reads the key of the referenced article rather than the
                        ' article object, so the article can be fetched again by its code.
                        Dim id_article As String = Convert.ToString(view.GetFocusedRowCellValue("art_code!Key"))
                        Dim oart As ARTICLE = UnitOfWork1.FindObject(Of ARTICLE)(New BinaryOperator("art_code", id_article))
                        Dim xpvAttributs As XPView = New XPView(UnitOfWork1, GetType(ATTRIBUT_GROUPE_DETAIL))
                        ' Each of the three displayed properties is added with an ascending sort.
                        xpvAttributs.AddProperty("atd_ordre", "atd_ordre", False, True, SortDirection.Ascending)
                        xpvAttributs.AddProperty("atd_code", "atd_code", False, True, SortDirection.Ascending)
                        xpvAttributs.AddProperty("atd_valeur", "atd_valeur", False, True, SortDirection.Ascending)
                        ' This default criterion stays in force unless the article has an
                        ' attribute group and at least one active value carrying a detail code.
                        xpvAttributs.Criteria = New BinaryOperator("atg_code", -1)

                        If Not IsNothing(oart) Then
                            If Not IsNothing(oart.atg_code) Then

                                Dim xpclArticleValeur As XPCollection(Of ARTICLE_VALEUR_ATTRIBUT) = New XPCollection(Of ARTICLE_VALEUR_ATTRIBUT)(UnitOfWork1)
                                Dim ArrayAtd As ArrayList = New ArrayList
                                ' Only this article's values flagged active are read.
                                xpclArticleValeur.Criteria = CriteriaOperator.And(New BinaryOperator("art_code!Key", oart.art_code), New BinaryOperator("atv_actif", True))

                                If xpclArticleValeur.Count > 0 Then
                                    For Each articleValeurAttribut As ARTICLE_VALEUR_ATTRIBUT In xpclArticleValeur
                                        ' Values without a detail are skipped, so ArrayAtd can
                                        ' stay empty even when the collection has rows.
                                        If Not IsNothing(articleValeurAttribut.atd_code) Then
                                            ArrayAtd.Add(articleValeurAttribut.atd_code.atd_code)
                                        End If
                                    Next
                                End If
                                ' The list of detail codes replaces the default criterion only
                                ' when it is non-empty, because an InOperator with no values would
                                ' not express "keep the default".
                                If ArrayAtd.Count > 0 Then
                                    xpvAttributs.Criteria = New InOperator("atd_code", ArrayAtd)
                                End If
                            End If
                        End If
                        ' The data source is assigned on every path, including an unknown article
                        ' or one without a group, so the lookup never keeps a previous row's list.
                        edit.Properties.DataSource = xpvAttributs
                        Cursor = Cursors.Default
                    Catch ex As Exception
                        ' The cursor is reset here as well, so a failure does not leave the wait
                        ' cursor showing.
                        Cursor = Cursors.Default
                        Messaging.LogMsg(ex)
                    End Try
                ' Other columns need no lookup rebuilt.
                Case Else
            End Select

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels opening the editor for cells that must not be edited on the focused line. The two
    ''' blocks run one after the other, so the second can only set or clear Cancel for its own
    ''' columns.
    ''' </summary>
    Private Sub GrvLigne_ShowingEditor(ByVal sender As Object, ByVal e As CancelEventArgs) Handles GrvLigne.ShowingEditor
        Dim txtunite As String = ""
        If oDossier.soc_optExportCdeFourn Then
            ' For type 10 with supplier export on, the unit label decides weight versus quantity.
            ' A unit "KG" blocks dol_quantite and allows dol_qtepoids, a unit "PIECE" does the
            ' reverse, and a missing unit gives "", which blocks the weight column.
            If m_typedoc = 10 Then
                ' The path walks article, then unit, then label; a missing link anywhere yields
                ' Nothing, handled here as an empty label.
                If IsNothing(GrvLigne.GetFocusedRowCellValue("art_code.art_unite.aru_libelle")) Then
                    txtunite = ""
                Else
                    txtunite = GrvLigne.GetFocusedRowCellValue("art_code.art_unite.aru_libelle").ToString()
                End If

                If GrvLigne.FocusedColumn.FieldName = "dol_qtepoids" Then
                    If Not txtunite.StartsWith("K") Then e.Cancel = True
                End If
                If GrvLigne.FocusedColumn.FieldName = "dol_quantite" Then
                    If txtunite.StartsWith("K") Then e.Cancel = True
                End If
            End If
        End If

        ' For type 20 with margin calculation on, dol_parCbPortion is never editable, and the
        ' portion quantity is editable only when the article's unit has art_type "COMPOSE".
        Select Case m_typedoc
            Case 20

                If oDossier.soc_activeCalculMarge Then
                    Select Case GrvLigne.FocusedColumn.FieldName
                        Case coldol_parCbPortion.FieldName
                            e.Cancel = True
                        Case coldol_qtePortion.FieldName
                            ' If the article or its unit is not found, Cancel is left untouched
                            ' and the editor opens.
                            Dim oart As ARTICLE = UnitOfWork1.FindObject(Of ARTICLE)(New BinaryOperator("art_code", GrvLigne.GetFocusedRowCellValue("art_code!Key")))

                            If Not IsNothing(oart) Then
                                If Not IsNothing(oart.art_unite) Then
                                    If Not oart.art_unite.art_type = "COMPOSE" Then
                                        e.Cancel = True
                                    Else
                                        ' Setting False explicitly keeps the portion cell editable
                                        ' for composed units.
                                        e.Cancel = False
                                    End If
                                End If
                            End If
                    End Select
                End If
        End Select

    End Sub

    ''' <summary>
    ''' The definitive-validation button passes True to the shared Validation routine; the plain
    ''' Validate button passes False.
    ''' </summary>
    Private Sub BarBtnValidDef_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValidDef.ItemClick
        Validation(True)
    End Sub

    Private Sub BarBtnValider_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        Validation(False)
    End Sub

    ''' <summary>
    ''' Opens the payment schedule of the current order as a modal dialog, after giving every
    ''' schedule line without a payment condition the folder's default.
    ''' </summary>
    Private Sub BarBtnEcheancier_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnEcheancier.ItemClick
        Try
            ' This assigns the form-level ocom field (no Dim), so later code in the class sees the
            ' order picked here.
            ocom = CType(TryCast(BindingContext(XpCollCommande), CurrencyManager).Current, DOCENTETE)
            If Not IsNothing(ocom) Then
                waitForm.ShowWait(Me, String.Empty)
                If ocom.DOCECHEANCIERs.Count > 0 Then
                    For Each echeance As DOCECHEANCIER In ocom.DOCECHEANCIERs
                        ' A line counts as missing its condition when cmd_code is Nothing or 0;
                        ' for example, a line with cmd_code 0 takes soc_echeanceParDefaut.
                        If IsNothing(echeance.cmd_code) Or echeance.cmd_code = 0 Then
                            echeance.cmd_code = oDossier.soc_echeanceParDefaut
                            ' The commit runs once per corrected line, so the defaults are stored
                            ' before the dialog reads the schedule by order code.
                            UnitOfWork1.CommitChanges()
                        End If
                    Next

                End If
                ' The collection is reloaded so it matches the stored state before the dialog
                ' opens.
                ocom.DOCECHEANCIERs.Reload()


                ' The dialog receives only doe_code and reads the schedule on its own.
                Dim frm As New XRUEcheancier(ocom.doe_code)
                frm.StartPosition = FormStartPosition.CenterScreen
                frm.ShowDialog()
                waitForm.CloseWait(Me)
                ' After the dialog closes, the objects this unit of work holds are refreshed from
                ' their stored state, so the form shows the schedule as it now stands.
                UnitOfWork1.ReloadChangedObjects()
            End If
        Catch ex As Exception
            ' The wait form is closed on failure too, so it does not stay on screen.
            waitForm.CloseWait(Me)
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' For a new order, after confirmation, deletes the order found by the piece number in the text
    ''' box: lines first, then schedules, then footer, then the lock, and the header last. An order
    ''' that is not new is closed without calling Validation.
    ''' </summary>
    Private Sub BarBtnAnnuler_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAnnuler.ItemClick
        Try
            If m_new Then
                Dim result As DialogResult = XtraMessageBox.Show("Voulez-vous annuler cette nouvelle commande ?",
                          "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = Windows.Forms.DialogResult.Yes Then
                    Try
                        Dim numpiece As String = doe_pieceTextEdit.Text
                        ' This local ocom shadows the form-level field; the lookup goes by the
                        ' piece number as typed in doe_pieceTextEdit.
                        Dim ocom As DOCENTETE = UnitOfWork1.FindObject(Of DOCENTETE)(New BinaryOperator("doe_piece", numpiece))
                        If Not IsNothing(ocom) Then
                            ' The grid's own line collection is refiltered to this piece and then
                            ' deleted, so the grid no longer shows those lines.
                            XpCollLigne.Criteria = New BinaryOperator("doe_piece", ocom.doe_piece)
                            If XpCollLigne.Count > 0 Then
                                UnitOfWork1.Delete(XpCollLigne)
                                ' Purging the records marked deleted before committing physically
                                ' removes them rather than leaving them as deferred-deleted rows.
                                UnitOfWork1.PurgeDeletedObjects()
                                UnitOfWork1.CommitChanges()
                            End If
                            Dim xpclechance As XPCollection(Of DOCECHEANCIER) = New XPCollection(Of DOCECHEANCIER)(UnitOfWork1)
                            ' Schedules are matched on the key of the doe_code reference, while
                            ' the footer below is matched on doe_code directly.
                            xpclechance.Criteria = New BinaryOperator("doe_code!Key", ocom.doe_code)
                            If xpclechance.Count > 0 Then
                                UnitOfWork1.Delete(xpclechance)
                                UnitOfWork1.PurgeDeletedObjects()
                                UnitOfWork1.CommitChanges()
                            End If
                            Dim xpclpied As XPCollection(Of DOCPIED) = New XPCollection(Of DOCPIED)(UnitOfWork1)
                            xpclpied.Criteria = New BinaryOperator("doe_code", ocom.doe_code)
                            If xpclpied.Count > 0 Then
                                UnitOfWork1.Delete(xpclpied)
                                UnitOfWork1.PurgeDeletedObjects()
                                UnitOfWork1.CommitChanges()
                            End If
                            'Supprimer verrou aucommencement du new
                            Verrouillage.supprimerVerrou(m_typedoc & "_" & numpiece)
                            ' The header goes last, after the records that point to it. The lock
                            ' released just above is keyed as type, underscore, piece, so type 10
                            ' and piece "A1" give "10_A1".
                            UnitOfWork1.Delete(ocom)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()

                        End If
                        ' The form closes even when no order matched the piece number.
                        Me.Close()
                    Catch ex As Exception
                        Messaging.LogMsg(ex)
                    End Try
                End If
            Else
                Me.Close()
            End If

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a line to the current order for each article in a set. The set is a site's articles
    ''' when site-linked articles are enabled, and every article otherwise. A client must be chosen
    ''' first.
    ''' </summary>
    Private Sub BarBtnAjoutAllArt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAjoutAllArt.ItemClick
        Dim ocom As DOCENTETE = CType(TryCast(BindingContext(XpCollCommande), CurrencyManager).Current, DOCENTETE)
        If String.IsNullOrEmpty(Convert.ToString(LkpClient.EditValue)) Then
            XtraMessageBox.Show("Vous devez saisir le client", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            LkpClient.Focus()
            Return
        End If

        ' Pending edits on the order are committed before any line is created.
        UnitOfWork1.CommitChanges()
        If oDossier.soc_optArtSite Then
            Dim clauseSite As Boolean = False
            Dim critereprix As BinaryOperator = Nothing
            Dim critere As BinaryOperator = Nothing
            Dim critereart As BinaryOperator = Nothing
            ' Only types 10 and 100 set clauseSite; any other type does nothing further with the
            ' site option on. Type 10 uses the purchase site. Type 100 uses the sales site and
            ' also requires art_prixVente > 0.
            Select Case m_typedoc
                Case 10

                    clauseSite = True
                    critere = New BinaryOperator("sit_code", LkpSiteAchat.EditValue)
                    critereart = New BinaryOperator("codeSite", LkpSiteAchat.EditValue)
                Case 100

                    clauseSite = True
                    critereprix = New BinaryOperator("art_code.art_prixVente", 0, BinaryOperatorType.Greater)
                    critere = New BinaryOperator("sit_code", LkpSite.EditValue)
                    critereart = New BinaryOperator("codeSite", LkpSite.EditValue)
                Case Else
            End Select

            If clauseSite Then
                Try
                    ' The site value tested is the one matching the type: LkpSite for 100 and
                    ' LkpSiteAchat otherwise.
                    If (m_typedoc = 100 AndAlso Not IsNothing(LkpSite.EditValue)) OrElse (m_typedoc <> 100 AndAlso Not IsNothing(LkpSiteAchat.EditValue)) Then
                        Dim oSite As SITE = UnitOfWork1.FindObject(Of SITE)(critere)
                        If Not IsNothing(oSite) Then
                            Dim result As DialogResult = XtraMessageBox.Show("Voulez-vous ajouter les articles liés au site : " & oSite.sit_libelle & " à cette commande?",
                                      "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                            If result = Windows.Forms.DialogResult.Yes Then
                                waitForm.ShowWait(Me, String.Empty)
                                Dim xpcolArtSitePrixVentePositive As XPCollection(Of ARTICLE_SITE)
                                xpcolArtSitePrixVentePositive = New XPCollection(Of ARTICLE_SITE)(UnitOfWork1)
                                ' For type 10, critereprix stays Nothing and And ignores it, so
                                ' only the site filter applies.
                                xpcolArtSitePrixVentePositive.Criteria = CriteriaOperator.And(critereart, critereprix)
                                If xpcolArtSitePrixVentePositive.Count > 0 Then
                                    ' i starts at 0, so the first added line gets dol_ordre 1 and
                                    ' later lines follow in the order the collection is read.
                                    Dim i As Integer
                                    For Each artsit As ARTICLE_SITE In xpcolArtSitePrixVentePositive
                                        i = i + 1
                                        Dim dLig As DOCLIGNE
                                        dLig = New DOCLIGNE(UnitOfWork1)
                                        dLig.doe_code = ocom
                                        dLig.doe_piece = ocom.doe_piece
                                        dLig.doe_type = ocom.dot_code
                                        dLig.art_code = artsit.art_code
                                        dLig.dol_designation = artsit.art_code.art_libelle
                                        ' The prices and VAT rate are set before MajTvaetHT, which
                                        ' receives the line with these values already filled.
                                        dLig.dol_prixReelHT = artsit.art_code.art_prixVenteHT
                                        dLig.dol_tauxtva = artsit.art_code.art_tauxTVA
                                        dLig.dol_prixHT = artsit.art_code.art_prixVente
                                        dLig.dol_ordre = i
                                        dLig.MajTvaetHT(UnitOfWork1, oDossier)
                                        If oDossier.soc_optBarquettage Then dLig.MajBarquettage(UnitOfWork1)
                                        XpCollLigne.Add(dLig)
                                        ' Each line is committed on its own, so a failure part-way
                                        ' keeps the lines already added.
                                        UnitOfWork1.CommitChanges()
                                    Next
                                    xpcolArtSitePrixVentePositive.Dispose()
                                Else
                                    XtraMessageBox.Show("Aucun article lié au site selectionné", "Article", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                                waitForm.CloseWait(Me)
                            End If
                        Else
                            ' The same message appears when the site code matches no SITE and when
                            ' no site is selected, for type 100 as well.
                            XtraMessageBox.Show("Aucun site achat n'est sélectionné.", "Article", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        XtraMessageBox.Show("Aucun site achat n'est sélectionné.", "Article", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Catch ex As Exception
                    waitForm.CloseWait(Me)
                    Messaging.LogMsg(ex)
                End Try
            End If
        Else
            ' Without the site option, every article is proposed, sorted by label, with no price
            ' filter.
            Dim result As DialogResult = XtraMessageBox.Show("Voulez-vous ajouter tous les articles à cette commande?",
                                                             "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.Yes Then
                Try
                    waitForm.ShowWait(Me, String.Empty)
                    Dim xpclArt As XPCollection(Of ARTICLE) = New XPCollection(Of ARTICLE)(UnitOfWork1)
                    xpclArt.Sorting.Add(New SortProperty("art_libelle", DevExpress.Xpo.DB.SortingDirection.Ascending))

                    If xpclArt.Count > 0 Then
                        Dim i As Integer
                        For Each art As ARTICLE In xpclArt
                            i = i + 1
                            Dim dLig As DOCLIGNE
                            dLig = New DOCLIGNE(UnitOfWork1)
                            dLig.doe_code = ocom
                            dLig.doe_piece = ocom.doe_piece
                            dLig.doe_type = ocom.dot_code
                            dLig.art_code = art
                            dLig.dol_designation = art.art_libelle
                            ' Only the label and dol_prixHT are copied here; dol_prixReelHT and
                            ' dol_tauxtva are not set before MajTvaetHT, unlike the site branch.
                            dLig.dol_prixHT = art.art_prixVente
                            dLig.dol_ordre = i
                            dLig.MajTvaetHT(UnitOfWork1, oDossier)
                            If oDossier.soc_optBarquettage Then dLig.MajBarquettage(UnitOfWork1)
                            XpCollLigne.Add(dLig)
                            UnitOfWork1.CommitChanges()
                        Next
                    End If
                    ' The article collection is disposed only when no exception occurs before this
                    ' point.
                    xpclArt.Dispose()
                    waitForm.CloseWait(Me)
                Catch ex As Exception
                    waitForm.CloseWait(Me)
                    Messaging.LogMsg(ex)
                End Try
            End If
        End If


    End Sub

    ''' <summary>
    ''' Adds a line for each article linked to the supplier chosen in LkpClient. This happens only
    ''' when supplier export is on and the type is 10; in every other case only the check and the
    ''' commit run.
    ''' </summary>
    Private Sub BarBtnAjoutArtFourn_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAjoutArtFourn.ItemClick
        Dim ocom As DOCENTETE = CType(TryCast(BindingContext(XpCollCommande), CurrencyManager).Current, DOCENTETE)

        ' The warning names a supplier for type 10 and a client for other types.
        If String.IsNullOrEmpty(Convert.ToString(LkpClient.EditValue)) Then
            If m_typedoc = 10 Then
                XtraMessageBox.Show("Vous devez saisir le fournisseur", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                XtraMessageBox.Show("Vous devez saisir le client", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            LkpClient.Focus()
            Return
        End If
        UnitOfWork1.CommitChanges()
        If oDossier.soc_optExportCdeFourn Then
            Dim clauseSite As Boolean = False
            Dim critere As BinaryOperator = Nothing
            Select Case m_typedoc
                Case 10
                    clauseSite = True
                    ' Supplier links are matched on codeFournisseur equal to the selected code,
                    ' the same value used to look up the CLIENT by cli_code below.
                    critere = New BinaryOperator("codeFournisseur", LkpClient.EditValue)
                Case Else

            End Select

            If clauseSite Then
                Try
                    If Not IsNothing(LkpClient.EditValue) Then
                        Dim oClient As CLIENT = UnitOfWork1.FindObject(Of CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
                        If Not IsNothing(oClient) Then
                            Dim result As DialogResult = XtraMessageBox.Show("Voulez-vous ajouter les articles liés au fournisseur : " & oClient.cli_facintitule & " à cette commande?",
                                      "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                            If result = Windows.Forms.DialogResult.Yes Then
                                waitForm.ShowWait(Me, String.Empty)
                                Dim xpclArtFourn As XPCollection(Of ARTICLE_FOURNISSEUR)
                                xpclArtFourn = New XPCollection(Of ARTICLE_FOURNISSEUR)(UnitOfWork1)
                                xpclArtFourn.Criteria = critere
                                If xpclArtFourn.Count > 0 Then
                                    Dim i As Integer
                                    For Each artfourn As ARTICLE_FOURNISSEUR In xpclArtFourn
                                        ' Links without an article are skipped, and i grows only
                                        ' for lines actually added. For example, with three links
                                        ' where the second has no article, the new lines get
                                        ' dol_ordre 1 and 2.
                                        If Not IsNothing(artfourn.art_code) Then
                                            i = i + 1
                                            Dim dLig As DOCLIGNE
                                            dLig = New DOCLIGNE(UnitOfWork1)
                                            dLig.doe_code = ocom
                                            dLig.doe_piece = ocom.doe_piece
                                            dLig.doe_type = ocom.dot_code
                                            dLig.art_code = artfourn.art_code
                                            dLig.dol_designation = artfourn.art_code.art_libelle
                                            dLig.dol_prixReelHT = artfourn.art_code.art_prixVenteHT
                                            dLig.dol_tauxtva = artfourn.art_code.art_tauxTVA
                                            dLig.dol_prixHT = artfourn.art_code.art_prixVente
                                            dLig.dol_ordre = i
                                            ' A Pcb of "99" is stored as the text "1 (code 99)",
                                            ' since 1 & " (code 99)" concatenates; any other Pcb
                                            ' is copied unchanged.
                                            If artfourn.Pcb = "99" Then
                                                dLig.dol_pcb = 1 & " (code 99)"
                                            Else
                                                dLig.dol_pcb = artfourn.Pcb
                                            End If

                                            dLig.MajTvaetHT(UnitOfWork1, oDossier)
                                            If oDossier.soc_optBarquettage Then dLig.MajBarquettage(UnitOfWork1)
                                            XpCollLigne.Add(dLig)
                                            ' As in the other bulk additions, each line is
                                            ' committed as soon as it is built.
                                            UnitOfWork1.CommitChanges()
                                        End If
                                    Next
                                    xpclArtFourn.Dispose()
                                Else
                                    XtraMessageBox.Show("Aucun article lié au fournisseur selectionné", "Article", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                                waitForm.CloseWait(Me)
                            End If
                        Else
                            XtraMessageBox.Show("Le fournisseur n'existe pas.", "Article", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        XtraMessageBox.Show("Aucun fournisseur n'est sélectionné.", "Article", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    ' The grid layout switches to show the pcb column at position 5 and hide the
                    ' unit-weight column and the article-type grid. This runs after any outcome of
                    ' the block above, including a refused confirmation or an unknown supplier, as
                    ' long as no exception occurred.
                    If oDossier.soc_optExportCdeFourn Then
                        If m_typedoc = 10 Then
                            ' BeginInit and EndInit group the column changes so the grid applies
                            ' them together.
                            Me.GrvLigne.BeginInit()
                            coldol_equivalentPoidsUnitaire.Visible = False
                            GrdTypeARticle.Visible = False
                            coldol_pcb.Visible = True
                            coldol_pcb.VisibleIndex = 5
                            Me.GrvLigne.EndInit()
                        End If
                    End If
                Catch ex As Exception
                    ' The wait form is closed here too, so a failure while building lines does not
                    ' leave it open.
                    waitForm.CloseWait(Me)
                    Messaging.LogMsg(ex)
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Unlike Cancel, Close always runs a non-definitive Validation before closing the form, for
    ''' new and existing orders alike.
    ''' </summary>
    Private Sub BarBtnFermer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Validation(False)
        Me.Close()
    End Sub


End Class
