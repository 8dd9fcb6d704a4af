' Article list form, with code-behind that lists articles in a DevExpress grid backed by an XPO
' unit of work and switches behaviour on the mode string passed to the constructor. In "PICK" mode
' a double-click writes the chosen article code back into the calling grid and closes the form;
' otherwise it opens the article's detail form. Filter and selection changes keep the report
' configurator's article filter and count current. Deletion gathers codes, confirms, refuses
' articles still on open document lines, and removes each article's dependent records before the
' article itself.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ZenvaLin.ORDER

Partial Public Class XRUArticle
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Sub New(ByVal modeArticle As String)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        m_mode = modeArticle

        ' Pick mode is read-only selection, so export, add and delete buttons are hidden and the
        ' title changes.
        If modeArticle = "PICK" Then
            BarBtnExportExcel.Visibility = BarItemVisibility.Never
            BarBtnAjouter.Visibility = BarItemVisibility.Never
            BarBtnSupp.Visibility = BarItemVisibility.Never
            Me.Text = "Sélection d'un article"
        End If
        ' Takes the dossier matching dos_code >= 1; it is handed to the report configurator below.
        oDossier = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
        m_typedoc = 90
        oParametreur = New parametreurGrille(UnitOfWork1, Me, BarSubItemVues, GrvArticle, SvgImageCollection1)
        ' The report configurator receives filtreArticle as it stands now; the filter and
        ' selection handlers later overwrite its m_filtreArticle and m_totalArt directly.
        objParameteurEdition = New ParametreurReport(UnitOfWork1, Me, BarSubEdition, oDossier, m_typedoc, 0, SvgImageCollection1, filtreArticle)
    End Sub

    Private Sub XRUArticle_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Reloading on every activation shows edits made in a detail form once the user returns to
        ' this list.
        XpArticle.Reload()
        Actualiser(BarCheckMiseSommeil.EditValue, BarCompose.EditValue)

    End Sub


    Private Sub XRUArticle_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' The grid settings helper is released and the field cleared before a forced collection.
        oParametreur.Dispose()
        oParametreur = Nothing
        GC.Collect()
    End Sub


    Private Sub XRUArticle_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only articles whose art_isSupp is False are listed; the delete handler resets the same
        ' criteria after each article.
        XpArticle.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_isSupp", False)


        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        BarMultiSelect.EditValue = True
        ' With globPrestashop set, the web publication and attribute group columns appear, the
        ' editable filter skin is used and the new-item row is hidden; otherwise the publication
        ' column is hidden and the read-only filter skin applies.
        If ModMain.globPrestashop = True Then
            colart_publicationWeb.Visible = True
            grdColAttributGroupe.Visible = True
            Ralnono.skin.GridView.GridFilter(GrvArticle, UnitOfWork1)
            Ralnono.skin.GridView.GridNoButton(GrdCtlArticle)
            GrvArticle.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
        Else
            colart_publicationWeb.Visible = False
            Ralnono.skin.GridView.GridFilterReadOnly(GrvArticle, UnitOfWork1)
        End If

        oParametreur.appliquerParamDefaut()


    End Sub


    Private Sub GrvArticle_RowClick(sender As Object, e As RowClickEventArgs) Handles GrvArticle.RowClick
        ' Clicks in the grid's auto filter row never open or pick anything.
        If GrvArticle.FocusedRowHandle = GridControl.AutoFilterRowHandle Then Exit Sub
        ' Only a double-click acts. The top row index and focused handle are stored before the
        ' form changes.
        If e.Clicks = 2 Then
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            topRowIndex = GrvArticle.TopRowIndex
            focusedRowHandle = GrvArticle.FocusedRowHandle
            If m_mode = "PICK" Then
                Dim art_code = GrvArticle.GetFocusedRowCellValue("art_code").ToString()
                ' The article code is written into the calling grid's focused row through its
                ' "art_code!Key" column, and then this picker closes.
                m_grv.SetFocusedRowCellValue("art_code!Key", art_code)
                Me.Close()
            Else
                ' The detail form opens as an MDI child of the same parent, tagged with the
                ' article code.
                Dim oFiche = New XRUArticleFiche(GrvArticle.GetFocusedRowCellValue("art_code").ToString())
                oFiche.Tag = "Article " & GrvArticle.GetFocusedRowCellValue("art_code").ToString()
                oFiche.MdiParent = MdiParent
                oFiche.Show()
                Ralnono.Core.waitForm.CloseWait(Me)
            End If
        End If
    End Sub

    Private Sub GrvArticle_ColumnFilterChanged(sender As Object, e As EventArgs) Handles GrvArticle.ColumnFilterChanged
        ' After a column filter the count is the number of visible rows and the filter is the
        ' grid's active criteria, so a report covers exactly what is shown.
        objParameteurEdition.m_totalArt = GrvArticle.RowCount
        filtreArticle = GrvArticle.ActiveFilterCriteria
        objParameteurEdition.m_filtreArticle = filtreArticle
    End Sub


    ''' <summary>
    ''' Each edited row is committed at once. A failure is only logged, and the user gets no
    ''' message.
    ''' </summary>
    Private Sub GrvArticle_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvArticle.RowUpdated
        Try
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Selection overrides the column filter. Selecting three rows gives m_totalArt = 3 and an
    ''' art_code In (…) filter on those three codes. Whichever of the two handlers fires last
    ''' decides what the report uses.
    ''' </summary>
    Private Sub GrvArticle_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GrvArticle.SelectionChanged
        Try
            Dim lstArtSelected = getListeARTICLESelectionne()
            objParameteurEdition.m_totalArt = lstArtSelected.Count
            filtreArticle = New DevExpress.Data.Filtering.InOperator("art_code", lstArtSelected)
            objParameteurEdition.m_filtreArticle = filtreArticle
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Dim oFiche As XRUArticleFiche
        ' An empty code opens the detail form for a new article.
        oFiche = New XRUArticleFiche("")
        oFiche.MdiParent = MdiParent
        oFiche.Show()
    End Sub

    Private Sub BarBtnSupp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnSupp.ItemClick
        Dim art_code As String
        Dim isok As Boolean = True
        Dim lstArtDel As New ArrayList
        Dim msg As String = ""
        Dim art As ARTICLE = Nothing
        Dim MsgExiste As String = ""
        ' In multi-select mode every selected row's code is collected. Otherwise only the focused
        ' row's code is taken, and only when it is not null.
        If CType(BarMultiSelect.EditValue, Boolean) Then 'Multi  Select
            For i = 0 To GrvArticle.GetSelectedRows.Count - 1
                art_code = GrvArticle.GetRowCellValue(GrvArticle.GetSelectedRows()(i), "art_code").ToString()

                lstArtDel.Add(art_code)
            Next
        Else ' Single Select 
            If Not IsNothing(GrvArticle.GetFocusedRowCellValue("art_code")) Then
                art_code = GrvArticle.GetFocusedRowCellValue("art_code").ToString()

                lstArtDel.Add(art_code)

            End If
        End If

        ' The prompt names the count for several codes, or the article's label for one. If that
        ' single code finds no article, msg stays empty. With no code at all the user is told and
        ' the method returns.
        If lstArtDel.Count > 1 Then
            msg = "Voulez-vous supprimer les " & lstArtDel.Count & " articles sélectionnés ?"
        ElseIf lstArtDel.Count = 1 Then
            art = UnitOfWork1.FindObject(Of ARTICLE)(New DevExpress.Data.Filtering.BinaryOperator("art_code", lstArtDel(0)))
            If Not IsNothing(art) Then msg = "Voulez-vous supprimer l'article " & art.art_libelle & " ?"
        Else

            XtraMessageBox.Show("Aucun article n'est sélectionné", "Pas de suppression", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        End If
        If lstArtDel.Count > 0 Then
            If XtraMessageBox.Show(msg, "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
                For i = 0 To lstArtDel.Count - 1
                    art = UnitOfWork1.FindObject(Of ARTICLE)(New BinaryOperator("art_code", lstArtDel(i)))
                    ' An article is blocked when any document line referencing it belongs to a
                    ' document whose doe_cloture is False. Blocked articles are kept and gathered
                    ' into MsgExiste rather than deleted.
                    Dim docligne As DOCLIGNE = UnitOfWork1.FindObject(Of DOCLIGNE)(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("art_code!Key", art.art_code), New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_cloture", False)))
                    If Not IsNothing(docligne) Then
                        MsgExiste = MsgExiste & " -> " & art.art_code & " - " & art.art_libelle & vbCrLf
                    Else
                        Try
                            ' Deletion goes ahead only if isok is still True after this call.
                            sauvDocCloture(art.art_code, isok)
                            If isok = True Then
                                ' Each dependent set, from components and allergens through
                                ' nutrition, attribute values, suppliers and sites, is deleted,
                                ' purged and committed on its own. The article row is removed
                                ' last, once nothing dependent remains.
                                XpCollArtComp.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_code!Key", art.art_code)
                                If XpCollArtComp.Count > 0 Then
                                    UnitOfWork1.Delete(XpCollArtComp)
                                    UnitOfWork1.PurgeDeletedObjects()
                                    UnitOfWork1.CommitChanges()
                                End If
                                Dim artAllergene As New XPCollection(Of ARTICLE_ALLERGENE)(UnitOfWork1)
                                artAllergene.Criteria = New BinaryOperator("art_code!Key", art.art_code)
                                If artAllergene.Count > 0 Then
                                    UnitOfWork1.Delete(artAllergene)
                                    UnitOfWork1.PurgeDeletedObjects()
                                    UnitOfWork1.CommitChanges()
                                End If
                                Dim artNutritionnel As New XPCollection(Of ARTICLE_ELEMNUTRITIONNEL)(UnitOfWork1)
                                artNutritionnel.Criteria = New BinaryOperator("art_code!Key", art.art_code)
                                If artNutritionnel.Count > 0 Then
                                    UnitOfWork1.Delete(artNutritionnel)
                                    UnitOfWork1.PurgeDeletedObjects()
                                    UnitOfWork1.CommitChanges()
                                End If

                                Dim artAttribut As New XPCollection(Of ARTICLE_VALEUR_ATTRIBUT)(UnitOfWork1)
                                artAttribut.Criteria = New BinaryOperator("art_code!Key", art.art_code)
                                If artAttribut.Count > 0 Then
                                    UnitOfWork1.Delete(artAttribut)
                                    UnitOfWork1.PurgeDeletedObjects()
                                    UnitOfWork1.CommitChanges()
                                End If

                                Dim artFourn As New XPCollection(Of ARTICLE_FOURNISSEUR)(UnitOfWork1)
                                artFourn.Criteria = New BinaryOperator("art_code!Key", art.art_code)
                                If artFourn.Count > 0 Then
                                    UnitOfWork1.Delete(artFourn)
                                    UnitOfWork1.PurgeDeletedObjects()
                                    UnitOfWork1.CommitChanges()
                                End If

                                Dim artSite As New XPCollection(Of ARTICLE_SITE)(UnitOfWork1)
                                artSite.Criteria = New BinaryOperator("art_code!Key", art.art_code)
                                If artSite.Count > 0 Then
                                    UnitOfWork1.Delete(artSite)
                                    UnitOfWork1.PurgeDeletedObjects()
                                    UnitOfWork1.CommitChanges()
                                End If

                                UnitOfWork1.Delete(art)
                                UnitOfWork1.PurgeDeletedObjects()
                                UnitOfWork1.CommitChanges()
                            End If
                            XpArticle.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_isSupp", False)
                        Catch ex As Exception
                            ' A failure on one article closes the wait form and logs it. The loop
                            ' then moves on to the next code.
                            Ralnono.Core.waitForm.CloseWait(Me)
                            Ralnono.Core.Messaging.LogMsg(ex)
                        End Try
                    End If
                Next

                ' Blocked articles are reported together after the loop, one " -> code - label"
                ' line each.
                If Not String.IsNullOrEmpty(MsgExiste) Then

                    Ralnono.Core.waitForm.CloseWait(Me)
                    MsgExiste = "Suppression impossible pour les ou l'article suivants car il est utilisé dans au moins une commande : " _
                              & vbCrLf & MsgExiste
                    XtraMessageBox.Show(MsgExiste, "Suppression", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
        ' The wait form is closed and the list reloaded on every path that gets this far,
        ' including a refused confirmation.
        Ralnono.Core.waitForm.CloseWait(Me)
        XpArticle.Reload()
    End Sub



End Class
