' Fills the ticket list box ImageTicket with one section per article type of the current document:
' special, standard and miscellaneous lines. Each function re-filters the shared XpCollLigne to
' the top-level lines of document m_code with one article type. Only when such lines exist does it
' append a title block, one fixed-width row per line (plus an optional comment row) and a subtotal
' row. Nothing here clears ImageTicket, so sections appear in the order the functions are called,
' and XpCollLigne keeps the filter of the last call.
Imports ZenvaLin.ORDER
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.Data.Filtering

Partial Public Class XRUCommandeFicheTactileV3
    Inherits XtraForm

    '-- Séparateurs

#Region "REMPLISSAGE TICKET"

    ''' <summary>
    ''' Builds the SPECIAL section. Returns True when it runs to the end, including when the
    ''' document has no special lines and nothing is added. Returns False on any exception.
    ''' </summary>
    Private Function TypeSpecial(piece As String) As Boolean
        Dim retour As Boolean
        Dim nbArticle As Integer = 0
        Dim indexAuteur As Integer = 0
        Dim ind As Integer
        Dim sName As String
        Dim SpecialElem As String = ""
        Dim entete As String = ""
        Dim SousTotal As String = ""
        Dim DebPage As String = ""
        Dim Pied As String = ""
        Dim MontantArd As Decimal = 0.0
        Dim SousTotalSpecial As Decimal = 0.0
        Dim index, indexCommentaire As Integer
        Dim commentaire_ As String = ""
        Dim ligneCommentaire As String = ""
        ' Replaced below by "n" plus the company's decimal count, so with soc_nbreDecimal = 3
        ' quantities use "n3" and 2 prints as "2.000" in a culture with a dot separator. Prices
        ' and amounts always use two decimals.
        Dim strformat As String = "n0"
        ' Three-space filler. PadLeft never shortens a string, so padding it to N gives exactly N
        ' spaces for any N of 3 or more; this is how the column gaps of 3 to 6 spaces are made.
        Dim separatorChar As String = "   "

        Try
            strformat = "n" & oDossier.soc_nbreDecimal
            ' In XPO criteria, "doe_code!Key" compares the key of the referenced document header
            ' with m_code, and "art_code.art_type" follows the article reference.
            ' dol_niveaucomposant = 0 keeps only top-level lines. Assigning Criteria reloads the
            ' collection and replaces whatever filter a previous section left on it.
            XpCollLigne.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code!Key", m_code), New BinaryOperator("art_code.art_type", "SPECIAL"), New BinaryOperator("dol_niveaucomposant", 0))

            ' Reading Count loads the filtered lines. An empty result adds nothing to the ticket,
            ' not even the title, and the function still returns True.
            If XpCollLigne.Count > 0 Then
                ImageTicket.Items.Add(separatorTrait)
                ImageTicket.Items.Add("*** SPECIAL ***")

                ' Column header of 31 + 4 + 7 + 3 + 7 + 5 + 7 = 64 characters. The designation is
                ' left-aligned and the three numeric titles are right-aligned in seven-character
                ' fields.
                entete = "Désignation".PadRight(31, " ") & separatorChar.PadLeft(4, " ") & "Qte".PadLeft(7, " ") & separatorChar.PadLeft(3, " ") & "PU".PadLeft(7, " ") & separatorChar.PadLeft(5, " ") & "Montant".PadLeft(7, " ")
                ImageTicket.Items.Add(entete)
                ImageTicket.Items.Add(separatorTraitPointille)

                For Each lig As ORDER.DOCLIGNE In XpCollLigne

                    ' With document type 10 the row still shows the line's own price and amount.
                    ' The subtotal, however, accumulates article purchase price times quantity,
                    ' computed here.
                    If m_typedoc = 10 Then
                        ' For example, quantity 3 with art_prixAchat 2.50 gives 7.50 for the
                        ' subtotal, whatever dol_montantHT holds.
                        MontantArd = lig.dol_quantite * lig.art_code.art_prixAchat
                        ind = Len(lig.dol_designation)
                        ' Designations over 30 characters are cut to 28 and given "...", 31
                        ' characters in total, which exactly fills the name column. A 35-character
                        ' name becomes its first 28 characters plus "...". Names of 29 or 30
                        ' characters are kept whole and only padded.
                        If ind > 30 Then
                            sName = Mid(lig.dol_designation, 1, 28)
                            sName = sName & "..."
                        Else
                            sName = lig.dol_designation
                        End If

                        ' Rows with a non-zero component level put the quantity first,
                        ' right-aligned in 7, then " * " and the name, giving a "qty * item" line.
                        ' Level-0 rows use the column layout of the Else branch.
                        If lig.dol_niveaucomposant <> 0 Then
                            SpecialElem = lig.dol_quantite.ToString(strformat).PadLeft(7, " ") & " * " & sName.PadRight(31, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(6, " ") & lig.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_montantHT.ToString("n2").PadLeft(7, " ")

                            ' The two-argument Add passes 0 as the image index, so allergen
                            ' articles show the first image of the list's image collection and
                            ' other rows show none. Either overload returns the new item's index.
                            If lig.art_code.art_estAllergene Then
                                indexAuteur = ImageTicket.Items.Add(SpecialElem, 0)
                            Else
                                indexAuteur = ImageTicket.Items.Add(SpecialElem)
                            End If

                            ' The row is tagged with the document line code so it can be mapped
                            ' back to its DOCLIGNE. The comment row below gets the same tag, so
                            ' both rows map to the same line.
                            CType(ImageTicket.Items(indexAuteur), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            If Not String.IsNullOrEmpty(lig.dol_commentaire) Then
                                commentaire_ = "     COMMENTAIRE : " & lig.dol_commentaire
                                ' The prefix alone is 19 characters, so PadRight(26) only adds
                                ' spaces when the comment has fewer than 7 characters. For "sans
                                ' sel" (8 characters) the result is 27 characters, left unchanged.
                                ligneCommentaire = commentaire_.PadRight(26, " ")
                                indexCommentaire = ImageTicket.Items.Add(ligneCommentaire)
                                CType(ImageTicket.Items(indexCommentaire), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            End If
                        Else
                            ' Level-0 row: 31-character name, 5 spaces, quantity in 7, 4 spaces,
                            ' unit price in 7, 4 spaces, amount in 7. That is 65 characters when
                            ' every value fits its field; a longer value is not truncated and
                            ' widens the row.
                            SpecialElem = sName.PadRight(31, " ") & separatorChar.PadLeft(5, " ") & lig.dol_quantite.ToString(strformat).PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_montantHT.ToString("n2").PadLeft(7, " ")

                            If lig.art_code.art_estAllergene Then
                                indexAuteur = ImageTicket.Items.Add(SpecialElem, 0)
                            Else
                                indexAuteur = ImageTicket.Items.Add(SpecialElem)
                            End If
                            CType(ImageTicket.Items(indexAuteur), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            If Not String.IsNullOrEmpty(lig.dol_commentaire) Then
                                commentaire_ = "     COMMENTAIRE : " & lig.dol_commentaire
                                ligneCommentaire = commentaire_.PadRight(26, " ")
                                indexCommentaire = ImageTicket.Items.Add(ligneCommentaire)
                                CType(ImageTicket.Items(indexCommentaire), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            End If
                        End If
                        nbArticle = nbArticle + 1
                        index = nbArticle
                        ' Adds the purchase cost computed at the top of this branch, not the
                        ' amount displayed on the row.
                        SousTotalSpecial = SousTotalSpecial + MontantArd
                    Else
                        ' Documents of any other type: same truncation and row layouts as the
                        ' branch above. Only the source of the subtotal differs.
                        ind = Len(lig.dol_designation)
                        If ind > 30 Then
                            sName = Mid(lig.dol_designation, 1, 28)
                            sName = sName & "..."
                        Else
                            sName = lig.dol_designation
                        End If

                        If lig.dol_niveaucomposant <> 0 Then
                            SpecialElem = lig.dol_quantite.ToString(strformat).PadLeft(7, " ") & " * " & sName.PadRight(31, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(6, " ") & lig.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_montantHT.ToString("n2").PadLeft(7, " ")

                            If lig.art_code.art_estAllergene Then
                                indexAuteur = ImageTicket.Items.Add(SpecialElem, 0)
                            Else
                                indexAuteur = ImageTicket.Items.Add(SpecialElem)
                            End If

                            CType(ImageTicket.Items(indexAuteur), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            If Not String.IsNullOrEmpty(lig.dol_commentaire) Then
                                commentaire_ = "     COMMENTAIRE : " & lig.dol_commentaire
                                ligneCommentaire = commentaire_.PadRight(26, " ")
                                indexCommentaire = ImageTicket.Items.Add(ligneCommentaire)
                                CType(ImageTicket.Items(indexCommentaire), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            End If
                        Else
                            SpecialElem = sName.PadRight(31, " ") & separatorChar.PadLeft(5, " ") & lig.dol_quantite.ToString(strformat).PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_montantHT.ToString("n2").PadLeft(7, " ")

                            If lig.art_code.art_estAllergene Then
                                indexAuteur = ImageTicket.Items.Add(SpecialElem, 0)
                            Else
                                indexAuteur = ImageTicket.Items.Add(SpecialElem)
                            End If

                            CType(ImageTicket.Items(indexAuteur), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            If Not String.IsNullOrEmpty(lig.dol_commentaire) Then
                                commentaire_ = "     COMMENTAIRE : " & lig.dol_commentaire
                                ligneCommentaire = commentaire_.PadRight(26, " ")
                                indexCommentaire = ImageTicket.Items.Add(ligneCommentaire)
                                CType(ImageTicket.Items(indexCommentaire), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            End If
                        End If
                        nbArticle = nbArticle + 1
                        index = nbArticle
                        ' Here the subtotal is the sum of the displayed HT amounts; rows of 12.00
                        ' and 8.50 give 20.50.
                        SousTotalSpecial = SousTotalSpecial + lig.dol_montantHT
                    End If

                Next

                'ticket
                ImageTicket.Items.Add(separatorEspace)
                ' Subtotal row: the label padded to 26, one space, then the total as two-decimal
                ' currency in the current culture, right-aligned in 40. That makes 67 characters
                ' in all.
                SousTotal = "     Sous Total".PadRight(26, " ")
                SousTotal = SousTotal & " " & SousTotalSpecial.ToString("c2").PadLeft(40, " ")

                ImageTicket.Items.Add(SousTotal)


            End If

            ' Also reached when no line matched, so True means the section was built without
            ' error, not that it was written.
            retour = True
        Catch ex As Exception
            ' The exception is swallowed, so the only signal is False. Any separator, header or
            ' rows added before the failure remain in ImageTicket.
            retour = False
        Finally
        End Try
        Return retour
    End Function

    ''' <summary>
    ''' Builds the STANDARD section with the same flow and layout as TypeSpecial. The differences
    ''' are the article type filter, an optional weight prefix on the name for documents not of type
    ''' 10, and the tag put on component-level rows.
    ''' </summary>
    Private Function TypeStandard(piece As String) As Boolean
        Dim retour As Boolean
        Dim nbArticle As Integer = 0
        Dim indexAuteur As Integer = 0
        Dim ind As Integer
        Dim sName As String
        Dim SpecialElem As String = ""
        Dim entete As String = ""
        Dim SousTotal As String = ""
        Dim DebPage As String = ""
        Dim Pied As String = "" ''pied
        Dim MontantArd As Decimal = 0.0
        Dim SousTotalSpecial As Decimal = 0.0
        Dim index, indexCommentaire As Integer
        Dim commentaire_ As String = ""
        Dim ligneCommentaire As String = ""
        Dim strformat As String = "n0"
        Dim separatorChar As String = "   "

        Try
            strformat = "n" & oDossier.soc_nbreDecimal
            ' Same filter shape with art_type "STANDARD". It overwrites the criterion left by any
            ' section built earlier.
            XpCollLigne.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code!Key", m_code), New BinaryOperator("art_code.art_type", "STANDARD"), New BinaryOperator("dol_niveaucomposant", 0))

            If XpCollLigne.Count > 0 Then
                ImageTicket.Items.Add(separatorTrait)
                ImageTicket.Items.Add("*** STANDARD ***")

                entete = "Désignation".PadRight(31, " ") & separatorChar.PadLeft(4, " ") & "Qte".PadLeft(7, " ") & separatorChar.PadLeft(3, " ") & "PU".PadLeft(7, " ") & separatorChar.PadLeft(5, " ") & "Montant".PadLeft(7, " ")
                ImageTicket.Items.Add(entete)
                ImageTicket.Items.Add(separatorTraitPointille)

                For Each lig As ORDER.DOCLIGNE In XpCollLigne

                    ' Type-10 branch, matching the special section: displayed values come from the
                    ' line, the subtotal from purchase price times quantity.
                    If m_typedoc = 10 Then
                        ' For example, purchase price 4.00 and quantity 2.5 add 10.00 to the
                        ' subtotal.
                        MontantArd = lig.art_code.art_prixAchat * lig.dol_quantite
                        ind = Len(lig.dol_designation)
                        ' Cut to 28 characters plus "..." above 30, so the name fills at most the
                        ' 31-character column.
                        If ind > 30 Then
                            sName = Mid(lig.dol_designation, 1, 28)
                            sName = sName & "..."
                        Else
                            sName = lig.dol_designation
                        End If
                        If lig.dol_niveaucomposant <> 0 Then
                            ' Component-level row: quantity first, then " * " and the name, with
                            ' price and amount after it.
                            SpecialElem = lig.dol_quantite.ToString(strformat).PadLeft(7, " ") & " * " & sName.PadRight(31, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(6, " ") & lig.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_montantHT.ToString("n2").PadLeft(7, " ")

                            ' Allergen articles get image index 0; other rows get no image.
                            If lig.art_code.art_estAllergene Then
                                indexAuteur = ImageTicket.Items.Add(SpecialElem, 0)
                            Else
                                indexAuteur = ImageTicket.Items.Add(SpecialElem)
                            End If

                            ' Line-code tag, repeated on the comment row so both map to the same
                            ' document line.
                            CType(ImageTicket.Items(indexAuteur), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            If Not String.IsNullOrEmpty(lig.dol_commentaire) Then
                                commentaire_ = "     COMMENTAIRE : " & lig.dol_commentaire
                                ligneCommentaire = commentaire_.PadRight(26, " ")
                                indexCommentaire = ImageTicket.Items.Add(ligneCommentaire)
                                CType(ImageTicket.Items(indexCommentaire), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            End If
                        Else
                            ' Level-0 row in the shared 65-character column layout.
                            SpecialElem = sName.PadRight(31, " ") & separatorChar.PadLeft(5, " ") & lig.dol_quantite.ToString(strformat).PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            If lig.art_code.art_estAllergene Then
                                indexAuteur = ImageTicket.Items.Add(SpecialElem, 0)
                            Else
                                indexAuteur = ImageTicket.Items.Add(SpecialElem)
                            End If
                            CType(ImageTicket.Items(indexAuteur), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            If Not String.IsNullOrEmpty(lig.dol_commentaire) Then
                                commentaire_ = "     COMMENTAIRE : " & lig.dol_commentaire
                                ligneCommentaire = commentaire_.PadRight(26, " ")
                                indexCommentaire = ImageTicket.Items.Add(ligneCommentaire)
                                CType(ImageTicket.Items(indexCommentaire), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            End If
                        End If
                        nbArticle = nbArticle + 1
                        index = nbArticle
                        ' Accumulates the purchase cost, not dol_montantHT.
                        SousTotalSpecial = SousTotalSpecial + MontantArd
                    Else
                        ' Documents not of type 10: the name starts as the full designation, so
                        ' the weight prefix can be added before truncation.
                        sName = lig.dol_designation

                        'Poids sur la fiche tactile
                        If m_voirPoidsSurStandard Then
                            ' The weight quantity is prefixed with no decimals, and the
                            ' 30-character limit below applies to the combined text. With weight
                            ' 250, "250 - " plus a 30-character designation is 36 characters. It
                            ' is cut to "250 - " plus the first 22 designation characters plus
                            ' "...".
                            sName = lig.dol_qtepoids.ToString("n0") & " - " & sName
                        End If

                        ' Only over-long names are changed here; a name of 30 or fewer characters
                        ' keeps its text and is padded when the row is built.
                        ind = Len(sName)
                        If ind > 30 Then
                            sName = Mid(sName, 1, 28)
                            sName = sName & "..."
                        End If


                        If lig.dol_niveaucomposant <> 0 Then
                            SpecialElem = lig.dol_quantite.ToString(strformat).PadLeft(7, " ") & " * " & sName.PadRight(31, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(6, " ") & lig.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            If lig.art_code.art_estAllergene Then
                                ImageTicket.Items.Add(SpecialElem, 0)
                            Else
                                ImageTicket.Items.Add(SpecialElem)
                            End If
                            indexAuteur = ImageTicket.Items.IndexOf(SpecialElem)
                            ' This component-level row is tagged with the article code, whereas
                            ' every other row in these sections carries the line code.
                            CType(ImageTicket.Items(indexAuteur), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.art_code.art_code
                            CType(ImageTicket.Items(indexCommentaire), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            If Not String.IsNullOrEmpty(lig.dol_commentaire) Then
                                commentaire_ = "     COMMENTAIRE : " & lig.dol_commentaire
                                ligneCommentaire = commentaire_.PadRight(26, " ")
                                indexCommentaire = ImageTicket.Items.Add(ligneCommentaire)
                                CType(ImageTicket.Items(indexCommentaire), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            End If
                        Else
                            ' Level-0 standard row, tagged with the line code like the rows of the
                            ' other sections.
                            SpecialElem = sName.PadRight(31, " ") & separatorChar.PadLeft(5, " ") & lig.dol_quantite.ToString(strformat).PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            If lig.art_code.art_estAllergene Then
                                indexAuteur = ImageTicket.Items.Add(SpecialElem, 0)
                            Else
                                indexAuteur = ImageTicket.Items.Add(SpecialElem)
                            End If
                            CType(ImageTicket.Items(indexAuteur), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            ' The comment row is added directly after its article row and shares
                            ' its tag.
                            If Not String.IsNullOrEmpty(lig.dol_commentaire) Then
                                commentaire_ = "     COMMENTAIRE : " & lig.dol_commentaire
                                ligneCommentaire = commentaire_.PadRight(26, " ")
                                indexCommentaire = ImageTicket.Items.Add(ligneCommentaire)
                                CType(ImageTicket.Items(indexCommentaire), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            End If
                        End If
                        nbArticle = nbArticle + 1
                        index = nbArticle
                        ' Sale-side subtotal: sum of the displayed HT amounts.
                        SousTotalSpecial = SousTotalSpecial + lig.dol_montantHT
                    End If
                Next

                'ticket
                ImageTicket.Items.Add(separatorEspace)
                ' Same 67-character subtotal row as the special section, with the currency amount
                ' right-aligned in 40.
                SousTotal = "     Sous Total".PadRight(26, " ")
                SousTotal = SousTotal & " " & SousTotalSpecial.ToString("c2").PadLeft(40, " ")

                ImageTicket.Items.Add(SousTotal)
            End If
            ' True even when the document has no standard lines and nothing was added.
            retour = True
        Catch ex As Exception
            ' Any exception gives False and leaves already-added rows in the list.
            retour = False
        Finally
        End Try
        Return retour
    End Function

    ''' <summary>
    ''' Builds the DIVERS section with the same flow as TypeSpecial, differing only in the article
    ''' type it filters on. The column header is held in DebPage here rather than entete.
    ''' </summary>
    Private Function TypeDivers(piece As String) As Boolean
        Dim retour As Boolean
        Dim nbArticle As Integer = 0
        Dim indexAuteur As Integer = 0
        Dim ind As Integer
        Dim sName As String = ""
        Dim SpecialElem As String
        Dim entete As String = ""
        Dim SousTotal As String = ""
        Dim DebPage As String = ""
        Dim Pied As String = "" ''pied
        Dim MontantArd As Decimal = 0.0
        Dim SousTotalSpecial As Decimal = 0.0
        Dim index, indexCommentaire As Integer
        Dim commentaire_ As String = ""
        Dim ligneCommentaire As String = ""
        Dim strformat As String = "n0"
        Dim separatorChar As String = "   "

        Try
            strformat = "n" & oDossier.soc_nbreDecimal
            ' Filters to top-level "DIVERS" lines of the document; like the other sections, it
            ' replaces the collection's previous criterion.
            XpCollLigne.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code!Key", m_code), New BinaryOperator("art_code.art_type", "DIVERS"), New BinaryOperator("dol_niveaucomposant", 0))

            ' With no miscellaneous lines the whole section, title included, is omitted.
            If XpCollLigne.Count > 0 Then
                ImageTicket.Items.Add(separatorTrait)
                ImageTicket.Items.Add("*** DIVERS ***")

                ' Same 64-character header as the other sections.
                DebPage = "Désignation".PadRight(31, " ") & separatorChar.PadLeft(4, " ") & "Qte".PadLeft(7, " ") & separatorChar.PadLeft(3, " ") & "PU".PadLeft(7, " ") & separatorChar.PadLeft(5, " ") & "Montant".PadLeft(7, " ")
                ImageTicket.Items.Add(DebPage)
                ImageTicket.Items.Add(separatorTraitPointille)

                For Each lig As ORDER.DOCLIGNE In XpCollLigne
                    ' Type 10 again switches the subtotal to purchase cost while the row keeps the
                    ' line's sale values.
                    If m_typedoc = 10 Then
                        ' For example, quantity 0.5 with purchase price 10.00 contributes 5.00.
                        MontantArd = lig.art_code.art_prixAchat * lig.dol_quantite
                        ind = Len(lig.dol_designation)
                        ' Same 28-plus-"..." truncation for designations over 30 characters.
                        If ind > 30 Then
                            sName = Mid(lig.dol_designation, 1, 28)
                            sName = sName & "..."
                        Else
                            sName = lig.dol_designation
                        End If
                        If lig.dol_niveaucomposant <> 0 Then
                            SpecialElem = lig.dol_quantite.ToString(strformat).PadLeft(7, " ") & " * " & sName.PadRight(31, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(6, " ") & lig.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_montantHT.ToString("n2").PadLeft(7, " ")

                            ' Image index 0 marks allergen articles.
                            If lig.art_code.art_estAllergene Then
                                indexAuteur = ImageTicket.Items.Add(SpecialElem, 0)
                            Else
                                indexAuteur = ImageTicket.Items.Add(SpecialElem)
                            End If
                            ' The row is tagged with its line code so a selected row resolves to
                            ' its document line.
                            CType(ImageTicket.Items(indexAuteur), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            If Not String.IsNullOrEmpty(lig.dol_commentaire) Then
                                commentaire_ = "     COMMENTAIRE : " & lig.dol_commentaire
                                ligneCommentaire = commentaire_.PadRight(26, " ")
                                indexCommentaire = ImageTicket.Items.Add(ligneCommentaire)
                                CType(ImageTicket.Items(indexCommentaire), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            End If
                        Else
                            ' Level-0 row: name, quantity with the company's decimals, then price
                            ' and amount with two decimals.
                            SpecialElem = sName.PadRight(31, " ") & separatorChar.PadLeft(5, " ") & lig.dol_quantite.ToString(strformat).PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            If lig.art_code.art_estAllergene Then
                                indexAuteur = ImageTicket.Items.Add(SpecialElem, 0)
                            Else
                                indexAuteur = ImageTicket.Items.Add(SpecialElem)
                            End If
                            CType(ImageTicket.Items(indexAuteur), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            If Not String.IsNullOrEmpty(lig.dol_commentaire) Then
                                commentaire_ = "     COMMENTAIRE : " & lig.dol_commentaire
                                ligneCommentaire = commentaire_.PadRight(26, " ")
                                indexCommentaire = ImageTicket.Items.Add(ligneCommentaire)
                                CType(ImageTicket.Items(indexCommentaire), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            End If
                        End If
                        nbArticle = nbArticle + 1
                        index = nbArticle
                        ' Purchase-cost accumulation for type 10.
                        SousTotalSpecial = SousTotalSpecial + MontantArd
                    Else
                        ' Documents of any other type use the same layouts, with the subtotal
                        ' taken from the displayed amounts.
                        ind = Len(lig.dol_designation)
                        If ind > 30 Then
                            sName = Mid(lig.dol_designation, 1, 28)
                            sName = sName & "..."
                        Else
                            sName = lig.dol_designation
                        End If
                        ' Component-level rows again lead with "qty * ".
                        If lig.dol_niveaucomposant <> 0 Then
                            SpecialElem = lig.dol_quantite.ToString(strformat).PadLeft(7, " ") & " * " & sName.PadRight(31, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(6, " ") & lig.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_montantHT.ToString("n2").PadLeft(7, " ")

                            If lig.art_code.art_estAllergene Then
                                indexAuteur = ImageTicket.Items.Add(SpecialElem, 0)
                            Else
                                indexAuteur = ImageTicket.Items.Add(SpecialElem)
                            End If
                            ' The line-code tag is shared with the optional comment row added
                            ' next.
                            CType(ImageTicket.Items(indexAuteur), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            If Not String.IsNullOrEmpty(lig.dol_commentaire) Then
                                commentaire_ = "     COMMENTAIRE : " & lig.dol_commentaire
                                ligneCommentaire = commentaire_.PadRight(26, " ")
                                indexCommentaire = ImageTicket.Items.Add(ligneCommentaire)
                                CType(ImageTicket.Items(indexCommentaire), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            End If
                        Else
                            ' Same 65-character column row as the other sections.
                            SpecialElem = sName.PadRight(31, " ") & separatorChar.PadLeft(5, " ") & lig.dol_quantite.ToString(strformat).PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_prixHT.ToString("n2").PadLeft(7, " ")
                            SpecialElem = SpecialElem & separatorChar.PadLeft(4, " ") & lig.dol_montantHT.ToString("n2").PadLeft(7, " ")
                            If lig.art_code.art_estAllergene Then
                                indexAuteur = ImageTicket.Items.Add(SpecialElem, 0)
                            Else
                                indexAuteur = ImageTicket.Items.Add(SpecialElem)
                            End If
                            CType(ImageTicket.Items(indexAuteur), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            ' The comment row appears only for a non-empty comment, directly under
                            ' its article row.
                            If Not String.IsNullOrEmpty(lig.dol_commentaire) Then
                                commentaire_ = "     COMMENTAIRE : " & lig.dol_commentaire
                                ligneCommentaire = commentaire_.PadRight(26, " ")
                                indexCommentaire = ImageTicket.Items.Add(ligneCommentaire)
                                CType(ImageTicket.Items(indexCommentaire), DevExpress.XtraEditors.Controls.ListBoxItem).Tag = lig.dol_code
                            End If
                        End If
                        nbArticle = nbArticle + 1
                        index = nbArticle
                        ' Adds the displayed HT amount, so the subtotal matches the sum of the row
                        ' amounts.
                        SousTotalSpecial = SousTotalSpecial + lig.dol_montantHT
                    End If
                Next

                'ticket
                ImageTicket.Items.Add(separatorEspace)
                ' Subtotal row: label in 26, a space, then the currency-formatted total
                ' right-aligned in 40.
                SousTotal = "     Sous Total".PadRight(26, " ")
                SousTotal = SousTotal & " " & SousTotalSpecial.ToString("c2").PadLeft(40, " ")

                ImageTicket.Items.Add(SousTotal)
            End If

            ' True whenever no exception occurred, whether or not rows were added.
            retour = True
        Catch ex As Exception
            ' On failure only False is returned; ImageTicket keeps whatever this section had
            ' already appended.
            retour = False
        Finally
        End Try
        Return retour
    End Function
#End Region
End Class
