' Handles document headers and lines for a touch-screen order form, all in one DevExpress unit of
' work (UnitOfWork1). CreationEntete validates the piece number and client on the current bound
' DOCENTETE, rejects a duplicate piece, commits, and only then stores the header code that later
' steps rely on. AjoutLigne then creates or updates a DOCLIGNE for that piece, with signed
' quantities and amounts. It commits, refreshes the ticket, and clears the entry fields.
' CalculLigne, TotalQuantite, getSumAchat and getNombreAllerg recompute totals and the allergen
' count from the lines whose doe_piece matches. Piece locks are keyed as type code, an underscore,
' then the piece number.
Imports DevExpress.XtraEditors
Imports ZenvaLin.Ralnono
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet.Utils.Drawings
Imports DevExpress.XtraPrinting
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository
Imports ZenvaLin.ORDER
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Xpo
Imports System.Drawing.Printing
Imports System.Drawing
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Dashboard.Editors

Partial Public Class XRUCommandeFicheTactileV3
    Inherits DevExpress.XtraEditors.XtraForm

    '****************Déclaration********************

#Region "Val"
    ''' <summary>
    ''' Returns the article codes of the allergen articles on the top-level lines of header numCde.
    ''' The list is empty when none match, and on an exception it holds whatever was gathered before
    ''' the exception was logged.
    ''' </summary>
    Private Function getListeArticleAllergene(ByVal numCde As Int32) As ArrayList
        Dim liste As New ArrayList()
        Dim collL As New XPCollection(Of ORDER.DOCLIGNE)(UnitOfWork1)
        Try
            ' Keeps only top-level lines (dol_niveaucomposant = 0), so component lines under a
            ' composed article are not listed twice.
            collL.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("doe_code!Key", numCde), New DevExpress.Data.Filtering.BinaryOperator("dol_niveaucomposant", 0))
            If collL.Count > 0 Then
                For Each ln In collL
                    ' A code appears once per matching line, so an article on two lines is added
                    ' twice.
                    If ln.art_code.art_estAllergene = True Then liste.Add(ln.art_code.art_code)
                Next
            End If
            Return liste
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return liste
        End Try
    End Function

    ''' <summary>
    ''' Picks the site for the current document (field ocom) and shows it in LkpSite. With no site,
    ''' nothing changes. With one site, that site is used. With several, a user-based or principal
    ''' site is sought first and the first listed site is the fallback.
    ''' </summary>
    Public Sub initSite()
        If XpCollSite.Count = 0 Then
        Else
            'Initialisation du site depuis la liste
            If XpCollSite.Count = 1 Then
                LkpSite.EditValue = CType(XpCollSite.Item(0), SITE).sit_code
                ocom.doe_site = CType(XpCollSite.Item(0), SITE)
            End If

            If XpCollSite.Count > 1 Then
                ' With per-site rights, the user's principal active UTILISATEUR_SITE row wins; the
                ' site flagged sit_principal is only tried when no such row exists.
                If oDossier.soc_droitsParSite Then
                    Dim userSite As ORDER.UTILISATEUR_SITE = UnitOfWork1.FindObject(Of ORDER.UTILISATEUR_SITE)(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("CodeUtilisateur", GlobCodeUtilisateur), New DevExpress.Data.Filtering.BinaryOperator("usi_principal", True), New DevExpress.Data.Filtering.BinaryOperator("usi_actif", True)))
                    If Not IsNothing(userSite) Then
                        LkpSite.EditValue = userSite.sit_code.sit_code
                        ocom.doe_site = userSite.sit_code
                    Else
                        For Each st As SITE In XpCollSite
                            If st.sit_principal = True Then
                                If Not IsNothing(st) Then
                                    LkpSite.EditValue = st.sit_code
                                    ocom.doe_site = st
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                    ' The fallback only runs when nothing has set doe_site yet, so a site already
                    ' on the document is kept.
                    If IsNothing(ocom.doe_site) Then
                        LkpSite.EditValue = CType(XpCollSite.Item(0), SITE).sit_code
                        ocom.doe_site = CType(XpCollSite.Item(0), SITE)
                    End If
                Else
                    ' Without per-site rights, the first site flagged sit_principal is taken, and
                    ' failing that the first item of XpCollSite.
                    For Each st As SITE In XpCollSite
                        If st.sit_principal = True Then
                            If Not IsNothing(st) Then
                                LkpSite.EditValue = st.sit_code
                                ocom.doe_site = st
                                Exit For
                            End If
                        End If
                    Next
                    If IsNothing(ocom.doe_site) Then
                        LkpSite.EditValue = CType(XpCollSite.Item(0), SITE).sit_code
                        ocom.doe_site = CType(XpCollSite.Item(0), SITE)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates and saves the current header. Returns False, with a warning and focus on the
    ''' field, when the piece number or client is missing or the piece already exists for this
    ''' client. Returns True once committed, after which the header is marked valid and the site and
    ''' piece fields are locked.
    ''' </summary>
    Private Function CreationEntete(ByVal dot_code As Int32, ByVal doe_tiers As String, ByVal doe_piece As String) As Boolean
        Try
            If String.IsNullOrEmpty(doe_pieceTextEdit.Text) Then
                XtraMessageBox.Show("Vous devez saisir le numéro de pièce", "Donnée manquante", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
                doe_pieceTextEdit.Focus()
                Return False
            End If

            If IsNothing(LkpClient.EditValue) OrElse String.IsNullOrEmpty(LkpClient.EditValue.ToString) Then
                XtraMessageBox.Show("Vous devez choisir un client", "Donnée manquante", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
                LkpClient.Focus()
                Return False
            End If

            ' This local ocom is the record under the CurrencyManager of XpCollCommande, which
            ' shadows the form's ocom field within this method.
            Dim ocom As DOCENTETE = TryCast(Me.BindingContext.Item(XpCollCommande), System.Windows.Forms.CurrencyManager).Current
            Dim existDoc As DOCENTETE

            Dim olkpclient As CLIENT = UnitOfWork1.FindObject(Of CLIENT)(New DevExpress.Data.Filtering.BinaryOperator("cli_code", LkpClient.EditValue))
            ' Type 10 also gets default dates: delivery tomorrow, delivery time 12:00 on a fixed 1
            ' January 2000 day so that only the time part matters, and document date today.
            If 10 = m_typedoc Then
                ocom.doe_datelivraison = Now.Date.AddDays(1)
                doe_datelivraisonDateEdit.EditValue = ocom.doe_datelivraison
                ocom.doe_heurelivraison = DateSerial(2000, 1, 1).AddHours(12)
                TimeHeureLivraison.EditValue = ocom.doe_heurelivraison
                ocom.doe_date = Now.Date
                doe_dateDateEdit.EditValue = ocom.doe_date

                ocom.dot_code = m_typedoc
                ocom.doe_piece = doe_piece
                ocom.doe_tiers = olkpclient
            Else
                ocom.dot_code = m_typedoc
                ocom.doe_piece = doe_piece
                ocom.doe_tiers = olkpclient
            End If

            'Passage client
            olkpclient.Reload()
            TxtTel.Text = olkpclient.cli_telephone
            TxtPortable.Text = olkpclient.cli_portable
            TxtEmail.Text = olkpclient.cli_email

            ' When the client has no delivery addresses, the empty lookup shows the billing
            ' address as "address1 - postcode town".
            XpVwLiv.Criteria = New DevExpress.Data.Filtering.BinaryOperator("cli_code!Key", LkpClient.EditValue)
            If XpVwLiv.Count = 0 Then
                If Not IsNothing(olkpclient) Then
                    LkpLivraison.Properties.NullText = olkpclient.cli_facadresse1 + " - " + olkpclient.cli_faccodepostal + " " + olkpclient.cli_facville
                Else
                    LkpLivraison.Properties.NullText = "- Adresse de Facturation -"
                End If
            End If
            If globModeFacturation Then : ocom.calculEcheance(UnitOfWork1) : End If

            ' The duplicate check uses type, client and the text typed in doe_pieceTextEdit. The
            ' record being edited is excluded by the IsNot test, so saving the same header again
            ' is not a duplicate.
            existDoc = UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("dot_code", m_typedoc),
                                                                                                                 New DevExpress.Data.Filtering.BinaryOperator("doe_tiers!Key", LkpClient.EditValue),
                                                                                                                 New DevExpress.Data.Filtering.BinaryOperator("doe_piece", doe_pieceTextEdit.Text)))
            If Not IsNothing(existDoc) AndAlso existDoc IsNot ocom Then
                XtraMessageBox.Show("Ce numéro de pièce existe déjà pour ce client", "Doublon", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                doe_pieceTextEdit.Focus()
                Return False
            Else
                ' Commit happens only after the duplicate check passes, so doe_code is assigned
                ' before it is copied to the print and ticket parameters and m_code below.
                UnitOfWork1.CommitChanges()
            End If

            m_enteteEstValide = True
            LkpSite.Enabled = False
            doe_pieceTextEdit.Enabled = False

            objParameteurEdition.m_codePiece = ocom.doe_code
            objParameteurTicket.m_codePiece = ocom.doe_code
            m_code = ocom.doe_code

            ' Releases the lock taken while the piece number was being typed; with type 10 and
            ' piece A12 the key is "10_A12".
            Ralnono.Core.Verrouillage.supprimerVerrou(m_typedoc & "_" & doe_piece)

            Return True
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Adds article CodeArt to the current piece, or updates its line when one already matches the
    ''' piece, article and m_ligneCode. Returns False when CodeArt or QteSaisie is empty or when any
    ''' step throws, True after commit and screen refresh.
    ''' </summary>
    Private Function AjoutLigne(ByVal CodeArt As String, ByVal QteSaisie As String, ByVal PoidsSaisie As String, ByVal commentaireSaisie As String, ByVal divLibelleSaisie As String, ByVal divPrixVenteSaisie As String, ByVal atdcodeSaisie As String, ByVal QtePortionSaisie As String) As Boolean
        Dim prix As Decimal = 0
        Dim poids As Decimal = 0
        Try
            ' Or does not short-circuit, but both operands are plain string comparisons, so
            ' evaluating both is harmless.
            If CodeArt = "" Or QteSaisie = "" Then
                Return False
            End If
            Dim piece As String = doe_pieceTextEdit.Text
            Dim v_CodeClient As String = CStr(LkpClient.EditValue)
            Dim v_client As CLIENT = UnitOfWork1.FindObject(Of CLIENT)(New DevExpress.Data.Filtering.BinaryOperator("cli_code", v_CodeClient))

            ' Client and piece are copied onto the bound header before the line lookup, because
            ' that lookup filters on ocom.doe_piece.
            Dim ocom As DOCENTETE = TryCast(Me.BindingContext.Item(XpCollCommande), System.Windows.Forms.CurrencyManager).Current
            ocom.doe_tiers = v_client
            ocom.doe_piece = piece

            Dim oLigne As DOCLIGNE = UnitOfWork1.FindObject(Of DOCLIGNE)(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("doe_piece", ocom.doe_piece),
            New DevExpress.Data.Filtering.BinaryOperator("art_code!Key", CodeArt), New DevExpress.Data.Filtering.BinaryOperator("dol_code", m_ligneCode)))

            Dim oArt As Article = UnitOfWork1.FindObject(Of Article)(New DevExpress.Data.Filtering.BinaryOperator("art_code", CodeArt))

            'Formatage des quantiés en fonctions du type de documents
            Dim signe As Int32
            ' Type 10 keeps quantities positive; type 20 and every other type store them negated
            ' in the signed fields.
            Select Case m_typedoc
                Case 20
                    signe = -1
                Case 10
                    signe = 1
                Case Else
                    signe = -1
            End Select

            poids = Ralnono.Core.Conversion.ConvertirChaineDec(PoidsSaisie)
            ' Despite its name, prix holds the entered quantity; the unit price is dol_prixHT.
            prix = Ralnono.Core.Conversion.ConvertirChaineDec(QteSaisie)

            If IsNothing(oLigne) Then
                oLigne = New DOCLIGNE(UnitOfWork1)
                oLigne.doe_code = ocom
                oLigne.doe_type = ocom.dot_code
                oLigne.doe_piece = ocom.doe_piece
                oLigne.art_code = oArt

                ' The designation comes from the form field m_divLibelleSaisie, not from the
                ' divLibelleSaisie argument; an empty field falls back to the article label.
                If Not String.IsNullOrEmpty(m_divLibelleSaisie) Then
                    oLigne.dol_designation = m_divLibelleSaisie
                Else
                    oLigne.dol_designation = oArt.art_libelle
                End If

                If Not String.IsNullOrEmpty(divPrixVenteSaisie) Then
                    oLigne.dol_prixHT = Ralnono.Core.Conversion.ConvertirChaineDec(divPrixVenteSaisie)
                Else
                    oLigne.dol_prixHT = oArt.art_prixVente
                End If

                ' Portion data is only recorded for COMPOSE articles with a unit when margin
                ' calculation is enabled; an empty QtePortionSaisie gives 0.
                If oDossier.soc_activeCalculMarge Then
                    If Not IsNothing(oArt.art_unite) Then
                        If oArt.art_type = "COMPOSE" Then
                            If Not String.IsNullOrEmpty(QtePortionSaisie) Then
                                oLigne.dol_qtePortion = QtePortionSaisie
                            Else
                                oLigne.dol_qtePortion = 0
                            End If
                            oLigne.dol_parCbPortion = oArt.art_NbPortion
                        End If
                    End If
                End If

                oLigne.dol_commentaire = commentaireSaisie
                ' Amount is price times quantity, except for POIDS articles with
                ' m_gestionPoidsCalculMontant set. Example: price 2.50, quantity 3, weight 1.2
                ' gives 3.00 for a POIDS article by weight, otherwise 7.50.
                If oArt.art_type <> "POIDS" Then
                    oLigne.dol_quantite = prix
                    oLigne.dol_qtepoids = poids
                    oLigne.dol_montantHT = oLigne.dol_prixHT * prix
                    oLigne.dol_poidssigne = signe * poids
                Else
                    oLigne.dol_quantite = prix
                    oLigne.dol_qtepoids = poids
                    If m_gestionPoidsCalculMontant Then
                        oLigne.dol_montantHT = oLigne.dol_prixHT * poids
                    Else
                        oLigne.dol_montantHT = oLigne.dol_prixHT * prix
                    End If
                    oLigne.dol_poidssigne = signe * poids
                End If

                ' Example: quantity 3 and weight 1.2 on a type 20 document give dol_quantitesigne
                ' -3 and dol_poidssigne -1.2.
                oLigne.dol_quantitesigne = signe * prix
                ' A line tied to a composed line carries no price of its own, so its price and
                ' amount are zeroed before VAT is computed.
                If oLigne.dol_codeligne_compose <> 0 Then
                    oLigne.dol_prixHT = 0
                    oLigne.dol_montantHT = 0
                End If

                ' VAT and net totals are recomputed after the amount is final and before
                ' packaging, so both see the zeroed or computed amount.
                oLigne.MajTvaetHT(UnitOfWork1, oDossier)

                If oDossier.soc_optBarquettage Then oLigne.MajBarquettage(UnitOfWork1)

                'Si TVA Variable
                oLigne.atd_code = Nothing
                ' atd_code is cleared first, so a line keeps the variable-VAT detail only when
                ' atdcodeSaisie names one that exists. A non-numeric value makes CInt throw and
                ' the whole call return False.
                Dim atdcode As Int32
                If String.IsNullOrEmpty(atdcodeSaisie) Then
                    atdcode = 0
                Else
                    atdcode = CInt(atdcodeSaisie)
                End If

                If atdcode <> 0 Then
                    Dim detail As ATTRIBUT_GROUPE_DETAIL
                    detail = UnitOfWork1.FindObject(Of ATTRIBUT_GROUPE_DETAIL)(New DevExpress.Data.Filtering.BinaryOperator("atd_code", atdcode))
                    If Not IsNothing(detail) Then oLigne.atd_code = detail
                End If

                UnitOfWork1.CommitChanges()
            Else
                'MODIFICATION
                If oLigne.dol_niveaucomposant > 0 Then
                    ' In the update branch, m_ModifComp records whether the edited line is a
                    ' component (level above 0), then the same pricing, amount, VAT and packaging
                    ' steps as for a new line are repeated.
                    m_ModifComp = True
                Else
                    m_ModifComp = False
                End If

                oLigne.dol_commentaire = commentaireSaisie
                If Not String.IsNullOrEmpty(m_divLibelleSaisie) Then
                    oLigne.dol_designation = m_divLibelleSaisie
                Else
                    oLigne.dol_designation = oArt.art_libelle
                End If

                If Not String.IsNullOrEmpty(divPrixVenteSaisie) Then
                    oLigne.dol_prixHT = divPrixVenteSaisie
                Else
                    oLigne.dol_prixHT = oArt.art_prixVente
                End If
                oLigne.dol_quantite = prix
                If oDossier.soc_activeCalculMarge Then
                    If Not IsNothing(oArt.art_unite) Then
                        If oArt.art_type = "COMPOSE" Then
                            If Not String.IsNullOrEmpty(QtePortionSaisie) Then
                                oLigne.dol_qtePortion = QtePortionSaisie
                            Else
                                oLigne.dol_qtePortion = 0
                            End If
                            oLigne.dol_parCbPortion = oArt.art_NbPortion
                        End If
                    End If
                End If

                If oArt.art_type <> "POIDS" Then
                    oLigne.dol_quantite = prix
                    oLigne.dol_qtepoids = poids
                    oLigne.dol_montantHT = oLigne.dol_prixHT * prix
                    oLigne.dol_poidssigne = signe * poids
                Else
                    oLigne.dol_quantite = prix
                    oLigne.dol_qtepoids = poids
                    If m_gestionPoidsCalculMontant Then
                        oLigne.dol_montantHT = oLigne.dol_prixHT * poids
                    Else
                        oLigne.dol_montantHT = oLigne.dol_prixHT * prix
                    End If
                    oLigne.dol_poidssigne = signe * poids
                End If

                oLigne.dol_quantitesigne = signe * prix
                If oLigne.dol_codeligne_compose <> 0 Then
                    oLigne.dol_prixHT = 0
                    oLigne.dol_montantHT = 0
                End If

                oLigne.MajTvaetHT(UnitOfWork1, oDossier)

                If oDossier.soc_optBarquettage Then oLigne.MajBarquettage(UnitOfWork1)

                'Si TVA Variable
                oLigne.atd_code = Nothing
                Dim atdcode As Int32
                If String.IsNullOrEmpty(atdcodeSaisie) Then
                    atdcode = 0
                Else
                    atdcode = CInt(atdcodeSaisie)
                End If

                If atdcode <> 0 Then
                    Dim detail As ATTRIBUT_GROUPE_DETAIL
                    detail = UnitOfWork1.FindObject(Of ATTRIBUT_GROUPE_DETAIL)(New DevExpress.Data.Filtering.BinaryOperator("atd_code", atdcode))
                    If Not IsNothing(detail) Then oLigne.atd_code = detail
                End If
                ' Both branches commit before the post-processing below, which works on the saved
                ' line.
                UnitOfWork1.CommitChanges()
            End If

            'Traitement apres ajout de ligne
            oLigne.getCompteTVA(UnitOfWork1)

            ' Passes the line code to ValidCommande, then redraws the ticket list with the new
            ' line.
            ValidCommande(oLigne.dol_code)

            TicketListBox()

            ' Entry buffers are cleared so the next article starts with no quantity, weight,
            ' comment, label or price carried over.
            m_qteSaisie = ""
            m_poidSaisie = ""
            m_commentaireSaisie = ""
            m_divLibelleSaisie = ""
            m_divPrixVente = ""

            TextQte.Text = "-"
            ' The allergen banner is hidden when the piece has no allergen top-level line; for
            ' example, 2 such lines show "ALLERGENE : 2 articles.".
            Dim nbAlerg As Integer = getNombreAllerg(oLigne.doe_piece)
            If nbAlerg = 0 Then
                Alerte.Visibility = LayoutVisibility.Never
            Else
                Alerte.Visibility = LayoutVisibility.Always
                LabelAlerte.Text = "ALLERGENE : " + nbAlerg.ToString + " articles."
            End If
            Return True
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Refreshes the item and amount totals for the piece typed in doe_pieceTextEdit (the doe_piece
    ''' argument is not used for filtering). It also replaces the last ticket line with a separator
    ''' and a total line. Returns False, without logging, on any exception, for example when the sum
    ''' view yields no row.
    ''' </summary>
    Private Function CalculLigne(ByVal doe_piece As String) As Boolean
        ' The amount sum covers every line of the piece, components included, unlike the quantity
        ' total, which counts top-level lines only.
        Dim sumHT As New XPView(UnitOfWork1, GetType(DOCLIGNE))
        sumHT.AddProperty("Montant", "SUM(dol_montantHT)", False, True, DevExpress.Xpo.SortDirection.None)
        sumHT.Criteria = New DevExpress.Data.Filtering.BinaryOperator("doe_piece", doe_pieceTextEdit.Text)

        Dim xpvCalcul As New XPView(UnitOfWork1, GetType(DOCLIGNE))
        xpvCalcul.AddProperty("QTE", "SUM(dol_quantite)", False, True, DevExpress.Xpo.SortDirection.None)
        xpvCalcul.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("doe_piece", doe_pieceTextEdit.Text),
                                                                            New DevExpress.Data.Filtering.BinaryOperator("dol_niveaucomposant", 0))
        Try
            Dim totalQte As Int32
            Dim totalMontant As Decimal
            totalQte = TotalQuantite(doe_pieceTextEdit.Text)

            ' Type 10 shows a purchase-cost total from getSumAchat; other types show the summed
            ' net sales amount.
            If m_typedoc = 10 Then : totalMontant = getSumAchat(doe_pieceTextEdit.Text) : Else : totalMontant = CType(sumHT(0)("Montant"), Decimal) : End If
            Dim traitbarre2 As String
            ' Only the last index acts: its item is removed and the separator and total line are
            ' appended, so the list grows by one and the total stays last. An empty list is left
            ' unchanged.
            For i As Int32 = 0 To ImageTicket.ItemCount - 1
                If i = ImageTicket.ItemCount - 1 Then
                    ImageTicket.Items.RemoveAt(ImageTicket.ItemCount - 1)
                    ' "Total" padded to 26 characters, a space, then the currency amount
                    ' right-aligned in 40 characters gives a 67-character line for amounts that
                    ' fit.
                    traitbarre2 = "Total".PadRight(26)
                    traitbarre2 = traitbarre2 & " " & totalMontant.ToString("c2").PadLeft(40, CChar(" "))
                    ImageTicket.Items.Add(separatorTrait)
                    ImageTicket.Items.Add(traitbarre2)
                End If
            Next
            TextTotalArt.Text = totalQte.ToString
            TextTotalMontant.Text = totalMontant.ToString("n2") & "€"
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sums dol_quantite over the top-level lines of the piece in doe_pieceTextEdit (the piece
    ''' argument is not used). CInt rounds halves to even, so 2.5 becomes 2. Any exception, such as
    ''' an empty view, gives 0.
    ''' </summary>
    Private Function TotalQuantite(ByVal piece As String) As Int32
        Try
            Dim xpvCalcul As New XPView(UnitOfWork1, GetType(DOCLIGNE))
            xpvCalcul.AddProperty("QTE", "SUM(dol_quantite)", False, True, DevExpress.Xpo.SortDirection.None)
            xpvCalcul.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("doe_piece", doe_pieceTextEdit.Text),
                                                                                New DevExpress.Data.Filtering.BinaryOperator("dol_niveaucomposant", 0))
            Return CInt(xpvCalcul(0)("QTE"))
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Returns the purchase cost of a piece as the sum of article purchase price times line
    ''' quantity, over all its lines including components. The first value of the first row is used;
    ''' no row, a null sum or an error all give 0.
    ''' </summary>
    Private Function getSumAchat(ByVal piece As String) As Decimal
        Dim cmd As String = ""
        Try
            ' The piece is passed as the @piece parameter rather than concatenated into the SQL
            ' text.
            cmd = "SELECT SUM(ARTICLE.art_prixAchat * dol_quantite) FROM DOCLIGNE, ARTICLE WHERE ARTICLE.art_code = DOCLIGNE.art_code AND doe_piece = @piece"
            Dim res As DevExpress.Xpo.DB.SelectedData = UnitOfWork1.ExecuteQuery(cmd, New String() {"piece"}, New Object() {piece})
            If IsNothing(res) Then Return 0
            For Each row As DevExpress.Xpo.DB.SelectStatementResultRow In res.ResultSet(0).Rows
                If IsNothing(row.Values(0)) Then Return 0
                ' The value is turned into text and converted back to Decimal, so the conversion
                ' follows the current culture's number format.
                Return CType(String.Format("{0}" & vbTab, row.Values(0)), Decimal)
            Next
            Return 0
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Counts the top-level lines of the piece whose article is flagged as an allergen. Lines
    ''' without an article are skipped, and on an exception the count reached so far is returned.
    ''' </summary>
    Private Function getNombreAllerg(ByVal piece As String) As Integer
        Dim Nb As Integer = 0
        Dim cls As New XPCollection(Of DOCLIGNE)(UnitOfWork1)
        Try
            cls.Criteria = New DevExpress.Data.Filtering.BinaryOperator("doe_piece", piece)
            If cls.Count > 0 Then
                For Each Ligne In cls
                    If Not IsNothing(Ligne.art_code) Then
                        ' The outer Nothing test makes the non-short-circuit And safe, because
                        ' art_code is known to be set here.
                        If Ligne.dol_niveaucomposant = 0 And Ligne.art_code.art_estAllergene = True Then Nb = Nb + 1
                    End If
                Next
            End If
            ' The collection is disposed only on the normal path before the count is returned.
            cls.Dispose()
            Return Nb
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return Nb
        End Try
    End Function
#End Region

    ''' <summary>
    ''' F4 toggles whether weights are shown on standard lines and redraws the ticket so the change
    ''' is visible immediately.
    ''' </summary>
    Private Sub ImageTicket_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ImageTicket.KeyUp
        Select Case e.KeyCode
            Case Windows.Forms.Keys.F4
                m_voirPoidsSurStandard = Not m_voirPoidsSurStandard
                TicketListBox()
        End Select
    End Sub

    ''' <summary>
    ''' While the piece number is typed, the lock on the previous value is released and the new
    ''' value is checked. The lock always follows the text being entered, until CreationEntete
    ''' releases it after saving.
    ''' </summary>
    Private Sub doe_pieceTextEdit_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles doe_pieceTextEdit.EditValueChanging
        Ralnono.Core.Verrouillage.supprimerVerrou(m_typedoc & "_" & e.OldValue)
        Ralnono.Core.Verrouillage.CheckVerrou(m_typedoc & "_" & e.NewValue)
    End Sub

End Class
