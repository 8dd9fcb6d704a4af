' Builds the touch order screen's article picker and its ticket display. ActualiseTuiles walks a
' tile grid through three levels (family, sub-family, article), using m_tablerecherche as shared
' state that names the level currently shown; picking an article opens the XPaveTactil keypad and
' passes its input to AjoutLigne. TicketListBox rebuilds the ImageTicket list section by section,
' and TypeTraiteur writes one such section, tagging each line row with its dol_code.
' ImageTicket_DoubleClick reads that tag back to find the document line and reopens the matching
' edit dialog.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraLayout
Imports ZenvaLin.ORDER
Imports ZenvaLin.Ralnono
Imports ZenvaLin.Ralnono.Core

Partial Public Class XRUCommandeFicheTactileV3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Called on each tile click with the clicked tile's codes; only the argument matching the
    ''' current level is used. It rebuilds the tile columns and template from scratch, then advances
    ''' m_tablerecherche: FAMILLE shows sub-families and moves to SOUS-FAMILLE, SOUS-FAMILLE shows
    ''' articles and moves to ARTICLE, and ARTICLE records the article, goes back to families and
    ''' adds a ticket line.
    ''' </summary>
    Public Sub ActualiseTuiles(CodeFamille As Integer, codeSsFamille As Integer, codeArt As String)

        Dim critereFamille As BinaryOperator = Nothing
        Dim criteresousFamille As BinaryOperator = Nothing
        ' Removing every column and template element first means no column or tile element from
        ' the previous level carries over to the new data source.
        While TileVFamArticle.Columns.Count > 0
            TileVFamArticle.Columns.Remove(TileVFamArticle.Columns(0))
        End While
        TileVFamArticle.TileTemplate.Clear()
        Dim _GridColumnTemp As New GridColumn
        Dim _GridColumnTemp1 As New GridColumn

        Dim _GridColumnTemp3 As New GridColumn
        Dim _GridColumnTemp4 As New GridColumn
        ' When tile filtering is off, both criteria stay Nothing, and CriteriaOperator.And then
        ' keeps only its other operand.
        If oDossier.soc_AfficheTuile Then
            critereFamille = New BinaryOperator("fam_visibleTuile", True)
            criteresousFamille = New BinaryOperator("sfm_visibleTuile", True)
        End If

        ' Called before the level changes, so the find panel is set for the level about to be
        ' displayed (articles when leaving SOUS-FAMILLE).
        zoneRecherche(m_tablerecherche)

        Select Case m_tablerecherche
            Case "FAMILLE"
                XpCollSousFam.Criteria = CriteriaOperator.And(New BinaryOperator("fam_code!Key", CodeFamille), criteresousFamille)
                GrdCtlArticle.DataSource = XpCollSousFam


                _GridColumnTemp.FieldName = "sfm_designation"
                _GridColumnTemp = TileVFamArticle.Columns.ColumnByFieldName("sfm_designation")
                TileVFamArticle.Columns.Add(_GridColumnTemp)
                TileVFamArticle.TileTemplate.Add(New TileViewItemElement() With {.Column = _GridColumnTemp, .TextAlignment = TileItemContentAlignment.MiddleCenter})
                Me.TileVFamArticle.Appearance.ItemNormal.BackColor = Color.FromArgb(255, 192, 192)
                m_tablerecherche = "SOUS-FAMILLE"

            Case "SOUS-FAMILLE"

                ' Shows only the non-deleted articles of the clicked sub-family; the price and
                ' optional code columns built here are added after the Select.
                XpCollArticle.Criteria = CriteriaOperator.And(New BinaryOperator("sfm_code", codeSsFamille), New BinaryOperator("art_isSupp", False))
                GrdCtlArticle.DataSource = XpCollArticle

                _GridColumnTemp.FieldName = "art_libelle"
                _GridColumnTemp = TileVFamArticle.Columns.ColumnByFieldName("art_libelle")

                _GridColumnTemp3.FieldName = "art_prixVente"
                _GridColumnTemp3 = TileVFamArticle.Columns.ColumnByFieldName("art_prixVente")
                _GridColumnTemp3.DisplayFormat.FormatType = FormatType.Numeric
                _GridColumnTemp3.DisplayFormat.FormatString = "c2"

                ' The article code column is prepared only when filtering by article code is
                ' enabled, matching the find columns set in zoneRecherche.
                If oDossier.soc_filtreparCodeArt = True Then
                    _GridColumnTemp4.FieldName = "art_code"
                    _GridColumnTemp4 = TileVFamArticle.Columns.ColumnByFieldName("art_code")
                End If


                TileVFamArticle.Columns.Add(_GridColumnTemp)
                TileVFamArticle.TileTemplate.Add(New TileViewItemElement() With {.Column = _GridColumnTemp, .TextAlignment = TileItemContentAlignment.MiddleCenter})
                Me.TileVFamArticle.Appearance.ItemNormal.BackColor = Color.FromArgb(192, 192, 255)
                m_tablerecherche = "ARTICLE"

            Case "ARTICLE"
                ' The chosen article is shown in the code and label boxes and kept in m_codeArt
                ' before the tiles return to the family level.
                Dim oarticle As ARTICLE = UnitOfWork1.FindObject(Of ARTICLE)(New BinaryOperator("art_code", codeArt))
                TextCodeArt.Text = codeArt
                TextArticle.Text = oarticle.art_libelle
                m_codeArt = codeArt
                GrdCtlArticle.DataSource = XpCollFamille
                _GridColumnTemp.FieldName = "fam_libelle"
                _GridColumnTemp = TileVFamArticle.Columns.ColumnByFieldName("fam_libelle")
                TileVFamArticle.Columns.Add(_GridColumnTemp)
                TileVFamArticle.TileTemplate.Add(New TileViewItemElement() With {.Column = _GridColumnTemp, .TextAlignment = TileItemContentAlignment.MiddleCenter})
                Me.TileVFamArticle.Appearance.ItemNormal.BackColor = Color.FromArgb(255, 192, 128)
                m_tablerecherche = "FAMILLE"
                TileVFamArticle.RefreshData()
                ' Without a client, the tiles are already back at families but no line is added;
                ' the user must pick a client and click the article again.
                If String.IsNullOrEmpty(LkpClient.Text) Then
                    XtraMessageBox.Show("Le client n'est pas renseigné. Veuillez sélectionner un client. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    LkpClient.Focus()
                    LkpClient.SelectAll()
                    Exit Select
                End If
                ' Cleared so no ticket line double-clicked earlier stays current; the edit paths
                ' in ImageTicket_DoubleClick set it to the clicked line instead.
                m_ligneCode = 0
                Dim frmtactil As New XPaveTactil(codeArt)
                frmtactil.StartPosition = FormStartPosition.CenterScreen
                frmtactil.ShowDialog()

                ' The keypad's quantity, weight, comment, label, price, the value read from its
                ' m_atdCode field and portion count are passed to AjoutLigne once the dialog
                ' closes.
                AjoutLigne(codeArt, frmtactil.m_qteSaisie, frmtactil.m_poidsSaisie, frmtactil.m_commSaisie, frmtactil.m_libelleSaisie, frmtactil.m_prixVenteSaisie, frmtactil.m_atdCode, frmtactil.m_nbPortionSaisie)

        End Select

        ' Parsed as (m_tablerecherche = "ARTICLE") = True, so this holds only after the
        ' SOUS-FAMILLE branch ran, that is, when article tiles are shown. The price goes bottom
        ' right and the code, when enabled, top left.
        If m_tablerecherche = "ARTICLE" = True Then
            TileVFamArticle.Columns.Add(_GridColumnTemp3)
            If oDossier.soc_filtreparCodeArt Then
                TileVFamArticle.Columns.Add(_GridColumnTemp4)
                TileVFamArticle.TileTemplate.Add(New TileViewItemElement() With {.Column = _GridColumnTemp3, .TextAlignment = TileItemContentAlignment.BottomRight})
                TileVFamArticle.TileTemplate.Add(New TileViewItemElement() With {.Column = _GridColumnTemp4, .TextAlignment = TileItemContentAlignment.TopLeft})
            Else
                TileVFamArticle.TileTemplate.Add(New TileViewItemElement() With {.Column = _GridColumnTemp3, .TextAlignment = TileItemContentAlignment.BottomRight})
            End If
        End If

        TileVFamArticle.RefreshData()
    End Sub
    ''' <summary>
    ''' Acts only when filtering by article code is enabled; otherwise OptionsFind is left as it
    ''' was. The find panel is kept visible only while article tiles are shown, and searches both
    ''' label and code.
    ''' </summary>
    Public Sub zoneRecherche(TableRecherche As String)
        If oDossier.soc_filtreparCodeArt = True Then
            Select Case TableRecherche
                Case "FAMILLE"
                    TileVFamArticle.OptionsFind.AlwaysVisible = False
                Case "SOUS-FAMILLE"
                    TileVFamArticle.OptionsFind.AlwaysVisible = True
                    TileVFamArticle.OptionsFind.FindFilterColumns = "art_libelle;art_code"
                Case "ARTICLE"
                    TileVFamArticle.OptionsFind.AlwaysVisible = False
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Maps the double-clicked ticket row back to its document line through the row's Tag and opens
    ''' the editor that fits that line.
    ''' </summary>
    Private Sub ImageTicket_DoubleClick(sender As Object, e As EventArgs) Handles ImageTicket.DoubleClick
        Try
            Dim selection As String
            Dim marge As Integer = 1
            Dim codeligne As String
            Dim codeligneInt As Integer
            Dim mult As Integer
            ' Sign applied to the stored signed quantity: type 10 keeps it positive, while type 20
            ' and every other type negate it. For example, quantity 3 on a type 20 document gives
            ' dol_quantitesigne -3.
            Select Case m_typedoc
                Case 20
                    mult = -1
                Case 10
                    mult = 1
                Case Else
                    mult = -1
            End Select
            selection = ImageTicket.SelectedIndex.ToString

            ' Title, separator and header rows carry no Tag, so double-clicking them does nothing.
            ' A comment row carries its line's dol_code, so it opens the same line.
            If Not IsNothing(ImageTicket.Items(CInt(selection)).Tag) Then
                codeligne = ImageTicket.Items(CInt(selection)).Tag.ToString
                codeligneInt = CInt(ImageTicket.Items(CInt(selection)).Tag.ToString)
                ' Resets the shared collection to every line of the current document, components
                ' included, because a section builder may have left it filtered.
                XpCollLigne.Criteria = New BinaryOperator("doe_code!Key", m_code)

                For Each olignedoc As DOCLIGNE In XpCollLigne
                    If olignedoc.dol_code = codeligneInt Then
                        Dim oArticle As ARTICLE
                        m_codeArt = olignedoc.art_code.art_code
                        m_ligneCode = olignedoc.dol_code
                        ' A result here means the clicked line is a composed article.
                        oArticle = UnitOfWork1.FindObject(Of ARTICLE)(CriteriaOperator.And(New BinaryOperator("art_code", olignedoc.art_code.art_code), New BinaryOperator("art_type", "COMPOSE")))

                        If Not IsNothing(oArticle) Then
                            Try
                                waitForm.ShowWait(Me, String.Empty)
                                ' Composed articles sold by choice are edited through XRUMenuChoix
                                ' rather than the keypad.
                                If oArticle.art_venteChoix Then

                                    Dim choix As New XRUMenuChoix(olignedoc)
                                    choix.StartPosition = FormStartPosition.CenterScreen
                                    choix.ShowDialog()

                                    ' Reloads the line from the session before copying in the
                                    ' dialog's values, dropping any unsaved in-memory changes to
                                    ' it.
                                    UnitOfWork1.Reload(olignedoc)

                                    olignedoc.dol_quantite = choix.m_newQte
                                    olignedoc.dol_commentaire = choix.m_newComm
                                    olignedoc.dol_prixHT = choix.m_newPrixVente

                                    MajPrixTarifComposant(mult, olignedoc)

                                    ' The amount is recomputed from the price after
                                    ' MajPrixTarifComposant. For example, price 4.50 × quantity 2
                                    ' gives 9.00.
                                    olignedoc.dol_montantHT = olignedoc.dol_prixHT * olignedoc.dol_quantite
                                    olignedoc.dol_quantitesigne = mult * olignedoc.dol_quantite
                                    olignedoc.dol_qtePortion = choix.m_newNbportion
                                    olignedoc.dol_parCbPortion = choix.m_newPcb
                                    ' Committed before deleting or regenerating the components, so
                                    ' those operations work on the saved line.
                                    UnitOfWork1.CommitChanges()


                                    If choix.m_suppArticleCompose = True Then


                                        DOCLIGNE.SupprimeLigneEtComposant(UnitOfWork1, olignedoc)
                                    Else

                                        DOCLIGNE.GenereCompose(UnitOfWork1, oDossier, olignedoc, False)
                                    End If
                                    ' Redrawn because the components may have been removed or
                                    ' regenerated.
                                    TicketListBox()

                                Else

                                    waitForm.ShowWait(Me, String.Empty)
                                    Dim frmtactil As New XPaveTactil(m_codeArt, m_ligneCode)

                                    frmtactil.StartPosition = FormStartPosition.CenterScreen
                                    frmtactil.ShowDialog()

                                    AjoutLigne(m_codeArt, frmtactil.m_qteSaisie, frmtactil.m_poidsSaisie, frmtactil.m_commSaisie, frmtactil.m_libelleSaisie, frmtactil.m_prixVenteSaisie, frmtactil.m_atdCode, frmtactil.m_nbPortionSaisie)
                                    waitForm.CloseWait(Me)
                                End If
                                waitForm.CloseWait(Me)
                            Catch ex As Exception
                                waitForm.CloseWait(Me)
                                Messaging.LogMsg(ex)
                            End Try
                            Exit For
                        ElseIf olignedoc.dol_niveaucomposant > 0 Then
                            Dim ligneCompose As DOCLIGNE
                            ligneCompose = UnitOfWork1.FindObject(Of DOCLIGNE)(New BinaryOperator("dol_code", olignedoc.dol_codeligne_compose))

                            If Not IsNothing(ligneCompose) Then
                                If Not IsNothing(ligneCompose.art_code) Then
                                    oArticle = UnitOfWork1.FindObject(Of ARTICLE)(New BinaryOperator("art_code", ligneCompose.art_code.art_code))
                                    If Not IsNothing(oArticle) Then
                                        If oArticle.art_venteChoix Then
                                            XtraMessageBox.Show("Pour la modification d'un composant. Veuillez double cliquez sur le composé", "Modification", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        Else

                                            waitForm.ShowWait(Me, String.Empty)
                                            ' m_codeArt and m_ligneCode hold the component's own
                                            ' article and line, so the keypad edits the component
                                            ' and not the parent.
                                            Dim frmtactil As New XPaveTactil(m_codeArt, m_ligneCode)

                                            frmtactil.StartPosition = FormStartPosition.CenterScreen
                                            frmtactil.ShowDialog()

                                            AjoutLigne(m_codeArt, frmtactil.m_qteSaisie, frmtactil.m_poidsSaisie, frmtactil.m_commSaisie, frmtactil.m_libelleSaisie, frmtactil.m_prixVenteSaisie, frmtactil.m_atdCode, frmtactil.m_nbPortionSaisie)
                                            waitForm.CloseWait(Me)
                                        End If

                                    End If
                                End If
                            End If
                            Exit For
                        Else
                            ' An ordinary line: the keypad opens preloaded with this line's code,
                            ' and AjoutLigne receives the edited values.
                            waitForm.ShowWait(Me, String.Empty)
                            Dim frmtactil As New XPaveTactil(m_codeArt, m_ligneCode)

                            frmtactil.StartPosition = FormStartPosition.CenterScreen
                            frmtactil.ShowDialog()

                            AjoutLigne(m_codeArt, frmtactil.m_qteSaisie, frmtactil.m_poidsSaisie, frmtactil.m_commSaisie, frmtactil.m_libelleSaisie, frmtactil.m_prixVenteSaisie, frmtactil.m_atdCode, frmtactil.m_nbPortionSaisie)
                            waitForm.CloseWait(Me)
                            Exit For
                        End If
                    End If
                    marge += 1

                Next


                ' After any edit, the order's HT total is recalculated, and in billing mode its
                ' due dates too.
                If Not IsNothing(ocom) Then
                    ocom.majMontantHT(UnitOfWork1, False)
                    If globModeFacturation Then
                        ocom.calculEcheance(UnitOfWork1)
                    End If
                End If

            End If
        Catch ex As Exception
            waitForm.CloseWait(Me)
            Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rows are first copied into a separate list, because removing them while looping over Items
    ''' would change the collection being looped over.
    ''' </summary>
    Public Sub SuppressionTicket()
        Dim ImageContenu As New ArrayList
        Dim i As Integer
        For i = 0 To ImageTicket.ItemCount - 1
            ImageContenu.Add(ImageTicket.Items(i))
        Next
        For Each ligneContenu In ImageContenu
            ImageTicket.Items.Remove(ligneContenu)
        Next
    End Sub

    ''' <summary>
    ''' Clears the ticket and rebuilds it: a title row, then each section in the fixed order of the
    ''' calls below, so reordering the calls reorders the ticket.
    ''' </summary>
    Public Sub TicketListBox()
        Dim milieu As String = ""
        Dim milieuCom As String = ""
        Dim milieuPoids As String = ""
        Dim total As String
        Dim totalSousTotal, totalTraiteur, totalGarniture, totalPoids, totalSpes, totalstandard As Decimal
        Dim nbArticleTraiteur, nbArticlePoids, nbArticleCompose, nbArticleSpecial, nbArticleStandard, nbArticleTotal As Integer

        Dim priorite As Integer
        Dim objet As String
        Dim indImage As Integer = 0
        Dim indText As Integer = 0
        SuppressionTicket()

        ' Types 10 and 20 are titled as tickets; any other type is titled as a quote.
        If m_typedoc = 10 Or m_typedoc = 20 Then
            objet = "Ticket N° " & doe_pieceTextEdit.Text
        Else
            objet = "Devis N° " & doe_pieceTextEdit.Text
        End If

        ImageTicket.Items.Add(objet)

        TypeTraiteur(doe_pieceTextEdit.Text)
        TypePoids(doe_pieceTextEdit.Text)
        TypeCompose(doe_pieceTextEdit.Text)
        TypeSpecial(doe_pieceTextEdit.Text)
        TypeStandard(doe_pieceTextEdit.Text)
        TypeDivers(doe_pieceTextEdit.Text)
        CalculLigne(doe_pieceTextEdit.Text)


    End Sub

    ''' <summary>
    ''' Writes the section for top-level lines whose article type equals the company's soc_type. It
    ''' returns True when done or when there are no such lines, and False on any exception, leaving
    ''' the rows already added in place.
    ''' </summary>
    Private Function TypeTraiteur(piece As String) As Boolean
        Try
            Dim nbArticleTraiteur As Integer = 0
            Dim nbArticleTraiteur_ As Integer = 0
            Dim total As Decimal
            Dim longueur As Integer
            Dim milieu As String
            Dim milieuNeutre As String = ""
            Dim milieuCom As String = ""
            Dim milieuCom_ As String = ""
            Dim texteentete As String = ""
            Dim totalcolonnes As String = ""
            Dim decimalFormat As String = "n0"
            Dim texteEspace As String = "   "
            Dim totalSousTotal As Decimal = 0
            Dim indexImageTraite As Integer = 0
            Dim indexCommenTraite As Integer = 0
            Dim decimaux As String
            ' Quantity format follows the company's decimal setting; for example, soc_nbreDecimal
            ' 3 gives "n3". Prices and amounts always use two decimals.
            decimaux = "n" & oDossier.soc_nbreDecimal
            XpCollLigne.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code!Key", m_code),
                                     New BinaryOperator("art_code.art_type", oDossier.soc_type),
                                     New BinaryOperator("dol_niveaucomposant", 0))

            ' With no matching lines, nothing is written, not even the section title.
            If XpCollLigne.Count > 0 Then
                ImageTicket.Items.Add(separatorTrait)
                ImageTicket.Items.Add(oDossier.soc_type)
                ImageTicket.Items.Add("")

                ' Column header: designation padded to 31 characters, then quantity, unit price
                ' and amount, each right-aligned in 7 characters with space gaps, to sit above the
                ' data rows.
                totalcolonnes = "Désignation".PadRight(31, " ") & texteEspace.PadLeft(4, " ") & "Qte".PadLeft(7, " ") & texteEspace.PadLeft(3, " ") & "PU".PadLeft(7, " ") & texteEspace.PadLeft(5, " ") & "Montant".PadLeft(7, " ")
                ImageTicket.Items.Add(totalcolonnes)
                ImageTicket.Items.Add(separatorTrait)

                For Each olignedoc As DOCLIGNE In XpCollLigne
                    ' Type 10 adds article purchase price × quantity to the subtotal (for example,
                    ' 2.50 × 4 = 10.00), while each row still shows the line's stored HT amount.
                    ' Other types sum dol_montantHT.
                    If m_typedoc = 10 Then
                        total = olignedoc.art_code.art_prixAchat * olignedoc.dol_quantite
                        milieu = olignedoc.dol_designation
                        ' The weight prefix is added before truncation, so it counts toward the
                        ' 30-character limit.
                        If m_voirPoidsSurStandard = True Then
                            milieu = olignedoc.dol_qtepoids.ToString("n0") + " - " + milieu
                        End If
                        longueur = Len(milieu)
                        ' Keeps the designation within its 31-character column: a 35-character
                        ' text becomes its first 28 characters plus "...", 31 in all.
                        If longueur > 30 Then
                            milieu = Mid(milieu, 1, 28)
                            milieu = milieu & "..."
                        End If
                        ' Component rows put the quantity first, followed by " * " and the
                        ' designation, instead of placing the quantity in its own column.
                        If olignedoc.dol_niveaucomposant <> 0 Then
                            milieuNeutre = olignedoc.dol_quantite.ToString(decimaux).PadLeft(7, " ") & " * " & milieu.PadRight(31, " ")
                            milieuNeutre = milieuNeutre & texteEspace.PadLeft(6, " ") & olignedoc.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            milieuNeutre = milieuNeutre & texteEspace.PadLeft(4, " ") & olignedoc.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            If olignedoc.art_code.art_estAllergene Then
                                ' Allergen articles get image 0 of the list's images beside their
                                ' row.
                                indexImageTraite = ImageTicket.Items.Add(milieuNeutre, 0)
                            Else
                                indexImageTraite = ImageTicket.Items.Add(milieuNeutre)
                            End If
                            ' The Tag holding dol_code is what ImageTicket_DoubleClick uses to
                            ' find the line again.
                            ImageTicket.Items(indexImageTraite).Tag = olignedoc.dol_code
                            If Not String.IsNullOrEmpty(olignedoc.dol_commentaire) Then
                                milieuCom = "     COMMENTAIRE : " & olignedoc.dol_commentaire
                                ' The prefix alone is 19 characters, so padding to 26 only affects
                                ' comments under 7 characters; longer ones are left as they are.
                                milieuCom_ = milieuCom.PadRight(26, " ")
                                indexCommenTraite = ImageTicket.Items.Add(milieuCom_)
                                ImageTicket.Items(indexCommenTraite).Tag = olignedoc.dol_code
                            End If
                        Else
                            milieuNeutre = milieu.PadRight(31, " ") & texteEspace.PadLeft(5, " ") & olignedoc.dol_quantite.ToString(decimaux).PadLeft(7, " ")
                            milieuNeutre = milieuNeutre & texteEspace.PadLeft(4, " ") & olignedoc.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            milieuNeutre = milieuNeutre & texteEspace.PadLeft(4, " ") & olignedoc.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            If olignedoc.art_code.art_estAllergene Then
                                indexImageTraite = ImageTicket.Items.Add(milieuNeutre, 0)
                            Else
                                indexImageTraite = ImageTicket.Items.Add(milieuNeutre)
                            End If
                            ImageTicket.Items(indexImageTraite).Tag = olignedoc.dol_code
                            If Not String.IsNullOrEmpty(olignedoc.dol_commentaire) Then
                                milieuCom = "     COMMENTAIRE : " & olignedoc.dol_commentaire
                                milieuCom_ = milieuCom.PadRight(26, " ")
                                indexCommenTraite = ImageTicket.Items.Add(milieuCom_)
                                ImageTicket.Items(indexCommenTraite).Tag = olignedoc.dol_code

                            End If
                        End If
                        nbArticleTraiteur_ += 1
                        nbArticleTraiteur = nbArticleTraiteur_
                        totalSousTotal = totalSousTotal + total
                    Else
                        ' Same layout as the type 10 branch, but without the weight prefix.
                        longueur = Len(olignedoc.dol_designation)
                        If longueur > 30 Then
                            milieu = Mid(olignedoc.dol_designation, 1, 28)
                            milieu = milieu & "..."
                        Else
                            milieu = olignedoc.dol_designation
                        End If

                        If olignedoc.dol_niveaucomposant <> 0 Then
                            milieuNeutre = olignedoc.dol_quantite.ToString(decimaux).PadLeft(7, " ") & " * " & milieu.PadRight(31, " ")
                            milieuNeutre = milieuNeutre & texteEspace.PadLeft(6, " ") & olignedoc.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            milieuNeutre = milieuNeutre & texteEspace.PadLeft(4, " ") & olignedoc.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            If olignedoc.art_code.art_estAllergene Then
                                indexImageTraite = ImageTicket.Items.Add(milieuNeutre, 0)
                            Else
                                indexImageTraite = ImageTicket.Items.Add(milieuNeutre)
                            End If
                            ImageTicket.Items(indexImageTraite).Tag = olignedoc.dol_code

                            If Not String.IsNullOrEmpty(olignedoc.dol_commentaire) Then
                                milieuCom = "     COMMENTAIRE : " & olignedoc.dol_commentaire
                                milieuCom_ = milieuCom.PadRight(26, " ")
                                indexCommenTraite = ImageTicket.Items.Add(milieuCom_)
                                ImageTicket.Items(indexCommenTraite).Tag = olignedoc.dol_code

                            End If
                        Else
                            milieuNeutre = milieu.PadRight(31, " ") & texteEspace.PadLeft(5, " ") & olignedoc.dol_quantite.ToString(decimaux).PadLeft(7, " ")
                            milieuNeutre = milieuNeutre & texteEspace.PadLeft(4, " ") & olignedoc.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            milieuNeutre = milieuNeutre & texteEspace.PadLeft(4, " ") & olignedoc.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            If olignedoc.art_code.art_estAllergene Then
                                indexImageTraite = ImageTicket.Items.Add(milieuNeutre, 0)
                            Else
                                indexImageTraite = ImageTicket.Items.Add(milieuNeutre)
                            End If
                            ImageTicket.Items(indexImageTraite).Tag = olignedoc.dol_code

                            If Not String.IsNullOrEmpty(olignedoc.dol_commentaire) Then
                                milieuCom = "     COMMENTAIRE : " & olignedoc.dol_commentaire
                                milieuCom_ = milieuCom.PadRight(26, " ")
                                indexCommenTraite = ImageTicket.Items.Add(milieuCom_)
                                ImageTicket.Items(indexCommenTraite).Tag = olignedoc.dol_code

                            End If

                        End If
                        nbArticleTraiteur_ += 1
                        nbArticleTraiteur = nbArticleTraiteur_
                        ' Non-type-10 documents sum the stored line amounts, matching the amounts
                        ' shown in the rows.
                        totalSousTotal = totalSousTotal + olignedoc.dol_montantHT
                    End If


                Next
                ImageTicket.Items.Add(separatorEspace)
                ' The subtotal label is padded to 26 characters and the currency-formatted total
                ' is right-aligned in 40, so it lines up near the amount column.
                texteentete = "     Sous Total".PadRight(26, " ")
                texteentete &= " " & totalSousTotal.ToString("c2").PadLeft(40, " ")
                ImageTicket.Items.Add(texteentete)

            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
