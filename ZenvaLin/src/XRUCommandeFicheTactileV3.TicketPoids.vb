' Builds the weight and composed-article sections of a fixed-width text ticket in the ImageTicket
' list. It reads the document's lines through the form's XPO collections. Each section is added
' only when the document has matching lines: a separator, a title, a column header, one padded row
' per line with an optional comment row, then a subtotal. Both functions set the shared
' XpCollLigne's Criteria, so the filter set by whichever runs last stays on the collection. They
' depend on form state set beforehand (m_code, m_typedoc, oDossier, doe_pieceTextEdit.Text and the
' separator fields). They report failure only through their Boolean result.
Imports LumisCore.GuiCoreHelper

Imports LumisCore
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports System.Linq
Imports DevExpress.Printing
Imports System.Printing
Imports DevExpress.Data.Filtering
Imports ZenvaLin.ORDER
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports ZenvaLin.Helper.OrderHelper
Imports ZenvaLin.Helper.ComptaHelper
Imports ZenvaLin.Helper.GeneralHelper
Imports ZenvaLin.Helper.ExportHelper
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer.Native
Imports DevExpress.Utils.CommonDialogs.Internal
Imports System.Web.UI.WebControls
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraReports.Parameters
Imports ZenvaLin.Helper.GoogleHelper
Imports DevExpress.Charts.Native
Imports DevExpress.XtraSpreadsheet.Model

Partial Class XRUCommandeFicheTactileV3
    Inherits DevExpress.XtraEditors.XtraForm



    ''' <summary>
    ''' Adds the *** POIDS *** section for top-level lines (dol_niveaucomposant = 0) of document
    ''' m_code whose article type is POIDS. For document type 10 the subtotal sums purchase price
    ''' times quantity; for other types it sums the lines' dol_montantHT. Returns True when done or
    ''' when nothing matches, and False on any exception.
    ''' </summary>
    Private Function TypePoids(piece As String) As Boolean
        Try
            Dim j As Integer = 0

            Dim i As Integer = 0
            Dim TotalGenereMontantHTPage As Decimal = 0
            Dim TailleNomArticle As Integer
            Dim NomArticle As String
            Dim ligneArticle As String = ""
            Dim lignesoustotal As String = ""
            Dim entete As String = ""
            Dim ST As Decimal = 0

            Dim index As Integer = 0
            Dim indexcommentaire As Integer = 0

            Dim lignesCommentaire As String = ""
            Dim currentCommentaire As String = ""

            Dim s As String = "n0"
            Dim Separator As String = "   "
            Dim vLigneQuantite As String = ""

            ' The quantity format follows the company's decimal count: soc_nbreDecimal 3 gives
            ' "n3", so 2.5 prints as 2.500, with separators from the current culture.
            s = "n" & CStr(oDossier.soc_nbreDecimal)

            ' Replaces any earlier filter on the shared XpCollLigne; "doe_code!Key" compares the
            ' key of the referenced header with m_code.
            XpCollLigne.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code!Key", m_code),
             New BinaryOperator("art_code.art_type", "POIDS"), New BinaryOperator("dol_niveaucomposant", 0))
            ' When no line matches, nothing is added, not even the title or header.
            If XpCollLigne.Count > 0 Then
                ImageTicket.Items.Add(separatorTrait)
                ImageTicket.Items.Add("*** POIDS ***")
                If m_gestionPoidsCalculMontant = True Then
                    ' Separator is three spaces, so PadLeft(2) leaves it at three while PadLeft(4)
                    ' and PadLeft(5) widen it to four and five. "Qté * Poids" is already longer
                    ' than 7 characters, so PadLeft(7) leaves it unchanged.
                    entete = "Désignation".PadRight(31, " ") & Separator.PadLeft(2, " ") & "Qté * Poids".PadLeft(7, " ") & Separator.PadLeft(4, " ") & "PU".PadLeft(4, " ") & Separator.PadLeft(5, " ") & "Montant".PadLeft(7, " ")
                Else
                    ' Plain-quantity header: a 31-character name column, then quantity, unit price
                    ' and amount columns of width 7.
                    entete = "Désignation".PadRight(31, " ") & Separator.PadLeft(4, " ") & "Qte".PadLeft(7, " ") & Separator.PadLeft(3, " ") & "PU".PadLeft(7, " ") & Separator.PadLeft(5, " ") & "Montant".PadLeft(7, " ")
                End If
                ImageTicket.Items.Add(entete)
                ImageTicket.Items.Add(separatorTraitPointille)
                For Each ligne As ORDER.DOCLIGNE In XpCollLigne
                    ' Weight-mode quantity text, for example quantity 3 and weight 1.25 with
                    ' soc_nbreDecimal 2 give "3*1.25". PadLeft never truncates, so longer values
                    ' push the later columns to the right.
                    vLigneQuantite = ligne.dol_quantite.ToString("n0") & "*" & ligne.dol_qtepoids.ToString(s)
                    ' For document type 10 the subtotal uses the article's purchase price times
                    ' quantity (ST). The printed row still shows the line's own dol_prixHT and
                    ' dol_montantHT.
                    If m_typedoc = 10 Then
                        ST = ligne.art_code.art_prixAchat * ligne.dol_quantite
                        TailleNomArticle = Len(ligne.dol_designation)
                        ' Long names are cut to fit the 31-character column: a 40-character
                        ' designation becomes its first 28 characters plus "...", exactly 31.
                        ' Names of up to 30 characters are kept as they are and padded.
                        If TailleNomArticle > 30 Then
                            NomArticle = Mid(ligne.dol_designation, 1, 28)
                            NomArticle = NomArticle & "..."
                        Else
                            NomArticle = ligne.dol_designation
                        End If
                        ' Component rows (non-zero level) start with the quantity and " * " before
                        ' the name. A six-space gap takes the place of the quantity column before
                        ' the price.
                        If ligne.dol_niveaucomposant <> 0 Then
                            ligneArticle = ligne.dol_quantite.ToString(s).PadLeft(7, " ") & " * " & NomArticle.PadRight(31, " ")
                            ligneArticle = ligneArticle & Separator.PadLeft(6, " ") & ligne.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_montantHT.ToString("n2").PadLeft(7, " ")

                            ' Allergen articles are added with the extra argument 0 as the item's
                            ' image index. Add returns the new item's position, which is used next
                            ' to set its Tag.
                            If ligne.art_code.art_estAllergene Then
                                j = ImageTicket.Items.Add(ligneArticle, 0)
                            Else
                                j = ImageTicket.Items.Add(ligneArticle)
                            End If
                            ' Each article row and its comment row carry the line's dol_code in
                            ' Tag, so any ticket row can be mapped back to its document line.
                            ImageTicket.Items(j).Tag = ligne.dol_code
                            If Not String.IsNullOrEmpty(ligne.dol_commentaire) Then
                                ' The comment goes on its own row after the article. The
                                ' 19-character prefix means PadRight(26) pads only comments
                                ' shorter than seven characters.
                                currentCommentaire = "     COMMENTAIRE : " & ligne.dol_commentaire
                                lignesCommentaire = currentCommentaire.PadRight(26, " ")
                                indexcommentaire = ImageTicket.Items.Add(lignesCommentaire)
                                ImageTicket.Items(indexcommentaire).Tag = ligne.dol_code
                            End If
                        Else
                            ' When m_gestionPoidsCalculMontant is set, the quantity column shows
                            ' count*weight (vLigneQuantite); otherwise it shows dol_quantite in
                            ' the company format.
                            If m_gestionPoidsCalculMontant = True Then
                                ligneArticle = NomArticle.PadRight(31, " ") & Separator.PadLeft(5, " ") & vLigneQuantite.PadLeft(7, " ")
                                ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_prixHT.ToString("n2").PadLeft(7, " ")
                                ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            Else
                                ligneArticle = NomArticle.PadRight(31, " ") & Separator.PadLeft(5, " ") & ligne.dol_quantite.ToString(s).PadLeft(7, " ")
                                ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_prixHT.ToString("n2").PadLeft(7, " ")
                                ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            End If

                            If ligne.art_code.art_estAllergene Then
                                j = ImageTicket.Items.Add(ligneArticle, 0)
                            Else
                                j = ImageTicket.Items.Add(ligneArticle)
                            End If
                            ImageTicket.Items(j).Tag = ligne.dol_code
                            If Not String.IsNullOrEmpty(ligne.dol_commentaire) Then
                                currentCommentaire = "     COMMENTAIRE : " & ligne.dol_commentaire
                                lignesCommentaire = currentCommentaire.PadRight(26, " ")
                                indexcommentaire = ImageTicket.Items.Add(lignesCommentaire)
                                ImageTicket.Items(indexcommentaire).Tag = ligne.dol_code
                            End If
                        End If

                        i = i + 1
                        index = i
                        ' For document type 10 the purchase-based amount is accumulated here, not
                        ' dol_montantHT.
                        TotalGenereMontantHTPage = TotalGenereMontantHTPage + ST
                    Else
                        ' Same layout as the type-10 branch; only the subtotal source differs.
                        TailleNomArticle = Len(ligne.dol_designation)
                        If TailleNomArticle > 30 Then
                            NomArticle = Mid(ligne.dol_designation, 1, 28)
                            NomArticle = NomArticle & "..."
                        Else
                            NomArticle = ligne.dol_designation
                        End If
                        If ligne.dol_niveaucomposant <> 0 Then
                            ligneArticle = ligne.dol_quantite.ToString(s).PadLeft(7, " ") & " * " & NomArticle.PadRight(31, " ")
                            ligneArticle = ligneArticle & Separator.PadLeft(6, " ") & ligne.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_montantHT.ToString("n2").PadLeft(7, " ")

                            If ligne.art_code.art_estAllergene Then
                                j = ImageTicket.Items.Add(ligneArticle, 0)
                            Else
                                j = ImageTicket.Items.Add(ligneArticle)
                            End If
                            ImageTicket.Items(j).Tag = ligne.dol_code
                            If Not String.IsNullOrEmpty(ligne.dol_commentaire) Then
                                currentCommentaire = "     COMMENTAIRE : " & ligne.dol_commentaire
                                lignesCommentaire = currentCommentaire.PadRight(26, " ")
                                indexcommentaire = ImageTicket.Items.Add(lignesCommentaire)
                                ImageTicket.Items(indexcommentaire).Tag = ligne.dol_code
                            End If
                        Else
                            If m_gestionPoidsCalculMontant = True Then
                                ligneArticle = NomArticle.PadRight(31, " ") & Separator.PadLeft(5, " ") & vLigneQuantite.PadLeft(7, " ")
                                ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_prixHT.ToString("n2").PadLeft(7, " ")
                                ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            Else
                                ligneArticle = NomArticle.PadRight(31, " ") & Separator.PadLeft(5, " ") & ligne.dol_quantite.ToString(s).PadLeft(7, " ")
                                ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_prixHT.ToString("n2").PadLeft(7, " ")
                                ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            End If

                            If ligne.art_code.art_estAllergene Then
                                j = ImageTicket.Items.Add(ligneArticle, 0)
                            Else
                                j = ImageTicket.Items.Add(ligneArticle)
                            End If
                            ImageTicket.Items(j).Tag = ligne.dol_code
                            If Not String.IsNullOrEmpty(ligne.dol_commentaire) Then
                                currentCommentaire = "     COMMENTAIRE : " & ligne.dol_commentaire
                                lignesCommentaire = currentCommentaire.PadRight(26, " ")
                                indexcommentaire = ImageTicket.Items.Add(lignesCommentaire)
                                ImageTicket.Items(indexcommentaire).Tag = ligne.dol_code
                            End If
                        End If

                        i = i + 1
                        index = i
                        ' Outside document type 10 the subtotal is the sum of the printed line
                        ' amounts.
                        TotalGenereMontantHTPage = TotalGenereMontantHTPage + ligne.dol_montantHT
                    End If


                Next

                ImageTicket.Items.Add(separatorEspace)
                ' Subtotal row: the label padded to 26 characters, a space, then the total as
                ' two-decimal currency right-aligned in 40, so 67 characters in all.
                lignesoustotal = "     Sous Total".PadRight(26, " ")
                lignesoustotal = lignesoustotal & " " & TotalGenereMontantHTPage.ToString("c2").PadLeft(40, " ")
                ImageTicket.Items.Add(lignesoustotal)

            End If
            ' Also reached when no POIDS line matches; in that case the ticket is unchanged.
            Return True
        Catch ex As Exception
            ' Any exception ends the section early. Rows already added stay in ImageTicket, and
            ' the caller only sees False.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Adds the *** COMPOSE *** section when the piece number in doe_pieceTextEdit has at least one
    ''' COMPOSE line, then walks every line of document m_code. Head lines of composed articles
    ''' print as full rows and feed the subtotal. Printable component lines print as "quantity *
    ''' name" rows. Returns True when done or when there is no composed article, and False on any
    ''' exception.
    ''' </summary>
    Private Function TypeCompose(piece As String) As Boolean
        ' Declared outside Try so the Catch block can dispose it.
        Dim xpCollLigneCompose As XPCollection(Of ORDER.DOCLIGNE) = Nothing
        Try

            Dim j As Integer = 0
            Dim i As Integer = 0
            Dim TotalGenereMontantHTPage As Decimal = 0
            Dim TailleNomArticle As Integer
            Dim NomArticle As String
            Dim ligneArticle As String = ""
            Dim lignesoustotal As String = ""
            Dim entete As String = ""
            Dim ST As Decimal = 0

            Dim index As Integer = 0
            Dim indexcommentaire As Integer = 0

            Dim lignesCommentaire As String = ""
            Dim currentCommentaire As String = ""
            ' A temporary collection on UnitOfWork1, used only to test whether a composed article
            ' exists. It is disposed on both the success and the failure path.
            xpCollLigneCompose = New XPCollection(Of ORDER.DOCLIGNE)(UnitOfWork1)
            Dim s As String = "n0"
            Dim Separator As String = "   "

            s = "n" & CStr(oDossier.soc_nbreDecimal)

            ' The existence test uses the piece number shown in doe_pieceTextEdit, while the rows
            ' printed below are selected by m_code.
            xpCollLigneCompose.Criteria = CriteriaOperator.And(New BinaryOperator("doe_piece", doe_pieceTextEdit.Text),
                                                                  New BinaryOperator("art_code.art_type", "COMPOSE"))
            If xpCollLigneCompose.Count > 0 Then
                ImageTicket.Items.Add(separatorTrait)
                ImageTicket.Items.Add("*** COMPOSE ***")
                ' Same column layout as the plain-quantity POIDS header.
                entete = "Désignation".PadRight(31, " ") & Separator.PadLeft(4, " ") & "Qte".PadLeft(7, " ") & Separator.PadLeft(3, " ") & "PU".PadLeft(7, " ") & Separator.PadLeft(5, " ") & "Montant".PadLeft(7, " ")
                ImageTicket.Items.Add(entete)
                ImageTicket.Items.Add(separatorTraitPointille)
                ' Sets the shared XpCollLigne filter to all lines of document m_code, replacing
                ' the POIDS filter that TypePoids may have left. Lines of every type are visited
                ' and sorted out inside the loop.
                XpCollLigne.Criteria = New BinaryOperator("doe_code!Key", m_code)
                For Each ligne As ORDER.DOCLIGNE In XpCollLigne
                    ' The component level, passed below as the second argument for non-allergen
                    ' component rows outside document type 10.
                    Dim niveauCompose As Integer = ligne.dol_niveaucomposant

                    If m_typedoc = 10 Then
                        ' ST is computed only when the line has an article, and it does not enter
                        ' this section's subtotal.
                        If Not IsNothing(ligne.art_code) Then ST = ligne.art_code.art_prixAchat * ligne.dol_quantite
                        TailleNomArticle = Len(ligne.dol_designation)
                        If TailleNomArticle > 30 Then
                            NomArticle = Mid(ligne.dol_designation, 1, 28)
                            NomArticle = NomArticle & "..."
                        Else
                            NomArticle = ligne.dol_designation
                        End If
                        ' Only head lines of composed articles (dol_codeligne_compose = 0) are
                        ' printed as main rows and counted in the subtotal. Lines without an
                        ' article are skipped here.
                        If Not IsNothing(ligne.art_code) AndAlso ligne.art_code.art_type = "COMPOSE" And ligne.dol_codeligne_compose = 0 Then
                            ligneArticle = NomArticle.PadRight(31, " ") & Separator.PadLeft(5, " ") & ligne.dol_quantite.ToString(s).PadLeft(7, " ")
                            ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            If ligne.art_code.art_estAllergene Then
                                j = ImageTicket.Items.Add(ligneArticle, 0)
                            Else
                                j = ImageTicket.Items.Add(ligneArticle)
                            End If
                            ImageTicket.Items(j).Tag = ligne.dol_code
                            If Not String.IsNullOrEmpty(ligne.dol_commentaire) Then
                                currentCommentaire = "     COMMENTAIRE : " & ligne.dol_commentaire
                                lignesCommentaire = currentCommentaire.PadRight(26, " ")
                                indexcommentaire = ImageTicket.Items.Add(lignesCommentaire)
                                ImageTicket.Items(indexcommentaire).Tag = ligne.dol_code
                            End If
                            ' Only head lines add to the subtotal; component amounts are printed
                            ' but not summed, so each composed article contributes its head line's
                            ' dol_montantHT.
                            TotalGenereMontantHTPage = TotalGenereMontantHTPage + ligne.dol_montantHT
                        End If
                        ' Component lines (non-zero level) print only when dol_imprimer is set,
                        ' whatever their article type.
                        If ligne.dol_niveaucomposant <> 0 And ligne.dol_imprimer Then
                            ' Weighed components show dol_qtepoids before the name; other
                            ' components show dol_quantite, both in the company format. For
                            ' example, weight 0.35 with soc_nbreDecimal 2 prints "   0.35 * "
                            ' followed by the padded name.
                            If ligne.art_code.art_type = "POIDS" Then
                                ligneArticle = ligne.dol_qtepoids.ToString(s).PadLeft(7, " ") & " * " & NomArticle.PadRight(31, " ")
                            Else
                                ligneArticle = ligne.dol_quantite.ToString(s).PadLeft(7, " ") & " * " & NomArticle.PadRight(31, " ")
                            End If

                            ' The component prefix is 7 + 3 + 31 = 41 characters, and the
                            ' six-space gap brings the price to column 47. Head rows reach the
                            ' same column (31 + 5 + 7 + 4), so prices and amounts line up.
                            ligneArticle = ligneArticle & Separator.PadLeft(6, " ") & ligne.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_montantHT.ToString("n2").PadLeft(7, " ")

                            If ligne.art_code.art_estAllergene Then
                                j = ImageTicket.Items.Add(ligneArticle, 0)
                            Else
                                j = ImageTicket.Items.Add(ligneArticle)
                            End If
                            ImageTicket.Items(j).Tag = ligne.dol_code
                            If Not String.IsNullOrEmpty(ligne.dol_commentaire) Then
                                currentCommentaire = "     COMMENTAIRE : " & ligne.dol_commentaire
                                lignesCommentaire = currentCommentaire.PadRight(26, " ")
                                indexcommentaire = ImageTicket.Items.Add(lignesCommentaire)
                                ImageTicket.Items(indexcommentaire).Tag = ligne.dol_code
                            End If
                        End If
                    Else
                        ' Same name truncation as above. Here the article is checked for Nothing
                        ' before its type is read for head rows.
                        TailleNomArticle = Len(ligne.dol_designation)
                        If TailleNomArticle > 30 Then
                            NomArticle = Mid(ligne.dol_designation, 1, 28)
                            NomArticle = NomArticle & "..."
                        Else
                            NomArticle = ligne.dol_designation
                        End If
                        If Not IsNothing(ligne.art_code) Then
                            If ligne.art_code.art_type = "COMPOSE" And ligne.dol_codeligne_compose = 0 Then
                                If ligne.art_code.art_type = "POIDS" Then
                                    ligneArticle = NomArticle.PadRight(31, " ") & Separator.PadLeft(5, " ") & ligne.dol_qtepoids.ToString(s).PadLeft(7, " ")
                                Else
                                    ligneArticle = NomArticle.PadRight(31, " ") & Separator.PadLeft(5, " ") & ligne.dol_quantite.ToString(s).PadLeft(7, " ")
                                End If
                                ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_prixHT.ToString("n2").PadLeft(7, " ")
                                ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_montantHT.ToString("n2").PadLeft(7, " ")
                                If ligne.art_code.art_estAllergene Then
                                    j = ImageTicket.Items.Add(ligneArticle, 0)
                                Else
                                    j = ImageTicket.Items.Add(ligneArticle)
                                End If
                                ImageTicket.Items(j).Tag = ligne.dol_code
                                If Not String.IsNullOrEmpty(ligne.dol_commentaire) Then
                                    currentCommentaire = "     COMMENTAIRE : " & ligne.dol_commentaire
                                    lignesCommentaire = currentCommentaire.PadRight(26, " ")
                                    indexcommentaire = ImageTicket.Items.Add(lignesCommentaire)
                                    ImageTicket.Items(indexcommentaire).Tag = ligne.dol_code
                                End If
                                ' As in the type-10 branch, only head lines of composed articles
                                ' add to the subtotal.
                                TotalGenereMontantHTPage = TotalGenereMontantHTPage + ligne.dol_montantHT
                            End If
                        End If
                        ' Same printing rule for components: non-zero level and dol_imprimer set.
                        If ligne.dol_niveaucomposant <> 0 And ligne.dol_imprimer Then
                            If ligne.art_code.art_type = "POIDS" Then
                                ligneArticle = ligne.dol_qtepoids.ToString(s).PadLeft(7, " ") & " * " & NomArticle.PadRight(31, " ")
                            Else
                                ligneArticle = ligne.dol_quantite.ToString(s).PadLeft(7, " ") & " * " & NomArticle.PadRight(31, " ")
                            End If

                            ligneArticle = ligneArticle & Separator.PadLeft(6, " ") & ligne.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            ligneArticle = ligneArticle & Separator.PadLeft(4, " ") & ligne.dol_montantHT.ToString("n2").PadLeft(7, " ")

                            If ligne.art_code.art_estAllergene Then
                                j = ImageTicket.Items.Add(ligneArticle, 0)
                            Else
                                ' Non-allergen components here get their component level as the
                                ' second argument, while allergen ones keep 0. The type-10 branch
                                ' adds non-allergen components without a second argument.
                                j = ImageTicket.Items.Add(ligneArticle, niveauCompose)
                            End If
                            ImageTicket.Items(j).Tag = ligne.dol_code
                            If Not String.IsNullOrEmpty(ligne.dol_commentaire) Then
                                currentCommentaire = "     COMMENTAIRE : " & ligne.dol_commentaire
                                lignesCommentaire = currentCommentaire.PadRight(26, " ")
                                indexcommentaire = ImageTicket.Items.Add(lignesCommentaire)
                                ImageTicket.Items(indexcommentaire).Tag = ligne.dol_code
                            End If
                        End If
                    End If

                    i = i + 1
                    index = i

                Next

                ' The subtotal row uses the same 26 + 1 + 40 layout as the weight section. Unlike
                ' the weight section, a blank separator also follows it.
                ImageTicket.Items.Add(separatorEspace)
                lignesoustotal = "     Sous Total".PadRight(26, " ")
                lignesoustotal = lignesoustotal & " " & TotalGenereMontantHTPage.ToString("c2").PadLeft(40, " ")
                ImageTicket.Items.Add(lignesoustotal)
                ImageTicket.Items.Add(separatorEspace)
            End If
            ' Disposed on success; the shared XpCollLigne stays with the form.
            xpCollLigneCompose.Dispose()
            Return True
        Catch ex As Exception
            ' The Nothing check covers a failure before the collection was created.
            If xpCollLigneCompose IsNot Nothing Then xpCollLigneCompose.Dispose()
            Return False
        End Try

    End Function

End Class
