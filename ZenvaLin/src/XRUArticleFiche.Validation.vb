' Validates, saves and recalculates the article currently selected through the currency manager of
' XpCollArt, and every step works through the single UnitOfWork1 session. Valider checks the code
' and, for web-published articles, the default attribute. It then calls MajListAllergene, which
' commits the session before doing its own work, then commits, updates tariffs for existing
' articles and closes the form. LoadAllergene, GetListeComposant and addAllergComposant keep
' ARTICLE_ALLERGENE rows and the allergen checklist in step, and calculTheo derives the
' theoretical cost and sale prices of composed articles before MAjColorCMR colours the real-margin
' field. The rest of the file covers nutritional rows, photo rotation and defaults for new
' component rows.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports System.Drawing.Imaging
Imports System.IO

Partial Public Class XRUArticleFiche
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Each early exit closes the wait form first, because the message box would otherwise sit
    ''' behind it. If an exception occurs, the form stays open and the pending changes in
    ''' UnitOfWork1 are neither committed nor rolled back.
    ''' </summary>
    Public Sub Valider()
        Try
            ' The current object of the XpCollArt currency manager is the same ARTICLE instance
            ' the editors are bound to, so edits made on screen are already on it.
            Dim objArticle As ORDER.ARTICLE = CType(CType(BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
            Ralnono.Core.WaitForm.ShowWait(Me, "Validation Fiche Article")
            If art_libelleTextEdit.ContainsFocus = False Then
                art_libelleTextEdit.Focus()
            End If

            ' With an empty code the save is refused, and the code editor is unlocked and enabled
            ' so the user can type one.
            If String.IsNullOrEmpty(art_codeTextEdit.Text) Then
                Ralnono.Core.WaitForm.CloseWait(Me)
                XtraMessageBox.Show("Veuillez renseigner un code article.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                art_codeTextEdit.Properties.ReadOnly = False
                art_codeTextEdit.Enabled = True
                Exit Sub
            End If

            ' The check runs only when globPrestashop is set, the article is published on the web
            ' and atg_code is set. Exactly one ARTICLE_VALEUR_ATTRIBUT row with atv_defaut True
            ' must exist for the article. A count of 0 or of 2 and more stops the save.
            If globPrestashop Then
                If (objArticle.art_publicationWeb) Then
                    If Not (IsNothing(objArticle.atg_code)) Then
                        Dim coll As New XPCollection(Of ORDER.ARTICLE_VALEUR_ATTRIBUT)(UnitOfWork1)
                        coll.Criteria = CriteriaOperator.And(New BinaryOperator("art_code!Key", objArticle.art_code), New BinaryOperator("atv_defaut", True))
                        If coll.Count > 1 Then
                            XtraMessageBox.Show("un seul attribut par défaut doit être renseigné.", "Attribut", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Ralnono.Core.WaitForm.CloseWait(Me)
                            Exit Sub
                        ElseIf coll.Count = 0 Then
                            XtraMessageBox.Show("Un attribut doit être par défaut.", "Attribut", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Ralnono.Core.WaitForm.CloseWait(Me)
                            Exit Sub
                        End If
                        coll.Dispose()
                    End If
                End If
            End If

            ' MajListAllergene commits UnitOfWork1 before doing anything else, so by this point
            ' edits are already persisted whichever branch follows. Its Boolean result is ignored.
            MajListAllergene(art_codeTextEdit.Text)
            ' A new article is only committed and closed, with no deletion date handling or tariff
            ' update.
            If m_new Then
                'nvel article
                UnitOfWork1.CommitChanges()
                initPR(False)
                Ralnono.Core.WaitForm.CloseWait(Me)
                Me.Close()
            Else
                'maj
                If (objArticle.art_isSupp) Then
                    objArticle.art_suppDate = Now
                Else
                    objArticle.art_suppDate = Nothing
                End If
                ' MajTarif runs before the commit, so whatever it changes in UnitOfWork1 is saved
                ' in the same commit as the article.
                objArticle.MajTarif(UnitOfWork1)
                UnitOfWork1.CommitChanges()
                initPR(False)
                ' MajTarifTheo runs after the commit and only when the dossier option is on. No
                ' further commit follows it in this method.
                If Not IsNothing(m_dossier) AndAlso m_dossier.soc_optTarifTheoFicheArt Then
                    objArticle.MajTarifTheo(UnitOfWork1)
                End If
                Ralnono.Core.WaitForm.CloseWait(Me)
                Me.Close()
            End If
        Catch ex As Exception
            Ralnono.Core.WaitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns the next component order number as the count of ARTICLE_COMPOSANT rows for the code
    ''' in art_codeTextEdit plus one, so 3 rows give 4 and none gives 1. It returns 0 on error. As a
    ''' side effect it re-filters XpCollArticleComposant to that code.
    ''' </summary>
    Private Function NumOrdre(ByVal codeArticle As String) As Integer
        Try
            Dim codeArt As String = art_codeTextEdit.Text
            XpCollArticleComposant.Criteria = New BinaryOperator("art_code!Key", codeArt)
            Dim i As Integer = XpCollArticleComposant.Count
            If i = 0 Then
                NumOrdre = 1
            Else
                NumOrdre = i + 1
            End If
            Return NumOrdre
        Catch ex As Exception
            NumOrdre = 0
            Return NumOrdre
        End Try
    End Function

    ''' <summary>
    ''' For non-composed articles every existing allergen link is deleted and then rebuilt from
    ''' m_listAllerg. For composed articles the links are left untouched and only art_estAllergene
    ''' is set from the checklist. Returns False after logging on error.
    ''' </summary>
    Private Function MajListAllergene(ByVal codeArticle As String) As Boolean
        Dim artAllerg As ORDER.ARTICLE_ALLERGENE
        Dim coll As XPCollection(Of ORDER.ARTICLE_ALLERGENE) = New XPCollection(Of ORDER.ARTICLE_ALLERGENE)(UnitOfWork1)
        Dim codeArt As String = ""
        Try
            ' The commit comes first so that a newly created article is already stored when
            ' FindObject looks it up by art_code.
            UnitOfWork1.CommitChanges()
            Dim objArt As ORDER.ARTICLE = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(New BinaryOperator("art_code", codeArticle))

            If (art_typeLookUpEdit.Text <> "COMPOSE") Then
                ' Deleting, purging and committing removes every old link before the rebuild, so
                ' an allergen dropped from m_listAllerg does not survive.
                coll.Criteria = New BinaryOperator("art_code!Key", objArt.art_code)
                If coll.Count > 0 Then
                    UnitOfWork1.Delete(coll)
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                End If
                coll.Dispose()

                If Not IsNothing(objArt) Then
                    ' An empty m_listAllerg leaves the article with no links and art_estAllergene
                    ' False.
                    If (m_listAllerg.Count > 0) Then
                        objArt.art_estAllergene = True
                        UnitOfWork1.CommitChanges()

                        For i = 0 To m_listAllerg.Count - 1
                            ' Codes in m_listAllerg that match no ALLERGENE are skipped silently.
                            Dim allerg As ORDER.ALLERGENE = UnitOfWork1.FindObject(Of ORDER.ALLERGENE)(New BinaryOperator("ale_code", m_listAllerg(i)))
                            If Not IsNothing(allerg) Then
                                ' A link is created only if none exists for this allergen keyed on
                                ' m_codearticle. Each new link is committed immediately.
                                artAllerg = UnitOfWork1.FindObject(Of ORDER.ARTICLE_ALLERGENE)(CriteriaOperator.And(New BinaryOperator("ale_code!Key", allerg.ale_code), New BinaryOperator("art_code!Key", m_codearticle)))
                                If IsNothing(artAllerg) Then
                                    artAllerg = New ORDER.ARTICLE_ALLERGENE(UnitOfWork1)
                                    artAllerg.art_code = objArt
                                    artAllerg.ale_code = allerg
                                    UnitOfWork1.CommitChanges()
                                End If
                            End If
                        Next
                    Else
                        objArt.art_estAllergene = False
                        UnitOfWork1.CommitChanges()
                    End If
                End If
            Else

                ' For composed articles the flag is True as soon as at least one checklist item is
                ' ticked.
                If (CheckedListAllergene.CheckedItemsCount > 0) Then
                    objArt.art_estAllergene = True
                Else
                    objArt.art_estAllergene = False
                End If
                UnitOfWork1.CommitChanges()

            End If

            Return True
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Ticks each checklist item whose value equals the ale_code of an ARTICLE_ALLERGENE row of the
    ''' current article. For composed articles that have components, only rows whose art_composant
    ''' is one of those components are used. Returns False after logging on error.
    ''' </summary>
    Private Function LoadAllergene(ByVal codeArticle As String) As Boolean
        Dim coll As XPCollection(Of ORDER.ARTICLE_ALLERGENE) = New XPCollection(Of ORDER.ARTICLE_ALLERGENE)(UnitOfWork1)
        Dim objArticle As ORDER.ARTICLE = CType(CType(BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
        Try
            If (art_typeLookUpEdit.Text = "COMPOSE") Then
                Dim j As ArrayList = GetListeComposant(codeArticle)
                If j.Count > 0 Then
                    coll.Criteria = CriteriaOperator.And(New BinaryOperator("art_code!Key", objArticle), New InOperator("art_composant", j))
                Else
                    coll.Criteria = New BinaryOperator("art_code!Key", objArticle)
                End If

            Else
                coll.Criteria = New BinaryOperator("art_code!Key", objArticle)
            End If

            ' Unchecking everything first keeps ticks from a previously shown article from
            ' remaining.
            CheckedListAllergene.UnCheckAll()
            If coll.Count > 0 Then
                For Each obj In coll
                    For i = 0 To CheckedListAllergene.ItemCount - 1
                        ' The item value is converted to an Integer and compared with the allergen
                        ' code. With 5 rows and 14 items this makes 70 comparisons.
                        If CInt(CheckedListAllergene.GetItemValue(i).ToString) = obj.ale_code.ale_code Then
                            CheckedListAllergene.SetItemChecked(i, True)
                        End If
                    Next
                Next
            End If
            Return True
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Collects art_composant from every row XpCollArticleComposant currently holds under whatever
    ''' criteria it has. Returns an empty list when there are none and Nothing after logging an
    ''' error.
    ''' </summary>
    Private Function GetListeComposant(ByVal codeArticle As String) As ArrayList
        Dim j As New ArrayList
        Try
            If XpCollArticleComposant.Count > 0 Then
                For Each compos As ORDER.ARTICLE_COMPOSANT In XpCollArticleComposant
                    j.Add(compos.art_composant)
                Next
            End If
            Return j
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return Nothing
        End Try
    End Function

    'cette fonction ajoute l'allergène aux article s'il n'existe pas dans le composant
    Private Function addAllergComposant(ByVal codeArt As ORDER.ARTICLE, ByVal codeArtComp As String) As Boolean
        Dim objArticleComp As ORDER.ARTICLE
        Dim objart As ORDER.ARTICLE_ALLERGENE
        Dim coll As XPCollection(Of ORDER.ARTICLE_ALLERGENE) = New XPCollection(Of ORDER.ARTICLE_ALLERGENE)(UnitOfWork1)
        Try
            ' Only composed articles are affected. The component's allergens are copied to
            ' codeArt, tagged with the component code and label.
            If (art_typeLookUpEdit.Text = "COMPOSE") Then
                'recherche alleg du composant
                objArticleComp = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(New BinaryOperator("art_code", codeArtComp))
                If Not IsNothing(objArticleComp) Then
                    If objArticleComp.art_estAllergene Then
                        ' The NullOperator limits the copy to the component's own allergens,
                        ' excluding those it inherited from its own components.
                        coll.Criteria = CriteriaOperator.And(New BinaryOperator("art_code!Key", objArticleComp.art_code), New NullOperator("art_composant"))
                        If coll.Count > 0 Then
                            For Each allerg As ORDER.ARTICLE_ALLERGENE In coll
                                ' The lookup on article, component and allergen together means
                                ' running this again adds no duplicates. Each new row is committed
                                ' at once.
                                objart = UnitOfWork1.FindObject(Of ORDER.ARTICLE_ALLERGENE)(CriteriaOperator.And(New BinaryOperator("art_code!Key", codeArt), New BinaryOperator("art_composant!Key", codeArtComp), New BinaryOperator("ale_code!Key", allerg.ale_code)))
                                If IsNothing(objart) Then
                                    objart = New ORDER.ARTICLE_ALLERGENE(UnitOfWork1)
                                    objart.art_code = codeArt
                                    objart.art_composant = objArticleComp.art_code
                                    objart.art_compLibelle = objArticleComp.art_libelle
                                    objart.ale_code = allerg.ale_code
                                    UnitOfWork1.CommitChanges()
                                End If
                            Next
                        End If
                    End If
                End If
            Else
            End If

            Return True
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Makes sure the article has one ARTICLE_ELEMNUTRITIONNEL row per element in XpCollNutri, each
    ''' created with quantity 0 and committed one at a time. Existing rows and their quantities are
    ''' kept.
    ''' </summary>
    Private Function addValeurNut(ByVal codeArt As ORDER.ARTICLE) As Boolean
        Dim objArtNut As ORDER.ARTICLE_ELEMNUTRITIONNEL
        Dim listElem As New ArrayList
        Try
            If XpCollArtNutri.Count = 0 Then
                If XpCollNutri.Count > 0 Then
                    For Each elemNutCol As ORDER.ELEMENTNUTRITIONNEL In XpCollNutri
                        objArtNut = New ORDER.ARTICLE_ELEMNUTRITIONNEL(UnitOfWork1)
                        With objArtNut
                            .art_code = codeArt
                            .elem_code = elemNutCol
                            .artelem_quantite = 0
                        End With
                        UnitOfWork1.CommitChanges()
                    Next
                End If
            Else
                For Each obj As ORDER.ARTICLE_ELEMNUTRITIONNEL In XpCollArtNutri
                    If Not IsNothing(obj.elem_code) Then
                        listElem.Add(obj.elem_code.elem_code)
                    End If
                Next
                ' Excludes elements the article already has. If rows exist for elements 1 and 2
                ' out of 1 to 5, rows are added only for 3, 4 and 5.
                XpCollNutri.Criteria = Not New InOperator("elem_code", listElem)
                If XpCollNutri.Count > 0 Then
                    For Each elemNutCol As ORDER.ELEMENTNUTRITIONNEL In XpCollNutri
                        objArtNut = New ORDER.ARTICLE_ELEMNUTRITIONNEL(UnitOfWork1)
                        With objArtNut
                            .art_code = codeArt
                            .elem_code = elemNutCol
                            .artelem_quantite = 0
                        End With
                        UnitOfWork1.CommitChanges()
                    Next
                End If
            End If
            ' XpCollNutri is restored to its elem_code greater-than-0 filter after being narrowed.
            ' XpCollArtNutri is reloaded and re-filtered so the new rows appear.
            XpCollNutri.Criteria = New BinaryOperator("elem_code", 0, BinaryOperatorType.Greater)
            XpCollArtNutri.Reload()
            XpCollArtNutri.Criteria = New BinaryOperator("art_code!Key", codeArt)
            Return True
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            ' Exit Function inside Catch returns the Boolean default, False.
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Rotates or flips the photo file in place and shows the result, writing the picture in the
    ''' format it was loaded with.
    ''' </summary>
    Public Sub RotateImg(ByVal cheminImage As String, ByVal sens As RotateFlipType)
        Dim tempName As String = Nothing
        Try
            ' The displayed image is disposed first so that it no longer holds the file or memory
            ' before the file is rewritten.
            Me.art_photoPictureEdit.Image.Dispose()
            Me.art_photoPictureEdit.Image = Nothing
            ' GetTempFileName creates an empty file, which is deleted so that File.Copy without
            ' overwrite can create it again.
            tempName = My.Computer.FileSystem.GetTempFileName
            File.Delete(tempName)
            File.Copy(cheminImage, tempName)
            Dim img As Bitmap
            Dim imgFormat As ImageFormat
            ' A Bitmap built from a file keeps that file locked. Copying it into a new Bitmap
            ' inside Using releases the lock, so img can later be saved over tempName. RawFormat
            ' is read before the source is disposed.
            Using source As New Bitmap(tempName)
                imgFormat = source.RawFormat
                img = New Bitmap(source)
            End Using

            img.RotateFlip(sens)
            img.Save(tempName, imgFormat)
            File.Copy(tempName, cheminImage, True)
            File.Delete(tempName)
            ' img is kept rather than disposed because the picture editor now displays it. The
            ' next rotation disposes it.
            Me.art_photoPictureEdit.Image = img
        Catch ex As Exception
            ' After a failure the temp file is removed, and a failure to delete it is logged on
            ' its own.
            Ralnono.Core.Messaging.LogMsg(ex)
            Try
                If Not String.IsNullOrEmpty(tempName) Then File.Delete(tempName)
            Catch exDel As Exception
                Ralnono.Core.Messaging.LogMsg(exDel)
            End Try
        End Try
    End Sub

    Public Sub calculTheo()
        Dim prRevient As Decimal = 0
        Dim coeffPortion As Decimal = 0
        Dim pertePourc As Decimal = 0
        Dim totaltheoApresPerteHT As Decimal = 0
        Dim CMCibleTheo As Decimal = 0
        Dim PVNetTheoHT As Decimal = 0
        Dim TVAtheo As Decimal = 0
        Dim PVNetTheoTTC As Decimal = 0
        Dim cmReelpourc As Decimal = 0
        Dim PVNetReelTTC As Decimal = 0
        Dim prixAchatBrut As Decimal = 0
        Dim prixAchat As Decimal = 0
        Dim coeffPerte As Decimal = 0

        ' Nothing is calculated while the form is loading. isCalculTheoEncours prevents a
        ' re-entrant run, for example if the editor assignments below raise events that call this
        ' again.
        If isLoad Then Exit Sub
        Try
            If art_typeLookUpEdit.Text = "COMPOSE" Then
                If isCalculTheoEncours Then
                    Return
                End If

                isCalculTheoEncours = True
                Dim objArt As ORDER.ARTICLE = CType(CType(BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
                '''''''''''''PRIX REVIENT'''''''''
                prRevient = objArt.getPrixRevient(UnitOfWork1)

                If Not String.IsNullOrEmpty(art_coeffPortionTextEdit.Text) Then
                    coeffPortion = Convert.ToDecimal(art_coeffPortionTextEdit.Text)
                    If coeffPortion > 0 Then
                        ' Worked example: a cost of 10 with portion coefficient 2 gives 5. A
                        ' coefficient of 0 or below leaves the cost undivided.
                        prRevient = prRevient / coeffPortion
                    End If
                End If
                art_prixRevientTextEdit.EditValue = prRevient

                '''''''''''''TOTAL THEO APRES PERTE HT'''''''''
                If Not String.IsNullOrEmpty(art_pertePourcTextEdit.Text) Then
                    pertePourc = Convert.ToDecimal(art_pertePourcTextEdit.Text)
                End If
                ' The loss is a percentage, so 5 with 10 % loss gives 5 × 110 / 100 = 5.5.
                totaltheoApresPerteHT = prRevient * (pertePourc + 100) / 100

                '''''''''''''''''PV NET CIBLE HT THEO'''''''''''
                If Not String.IsNullOrEmpty(art_CMTheoPourcTextEdit.Text) Then
                    CMCibleTheo = Convert.ToDecimal(art_CMTheoPourcTextEdit.Text)
                End If
                ' A target margin of 0 gives a sale price of 0 rather than dividing by zero.
                If CMCibleTheo / 100 = 0 Then
                    PVNetTheoHT = 0
                Else
                    ' With a target margin of 25, 5.5 / 0.25 gives 22 excluding VAT, and with VAT
                    ' of 10 the price including VAT becomes 22 × 110 / 100 = 24.2.
                    PVNetTheoHT = totaltheoApresPerteHT / (CMCibleTheo / 100)
                End If
                art_PVTheoHTTextEdit.EditValue = PVNetTheoHT

                '''''''''''''TVA THEO''''''''''''
                If Not String.IsNullOrEmpty(art_TVATheoTextEdit.Text) Then
                    TVAtheo = Convert.ToDecimal(art_TVATheoTextEdit.Text)
                End If

                '''''''''''''''''''''PV NET CIBLE TTC THEO'''''''''''''''''''''''
                PVNetTheoTTC = PVNetTheoHT * (100 + TVAtheo) / 100
                art_PVTheoTTCTextEdit.EditValue = PVNetTheoTTC

                '''''''''''''''''''''CM REEL %'''''''''''''''''''''''
                If Not String.IsNullOrEmpty(art_PVTReelTTCTextEdit.Text) Then
                    PVNetReelTTC = Convert.ToDecimal(art_PVTReelTTCTextEdit.Text)
                End If
                ' The test is zero only when the real price including VAT is 0, and in that case
                ' the ratio is 0.
                If PVNetReelTTC / (100 + TVAtheo) / 100 = 0 Then
                    cmReelpourc = 0
                Else
                    ' Worked example: a real price of 22 including VAT at 10 % VAT gives 22 / 110
                    ' = 0.2, so 5.5 / 0.2 = 27.5.
                    cmReelpourc = Math.Round(totaltheoApresPerteHT, 2) / (PVNetReelTTC / (100 + TVAtheo))
                End If
                art_CMReelPourcTextEdit.EditValue = cmReelpourc

                '''''''''''''''''''''''''''PRIX BRUT''''''''''''''''''''''''''''
                prixAchatBrut = totaltheoApresPerteHT
                art_prixBrutTextEdit.Text = prixAchatBrut

                '''''''''''''''''''''''''COEFF PERTE'''''''''''''''''''''''''''''''''''''''''
                If Not String.IsNullOrEmpty(art_coeffPerteTextEdit.Text) Then
                    coeffPerte = Convert.ToDecimal(art_coeffPerteTextEdit.Text)
                End If

                '''''''''''''''''''''PRIX ACHAT'''''''''''''''''''''''''
                If prixAchatBrut > 0 Then
                    ' coeffPerte is a fraction, so 5.5 with 0.1 gives 5.5 / 0.9 = 6.11. A
                    ' coefficient of exactly 1 keeps the gross price to avoid dividing by zero.
                    If (1 - coeffPerte) = 0 Then
                        prixAchat = prixAchatBrut
                    Else
                        prixAchat = Math.Round(prixAchatBrut / (1 - coeffPerte), 2)
                    End If
                Else
                    prixAchat = 0
                End If
                art_prixAchatSpinEdit.Text = prixAchat


                ' The derived values are also written to the current ARTICLE so they are saved
                ' with it, since some of them are shown only through editors set above.
                objArt.art_totaltheoApresPerteHT = totaltheoApresPerteHT    'TOTAL THEO APRES PERTE HT
                art_totaltheoApresPerteHTTextEdit.EditValue = totaltheoApresPerteHT
                objArt.art_PVTheoHT = PVNetTheoHT                           'PV NET CIBLE HT THEO
                objArt.art_PVTheoTTC = PVNetTheoTTC                                               'PV NET CIBLE TTC THEO
                objArt.art_CMReelPourc = cmReelpourc                        'CM REEL %
                objArt.art_prixRevient = prRevient                                                   'prix revient
                objArt.art_prixBrut = totaltheoApresPerteHT                 'PRIX BRUT
                objArt.art_prixAchat = prixAchat

                ' The colour is refreshed from the values just stored. The re-entry flag is
                ' cleared here on success and in Catch on failure.
                MAjColorCMR()
                isCalculTheoEncours = False
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            isCalculTheoEncours = False
        End Try
    End Sub

    ''' <summary>
    ''' Compares the stored art_CMReelPourc with art_CMTheoPourc on the current article, not the
    ''' editor text. A real value below the theoretical one shows green, and an equal or higher one
    ''' shows indian red.
    ''' </summary>
    Public Function MAjColorCMR() As Boolean
        Dim objArticle As ORDER.ARTICLE = CType(CType(BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
        If objArticle.art_CMReelPourc < objArticle.art_CMTheoPourc Then
            art_CMReelPourcTextEdit.BackColor = Color.Green
            art_CMReelPourcTextEdit.ForeColor = Color.White
        Else
            art_CMReelPourcTextEdit.BackColor = Color.IndianRed
            art_CMReelPourcTextEdit.ForeColor = Color.White
        End If
        Return True
    End Function

    ''' <summary>
    ''' A new component row gets the parent code from art_codeTextEdit and a quantity of 1. The
    ''' print flag follows the dossier option and is left unset when there is no dossier.
    ''' </summary>
    Private Sub GrvArticleComposant_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GrvArticleComposant.InitNewRow
        Try
            GrvArticleComposant.SetFocusedRowCellValue("art_code!Key", art_codeTextEdit.Text)
            GrvArticleComposant.SetFocusedRowCellValue("art_composantQte", 1)
            If Not IsNothing(m_dossier) Then
                If m_dossier.soc_optArtActiveImprime Then
                    GrvArticleComposant.SetFocusedRowCellValue("art_composantImprimerCde", True)
                Else
                    GrvArticleComposant.SetFocusedRowCellValue("art_composantImprimerCde", False)
                End If
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

End Class
