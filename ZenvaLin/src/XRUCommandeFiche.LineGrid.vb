' Drives the order-line grid of the document form. Each edit to the focused row fills in article
' data and recalculates signed quantities, weights, amounts and carton counts. Pack multiples are
' checked before the row is saved. CellValueChanged is the hub: it writes dependent cells with
' SetFocusedRowCellValue, which the grid reports back as further cell changes, and it calls
' getNbreCarton after every quantity, price or weight edit. InitNewRow links a new line to its
' header and sets the shared m_valid flag that RowUpdated reads before calling ValidCommande. The
' navigator's remove button deletes a line with its components and recomputes the header totals.
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid


Partial Public Class XRUCommandeFiche
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Grille Commande"
#Region "Validation ligne"
    ''' <summary>
    ''' Reacts to one edited cell of the focused row. The article branch and the field-name branch
    ''' are both evaluated, so an article change can also fall into the Select below. Values written
    ''' here can raise this handler again for the written column, so, for example, setting
    ''' dol_prixHT triggers the amount recalculation.
    ''' </summary>
    Private Sub GrvLigne_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GrvLigne.CellValueChanged
        Dim oArticle As ORDER.ARTICLE
        Dim oArtFourn As ORDER.ARTICLE_FOURNISSEUR
        Dim oclient As ORDER.CLIENT


        ' A new article code copies catalogue data onto the line. Nothing happens if the code
        ' matches no ARTICLE in the unit of work.
        If e.Column Is colart_code Then
            oArticle = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(New BinaryOperator("art_code", GrvLigne.GetFocusedRowCellValue("art_code!Key")))
            If Not IsNothing(oArticle) Then
                ' DIVERS articles keep whatever designation and price the user typed. Only
                ' catalogue articles overwrite them.
                If oArticle.art_type = "DIVERS" Then
                Else
                    'alimentation du designation
                    GrvLigne.SetFocusedRowCellValue("dol_designation", oArticle.art_libelle)
                    ' Document type 10 takes the purchase price, and types 20, 30, 100 and 110
                    ' take the sale price. Any other type leaves the price untouched.
                    Select Case m_typedoc

                        Case 10
                            GrvLigne.SetFocusedRowCellValue("dol_prixHT", oArticle.art_prixAchat)

                        Case 20, 30, 100, 110
                            ' recherche du code du client
                            GrvLigne.SetFocusedRowCellValue("dol_prixHT", oArticle.art_prixVente)

                    End Select
                End If

                Dim nbpcb As Decimal = 0

                oclient = Nothing
                oArtFourn = Nothing


                'Rechercher de Pcb
                If oDossier.soc_optExportCdeFourn Then
                    ' The pack size is only looked up for type 10 with the export option on. In
                    ' that case the selected third party is matched against codeFournisseur, so it
                    ' acts as the supplier.
                    If m_typedoc = 10 Then
                        'rechercher le client
                        If Not IsNothing(LkpClient.EditValue) Then
                            oclient = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
                            If Not IsNothing(oclient) Then
                                ' The supplier-specific article record supplies the pack size
                                ' (Pcb). If no such record exists, dol_pcb keeps its previous
                                ' value.
                                oArtFourn = UnitOfWork1.FindObject(Of ORDER.ARTICLE_FOURNISSEUR)(CriteriaOperator.And(New BinaryOperator("art_code", oArticle.art_code), New BinaryOperator("codeFournisseur", oclient.cli_code)))
                                If Not IsNothing(oArtFourn) Then
                                    GrvLigne.SetFocusedRowCellValue("dol_pcb", oArtFourn.Pcb)
                                End If
                            End If
                        End If
                    End If
                End If


                If oDossier.soc_activeCalculMarge Then
                    'alimentation du qtePortion
                    If Not IsNothing(oArticle.art_unite) Then
                        ' Only articles whose unit article is of type COMPOSE get a
                        ' portions-per-carton count. This count is later used to turn portions
                        ' into cartons.
                        If oArticle.art_unite.art_type = "COMPOSE" Then
                            GrvLigne.SetFocusedRowCellValue("dol_parCbPortion", oArticle.art_NbPortion)
                        End If
                    End If
                    'Alimentation Equivalent Poids
                    GrvLigne.SetFocusedRowCellValue("dol_equivalentPoidsUnitaire", oArticle.art_equivalentPoidsUnitaire)
                End If
                ' Runs only after a matching article was found, once all article-derived cells are
                ' set.
                MajFocusLigne()
            End If
        End If
        Select Case e.Column.FieldName
            ' Choosing a variant resets the line's weight coefficient and, depending on the
            ' dossier setting, its price from the variant record.
            Case "atd_code!Key"
                'le stock magasin
                If oDossier.soc_optGestionDeclinaison Then

                    'rechercahr la declinaison par code pour reinitialiser
                    Dim atdcode As Integer = CType(GrvLigne.GetFocusedRowCellValue("atd_code!Key"), Integer)
                    ' The article code and the variant code together identify one
                    ' ARTICLE_VALEUR_ATTRIBUT. If none matches, the line is left unchanged.
                    Dim artcode As String = CType(GrvLigne.GetFocusedRowCellValue("art_code!Key"), String)
                    Dim varatt As ORDER.ARTICLE_VALEUR_ATTRIBUT
                    varatt = UnitOfWork1.FindObject(Of ORDER.ARTICLE_VALEUR_ATTRIBUT)(CriteriaOperator.And(New BinaryOperator("art_code", artcode), New BinaryOperator("atd_code", atdcode)))
                    If Not IsNothing(varatt) Then
                        GrvLigne.SetFocusedRowCellValue("dol_qtepoids", varatt.atd_code.atd_coeff)
                        ' When the dossier computes amounts from weight, the price is kept and
                        ' only the weight coefficient is replaced.
                        If (Not oDossier.dos_poidsCalculeMontant) Then
                            GrvLigne.SetFocusedRowCellValue("dol_prixHT", varatt.atv_prixTTC)
                        End If
                    End If
                End If
            ' Any change to quantity, price or weight recomputes the signed quantity, signed
            ' weight, amount and carton count of the line.
            Case "dol_quantite", "dol_prixHT", "dol_qtepoids"
                'Tester si c'est un article aux poids
                Dim cellsign As Integer
                Dim typeart As String
                Dim coeff As Double = 0
                Dim qte As Double = 0

                '*** Calcul nombre de carton
                If Not IsNothing(GrvLigne.GetFocusedRowCellValue("art_code.art_type")) Then
                    ' An empty article type becomes an empty string, so the POIDS test below
                    ' treats the line as a non-weight article.
                    typeart = GrvLigne.GetFocusedRowCellValue("art_code.art_type").ToString
                Else
                    typeart = ""
                End If
                ' Empty cells here rely on implicit conversion to Double. The coefficient is the
                ' line's unit weight.
                coeff = GrvLigne.GetFocusedRowCellValue("dol_qtepoids")
                qte = GrvLigne.GetFocusedRowCellValue("dol_quantite")

                '**** Vérification quantité sur un articles à la Pcb
                If oDossier.soc_optExportCdeFourn Then
                    ' On supplier orders with export, a weighed line with zero quantity is forced
                    ' to quantity 1. This matches the rule ValidateRow enforces.
                    If m_typedoc = 10 Then

                        ' Writing 1 re-enters this handler for dol_quantite, which recomputes the
                        ' amounts with the new quantity.
                        If coeff > 0 And qte = 0 Then
                            GrvLigne.SetFocusedRowCellValue("dol_quantite", 1)
                        End If
                    End If
                End If
                'Vérifier si la dolcli a un portion
                If oDossier.soc_optGestionDeclinaison Then
                    ' The variant is kept only if an active variant with the same code has a
                    ' coefficient equal to the current weight. If no active variant exists at all,
                    ' the code is left as is.
                    Dim trouvPortion As Boolean = False
                    ''Rechercher les portions valides
                    Dim oVar As DevExpress.Xpo.XPCollection(Of ORDER.ARTICLE_VALEUR_ATTRIBUT)
                    oVar = New DevExpress.Xpo.XPCollection(Of ORDER.ARTICLE_VALEUR_ATTRIBUT)(UnitOfWork1)
                    ' The filter combines the line's variant code with the active flag. The
                    ' collection is evaluated when Count is first read.
                    oVar.Criteria = CriteriaOperator.And(
                        New BinaryOperator("atd_code!Key", GrvLigne.GetFocusedRowCellValue("atd_code!Key")),
                                                             New BinaryOperator("atv_actif", True))

                    If oVar.Count > 0 Then
                        For Each varatt As ORDER.ARTICLE_VALEUR_ATTRIBUT In oVar
                            If Not IsNothing(varatt.atd_code) Then
                                ' Coefficients are compared as text rounded to three decimals, so
                                ' 1.2 and 1.2004 both give 1.200 and count as equal.
                                If varatt.atd_code.atd_coeff.ToString("n3") = coeff.ToString("n3") Then

                                    trouvPortion = True
                                    Exit For
                                End If
                            End If
                        Next

                        ' A weight that no active variant matches clears the variant code. This
                        ' re-enters the variant branch above with an empty code.
                        If trouvPortion = False Then
                            GrvLigne.SetFocusedRowCellValue("atd_code!Key", Nothing)
                        End If
                    End If
                End If

                ' Sign applied to quantity and weight: type 10 counts positive and every other
                ' type counts negative. For example, 5 units on a type 20 document give a signed
                ' quantity of -5.
                Select Case m_typedoc
                    Case 20
                        cellsign = -1
                    Case 10
                        cellsign = 1
                    Case Else
                        cellsign = -1
                End Select
                ' Non-weight articles are priced per unit: amount = price × quantity, for example
                ' 4.50 × 10 = 45.
                If typeart <> "POIDS" Then
                    GrvLigne.SetFocusedRowCellValue("dol_montantHT",
                                                    CDbl(GrvLigne.GetFocusedRowCellValue("dol_prixHT")) *
                                                    CDbl(GrvLigne.GetFocusedRowCellValue("dol_quantite")))
                    GrvLigne.SetFocusedRowCellValue("dol_poidssigne", cellsign * coeff)
                Else
                    'Ajout Conftol pour calcul poids au montant
                    If m_gestionPoidsCalculMontant Then
                        ' Weight articles priced by weight use the coefficient instead of the
                        ' quantity. For example, 8.00 per kilo × 2.5 gives 20.
                        GrvLigne.SetFocusedRowCellValue("dol_montantHT",
                                                        CDbl(GrvLigne.GetFocusedRowCellValue("dol_prixHT")) * coeff)
                    Else
                        ' Weight articles not priced by weight still use price × quantity. In both
                        ' cases the signed weight is still stored.
                        GrvLigne.SetFocusedRowCellValue("dol_montantHT",
                                                        CDbl(GrvLigne.GetFocusedRowCellValue("dol_prixHT")) *
                                                        CDbl(GrvLigne.GetFocusedRowCellValue("dol_quantite")))

                    End If

                    GrvLigne.SetFocusedRowCellValue("dol_poidssigne", cellsign * coeff)
                End If

                ' Signed quantity uses the same sign as the signed weight. Both are read back from
                ' the row after any quantity correction made above.
                GrvLigne.SetFocusedRowCellValue("dol_quantitesigne",
                                                cellsign *
                                                CDbl(GrvLigne.GetFocusedRowCellValue("dol_quantite")))
                ' Recomputes the carton total from the final quantity, pack size and weight of the
                ' line.
                getNbreCarton()

            ' Entering a portion count derives the carton quantity, for example 24 portions at 6
            ' per carton gives 4. With no per-carton value, the portion count itself becomes the
            ' quantity.
            Case coldol_qtePortion.FieldName
                If oDossier.soc_activeCalculMarge Then

                    Dim oArticle2 As ORDER.ARTICLE
                    oArticle2 = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(New BinaryOperator("art_code", GrvLigne.GetFocusedRowCellValue("art_code!Key")))
                    If Not IsNothing(oArticle2) Then
                        If Not IsNothing(oArticle2.art_unite) Then
                            If oArticle2.art_unite.art_type = "COMPOSE" Then
                                Dim qtePortion As Decimal = 0
                                Dim parCbPortion As Decimal = 0
                                Dim qteCarton As Decimal = 0
                                qtePortion = Convert.ToDecimal(GrvLigne.GetFocusedRowCellValue("dol_qtePortion"))
                                parCbPortion = Convert.ToDecimal(GrvLigne.GetFocusedRowCellValue("dol_parCbPortion"))

                                ' A zero or negative portions-per-carton value would make the
                                ' division meaningless, so it is skipped.
                                If parCbPortion > 0 Then
                                    qteCarton = qtePortion / parCbPortion
                                Else
                                    qteCarton = qtePortion
                                End If

                                ' Writing the quantity re-enters this handler for dol_quantite, so
                                ' amounts and cartons follow.
                                GrvLigne.SetFocusedRowCellValue("dol_quantite", qteCarton)


                            End If
                        End If
                    End If

                End If


        End Select

    End Sub

    ''' <summary>
    ''' Double-clicking an existing line opens the allergen detail of its article when the article
    ''' is flagged as an allergen. The new-item row is ignored.
    ''' </summary>
    Private Sub GrvLigne_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrvLigne.DoubleClick
        If Not GrvLigne.FocusedRowHandle = GridControl.NewItemRowHandle Then
            Dim artcode As String = Me.GrvLigne.GetFocusedRowCellValue("art_code!Key").ToString
            ' The flag is read as text and converted back to Boolean, so the cell must hold a
            ' value that converts, such as True or False.
            Dim test As Boolean = CType(Me.GrvLigne.GetFocusedRowCellValue("art_code.art_estAllergene").ToString, Boolean)
            If test = True Then

                Dim FrmallergDetail As New XDetailAllergene(artcode, 0)
                FrmallergDetail.StartPosition = FormStartPosition.CenterScreen
                FrmallergDetail.ShowDialog()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Column and row focus changes both refresh the focused-line state through MajFocusLigne.
    ''' </summary>
    Private Sub GrvLigne_FocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles GrvLigne.FocusedColumnChanged
        MajFocusLigne()

    End Sub
    Private Sub GrvLigne_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GrvLigne.FocusedRowChanged
        MajFocusLigne()
    End Sub
    ''' <summary>
    ''' A new line must belong to an existing header found from document type, selected client and
    ''' piece number. Otherwise the row is cancelled.
    ''' </summary>
    Private Sub GrvLigne_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrvLigne.InitNewRow
        Dim ocom As ORDER.DOCENTETE
        ' This local header is not used further. The lookup below is what links the line.
        ocom = TryCast(Me.BindingContext.Item(XpCollCommande), CurrencyManager).Current
        Dim oEntete As ORDER.DOCENTETE
        ' All three criteria must match. An empty client or piece number therefore finds no
        ' header.
        oEntete = UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(CriteriaOperator.And(
                                        New BinaryOperator("dot_code", m_typedoc), New BinaryOperator("doe_tiers!Key", LkpClient.EditValue), New BinaryOperator("doe_piece", doe_pieceTextEdit.Text)))

        ' Cancelling the row and clearing m_valid stops RowUpdated from validating the order for
        ' this row.
        If IsNothing(oEntete) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("L'entête de commande n'est pas renseignée. Veuillez saisir un numéro de commande ,un code client. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            GrvLigne.CancelUpdateCurrentRow()
            m_valid = False
            Exit Sub
        Else
            ' Copies the header key, piece number and document type onto the line so it is stored
            ' under that header.
            GrvLigne.SetFocusedRowCellValue("doe_code!Key", oEntete.doe_code)
            GrvLigne.SetFocusedRowCellValue("doe_piece", oEntete.doe_piece)
            GrvLigne.SetFocusedRowCellValue("doe_type", oEntete.dot_code)

            ' New lines start at quantity 1, which also re-enters CellValueChanged and computes
            ' the initial amounts.
            GrvLigne.SetFocusedRowCellValue("dol_quantite", 1)
            m_valid = True
        End If

    End Sub

#End Region

    ''' <summary>
    ''' After a row is saved, the whole order is revalidated, but only when the last InitNewRow
    ''' succeeded. Errors are logged, not shown.
    ''' </summary>
    Private Sub GrvLigne_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvLigne.RowUpdated
        Try
            ' m_valid is shared with InitNewRow. A failed header lookup there keeps the order from
            ' being revalidated here.
            If m_valid = True Then
                ValidCommande()
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Suppresses the grid's own error message for an invalid row, since ValidateRow has already
    ''' shown its own warning.
    ''' </summary>
    Private Sub GrvLigne_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GrvLigne.InvalidRowException
        e.ExceptionMode = ExceptionMode.Ignore

    End Sub
    ''' <summary>
    ''' Rejects a supplier-order line whose quantity is not a whole multiple of the pack size, or a
    ''' weighed line left at zero quantity. Any exception is logged and also rejects the row.
    ''' </summary>
    Private Sub GrvLigne_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GrvLigne.ValidateRow
        Dim npcb As Integer = 0
        Dim nbcar As Decimal = 0
        Dim parcb As String = ""
        Dim qte As Decimal = 0
        Dim qtepoids As Decimal = 0
        Dim mess As String = ""

        Try
            If (oDossier.soc_optExportCdeFourn) Then
                ' The checks apply only to type 10 documents with the export option. Every other
                ' row passes unchanged.
                If (m_typedoc = 10) Then
                    'recuperation du pcb
                    npcb = Convert.ToInt32(Ralnono.Core.Conversion.ConvertirChaineDec(CStr(GrvLigne.GetFocusedRowCellValue("dol_pcb"))))
                    ' The article's unit label decides whether the line is sold by weight. A label
                    ' containing K marks a weight unit.
                    parcb = CType(GrvLigne.GetFocusedRowCellValue("art_code.art_unite.aru_libelle"), String)
                    qte = CType(GrvLigne.GetFocusedRowCellValue("dol_quantite"), Decimal)


                    'Rechercher  si l'article doit être vendu par multiple 
                    If npcb >= 1 And npcb < 99 Then
                        ' Only pack sizes from 1 to 98 are enforced. 0 and 99 or more skip the
                        ' multiple check. For example, 12 with a pack of 6 gives 2 and passes,
                        ' while 10 gives 1.67 and is rejected.
                        nbcar = qte / npcb
                        Debug.Print("nbre de carton : " + CStr(nbcar))

                        ' Mod 1 is zero only when the number of cartons is a whole number.
                        If nbcar Mod 1 = 0 Then
                            e.Valid = True
                        Else
                            mess = "Attention, la quantité saisie est incorrecte. Le produit se vend par " + CStr(npcb)
                            DevExpress.XtraEditors.XtraMessageBox.Show(mess, "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            e.Valid = False

                        End If

                    End If
                    'Pour les articles aux poids
                    qtepoids = CType(GrvLigne.GetFocusedRowCellValue("dol_qtepoids"), Decimal)

                    ' A weight unit with a positive weight still needs quantity 1, matching the
                    ' automatic correction in CellValueChanged.
                    If parcb IsNot Nothing AndAlso parcb.Contains("K") And qtepoids > 0 Then
                        If qte = 0 Then
                            mess = "Attention, Vous devez saisir une quantité de 1, même pour les articles aux poids "
                            DevExpress.XtraEditors.XtraMessageBox.Show(mess, "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            e.Valid = False

                        End If
                    End If

                End If
            End If

        Catch ex As Exception
            ' A conversion failure on pack, quantity or weight rejects the row rather than saving
            ' unchecked values.
            LogMsg(ex)
            e.Valid = False
        End Try

    End Sub
    ''' <summary>
    ''' Stores the number of parcels (dol_totalColis) for the focused line on supplier orders.
    ''' Called after each quantity, price or weight change. Errors are logged and leave the previous
    ''' total.
    ''' </summary>
    Public Sub getNbreCarton()
        Try
            Dim parcb As String = ""
            Dim qte As Decimal = 0
            Dim qtepoids As Decimal = 0
            Dim parcbart As String = ""
            Dim npcb As Integer = 0
            Dim nbcar As Decimal = 0
            Dim qtepoidscalc As Integer = 0

            'Calcul nbre de carton uniquement en vente en bloc

            If (oDossier.soc_optExportCdeFourn) Then
                ' Outside type 10 with the export option, dol_totalColis is not touched.
                If (m_typedoc = 10) Then

                    qte = CType(GrvLigne.GetFocusedRowCellValue("dol_quantite"), Decimal)
                    parcb = CType(GrvLigne.GetFocusedRowCellValue("dol_pcb"), String)
                    qtepoids = CType(GrvLigne.GetFocusedRowCellValue("dol_qtepoids"), Decimal)
                    parcbart = CType(GrvLigne.GetFocusedRowCellValue("art_code.art_unite.aru_libelle"), String)

                    ' A non-numeric pack size counts as 1, so the quantity itself becomes the
                    ' number of parcels.
                    If Not IsNumeric(parcb) Then
                        npcb = 1
                    Else
                        ' Pack size 99 is also treated as 1, consistent with ValidateRow skipping
                        ' the multiple check for 99.
                        If parcb = "99" Then
                            npcb = 1
                        Else
                            npcb = Convert.ToInt32(Ralnono.Core.Conversion.ConvertirChaineDec(parcb))
                        End If

                    End If

                    ' A zero or negative converted pack size leaves the total unchanged and avoids
                    ' dividing by zero.
                    If npcb > 0 Then

                        If Not IsNothing(parcbart) Then
                            ' Weight units count one parcel when a weight is set and zero
                            ' otherwise, whatever the quantity.
                            If parcbart.StartsWith("K") Then
                                If qtepoids = 0 Then
                                    qtepoidscalc = 0
                                Else
                                    qtepoidscalc = 1

                                End If

                            Else
                                ' Other units count quantity divided by pack size, rounded to a
                                ' whole number of parcels.
                                nbcar = qte / npcb
                                If nbcar Mod 1 = 0 Then
                                    qtepoidscalc = nbcar
                                Else
                                    ' Math.Round on a Decimal rounds halves to the even number, so
                                    ' 15 / 6 = 2.5 gives 2 and 3.5 gives 4.
                                    qtepoidscalc = Math.Round(nbcar, 0)
                                End If
                                ' Results of 0 or 1 become 1, so a partial pack such as 3 / 6 =
                                ' 0.5, rounded to 0, still counts one parcel. Negative results are
                                ' kept.
                                If qtepoidscalc >= 0 And qtepoidscalc <= 1 Then
                                    qtepoidscalc = 1

                                End If

                            End If
                        Else
                            ' Same calculation when the article has no unit label.
                            nbcar = qte / npcb
                            If nbcar Mod 1 = 0 Then
                                qtepoidscalc = nbcar
                            Else
                                qtepoidscalc = Math.Round(nbcar, 0)
                            End If
                            If qtepoidscalc >= 0 And qtepoidscalc <= 1 Then
                                qtepoidscalc = 1

                            End If
                        End If

                        ' The Integer total is written even when it was computed from a rounded
                        ' Decimal.
                        GrvLigne.SetFocusedRowCellValue("dol_totalColis", qtepoidscalc)

                    End If

                End If

            End If

        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Shades the article-code cell by component level. Levels 1 to 3 also use italics, and any
    ''' other level keeps the default look.
    ''' </summary>
    Private Sub GrvLigne_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GrvLigne.RowCellStyle
        Dim niveau As String
        If (e.Column.FieldName = "art_code!Key") Then
            niveau = GrvLigne.GetRowCellDisplayText(e.RowHandle, GrvLigne.Columns("dol_niveaucomposant"))
            ' The level is compared as display text, so only the exact strings 0 to 3 are styled.
            Select Case niveau

                Case "0"
                    e.Appearance.BackColor = System.Drawing.Color.White
                Case "1"
                    e.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
                    e.Appearance.FontStyleDelta = System.Drawing.FontStyle.Italic
                Case "2"
                    e.Appearance.BackColor = System.Drawing.Color.Ivory
                    e.Appearance.FontStyleDelta = System.Drawing.FontStyle.Italic
                Case "3"
                    e.Appearance.BackColor = System.Drawing.Color.LightGreen
                    e.Appearance.FontStyleDelta = System.Drawing.FontStyle.Italic
            End Select

        End If

    End Sub
    ''' <summary>
    ''' Indents component article codes by level and hides designations that only repeat the
    ''' article's catalogue label.
    ''' </summary>
    Private Sub GrvLigne_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles GrvLigne.CustomColumnDisplayText
        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = TryCast(sender, DevExpress.XtraGrid.Views.Base.ColumnView)

        ' Tab prefixes: two tabs for level 1 and four for level 2. Level 0 and any deeper level
        ' are not indented.
        Dim spaceOne As String = vbTab + vbTab
        Dim spaceTwo As String = vbTab + vbTab + vbTab + vbTab
        If e.Column.FieldName = "art_code!Key" Then
            ' Integer.MinValue is the grid's invalid-row handle. No data row exists, so there is
            ' no level to read.
            If e.ListSourceRowIndex = Integer.MinValue Then
                Exit Sub
            End If
            ' The level comes from the underlying list row, so the indent follows the data
            ' regardless of sorting.
            Dim currentNiveauComposant As Integer = CType(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "dol_niveaucomposant"), Integer)
            Dim currentCodeValue As String = CType(e.Value, String)
            Dim currentDisplayText As String = e.DisplayText
            Select Case currentNiveauComposant
                Case 1
                    ' Level 1
                    If Not e.DisplayText.Contains(spaceOne) Then
                        ' The Contains test keeps the prefix from being added again if the text
                        ' already carries it.
                        e.DisplayText = String.Format(spaceOne & e.DisplayText)
                    End If
                Case 2
                    ' Level 2
                    If Not e.DisplayText.Contains(spaceTwo) Then
                        e.DisplayText = String.Format(spaceTwo & e.DisplayText)
                    End If
            End Select
        End If
        ' A designation equal to the article label is shown blank. A customised designation is
        ' shown as typed.
        If e.Column.FieldName = "dol_designation" Then
            Dim texte As String = CType(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "art_code.art_libelle"), String)
            ' The comparison is on raw values, so a null designation and a null label also display
            ' blank.
            If texte = CType(e.Value, String) Then
                e.DisplayText = ""
            Else
                e.DisplayText = CType(e.Value, String)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Intercepts the navigator's remove button on an existing line to delete it with its
    ''' components after confirmation. The new-item row keeps the default behaviour.
    ''' </summary>
    Private Sub GrdCtlLigne_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles GrdCtlLigne.ButtonClick
        'Annuler la ligne
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            ' The default removal is replaced only for saved rows, since the new-item row has no
            ' stored line to delete.
            If Not GrvLigne.FocusedRowHandle = GridControl.NewItemRowHandle Then


                ocom = TryCast(Me.BindingContext.Item(XpCollCommande), CurrencyManager).Current
                ' Pending edits are committed first, so the line and any changes are in the store
                ' before it is looked up by dol_code.
                UnitOfWork1.CommitChanges()
                Dim currentRow As ORDER.DOCLIGNE
                currentRow = UnitOfWork1.FindObject(Of ORDER.DOCLIGNE)(New BinaryOperator("dol_code", GrvLigne.GetFocusedRowCellValue("dol_code")))

                If currentRow IsNot Nothing Then
                    If XtraMessageBox.Show("Voulez-vous supprimer cette ligne ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Try

                            ' Removes the line together with its component lines in the unit of
                            ' work.
                            ORDER.DOCLIGNE.SupprimeLigneEtComposant(UnitOfWork1, currentRow)

                            ' The line collection is filtered again to the printable lines of the
                            ' current header, then reloaded so the deleted rows disappear.
                            XpCollLigne.Criteria = CriteriaOperator.And(New BinaryOperator("dol_imprimer", True), New BinaryOperator("doe_code!Key", ocom.doe_code))

                            XpCollLigne.Reload()


                            GrvLigne.RefreshData()
                            GrdCtlLigne.RefreshDataSource()
                            ' Header totals are recalculated after deletion. The due dates are
                            ' recalculated too when billing mode is on.
                            If (Not IsNothing(ocom)) Then
                                ocom.majMontantHT(UnitOfWork1, False)

                                If globModeFacturation = True Then
                                    ocom.calculEcheance(UnitOfWork1)
                                End If
                            End If

                        Catch ex As Exception
                            LogMsg(ex)
                        End Try
                    End If
                End If
                ' Marking the click handled stops the grid's own removal, whether the user
                ' confirmed or not.
                e.Handled = True
            End If

        End If

    End Sub
#End Region
End Class
