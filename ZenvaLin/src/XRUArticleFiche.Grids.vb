' Handles the grid and editor events of the article form. The component grid turns each component
' line into a cost (price × quantity). Its total summary, divided by the portion count, is written
' back as the article's purchase price and, when the dossier option is set, as its cost price. The
' other grids cover nutrition rows, accounting category rows, attribute values, suppliers and
' sites, and there is a carrier lookup and a rich-text web description. Handlers share
' UnitOfWork1, the current article from BindingContext(XpCollArt), and the flags simulationPR,
' m_addCompo and btnValidClick. Most edits are committed at once, and exceptions are logged rather
' than raised.
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Export

Partial Public Class XRUArticleFiche
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    ''' <summary>
    ''' Reacts to a component cell edit. A new component code pulls that article's purchase price
    ''' and allergen flag into the row; a quantity or price edit recomputes the row cost. Setting
    ''' the price cell through SetFocusedRowCellValue raises this event again for the price column,
    ''' and that pass recomputes the cost. Whichever column changed, the theoretical tariff and the
    ''' price/margin update still run afterwards.
    ''' </summary>
    Private Sub GrvArticleComposant_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GrvArticleComposant.CellValueChanged
        Dim ART As ORDER.ARTICLE = Me.BindingContext(XpCollArt).Current
        Try
            Select Case e.Column.FieldName
                Case "art_composant"
                    ' An empty component cell makes ToString throw here, so the rest of the
                    ' handler is skipped and only the log records it.
                    Dim codeArticle As String = GrvArticleComposant.GetFocusedRowCellValue("art_composant").ToString

                    ' If no article has this code, artComposant is Nothing and the next line
                    ' throws into the Catch.
                    Dim artComposant As ORDER.ARTICLE = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(New BinaryOperator("art_code", codeArticle))
                    GrvArticleComposant.SetFocusedRowCellValue("art_composantPrixAchat", artComposant.art_prixAchat)

                    If artComposant.art_estAllergene = True Then 'article composant allergene

                        GrvArticleComposant.SetFocusedRowCellValue("art_composantEstAllerg", True)
                        ' Only adds allergens when the chosen component is flagged as allergenic.
                        ' The list is then reloaded for the parent article, not for the component.
                        addAllergComposant(ART, GrvArticleComposant.GetFocusedRowCellValue("art_composant").ToString)
                        LoadAllergene(ART.art_code)
                    Else
                        GrvArticleComposant.SetFocusedRowCellValue("art_composantEstAllerg", False)

                    End If


                ' In simulation mode the cost uses the simulated quantity instead of the real one.
                ' Example: price 2.50 and quantity 4 give a cost of 10.00.
                Case "art_composantQte", "art_composantPrixAchat", "artc_QteSimule"
                    Dim prixrevient As Decimal
                    Dim prix As Decimal
                    Dim quantite As Decimal
                    If simulationPR Then
                        ' Cell values go through a string and an implicit Decimal conversion, so
                        ' they are parsed with the current culture.
                        quantite = GrvArticleComposant.GetFocusedRowCellValue("artc_QteSimule").ToString
                    Else
                        quantite = GrvArticleComposant.GetFocusedRowCellValue("art_composantQte").ToString
                    End If
                    prix = GrvArticleComposant.GetFocusedRowCellValue("art_composantPrixAchat").ToString
                    prixrevient = prix * quantite
                    GrvArticleComposant.SetFocusedRowCellValue("art_composantPrixRevient", prixrevient)
            End Select
            ' The theoretical tariff is only recalculated while its layout group is shown.
            If GroupTarifTheo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                calculTheo()
            End If
            ' Price and margin are not updated while m_addCompo is set.
            If m_addCompo = False Then
                ART.MajPrixHTetMarge(UnitOfWork1)
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' After a component row is saved, reads the cost column's total summary and stores it as the
    ''' article purchase price. That summary is already divided by the portion count in
    ''' CustomSummaryCalculate. Example: costs 10 and 6 with 4 portions give 4.00. With the dossier
    ''' option on, the same value also becomes the cost price, and price/margin and the theoretical
    ''' tariff are refreshed.
    ''' </summary>
    Private Sub GrvArticleComposant_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvArticleComposant.RowUpdated
        Try
            UnitOfWork1.CommitChanges()
            Dim total As Decimal = 0
            ' The summary value is Nothing when nothing has been computed yet; the total then
            ' stays 0.
            If Not IsNothing(colart_composantPrixRevient.SummaryItem.SummaryValue) Then
                total = colart_composantPrixRevient.SummaryItem.SummaryValue.ToString
            End If
            art_prixAchatSpinEdit.Text = total.ToString("n2")
            Dim Article As ORDER.ARTICLE = Me.BindingContext(XpCollArt).Current
            Article.art_prixAchat = total
            UnitOfWork1.CommitChanges()

            If Not IsNothing(m_dossier) AndAlso m_dossier.soc_optTarifTheoFicheArt Then
                Article.art_prixRevient = Article.art_prixAchat
                ' The editor is filled directly because the article value alone does not refresh
                ' it here.
                art_prixRevientTextEdit.Text = total
                UnitOfWork1.CommitChanges()
                Article.MajPrixHTetMarge(UnitOfWork1)

                UnitOfWork1.CommitChanges()
                calculTheo()

            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub


    ''' <summary>
    ''' A component row without a component code is refused.
    ''' </summary>
    Private Sub GrvArticleComposant_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GrvArticleComposant.ValidateRow
        If IsNothing(GrvArticleComposant.GetFocusedRowCellValue("art_composant")) Then
            e.Valid = False
        End If
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's default error prompt for a refused row.
    ''' </summary>
    Private Sub GrvArticleComposant_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GrvArticleComposant.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Fills the unbound "uniteComposant" column with the unit label of each row's component
    ''' article. It runs one lookup per row fetch. The cell stays empty when the code, the article
    ''' or its unit is missing.
    ''' </summary>
    Private Sub GrvArticleComposant_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GrvArticleComposant.CustomUnboundColumnData
        Dim View As GridView = TryCast(sender, GridView)
        Dim Item As Integer = e.ListSourceRowIndex

        If e.Column.FieldName = "uniteComposant" AndAlso e.IsGetData Then

            Dim art As String = String.Empty
            If Not IsNothing(View.GetListSourceRowCellValue(Item, "art_composant")) Then

                art = View.GetListSourceRowCellValue(Item, "art_composant").ToString
                Dim articleCompo As ORDER.ARTICLE = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(New BinaryOperator("art_code", art))
                If Not IsNothing(articleCompo) Then
                    If Not IsNothing(articleCompo.art_unite) Then
                        e.Value = articleCompo.art_unite.aru_libelle
                    End If
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Resets every component's simulated quantity. In simulation mode each row cost is set to 0;
    ''' otherwise each is rebuilt as price × real quantity. Example: rows 2×3 and 1.5×2 sum to 9.
    ''' With the dossier option the sum goes to the cost price, otherwise to the purchase price.
    ''' Without components, only the purchase price editor is refreshed from the article.
    ''' </summary>
    Private Sub initPR(SimulePrixRevient As Boolean)
        Dim prix As Decimal
        Dim ART As ORDER.ARTICLE = Me.BindingContext(XpCollArt).Current
        Try
            If Not IsNothing(ART) Then
                If XpCollArticleComposant.Count > 0 Then
                    For Each artC As ORDER.ARTICLE_COMPOSANT In XpCollArticleComposant
                        If SimulePrixRevient Then
                            artC.artc_QteSimule = 0
                            artC.art_composantPrixRevient = 0
                        Else
                            artC.artc_QteSimule = 0
                            artC.art_composantPrixRevient = artC.art_composantPrixAchat * artC.art_composantQte
                        End If
                        prix = prix + artC.art_composantPrixRevient
                    Next
                    If Not IsNothing(m_dossier) AndAlso m_dossier.soc_optTarifTheoFicheArt Then
                        ART.art_prixRevient = prix
                        art_prixRevientTextEdit.EditValue = prix
                    Else
                        ART.art_prixAchat = prix
                        art_prixAchatSpinEdit.EditValue = prix
                    End If

                Else
                    art_prixAchatSpinEdit.EditValue = ART.art_prixAchat
                End If
                ' Commits in every branch, including when there are no components.
                UnitOfWork1.CommitChanges()
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Computes the component cost total as total ÷ portions. The form field TotalCount is reset at
    ''' Start and accumulated row by row. A DBNull portion count counts as 1. A Nothing count
    ''' converts to 0, and the summary then stays 0 because division is skipped.
    ''' </summary>
    Private Sub GrvArticleComposant_CustomSummaryCalculate(sender As Object, e As CustomSummaryEventArgs) Handles GrvArticleComposant.CustomSummaryCalculate

        Dim avg As Decimal = 0
        Dim per As Decimal = 0
        If Not IsDBNull(art_NbPortionTextEdit.EditValue) Then
            per = art_NbPortionTextEdit.EditValue

        Else
            per = 1
        End If

        If e.IsTotalSummary = True AndAlso (TryCast(e.Item, GridSummaryItem)).FieldName = "art_composantPrixRevient" Then
            Dim summaryItem As GridSummaryItem = TryCast(e.Item, GridSummaryItem)
            If summaryItem.FieldName = "art_composantPrixRevient" Then

                Dim Grid As GridView = TryCast(sender, GridView)
                Select Case e.SummaryProcess
                    Case CustomSummaryProcess.Start
                        TotalCount = 0
                    Case CustomSummaryProcess.Calculate
                        Dim price As Decimal = Convert.ToDecimal(Grid.GetRowCellValue(e.RowHandle, (Grid.Columns("art_composantPrixRevient"))))
                        TotalCount += price
                    Case CustomSummaryProcess.Finalize
                        ' Guards against dividing by zero portions; the result stays 0 in that
                        ' case.
                        If Not per = 0 Then
                            avg = TotalCount / per
                        End If

                        e.TotalValue = avg
                End Select
            End If
        End If

    End Sub
    '----
    Private Sub GrvNutritionnelle_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrvNutritionnelle.InitNewRow
        Try

            ' Links each new nutrition row to the article code currently shown in the code editor.
            GrvNutritionnelle.SetFocusedRowCellValue("art_code!Key", art_codeTextEdit.Text)

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrvNutritionnelle_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvNutritionnelle.RowUpdated
        Try
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' New category rows are tagged with the type "ARTICLE" and carry the current article's code as
    ''' a string key.
    ''' </summary>
    Private Sub GrvVisuCateg_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrvVisuCateg.InitNewRow

        Dim ART As ORDER.ARTICLE = Me.BindingContext(XpCollArt).Current
        GrvVisuCateg.SetFocusedRowCellValue("ccv_type", "ARTICLE")
        If Not IsNothing(ART) Then
            GrvVisuCateg.SetFocusedRowCellValue("ccv_codeStr", ART.art_code)
        End If
    End Sub

    ''' <summary>
    ''' When the category column changes, copies the category's type, VAT code and default account
    ''' into the row. If the category has no type or VAT object, the access throws and is only
    ''' logged.
    ''' </summary>
    Private Sub GrvVisuCateg_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GrvVisuCateg.CellValueChanged

        Try
            Dim Cat As ORDER.CATEGORIE_COMPTABLE
            Select Case e.Column.FieldName
                Case GridColumn4.FieldName
                    Cat = UnitOfWork1.FindObject(Of ORDER.CATEGORIE_COMPTABLE)(New BinaryOperator("cco_code", GrvVisuCateg.GetFocusedRowCellValue("cco_code!Key")))
                    If Not IsNothing(Cat) Then
                        GrvVisuCateg.SetFocusedRowCellValue("tyc_code!Key", Cat.tyc_code.tyc_code)
                        GrvVisuCateg.SetFocusedRowCellValue("tva_code!Key", Cat.tva_code.tva_code)
                        GrvVisuCateg.SetFocusedRowCellValue("ccv_compte", Cat.cco_compteParDefaut)
                    End If
            End Select
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrvVisuCateg_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvVisuCateg.RowUpdated
        Dim Cv As ORDER.CATEGORIE_COMPTABLE_VISU = e.Row
        Try

            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles Remove itself: the auto-filter row is skipped, the row is found by ccv_code, and it
    ''' is deleted, purged and committed after a confirmation.
    ''' </summary>
    Private Sub GrdCtlVisuCateg_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles GrdCtlVisuCateg.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = NavigatorButtonType.Remove Then

            If GrvVisuCateg.FocusedRowHandle = GridControl.AutoFilterRowHandle Then Return ' Skip AutoFilterRow.
            Dim visu As ORDER.CATEGORIE_COMPTABLE_VISU = UnitOfWork1.FindObject(Of ORDER.CATEGORIE_COMPTABLE_VISU)(New BinaryOperator("ccv_code", GrvVisuCateg.GetFocusedRowCellValue("ccv_code")))
            If visu IsNot Nothing AndAlso XtraMessageBox.Show("Voulez-vous supprimer cet élément ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Try
                    UnitOfWork1.Delete(visu)
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                Catch ex As Exception
                    Ralnono.Core.Messaging.LogMsg(ex)
                End Try

            End If
            ' Set for every Remove click that gets past the auto-filter check, so the grid's own
            ' removal never runs, even when the user answers No.
            e.Handled = True

        End If
    End Sub


    '-------
    Private Sub RichEditControl1_Validated(sender As Object, e As EventArgs) Handles RichEditControl1.Validated
        ' When the editor loses focus after validation, stores the document as HTML in
        ' art_descriptionWeb and commits. Images are not embedded; their URIs come from
        ' CustomUriProvider. It is skipped while btnValidClick is set or the article has no code.
        Dim exporterOptions As HtmlDocumentExporterOptions = New HtmlDocumentExporterOptions()
        exporterOptions.EmbedImages = False
        Dim ART As ORDER.ARTICLE = Me.BindingContext(XpCollArt).Current
        Try
            If Not btnValidClick Then
                If Not IsNothing(ART) Then
                    If Not String.IsNullOrEmpty(ART.art_code) Then
                        ART.art_descriptionWeb = Me.RichEditControl1.Document.GetHtmlText(RichEditControl1.Document.Range, New Ralnono.Core.CustomUriProvider, exporterOptions)
                        UnitOfWork1.CommitChanges()
                    End If
                End If
            End If


        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused attribute value and commits. With nothing focused, the default action is
    ''' suppressed. The collection is reloaded either way.
    ''' </summary>
    Private Sub GrdAttributValeur_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles GrdAttributValeur.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = NavigatorButtonType.Remove Then

            Dim val As ORDER.ARTICLE_VALEUR_ATTRIBUT = GrvAttributValeur.GetFocusedRow
            If val IsNot Nothing Then

                Try
                    UnitOfWork1.Delete(val)
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                Catch ex As Exception
                    Ralnono.Core.Messaging.LogMsg(ex)
                End Try

            Else
                e.Handled = True
            End If
            XpCollArticleValAttribut.Reload()
        End If
    End Sub

    'dateModif
    Private Sub GrvAttributValeur_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvAttributValeur.RowUpdated
        ' Only stamps the modification date on the article. The change is saved by the next commit
        ' of UnitOfWork1, not here.
        Try
            Dim ART As ORDER.ARTICLE = Me.BindingContext(XpCollArt).Current
            ART.art_dateModif = Date.Now
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the selected carrier's sale period as dd/MM/yyyy dates. An unknown code leaves the
    ''' text unchanged.
    ''' </summary>
    Private Sub LkUpTransporteur_EditValueChanged(sender As Object, e As EventArgs) Handles LkUpTransporteur.EditValueChanged
        Try
            Dim trans As ORDER.TRANSPORTEUR = UnitOfWork1.FindObject(Of ORDER.TRANSPORTEUR)(New BinaryOperator("tra_code", LkUpTransporteur.EditValue))
            If Not IsNothing(trans) Then
                art_libPeriodeTransporteurTextEdit.Text = "En vente uniquement sur la période du " & trans.tra_dateDeb.ToString("dd/MM/yyyy") & " au " & trans.tra_dateFin.ToString("dd/MM/yyyy")
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The "RAZ" button clears the carrier from the editor and from the article, then commits.
    ''' </summary>
    Private Sub LkUpTransporteur_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles LkUpTransporteur.ButtonClick
        Try
            If e.Button.Caption = "RAZ" Then
                art_libPeriodeTransporteurTextEdit.Text = ""
                LkUpTransporteur.EditValue = Nothing
                Dim ART As ORDER.ARTICLE = Me.BindingContext(XpCollArt).Current
                If Not IsNothing(ART) Then
                    ART.tra_code = Nothing
                    ART.art_libPeriodeTransporteur = ""
                    UnitOfWork1.CommitChanges()
                End If

            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a supplier row and opens the editor on the supplier code column.
    ''' </summary>
    Private Sub SplAddFour_Click(sender As Object, e As EventArgs) Handles SplAddFour.Click
        GrvArtFourn.AddNewRow()
        GrvArtFourn.FocusedColumn = colcodeFournisseur
        GrvArtFourn.ShowEditor()
    End Sub

    ''' <summary>
    ''' Deletes the focused supplier link, found by its code, after confirmation. The auto-filter
    ''' row is ignored.
    ''' </summary>
    Private Sub SplSuppFou_Click(sender As Object, e As EventArgs) Handles SplSuppFou.Click
        If GrvArtFourn.FocusedRowHandle <> GridControl.AutoFilterRowHandle Then
            Dim artFourn As ORDER.ARTICLE_FOURNISSEUR = UnitOfWork1.FindObject(Of ORDER.ARTICLE_FOURNISSEUR)(New BinaryOperator("code", GrvArtFourn.GetFocusedRowCellValue("code")))
            If artFourn IsNot Nothing AndAlso XtraMessageBox.Show("Voulez-vous supprimer cet élément ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Try
                    UnitOfWork1.Delete(artFourn)
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                Catch ex As Exception
                    Ralnono.Core.Messaging.LogMsg(ex)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Links each new supplier row to the article code shown in the code editor.
    ''' </summary>
    Private Sub GrvArtFourn_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrvArtFourn.InitNewRow
        Try

            GrvArtFourn.SetFocusedRowCellValue("art_code!Key", art_codeTextEdit.Text)

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Requires a non-empty supplier code. When the collection holds exactly one supplier, that row
    ''' is forced to be principal. Otherwise, marking this row principal clears the flag on every
    ''' other supplier, compared by code. Example: A is principal and B is ticked, so A is cleared.
    ''' If neither case applies, e.Valid keeps its default.
    ''' </summary>
    Private Sub GrvArtFourn_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GrvArtFourn.ValidateRow

        If GrvArtFourn.GetRowCellValue(e.RowHandle, "codeFournisseur") IsNot Nothing Then
            If CType(GrvArtFourn.GetRowCellValue(e.RowHandle, "codeFournisseur"), String).Length > 0 Then
                If XpCollArtFourn.Count = 1 Then
                    GrvArtFourn.SetRowCellValue(e.RowHandle, "principal", True)
                    e.Valid = True
                Else
                    If GrvArtFourn.GetRowCellValue(e.RowHandle, "principal") = True Then
                        For Each item As ORDER.ARTICLE_FOURNISSEUR In XpCollArtFourn

                            If (item.code <> GrvArtFourn.GetRowCellValue(e.RowHandle, "code")) Then
                                item.principal = False

                            End If

                        Next
                        e.Valid = True
                    End If
                End If

            Else
                e.Valid = False
                e.ErrorText = "Le champ Fournisseur est obligatoire."
            End If
        Else
            e.Valid = False
            e.ErrorText = "Le champ Fournisseur est obligatoire."
        End If




    End Sub

    ''' <summary>
    ''' Each saved supplier row is committed immediately.
    ''' </summary>
    Private Sub GrvArtFourn_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvArtFourn.RowUpdated
        Try
            UnitOfWork1.CommitChanges()

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a site row and opens the editor on the site code column, the same way as for suppliers.
    ''' </summary>
    Private Sub SplAddSite_Click(sender As Object, e As EventArgs) Handles SplAddSite.Click
        GrvArtSite.AddNewRow()
        GrvArtSite.FocusedColumn = colcodeSite
        GrvArtSite.ShowEditor()
    End Sub

End Class
