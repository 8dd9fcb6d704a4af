' Event handlers for the article record form: a sites grid, a component grid for composite
' articles, a rich-text recipe, a photo, the article code editor, allergen checks and purchase
' price. Nearly every handler works on the same two things: UnitOfWork1, which the handlers use to
' find, delete and commit objects, and the current ARTICLE taken from the CurrencyManager bound to
' XpCollArt. Form fields carry state between handlers: m_new marks an article still being created,
' btnValidClick is set by the validate button before Valider runs, m_listAllerg mirrors the
' checked allergens, and m_dossier holds the options that show or hide parts of the layout.
' Failures are mostly passed to LogMsg rather than raised.
Imports ZenvaLin.ORDER
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.Core.Messaging
Imports DevExpress.XtraEditors

Partial Public Class XRUArticleFiche
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Deletes the focused site row after confirmation. It finds the ARTICLE_SITE object by the
    ''' row's "code" cell, so nothing happens on the new-item row or when no object matches.
    ''' </summary>
    Private Sub SplSuppSite_Click(sender As Object, e As EventArgs) Handles SplSuppSite.Click

        ' The new-item row has no stored object yet, so there is nothing to look up or delete.
        If Not GrvArtSite.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
            Dim recup As ARTICLE_SITE = Me.UnitOfWork1.FindObject(Of ARTICLE_SITE)(New DevExpress.Data.Filtering.BinaryOperator("code", GrvArtSite.GetFocusedRowCellValue("code")))
            If Not recup Is Nothing Then
                If XtraMessageBox.Show("Voulez-vous supprimer cet élément ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Try
                        ' Delete marks the object, PurgeDeletedObjects removes objects flagged for
                        ' deferred deletion, and CommitChanges writes the unit of work, so the row
                        ' is gone in one pass.
                        Me.UnitOfWork1.Delete(recup)
                        Me.UnitOfWork1.PurgeDeletedObjects()
                        Me.UnitOfWork1.CommitChanges()
                    Catch ex As Exception
                        LogMsg(ex)
                    End Try
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' A new site row gets the key of the article shown in art_codeTextEdit; "art_code!Key" is the
    ''' XPO path to the key of the referenced article, which links the row to it.
    ''' </summary>
    Private Sub GrvArtSite_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GrvArtSite.InitNewRow
        Try
            Me.GrvArtSite.SetFocusedRowCellValue("art_code!Key", Me.art_codeTextEdit.Text)
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The row passes only when codeSite is neither Nothing nor an empty string; both failures give
    ''' the same message, and an invalid row is not posted, so RowUpdated does not fire for it.
    ''' </summary>
    Private Sub GrvArtSite_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GrvArtSite.ValidateRow
        If Not GrvArtSite.GetRowCellValue(e.RowHandle, "codeSite") Is Nothing Then
            If CStr(GrvArtSite.GetRowCellValue(e.RowHandle, "codeSite")).Length > 0 Then
                e.Valid = True
            Else
                e.Valid = False
                e.ErrorText = "Le champ site est obligatoire."
            End If
        Else
            e.Valid = False
            e.ErrorText = "Le champ site est obligatoire."
        End If
    End Sub

    ''' <summary>
    ''' Fires once a validated row has been posted, so each accepted site row is committed at once
    ''' instead of waiting for the form's own validation.
    ''' </summary>
    Private Sub GrvArtSite_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvArtSite.RowUpdated
        Try
            Me.UnitOfWork1.CommitChanges()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When the recipe editor loses focus, its whole content is exported as HTML into art_recette
    ''' and committed. Nothing is saved while btnValidClick is set, or when there is no current
    ''' article or its code is still empty.
    ''' </summary>
    Private Sub RichEditControl2_Validated(sender As Object, e As EventArgs) Handles RichEditControl2.Validated

        Dim options2 As DevExpress.XtraRichEdit.Export.HtmlDocumentExporterOptions
        options2 = New DevExpress.XtraRichEdit.Export.HtmlDocumentExporterOptions
        ' Images are not embedded in the HTML; their URIs come from CustomUriProvider instead.
        options2.EmbedImages = False
        Dim art As ARTICLE = TryCast(Me.BindingContext(XpCollArt), CurrencyManager).Current
        Try
            If Not btnValidClick Then
                If Not Information.IsNothing(art) Then
                    If Not String.IsNullOrEmpty(art.art_code) Then
                        art.art_recette = Me.RichEditControl2.Document.GetHtmlText(Me.RichEditControl2.Document.Range, New CustomUriProvider, options2)
                        UnitOfWork1.CommitChanges()
                    End If
                End If
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Removes one component from a composite article, then removes the allergen rows that came
    ''' from that component, reloads the allergens, recomputes the purchase price and the allergen
    ''' flag, and commits. The component and the link row are found by the article key and component
    ''' code read from the focused row.
    ''' </summary>
    Private Sub Spl_SupprimerLigne_Click(sender As Object, e As EventArgs) Handles Spl_SupprimerLigne.Click

        Dim art_composant As String
        ' Defaults to an empty string when the focused row has no article key, so the lookups then
        ' match only an empty key.
        Dim codearticle As String = ""

        If Not IsNothing(GrvArticleComposant.GetFocusedRowCellValue("art_code!Key")) Then
            codearticle = GrvArticleComposant.GetFocusedRowCellValue("art_code!Key").ToString
        End If
        If Not IsNothing(GrvArticleComposant.GetFocusedRowCellValue("art_composant")) Then
            art_composant = GrvArticleComposant.GetFocusedRowCellValue("art_composant").ToString
        End If

        ' The component article is used only for its label in the prompt; if it is not found, the
        ' raw component code is shown instead.
        Dim compo As ARTICLE = Me.UnitOfWork1.FindObject(Of ARTICLE)(New DevExpress.Data.Filtering.BinaryOperator("art_code", art_composant))
        ' The link is matched on both the component code and the article key, so the same
        ' component under another article is not touched.
        Dim recup As ARTICLE_COMPOSANT = Me.UnitOfWork1.FindObject(Of ARTICLE_COMPOSANT)(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("art_composant", art_composant), New DevExpress.Data.Filtering.BinaryOperator("art_code!Key", codearticle)))

        If Not IsNothing(recup) Then
            If XtraMessageBox.Show("Voulez-vous supprimer l'article " & If(compo Is Nothing, art_composant, compo.art_libelle) & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Try
                    Me.UnitOfWork1.Delete(recup)
                    Me.UnitOfWork1.PurgeDeletedObjects()
                    Me.UnitOfWork1.CommitChanges()

                    ' Collects the ARTICLE_ALLERGENE rows recorded for this article and this
                    ' component; reading Count loads them with the criteria set just below.
                    Dim XpCollArticleAllerg As New DevExpress.Xpo.XPCollection(Of ARTICLE_ALLERGENE)(Me.UnitOfWork1)

                    XpCollArticleAllerg.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("art_code!Key", codearticle), _
                                                                                                  New DevExpress.Data.Filtering.BinaryOperator("art_composant", art_composant))
                    If XpCollArticleAllerg.Count > 0 Then
                        ' Deleting the collection deletes every object it loaded, and the purge
                        ' and commit apply it the same way as for the link row above.
                        Me.UnitOfWork1.Delete(XpCollArticleAllerg)
                        Me.UnitOfWork1.PurgeDeletedObjects()
                        Me.UnitOfWork1.CommitChanges()
                    End If
                    XpCollArticleAllerg.Dispose()


                    '******* Maj Allergène
                    LoadAllergene(codearticle)

                    ' The purchase price is rebuilt from the current article once the component is
                    ' gone.
                    Dim art As ARTICLE = TryCast(Me.BindingContext(XpCollArt), CurrencyManager).Current
                    'Mise à jour du prix achat

                    If art.art_prixBrut <> 0 Then
                        'prix brut <> de 0
                        If art.art_coeffPerte > 0 Then
                            'prix brut  <> 0 et coeff perte > 0
                            If (1 - art.art_coeffPerte) = 0 Then
                                ' A loss coefficient of exactly 1 would divide by zero, so the
                                ' price is set to 0 instead.
                                art.art_prixAchat = 0
                            Else
                                ' Gross price grossed up for loss: gross 10 and coefficient 0.2
                                ' give 10 / 0.8 = 12.5, rounded to 2 decimals.
                                art.art_prixAchat = Math.Round(art.art_prixBrut / (1 - art.art_coeffPerte), 2)
                            End If
                            Me.art_prixAchatSpinEdit.EditValue = art.art_prixAchat
                        Else
                            'prix brut  <> 0 et coeff perte = 0
                            art.art_prixAchat = art.art_prixBrut
                            Me.art_prixAchatSpinEdit.EditValue = art.art_prixAchat
                        End If
                    Else
                        'prix brut  = 0, l'article est un composé : prix achat = prix de revient 
                        Dim prix As Decimal = CType(Me.colart_composantPrixRevient.SummaryItem.SummaryValue.ToString, Decimal)
                        ' A gross price of 0 marks a composite, whose price is the footer summary
                        ' of the component cost column, now computed without the deleted row; a
                        ' summary whose text is not a number raises an exception, which is caught
                        ' and logged below.
                        Me.art_prixAchatSpinEdit.Text = CStr(prix)
                        art.art_prixAchat = prix
                    End If


                    ' The flag follows the allergen list just refreshed by LoadAllergene: any
                    ' checked item makes the article an allergen.
                    If Me.CheckedListAllergene.CheckedItemsCount > 0 Then
                        art.art_estAllergene = True
                    Else
                        art.art_estAllergene = False
                    End If


                    ' A single commit saves the new price and the allergen flag together.
                    Me.UnitOfWork1.CommitChanges()
                Catch ex As Exception
                    LogMsg(ex)
                End Try
            End If
        Else
        End If

    End Sub

    ''' <summary>
    ''' Pending changes are committed before the new component row is added, and the editor opens on
    ''' the component column. isLoad stays set from before the commit until the editor is shown, and
    ''' m_addCompo only while the row is added and the column focused.
    ''' </summary>
    Private Sub Spl_AjoutLigne_Click(sender As Object, e As EventArgs) Handles Spl_AjoutLigne.Click
        Try

            isLoad = True
            Me.UnitOfWork1.CommitChanges()
            m_addCompo = True
            Me.GrvArticleComposant.AddNewRow()
            GrvArticleComposant.FocusedColumn = colart_composant
            m_addCompo = False
            Me.GrvArticleComposant.ShowEditor()
            isLoad = False
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form without validating anything.
    ''' </summary>
    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    Private Sub BarBtnValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        ' The flag is raised before Valider so RichEditControl2_Validated, which checks it, no
        ' longer exports or commits the recipe on its own.
        btnValidClick = True
        Valider()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then opens the duplication dialog modally for the current article. On
    ''' success with a non-empty new code, a new fiche for that code opens as a child of the same
    ''' MDI parent. The prompt appears even when there is no current article, but nothing is done
    ''' then.
    ''' </summary>
    Private Sub BarBtnDupliquer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnDupliquer.ItemClick

        Dim art As ARTICLE = TryCast(Me.BindingContext(XpCollArt), CurrencyManager).Current

        If XtraMessageBox.Show("Voulez-vous dupliquer cet article ?", "Dupliquer", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                If Not IsNothing(art) Then
                    Dim dupl As XRUArticle_Dupliquer = New XRUArticle_Dupliquer(art)
                    dupl.StartPosition = FormStartPosition.CenterScreen
                    dupl.ShowDialog()
                    If dupl.m_res = True Then
                        XtraMessageBox.Show("Duplication reussie", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        If Not String.IsNullOrEmpty(dupl.m_newCodeArt) Then
                            Dim frmArticle As XRUArticleFiche = New XRUArticleFiche(dupl.m_newCodeArt)
                            frmArticle.Tag = "Article " & dupl.m_newCodeArt
                            frmArticle.MdiParent = Me.MdiParent
                            frmArticle.Show()
                        End If

                    End If

                End If
            Catch ex As Exception
                LogMsg(ex)
            End Try
        End If
    End Sub

    Private Sub BarBtnHistoVente_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnHistoVente.ItemClick
        Try
            ' Opens the sales history for the article code held in m_codearticle, as a child of
            ' this form's MDI parent.
            Dim tabHisto As XRUHistorique = New XRUHistorique("ARTICLE", Ralnono.Core.ModulesObject.vente, m_codearticle)
            tabHisto.MdiParent = Me.MdiParent
            tabHisto.Show()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnHistoAchat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnHistoAchat.ItemClick
        Try
            ' Same as the sales history, but for the purchase module.
            Dim tabHisto As XRUHistorique = New XRUHistorique("ARTICLE", Ralnono.Core.ModulesObject.achat, m_codearticle)
            tabHisto.MdiParent = Me.MdiParent
            tabHisto.Show()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Code generation runs only for a new article. Typed text is passed to NumAuto as a prefix. An
    ''' empty editor uses the "ART" prefix, after limiting XpVxVisuArt to codes that start with ART
    ''' (pattern "ART%") and to 10 records. The result replaces the editor text.
    ''' </summary>
    Private Sub art_codeTextEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles art_codeTextEdit.ButtonClick
        Dim art As ARTICLE = TryCast(Me.BindingContext(XpCollArt), CurrencyManager).Current

        Try
            If m_new Then
                If Not String.IsNullOrEmpty(Me.art_codeTextEdit.Text) Then
                    Me.art_codeTextEdit.Text = Ralnono.Core.Process.NumAuto(Me.art_codeTextEdit.Text, UnitOfWork1, XpVxVisuArt, "Article")
                Else
                    XpVxVisuArt.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_code", "ART%", DevExpress.Data.Filtering.BinaryOperatorType.Like)
                    XpVxVisuArt.TopReturnedRecords = 10
                    Me.art_codeTextEdit.Text = Ralnono.Core.Process.NumAuto("ART", UnitOfWork1, XpVxVisuArt, "Article")
                End If
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' After each key, the XpVxVisuArt lookup is narrowed to codes that start with the typed text,
    ''' limited to 10 records; empty text keeps the previous criteria. The wait form is closed on
    ''' both the normal and the error path.
    ''' </summary>
    Private Sub art_codeTextEdit_KeyUp(sender As Object, e As KeyEventArgs) Handles art_codeTextEdit.KeyUp
        Try
            'Recherche du code article
            Ralnono.Core.waitForm.ShowWait(Me, "Recherche du code article correspondant")
            If Not String.IsNullOrEmpty(Me.art_codeTextEdit.Text) Then
                XpVxVisuArt.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_code", Me.art_codeTextEdit.Text & "%", DevExpress.Data.Filtering.BinaryOperatorType.Like)
                XpVxVisuArt.TopReturnedRecords = 10
            End If
            Ralnono.Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' An empty code shows a message, makes the editor editable again and puts focus back in it. A
    ''' filled code becomes an equality filter on art_code, stored in
    ''' objParameteurEdition.m_filtreArticle.
    ''' </summary>
    Private Sub art_codeTextEdit_Validated(sender As Object, e As EventArgs) Handles art_codeTextEdit.Validated


        If String.IsNullOrEmpty(Me.art_codeTextEdit.Text) Then
            XtraMessageBox.Show("Veuillez renseigner un code article.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.art_codeTextEdit.Properties.ReadOnly = False
            Me.art_codeTextEdit.Enabled = True
            Me.art_codeTextEdit.Focus()
        Else
            'PARAMETRAGE FILTRE
            objParameteurEdition.m_filtreArticle = New DevExpress.Data.Filtering.BinaryOperator("art_code", Me.art_codeTextEdit.Text)

        End If

    End Sub

    ''' <summary>
    ''' Lets the user choose an image for the article. The dialog starts in My Pictures, or in the
    ''' dossier's photo folder when one is set and exists; the dossier is the first DOSSIER found
    ''' with dos_code at least 1.
    ''' </summary>
    Private Sub SplRechercheImg_Click(sender As Object, e As EventArgs) Handles SplRechercheImg.Click

        Dim myStream As IO.Stream
        myStream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()
        Dim dialogue As New FolderBrowserDialog

        Dim dos As DOSSIER = Me.UnitOfWork1.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
        openFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures


        If Not IsNothing(dos) Then
            If Not String.IsNullOrEmpty(dos.soc_repertoirePhoto) Then
                If IO.Directory.Exists(dos.soc_repertoirePhoto) Then
                    openFileDialog1.InitialDirectory = dos.soc_repertoirePhoto
                End If
            End If
        End If

        openFileDialog1.Filter = " Image Files (*.bmp, *.jpg, *.png)|*.bmp;*.jpg;*.png"
        openFileDialog1.FilterIndex = 2

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                ' The stream only checks that the file can be opened; it is closed in Finally
                ' whatever happens.
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then

                    'Récupérer le chemin du fichier sur le disque.
                    Dim imgPath As String = openFileDialog1.FileName
                    Dim oldImg As Image = Me.art_photoPictureEdit.Image
                    ' Image.FromFile keeps the file locked until disposed, so a Bitmap copy is
                    ' shown and the loaded image is disposed, which releases the file.
                    Using loadedImg As Image = Image.FromFile(imgPath)
                        Me.art_photoPictureEdit.Image = New Bitmap(loadedImg)
                    End Using
                    ' The previous image is disposed only after the new one replaces it in the
                    ' control.
                    If oldImg IsNot Nothing Then
                        oldImg.Dispose()
                    End If
                    Dim art As ARTICLE = TryCast(Me.BindingContext(XpCollArt), CurrencyManager).Current
                    If Not IsNothing(art) Then
                        ' The path and date are set on the article but not committed here; they
                        ' are saved with the next commit.
                        art.art_photo = imgPath
                        art.art_datePhoto = Date.Now
                    End If

                End If
            Catch Ex As Exception
                ' Any failure while opening or loading the file shows this message with the
                ' exception text.
                MessageBox.Show("Le fichier est déjà ouvert : " & Ex.Message)
            Finally
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Takes a photo with Fichier.capture into the folder returned by getCheminPhoto; errors are
    ''' logged.
    ''' </summary>
    Private Sub SplPrisePhoto_Click(sender As Object, e As EventArgs)

        Dim nomFichier As String = ""
        Try
            Dim strChemin As String = Ralnono.Core.cheminParametrage.getCheminPhoto()

            nomFichier = Ralnono.Core.Fichier.capture(strChemin)

        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    Private Sub fam_codeSpinEdit_EditValueChanged(sender As Object, e As EventArgs) Handles fam_codeSpinEdit.EditValueChanged
        ' A family change refreshes the sub-family through ActuMajSousFamille.
        ActuMajSousFamille()
    End Sub

    ''' <summary>
    ''' The layout depends on whether the displayed type text is exactly "COMPOSE". A composite gets
    ''' the component tab, grid and add/remove buttons, and its allergen list is locked. Any other
    ''' type hides all of these and clears the choice-sale check.
    ''' </summary>
    Private Sub art_typeLookUpEdit_EditValueChanged(sender As Object, e As EventArgs) Handles art_typeLookUpEdit.SelectedValueChanged

        'Type article = COMPOSE
        If Me.art_typeLookUpEdit.Text = "COMPOSE" Then
            Me.CheckedListAllergene.Enabled = False
            Me.OngletComposants.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.TabbedControlGroup1.SelectedTabPage = Me.OngletComposants
            Me.GrilleArticleComposant.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.GrdCtlArticleComposant.Visible = True
            Me.Layout_AjoutLigne.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.Layout_SupprimerLigne.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Me.GrvArticleComposant.OptionsView.ShowFooter = True

            ' The grid navigator cannot add or remove rows, so components change only through the
            ' add and delete buttons above.
            Me.GrdCtlArticleComposant.EmbeddedNavigator.Buttons.Append.Visible = False
            Me.GrdCtlArticleComposant.EmbeddedNavigator.Buttons.Remove.Visible = False

            'Vente à choix
            If Not IsNothing(m_dossier) AndAlso m_dossier.soc_ChoixVenteParDefaut = True Then
                ' The choice-sale column and field show only when the dossier enables choice sale
                ' by default, and the check then takes that default.
                Me.GridColumn1.Visible = True
                Me.ItemForart_venteChoix.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.art_venteChoixCheckEdit.Checked = m_dossier.soc_ChoixVenteParDefaut
            Else
                Me.GridColumn1.Visible = False
                Me.ItemForart_venteChoix.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.art_venteChoixCheckEdit.Checked = False
            End If

            'Cache la colonne prix de revient théorique si option non cochée 
            Me.GrvArticleComposant.RowHeight = 0
            ' The theoretical price group shows only when the dossier option for it is set; with
            ' no dossier it stays hidden.
            If Not IsNothing(m_dossier) AndAlso m_dossier.soc_optTarifTheoFicheArt = True Then
                Me.GroupTarifTheo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                Me.GroupTarifTheo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If


            'calcul marge
            If Not IsNothing(m_dossier) AndAlso m_dossier.soc_activeCalculMarge = True Then
                ' With margin calculation active, a new composite starts at 1 portion, and the
                ' portion and calculation-mode fields are shown.
                If m_new = True Then
                    Me.art_NbPortionTextEdit.EditValue = 1
                End If
                Me.ItemForart_NbPortion.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.ItemForart_modeCalcul.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If


        Else
            'Type différent de COMPOSE
            Me.CheckedListAllergene.Enabled = True
            Me.OngletComposants.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.GrilleArticleComposant.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.GrdCtlArticleComposant.Visible = False
            Me.Layout_AjoutLigne.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.Layout_SupprimerLigne.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.ItemForart_venteChoix.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.art_venteChoixCheckEdit.Checked = False

            'calcul marge
            If Not IsNothing(m_dossier) AndAlso m_dossier.soc_activeCalculMarge = True Then
                ' For a non-composite only the portion field is hidden; the calculation-mode field
                ' keeps whatever visibility it already had.
                Me.ItemForart_NbPortion.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

        End If

    End Sub


    Private Sub art_uniteTextEdit_Validated(sender As Object, e As EventArgs) Handles art_uniteTextEdit.Validated

        ' Looks up the unit by aru_code. When it exists, its article type is copied both into the
        ' type editor and onto the current article.
        Dim unite As ARTICLE_UNITE = Me.UnitOfWork1.FindObject(Of ARTICLE_UNITE)(New DevExpress.Data.Filtering.BinaryOperator("aru_code", Me.art_uniteTextEdit.EditValue))
        If Not Information.IsNothing(unite) Then
            Me.art_typeLookUpEdit.EditValue = unite.art_type
            Dim art As ARTICLE = TryCast(Me.BindingContext(XpCollArt), CurrencyManager).Current
            art.art_type = unite.art_type
        End If
    End Sub


    Private Sub sfm_codeSpinEdit_Validated(sender As Object, e As EventArgs) Handles sfm_codeSpinEdit.Validated
        ' When the sub-family has a lab, the lab editor always shows it, but the article's lab is
        ' set only when it has none, so a lab already chosen is kept.
        Dim sousfamille As ARTICLE_FAMILLE_SSFAM = Me.UnitOfWork1.FindObject(Of ARTICLE_FAMILLE_SSFAM)(New DevExpress.Data.Filtering.BinaryOperator("sfm_code", Me.sfm_codeSpinEdit.EditValue))

        If Not Information.IsNothing(sousfamille) Then
            If Not Information.IsNothing(sousfamille.lab_code) Then
                Dim art As ARTICLE = TryCast(Me.BindingContext(XpCollArt), CurrencyManager).Current
                Me.LkUpLabo.EditValue = sousfamille.lab_code
                If Information.IsNothing(art.lab_code) Then
                    art.lab_code = sousfamille.lab_code
                End If
            End If
        End If
    End Sub


    'maj dans le cas 'd'un nouvel article
    Private Sub art_libelleTextEdit_Validated(sender As Object, e As EventArgs) Handles art_libelleTextEdit.Validated
        'récuperer le nouvel article
        Dim art As ARTICLE = TryCast(Me.BindingContext(XpCollArt), CurrencyManager).Current
        ' For a new article only, the first non-empty label saves the article under the code in
        ' the editor. The attribute values are then filtered on m_codearticle, the code editor is
        ' locked, the code preview tab is hidden, and the nutritional values are created.
        If m_new = True Then
            'maj du code article
            If Not String.IsNullOrEmpty(Me.art_libelleTextEdit.Text) Then
                art.art_code = Me.art_codeTextEdit.Text
                Me.UnitOfWork1.CommitChanges()
                Me.XpCollArticleValAttribut.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_code!Key", m_codearticle)

                Me.art_codeTextEdit.Enabled = False
                Me.OngletVisuCodeArt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                'creation les valeurs nut
                addValeurNut(art)

            End If
        End If
    End Sub

    Private Sub CheckedListAllergene_ItemCheck(sender As Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles CheckedListAllergene.ItemCheck

        ' The item value is turned into an integer ID through its string form.
        Dim id_allergene As Integer = CType(Me.CheckedListAllergene.GetItemValue(e.Index).ToString, Integer)

        ' The Contains checks keep each allergen ID at most once in m_listAllerg and make
        ' unchecking an ID that is absent do nothing.
        If e.State = CheckState.Checked Then
            If Not m_listAllerg.Contains(id_allergene) Then
                m_listAllerg.Add(id_allergene)
            End If
        Else
            If m_listAllerg.Contains(id_allergene) Then
                m_listAllerg.Remove(id_allergene)
            End If
        End If

    End Sub


    Private Sub art_prixAchatSpinEdit_Validated(sender As Object, e As EventArgs) Handles art_prixAchatSpinEdit.Validated

        Dim art As ARTICLE = TryCast(Me.BindingContext(XpCollArt), CurrencyManager).Current
        ' Runs only once the article has a code, so an article not yet saved is left alone.
        If Not String.IsNullOrEmpty(art.art_code) Then


            art.art_prixAchat = CType(Me.art_prixAchatSpinEdit.EditValue, Decimal)
            Me.UnitOfWork1.CommitChanges()
            ' The stored price is committed before MajPrixHTetMarge runs on the same unit of work.
            art.MajPrixHTetMarge(Me.UnitOfWork1)
            'Calcul du prix de revient théorique si l'option est cochée
            If Not IsNothing(m_dossier) AndAlso m_dossier.soc_optTarifTheoFicheArt = True Then
                ' With the theoretical price option, the cost price is set to the purchase price
                ' and committed before calculTheo runs.
                art.art_prixRevient = art.art_prixAchat
                Me.UnitOfWork1.CommitChanges()
                calculTheo()
            End If

            ' Pushes any pending edits from the bound editors into the current article.
            Me.BindingContext(XpCollArt).EndCurrentEdit()
        End If
    End Sub

End Class
