' This form creates or edits one document header (DOCENTETE) held in UnitOfWork1. The constructor
' decides from the code whether the document is new and reads the settings record. Load then
' either creates a header with an automatic piece number or loads the existing one and fills its
' totals, leaving it in the shared field ocom. The ribbon handlers validate and save, cancel, or
' open the schedule, all reading ocom, m_typedoc and oDossier. Every exit path calls
' Verrouillage.supprimerVerrou with the key m_typedoc & "_" & piece, so the key must be built the
' same way everywhere.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports ZenvaLin.Ralnono.skin
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.ORDER
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls

Partial Public Class XRUCommandeFicheTactileV3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A CodeCommande of zero or less marks a new document; for example 0 or -1 creates one in
    ''' Load, while 57 later restricts XpCollCommande to doe_code 57. The settings record with
    ''' dos_code 1 drives everything inside the If; when it is missing, neither report helper is
    ''' built and no site filter is applied.
    ''' </summary>
    Public Sub New(ByVal CodeCommande As Integer, ByVal TypeDoc As Integer)
        InitializeComponent()
        m_new = CodeCommande <= 0
        m_code = CodeCommande
        m_typedoc = TypeDoc
        oDossier = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1))
        If Not IsNothing(oDossier) Then
            m_gestionPoid = oDossier.dos_gestionPoids
            m_AffichageQteDispoComp = oDossier.soc_affichageQteComposantDispo
            ' Two ParametreurReport helpers share the unit of work and image collection. The first
            ' serves the print menu for this document type; the second is bound to the ticket menu
            ' and passes 50 instead of m_typedoc.
            objParameteurEdition = New ParametreurReport(UnitOfWork1, Me, BarSubImprimer, oDossier, m_typedoc, 0, SvgImageCollection1, filtrePrepa)
            objParameteurTicket = New ParametreurReport(UnitOfWork1, Me, BarSubTicket, oDossier, 50, 0, SvgImageCollection1, filtrePrepa)
            ' With per-site rights on, the site lookup only lists the site codes that
            ' getSitesAutorises returns for the current user; with no matching user, no filter is
            ' set.
            If oDossier.soc_droitsParSite Then
                Dim oUser As UTILISATEUR = UnitOfWork1.FindObject(Of UTILISATEUR)(New BinaryOperator("CodeUtilisateur", GlobCodeUtilisateur))
                If oUser IsNot Nothing Then
                    Dim sitesAutorises As ArrayList = oUser.getSitesAutorises(UnitOfWork1)
                    filtreSite = New InOperator("sit_code", sitesAutorises)
                    XpCollSite.Criteria = filtreSite
                End If
            End If
            ' The saved layout is restored here, before Load runs; it pairs with SaveControl in
            ' FormClosing.
            Ralnono.skin.DataLayout.RestoreControl(UnitOfWork1, DataLayoutControl1)
        End If
    End Sub

    ''' <summary>
    ''' The three groups are expanded before saving so that the stored layout always has them open,
    ''' whatever state the user left them in.
    ''' </summary>
    Private Sub XRUCommandeFicheTactileV3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        GroupInfo.Expanded = True
        GroupClient.Expanded = True
        GroupComm.Expanded = True
        Ralnono.skin.DataLayout.SaveControl(UnitOfWork1, DataLayoutControl1)
    End Sub

    ''' <summary>
    ''' The lock key is removed when the form closes. When no header was loaded, the piece text is
    ''' used instead, so type 20 with piece P1 gives "20_P1" either way.
    ''' </summary>
    Private Sub XRUCommandeFicheTactileV3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not IsNothing(ocom) Then
            Verrouillage.supprimerVerrou(m_typedoc & "_" & ocom.doe_piece)
        Else
            Verrouillage.supprimerVerrou(m_typedoc & "_" & doe_pieceTextEdit.Text)
        End If

    End Sub

    ''' <summary>
    ''' Sets up the ribbon, the tiles and the salesperson list, then builds or loads the header into
    ''' ocom. Finally it enables or disables editing according to whether the document is validated.
    ''' </summary>
    Private Sub XRUCommandeFicheTactileV3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)

            If Not IsNothing(oDossier) Then


                ' This flag is only ever set to True here, never reset.
                If oDossier.dos_poidsCalculeMontant Then m_gestionPoidsCalculMontant = True

                If oDossier.soc_AfficheTuile Then
                    XpCollFamille.Criteria = New DevExpress.Data.Filtering.BinaryOperator("fam_visibleTuile", True)
                End If
                ' Tile column count and size are applied only for positive settings; a positive
                ' width also applies the stored height, even when that height is zero.
                If oDossier.soc_nbColonneTuile > 0 Then
                    TileVFamArticle.OptionsTiles.ColumnCount = oDossier.soc_nbColonneTuile
                End If
                If oDossier.soc_largeurTuile > 0 Then
                    TileVFamArticle.OptionsTiles.ItemSize = New System.Drawing.Size(oDossier.soc_largeurTuile, oDossier.soc_hauteurTuile)
                End If
            End If

            Ralnono.skin.DataLayout.initControl(DataLayoutControl1, UnitOfWork1)
            ' These defaults of today and today plus seven days only stay for existing documents;
            ' the new-document branch overwrites the delivery date with today plus one day.
            doe_dateDateEdit.EditValue = Now.Date
            doe_datelivraisonDateEdit.EditValue = Now.Date.AddDays(7)

            Dim oTierEx As CLIENT = UnitOfWork1.FindObject(Of CLIENT)(New DevExpress.Data.Filtering.BinaryOperator("cli_code", "@@@@"))

            ' Article search starts at the family level, with an empty quantity-entry buffer.
            m_tablerecherche = "FAMILLE"
            m_qteSaisie = ""
            If oDossier.soc_afficheSite Then
                LayoutCtrlSite.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                LayoutCtrlSite.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' The salesperson combo is rebuilt from the rows of XpVwUser whose estVendeur is True,
            ' each adding its "Vendeur" column.
            CmbVendeur.Properties.Items.Clear()
            XpVwUser.Criteria = New DevExpress.Data.Filtering.BinaryOperator("estVendeur", True)
            If XpVwUser.Count > 0 Then
                For i As Integer = 0 To XpVwUser.Count - 1
                    CmbVendeur.Properties.Items.Add(New ComboBoxItem(XpVwUser(i)("Vendeur")))
                Next
            End If


            Call config()


            ' AddNew on the binding context appends a new header to XpCollCommande, and Current
            ' returns that new object as ocom.
            If m_new Then
                Me.BindingContext(XpCollCommande).AddNew()
                ocom = TryCast(Me.BindingContext(XpCollCommande), CurrencyManager).Current

                ocom.doe_datelivraison = Now.Date.AddDays(1)
                doe_datelivraisonDateEdit.EditValue = ocom.doe_datelivraison
                ' Only the time part matters here, noon on a fixed day; Valider later combines the
                ' hour and minute with the delivery date.
                ocom.doe_heurelivraison = DateSerial(2000, 1, 1).AddHours(12)
                TimeHeureLivraison.EditValue = ocom.doe_heurelivraison
                ocom.doe_date = Now.Date
                doe_dateDateEdit.EditValue = ocom.doe_date

                ocom.dot_code = m_typedoc

                ocom.doe_nbEtiquette = oDossier.soc_nbEtiquette
                ' initSite runs before the number is generated, so a site it sets on the header is
                ' used for numbering; when no site is set, Nothing is passed to NumAutoDoc.
                If oDossier.soc_afficheSite Then
                    initSite()

                End If
                Dim oUser As UTILISATEUR = UnitOfWork1.FindObject(Of UTILISATEUR)(New BinaryOperator("CodeUtilisateur", GlobCodeUtilisateur))
                If Not IsNothing(oUser) Then
                    CmbVendeur.Text = oUser.Nom & " " & oUser.Prenom
                    ocom.doe_PreneurCde = oUser.Nom & " " & oUser.Prenom
                End If
                Dim numAuto As String
                Dim SiteNumAuto As SITE = Nothing
                If Not IsNothing(ocom.doe_site) Then
                    SiteNumAuto = ocom.doe_site
                    m_initSite = ocom.doe_site
                End If


                numAuto = Ralnono.Core.Process.NumAutoDoc(UnitOfWork1, oDossier, m_typedoc, SiteNumAuto)
                m_numAuto = numAuto
                ocom.doe_piece = numAuto
                doe_pieceTextEdit.EditValue = numAuto
                ' The report helpers receive the header's doe_code so that printing targets this
                ' document.
                objParameteurEdition.m_codePiece = ocom.doe_code
                objParameteurTicket.m_codePiece = ocom.doe_code
            Else
                ' For an existing document, the collection is filtered to the single header before
                ' Current is read; the piece number is locked against editing.
                XpCollCommande.Criteria = New BinaryOperator("doe_code", m_code)
                doe_pieceTextEdit.Enabled = False

                ocom = TryCast(Me.BindingContext(XpCollCommande), CurrencyManager).Current

                ActualiseClient()

                ' The window title depends on the type: 10 and 20 give Commande, 100 Facture, 110
                ' Avoir and 30 Devis. Any other type keeps the designer title.
                Select Case m_typedoc
                    Case 10, 20
                        Me.Text = "Commande " & ocom.doe_piece
                    Case 100
                        Me.Text = "Facture " & ocom.doe_piece
                    Case 110
                        Me.Text = "Avoir " & ocom.doe_piece
                    Case 30
                        Me.Text = "Devis " & ocom.doe_piece
                End Select
                ' The header's line collection is restricted to lines flagged dol_imprimer before
                ' TicketListBox fills the ticket list.
                ocom.DOCLIGNEs.Criteria = New BinaryOperator("dol_imprimer", True)
                TicketListBox()
                objParameteurEdition.m_codePiece = ocom.doe_code
                objParameteurTicket.m_codePiece = ocom.doe_code

                TextTotalArt.Text = TotalQuantite(doe_pieceTextEdit.Text).ToString

                ' The view sums dol_montantHT over this document's lines. For type 10 the total
                ' comes from getSumAchat instead, and the view is left unused.
                Dim myViewMontant As New XPView(UnitOfWork1, GetType(DOCLIGNE))
                myViewMontant.AddProperty("Montant", "SUM(dol_montantHT)", False, True)
                myViewMontant.Criteria = New BinaryOperator("doe_code!Key", m_code)
                Dim montantCde As Decimal = 0
                If m_typedoc = 10 Then
                    montantCde = getSumAchat(doe_pieceTextEdit.Text)
                    TextTotalMontant.Text = montantCde.ToString("c2")
                Else
                    montantCde = CDec(myViewMontant(0)("Montant"))
                    TextTotalMontant.Text = montantCde.ToString("c2")
                End If
                ' When the client has no delivery addresses, the lookup's empty text shows the
                ' billing address as "address1 - postcode town".
                XpVwLiv.Criteria = New BinaryOperator("cli_code!Key", ocom.doe_tiers.cli_code)
                If XpVwLiv.Count = 0 Then LkpLivraison.Properties.NullText = ocom.doe_tiers.cli_facadresse1 & " - " & ocom.doe_tiers.cli_faccodepostal & " " & ocom.doe_tiers.cli_facville
                Dim anzahl As Integer = 0
                ' A count of 0 hides the allergen alert; a count of 3, for example, shows
                ' "ALLERGENE : 3 articles.".
                anzahl = getNombreAllerg(ocom.doe_piece)
                If anzahl = 0 Then
                    Alerte.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else
                    Alerte.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    LabelAlerte.Text = "ALLERGENE : " & anzahl & " articles."
                End If

                ' In billing mode, a schedule is created only when the document has none yet.
                If globModeFacturation Then
                    If ocom.DOCECHEANCIERs.Count = 0 Then
                        ocom.creerEcheancier(UnitOfWork1)
                    End If
                End If
            End If
            ' A validated document disables the editing groups, the action ribbon group and the
            ' transfer button. The other branch re-enables the four groups and the print ribbon
            ' group.
            If ocom.doe_estDocValide Then
                GroupInfo.Enabled = False
                GroupClient.Enabled = False
                GroupTicket.Enabled = False
                GroupArticle.Enabled = False
                RibbonGrpAction.Enabled = False
                BarBtnTransfert.Enabled = False
            Else
                GroupInfo.Enabled = True
                GroupClient.Enabled = True
                GroupTicket.Enabled = True
                GroupArticle.Enabled = True
                RibbonGrpImpression.Enabled = True
            End If


        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the required fields, copies the editor values into ocom, recalculates, commits and
    ''' then closes. Each failed check closes the wait form first so that the message box is not
    ''' hidden behind it.
    ''' </summary>
    Private Sub BarBtnValider_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        If XpCollCommande.Count = 0 Then Return
        Try
            waitForm.ShowWait(Me, String.Empty)
            ocom = TryCast(Me.BindingContext(XpCollCommande), CurrencyManager).Current

            If IsNothing(ocom.doe_piece) Then
                waitForm.CloseWait(Me)
                XtraMessageBox.Show("Vous devez saisir le numéro de pièce", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                doe_pieceTextEdit.Focus()
                Exit Sub
            End If

            Select Case m_typedoc
                ' Type 70 needs two different sites instead of a client. Both are resolved by
                ' sit_code and assigned to the header before saving.
                Case 70
                    If LkpSiteDemandeur.EditValue Is DBNull.Value Then
                        waitForm.CloseWait(Me)
                        XtraMessageBox.Show("Vous devez saisir le site demandeur", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        LkpSiteDemandeur.Focus()
                        Exit Sub
                    End If
                    If LkpSite.EditValue Is DBNull.Value Then
                        waitForm.CloseWait(Me)
                        XtraMessageBox.Show("Vous devez saisir le site fournisseur", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        LkpSite.Focus()
                        Exit Sub
                    End If
                    If LkpSite.EditValue = LkpSiteDemandeur.EditValue Then
                        waitForm.CloseWait(Me)
                        XtraMessageBox.Show("Le site demandeur et le site fournisseur sont identiques", "Donnée invalide", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        LkpSiteDemandeur.Focus()
                        Exit Sub
                    End If
                    Dim oSite As SITE = UnitOfWork1.FindObject(Of SITE)(New BinaryOperator("sit_code", LkpSite.EditValue))
                    ocom.doe_site = oSite
                    Dim oSiteDemandeur As SITE = UnitOfWork1.FindObject(Of SITE)(New BinaryOperator("sit_code", LkpSiteDemandeur.EditValue))
                    ocom.doe_siteDemandeur = oSiteDemandeur
                Case Else
                    If IsNothing(ocom.doe_tiers) Then
                        waitForm.CloseWait(Me)
                        XtraMessageBox.Show("Vous devez saisir le numéro de client", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        LkpClient.Focus()
                        Exit Sub
                    End If
            End Select

            ' An empty editor value or Date.MinValue leaves the stored date unchanged.
            If Not String.IsNullOrEmpty(doe_datelivraisonDateEdit.EditValue.ToString) Then
                If Date.MinValue <> CDate(doe_datelivraisonDateEdit.EditValue) Then
                    ocom.doe_datelivraison = CDate(doe_datelivraisonDateEdit.EditValue)
                End If
            End If
            If Not String.IsNullOrEmpty(doe_dateDateEdit.EditValue.ToString) Then
                If Date.MinValue <> CDate(doe_dateDateEdit.EditValue) Then
                    ocom.doe_date = CDate(doe_dateDateEdit.EditValue)
                End If
            End If
            ' When a delivery date exists, the stored hour and minute are moved onto that day; for
            ' example, day D with 12:30 gives D at 12:30. The final assignment reads the editor,
            ' which then holds the same value; without a delivery date, it takes the raw editor
            ' value.
            If Not String.IsNullOrEmpty(TimeHeureLivraison.EditValue.ToString) Then
                Dim nHeureBonne As Date = Date.MinValue
                If Not IsNothing(ocom.doe_datelivraison) And Date.MinValue <> ocom.doe_datelivraison Then
                    nHeureBonne = DateSerial(ocom.doe_datelivraison.Year, ocom.doe_datelivraison.Month, ocom.doe_datelivraison.Day)
                    nHeureBonne = nHeureBonne.AddHours(ocom.doe_heurelivraison.Hour)
                    nHeureBonne = nHeureBonne.AddMinutes(ocom.doe_heurelivraison.Minute)
                    ocom.doe_heurelivraison = nHeureBonne
                    TimeHeureLivraison.EditValue = nHeureBonne
                End If
                ocom.doe_heurelivraison = CDate(TimeHeureLivraison.EditValue)
            End If
            ocom.doe_commentaire = doe_commentaireTextEdit.Text
            ' The piece number typed in the text box overrides the header's value.
            ocom.doe_piece = doe_pieceTextEdit.Text

            ' Lines are recalculated before the header total is updated, so that the total sums
            ' the fresh line amounts; both changes reach the database only through the commit.
            ocom.recalculLigne(UnitOfWork1)
            ocom.majMontantHT(UnitOfWork1, False)
            UnitOfWork1.CommitChanges()

            ' The PDF is produced after the commit, so it reflects the saved data.
            If oDossier.soc_sauvegarderCde Then
                ocom.imprimerPDF(UnitOfWork1, Me)
            End If
            ' In billing mode, types 20, 100 and 110 get their schedule recalculated, and the form
            ' closes only if verifEcheance returns True; otherwise it stays open with the saved
            ' data. Every other case closes at once.
            If globModeFacturation Then
                If m_typedoc = 20 Or m_typedoc = 100 Or m_typedoc = 110 Then
                    ocom.calculEcheance(UnitOfWork1)
                    If ocom.verifEcheance(UnitOfWork1) Then
                        Verrouillage.supprimerVerrou(m_typedoc & "_" & ocom.doe_piece)
                        Me.Close()
                    End If
                Else
                    Verrouillage.supprimerVerrou(m_typedoc & "_" & ocom.doe_piece)
                    Me.Close()
                End If
            Else
                Verrouillage.supprimerVerrou(m_typedoc & "_" & ocom.doe_piece)
                Me.Close()
            End If
            waitForm.CloseWait(Me)
        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only a new document is deleted on cancel, after the user confirms. Its lines, schedule rows
    ''' and DOCPIED rows are removed with a commit each, and then the header itself is removed. An
    ''' existing document is simply closed, keeping its saved state.
    ''' </summary>
    Private Sub BarBtnAnnuler_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAnnuler.ItemClick
        Try

            If m_new Then
                If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous annuler cette nouvelle commande ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Try
                        ' supprimer la commande
                        Dim piece As String = doe_pieceTextEdit.Text
                        ' This local ocom hides the form field. The header is looked up again by
                        ' piece number, so nothing is deleted when no saved header has that
                        ' number, but the form still closes.
                        Dim ocom As DOCENTETE
                        ocom = UnitOfWork1.FindObject(Of DOCENTETE)(New DevExpress.Data.Filtering.BinaryOperator("doe_piece", piece))
                        If Not IsNothing(ocom) Then
                            XpCollLigne.Criteria = New BinaryOperator("doe_code!Key", ocom.doe_code)
                            If XpCollLigne.Count > 0 Then
                                UnitOfWork1.Delete(XpCollLigne)
                                UnitOfWork1.PurgeDeletedObjects()
                                UnitOfWork1.CommitChanges()
                            End If
                            Dim xtCollec As New XPCollection(Of DOCECHEANCIER)(UnitOfWork1)
                            xtCollec.Criteria = New BinaryOperator("doe_code!Key", ocom.doe_code)
                            If xtCollec.Count > 0 Then
                                UnitOfWork1.Delete(xtCollec)
                                UnitOfWork1.PurgeDeletedObjects()
                                UnitOfWork1.CommitChanges()
                            End If
                            Dim xtCollec2 As New XPCollection(Of DOCPIED)(UnitOfWork1)
                            xtCollec2.Criteria = New BinaryOperator("doe_code", ocom.doe_code)
                            If xtCollec2.Count > 0 Then
                                UnitOfWork1.Delete(xtCollec2)
                                UnitOfWork1.PurgeDeletedObjects()
                                UnitOfWork1.CommitChanges()
                            End If
                            ' The lock is removed before the header is deleted, while the piece
                            ' number is still at hand.
                            Verrouillage.supprimerVerrou(m_typedoc & "_" & piece)
                            UnitOfWork1.Delete(ocom)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                        End If

                        Me.Close()
                    Catch ex As Exception
                        LogMsg(ex)
                    End Try
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closing here saves nothing. FormClosed still removes the lock.
    ''' </summary>
    Private Sub BarBtnFermer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the schedule for the current header in a modal dialog keyed by doe_code; the wait form
    ''' is closed only after the dialog returns.
    ''' </summary>
    Private Sub BarBtnEcheancier_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnEcheancier.ItemClick
        Try
            ocom = TryCast(Me.BindingContext(XpCollCommande), CurrencyManager).Current
            If Not IsNothing(ocom) Then
                waitForm.ShowWait(Me, String.Empty)
                Dim frmEcheancier As New XRUEcheancier(ocom.doe_code)
                frmEcheancier.StartPosition = FormStartPosition.CenterScreen
                frmEcheancier.ShowDialog()
                waitForm.CloseWait(Me)
            End If

        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub


End Class
