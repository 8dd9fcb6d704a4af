' Drives an article record edit form. Almost every handler takes the current ARTICLE from the
' binding context of XpCollArt, writes the edited value into it, commits through UnitOfWork1, then
' calls MajPrixHTetMarge or calculTheo to recompute the derived prices. When m_dossier is set and
' its soc_optTarifTheoFicheArt option is on, sale price and VAT edits are also copied into the
' theoretical pricing fields before calculTheo runs. The remaining handlers manage the article's
' attribute values, toggle a simulated quantity column, open parameter forms as MDI children,
' rotate the photo, and derive the purchase price from the gross price and loss coefficient.
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ZenvaLin.Ralnono
Imports ZenvaLin.Ralnono.Core.Messaging

Partial Public Class XRUArticleFiche
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Flipped on each click of BarBtnSimuler and passed to initPR; True while the simulated
    ''' quantity column is shown.
    ''' </summary>
    Dim simulationPR As Boolean
    ''' <summary>
    ''' Can be Nothing; every read checks IsNothing before using its options.
    ''' </summary>
    Dim m_dossier As ORDER.DOSSIER
    ''' <summary>
    ''' While True, changes in the sale price editor are not copied into the article or committed.
    ''' </summary>
    Dim isLoad As Boolean

    ''' <summary>
    ''' Declared WithEvents so the Handles clause of its EditValueChanged handler can bind to it.
    ''' </summary>
    Friend WithEvents art_modeCalculImageComboBoxEdit As DevExpress.XtraEditors.ImageComboBoxEdit

#Region "Rafraichir article"
    ''' <summary>
    ''' Articles with an empty art_code are left untouched. The price is committed before
    ''' MajPrixHTetMarge runs, so the HT price and margin are recomputed from the new sale price.
    ''' </summary>
    Private Sub art_prixVenteSpinEdit_Validated(sender As Object, e As EventArgs) Handles art_prixVenteSpinEdit.Validated
        Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)

        If IsNothing(obj) Then Exit Sub
        If String.IsNullOrEmpty(obj.art_code) Then Exit Sub

        obj.art_prixVente = CDec(art_prixVenteSpinEdit.EditValue)
        UnitOfWork1.CommitChanges()
        obj.MajPrixHTetMarge(UnitOfWork1)

        ' With the dossier option on, the real TTC price takes the sale price and is committed
        ' before calculTheo, so the theoretical figures use it.
        If Not IsNothing(m_dossier) AndAlso m_dossier.soc_optTarifTheoFicheArt Then
            obj.art_PVTReelTTC = obj.art_prixVente
            UnitOfWork1.CommitChanges()

            calculTheo()
        End If

        ' Pushes any pending bound edits of the current row into the article.
        Me.BindingContext(XpCollArt).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Unlike the Validated handler, this one runs on every value change and has no art_code check,
    ''' so an article without a code still gets the price and a commit.
    ''' </summary>
    Private Sub art_prixVenteSpinEdit_EditValueChanged(sender As Object, e As EventArgs) Handles art_prixVenteSpinEdit.EditValueChanged
        If isLoad = False Then
            Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
            If IsNothing(obj) Then Exit Sub
            obj.art_prixVente = CDec(art_prixVenteSpinEdit.EditValue)
            UnitOfWork1.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' Nothing is copied from the editor here; MajPrixHTetMarge works from the article's current
    ''' values.
    ''' </summary>
    Private Sub art_tauxTVATextEdit_Validated(sender As Object, e As EventArgs) Handles art_tauxTVATextEdit.Validated
        Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)

        If IsNothing(obj) Then Exit Sub
        If String.IsNullOrEmpty(obj.art_code) Then Exit Sub
        obj.MajPrixHTetMarge(UnitOfWork1)

        If Not IsNothing(m_dossier) AndAlso m_dossier.soc_optTarifTheoFicheArt Then
            ' The theoretical VAT is stored as a percentage, e.g. art_tauxTVA 0.2 gives
            ' art_TVATheo 20. The editor is set directly so the screen shows the new value at
            ' once.
            obj.art_TVATheo = obj.art_tauxTVA * 100
            art_TVATheoTextEdit.EditValue = obj.art_TVATheo
            UnitOfWork1.CommitChanges()

            calculTheo()
        End If

        Me.BindingContext(XpCollArt).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Only triggers the recomputation; as with VAT, no value is read from the editor.
    ''' </summary>
    Private Sub art_margeTextEdit_Validated(sender As Object, e As EventArgs) Handles art_margeTextEdit.Validated
        Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)

        If IsNothing(obj) Then Exit Sub
        If String.IsNullOrEmpty(obj.art_code) Then Exit Sub

        obj.MajPrixHTetMarge(UnitOfWork1)
        Me.BindingContext(XpCollArt).EndCurrentEdit()
    End Sub

    Private Sub art_tauxMargeTextEdit_Validated(sender As Object, e As EventArgs) Handles art_tauxMargeTextEdit.Validated
        Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)

        If IsNothing(obj) Then Exit Sub
        If String.IsNullOrEmpty(obj.art_code) Then Exit Sub

        obj.MajPrixHTetMarge(UnitOfWork1)

        Me.BindingContext(XpCollArt).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' After the recomputation, the component collection is reloaded so its grid shows fresh
    ''' component rows.
    ''' </summary>
    Private Sub art_NbPortionTextEdit_Validated(sender As Object, e As EventArgs) Handles art_NbPortionTextEdit.Validated
        Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)

        If IsNothing(obj) Then Exit Sub
        If String.IsNullOrEmpty(obj.art_code) Then Exit Sub

        obj.MajPrixHTetMarge(UnitOfWork1)

        Me.XpCollArticleComposant.Reload()
        Me.BindingContext(XpCollArt).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Sets which price fields are editable for the chosen calculation mode. In Marge mode, the
    ''' sale price is editable and both margin fields are locked; for a COMPOSE article, the
    ''' purchase price is locked too. In the other mode, only the margin rate is editable and the
    ''' sale price is locked. A DBNull value leaves every ReadOnly state as it was. Errors are
    ''' logged, not raised.
    ''' </summary>
    Private Sub art_modeCalculImageComboBoxEdit_EditValueChanged(sender As Object, e As EventArgs) Handles art_modeCalculImageComboBoxEdit.EditValueChanged
        Try
            Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)

            If IsNothing(obj) Then Exit Sub

            If IsDBNull(art_modeCalculImageComboBoxEdit.EditValue) = False Then
                If art_modeCalculImageComboBoxEdit.EditValue = SuiviProdEnum.ModeCalculMargeArt.Marge Then
                    art_margeTextEdit.ReadOnly = True
                    art_tauxMargeTextEdit.ReadOnly = True
                    art_prixVenteSpinEdit.ReadOnly = False
                    ' Late-bound comparison of the editor's Object value with the type code.
                    If art_typeLookUpEdit.EditValue = "COMPOSE" Then art_prixAchatSpinEdit.ReadOnly = True
                Else
                    art_margeTextEdit.ReadOnly = True
                    art_tauxMargeTextEdit.ReadOnly = False
                    art_prixVenteSpinEdit.ReadOnly = True
                End If
            End If
            Me.BindingContext(XpCollArt).EndCurrentEdit()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Selecting all text on mouse up lets a new value replace the old one when typed.
    ''' </summary>
    Private Sub art_prixAchatSpinEdit_MouseUp(sender As Object, e As MouseEventArgs) Handles art_prixAchatSpinEdit.MouseUp
        art_prixAchatSpinEdit.SelectAll()
    End Sub

    Private Sub art_prixVenteSpinEdit_MouseUp(sender As Object, e As MouseEventArgs) Handles art_prixVenteSpinEdit.MouseUp
        art_prixVenteSpinEdit.SelectAll()
    End Sub

    Private Sub BarButtonExportExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonExportExcel.ItemClick
        ' The export file name is built from the article code shown in the editor.
        Core.ExportExcel.exporterDataLayout(UnitOfWork1, DataLayoutControl1, "FicheArticle_" & art_codeTextEdit.Text & ".xls")
    End Sub

    Private Sub BarBtnSimuler_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSimuler.ItemClick
        ' Each time the column is shown it is placed at VisibleIndex 2, the third position. initPR
        ' then receives the new state.
        If simulationPR = False Then
            colartc_QteSimule.Visible = True
            colartc_QteSimule.VisibleIndex = 2
            simulationPR = True
        Else
            colartc_QteSimule.Visible = False
            simulationPR = False
        End If

        initPR(simulationPR)
    End Sub

    Private Sub SplType_Click(sender As Object, e As EventArgs) Handles SplType.Click
        Try
            ' The wait form is closed on both the success path and the catch path. The new form
            ' shares this form's MDI parent.
            Core.waitForm.ShowWait(Me, "Lancement paramètre des comptes")

            Dim XRU = New XRUTypeCategorieComptable
            XRU.MdiParent = Me.MdiParent
            XRU.Show()

            Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            Core.waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    Private Sub SplTVA_Click(sender As Object, e As EventArgs) Handles SplTVA.Click
        Try
            ' Same pattern as the account type form: the wait form is closed on success and on
            ' failure.
            Core.waitForm.ShowWait(Me, "Lancement paramètre TVA")

            Dim XRU = New XRUTVA
            XRU.MdiParent = Me.MdiParent
            XRU.Show()

            Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            Core.waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    Private Sub SplCategorie_Click(sender As Object, e As EventArgs) Handles SplCategorie.Click
        Try
            ' Same pattern: the categories form opens as a sibling MDI child.
            Core.waitForm.ShowWait(Me, "Lancement paramètre des catégories")

            Dim XRU = New XRUCategorieComptable
            XRU.MdiParent = Me.MdiParent
            XRU.Show()

            Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            Core.waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    Private Sub SplRazAttribut_Click(sender As Object, e As EventArgs) Handles SplRazAttribut.Click
        Try
            ' After confirmation, all loaded attribute values are deleted and purged. The
            ' attribute group is then cleared in both the editor and the article, and the change
            ' is committed. The inner Try logs any failure during the delete, so the outer one
            ' only covers the dialog.
            If ShowQuestionMsg("Voulez vous supprimez tous les attributs?", "Confirmation") = DialogResult.Yes Then
                Try
                    UnitOfWork1.Delete(XpCollArticleValAttribut)
                    UnitOfWork1.PurgeDeletedObjects()

                    atg_codeLkpEdit.EditValue = Nothing
                    Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
                    obj.atg_code = Nothing
                    UnitOfWork1.CommitChanges()
                Catch ex As Exception
                    LogMsg(ex)
                End Try
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rotate270FlipNone turns the image 90 degrees counter-clockwise. The photo date is refreshed
    ''' after rotation but not committed in this handler.
    ''' </summary>
    Private Sub SplRotateLeft_Click(sender As Object, e As EventArgs) Handles SplRotateLeft.Click
        Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
        Me.RotateImg(obj.art_photo, RotateFlipType.Rotate270FlipNone)

        obj.art_datePhoto = Date.Now
    End Sub

    ''' <summary>
    ''' Rotate90FlipNone turns the image 90 degrees clockwise; the photo date is stamped as on the
    ''' left rotation.
    ''' </summary>
    Private Sub SplRotateRight_Click(sender As Object, e As EventArgs) Handles SplRotateRight.Click
        Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
        Me.RotateImg(obj.art_photo, RotateFlipType.Rotate90FlipNone)

        obj.art_datePhoto = Date.Now
    End Sub

    ''' <summary>
    ''' Builds the article's attribute values from its attribute group. The wait form is closed on
    ''' every exit path, including the two early exits.
    ''' </summary>
    Private Sub atg_codeLkpEdit_Validated(sender As Object, e As EventArgs) Handles atg_codeLkpEdit.Validated
        Try
            Core.waitForm.ShowWait(Me, "Mise à jour des déclinaisons...")
            Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)

            If IsNothing(obj) Then
                Core.waitForm.CloseWait(Me)
                Exit Sub
            End If
            If IsNothing(obj.atg_code) Then
                Core.waitForm.CloseWait(Me)
                Exit Sub
            End If

            ' The group is looked up again by code in UnitOfWork1, so the object used below
            ' belongs to this unit of work.
            Dim objatg As ORDER.ATTRIBUT_GROUPE = UnitOfWork1.FindObject(Of ORDER.ATTRIBUT_GROUPE)(New DevExpress.Data.Filtering.BinaryOperator("atg_code", obj.atg_code.atg_code))

            If IsNothing(objatg) = False Then

                XpCollAttributDetail.Criteria = New DevExpress.Data.Filtering.BinaryOperator("atg_code", objatg)
                ' The details are read in atd_ordre order, so the new values are created in that
                ' order.
                XpCollAttributDetail.Sorting.Add(New DevExpress.Xpo.SortProperty("atd_ordre", DevExpress.Xpo.DB.SortingDirection.Ascending))

                Dim objATV As ORDER.ARTICLE_VALEUR_ATTRIBUT = Nothing


                For Each A As ORDER.ATTRIBUT_GROUPE_DETAIL In XpCollAttributDetail
                    ' Looks for an existing value for this article and detail. Existing pairs are
                    ' skipped, so validating again does not create duplicates or overwrite edited
                    ' values.
                    objATV = UnitOfWork1.FindObject(Of ORDER.ARTICLE_VALEUR_ATTRIBUT)(DevExpress.Data.Filtering.CriteriaOperator.And(
New DevExpress.Data.Filtering.BinaryOperator("art_code", obj),
New DevExpress.Data.Filtering.BinaryOperator("atd_code", A.atd_code)))
                    If IsNothing(objATV) Then
                        objATV = New ORDER.ARTICLE_VALEUR_ATTRIBUT(UnitOfWork1)
                        objATV.art_code = obj
                        objATV.atd_code = A
                        objATV.atv_actif = True

                        ' New values start active unless the dossier option makes them inactive.
                        ' Each starts with the article's sale price as its final TTC price.
                        If Not IsNothing(m_dossier) AndAlso m_dossier.soc_optAttributFauxParDefaut = True Then objATV.atv_actif = False

                        objATV.atv_prixFinalTTC = obj.art_prixVente
                        objATV.atv_ordre = A.atd_ordre
                        ' Only the detail with atd_ordre 1 becomes the default; if no detail has
                        ' order 1, no default is set.
                        If A.atd_ordre = 1 Then objATV.atv_defaut = True
                        Me.XpCollArticleValAttribut.Add(objATV)
                        ' Each created value is committed on its own.
                        UnitOfWork1.CommitChanges()
                    End If
                Next
            Else
                ' If the group cannot be found, all loaded attribute values are deleted and the
                ' deletion is committed.
                UnitOfWork1.Delete(XpCollArticleValAttribut)
                UnitOfWork1.PurgeDeletedObjects()
                UnitOfWork1.CommitChanges()
            End If

            ' Refilters the collection on the article's key and reloads it, so the grid shows
            ' exactly this article's values.
            XpCollArticleValAttribut.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_code!Key", obj.art_code)
            XpCollArticleValAttribut.Reload()
            Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            Core.waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets both atv_actif and atv_defaut of every loaded value to the check state, committing
    ''' after each row. Nothing happens, and no wait form is shown, when the collection is empty.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        Dim b As Boolean = False
        Try
            If XpCollArticleValAttribut.Count > 0 Then
                Core.waitForm.ShowWait(Me, "Coche tous les articles")
                If CheckEdit1.Checked = True Then
                    CheckEdit1.Text = "Tous cocher"
                    b = True
                Else
                    CheckEdit1.Text = "Tous décocher"
                    b = False
                End If
                For Each A As ORDER.ARTICLE_VALEUR_ATTRIBUT In XpCollArticleValAttribut
                    A.atv_actif = b
                    A.atv_defaut = b
                    UnitOfWork1.CommitChanges()
                Next

                Core.waitForm.CloseWait(Me)
            End If
        Catch ex As Exception
            Core.waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Despite the name, this is bound to Validated; the theoretical figures are recomputed when
    ''' the field is left.
    ''' </summary>
    Private Sub art_prixRevientTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles art_prixRevientTextEdit.Validated
        calculTheo()
    End Sub

    Private Sub art_pertePourcTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles art_pertePourcTextEdit.Validated
        calculTheo()
    End Sub

    ''' <summary>
    ''' Bound to Validated but empty, so leaving this field triggers no recomputation.
    ''' </summary>
    Private Sub art_totaltheoApresPerteHTTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles art_totaltheoApresPerteHTTextEdit.Validated
    End Sub

    Private Sub art_TVATheoTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles art_TVATheoTextEdit.Validated
        calculTheo()
    End Sub

    ''' <summary>
    ''' Also empty: validating the theoretical HT sale price does nothing here.
    ''' </summary>
    Private Sub art_PVTheoHTTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles art_PVTheoHTTextEdit.Validated
    End Sub

    ''' <summary>
    ''' Recomputes the theoretical figures from the real TTC price, the field the sale price handler
    ''' copies into when the option is on.
    ''' </summary>
    Private Sub art_PVTReelTTCTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles art_PVTReelTTCTextEdit.Validated
        calculTheo()
    End Sub

    Private Sub art_CMTheoPourcTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles art_CMTheoPourcTextEdit.Validated
        calculTheo()
    End Sub

    Private Sub art_coeffPortionTextEdit_Validated(sender As Object, e As EventArgs) Handles art_coeffPortionTextEdit.Validated
        calculTheo()
    End Sub

    ''' <summary>
    ''' After confirmation, the web photo id is reset to 0 and the photo date is refreshed. Neither
    ''' change is committed in this handler.
    ''' </summary>
    Private Sub SplReinitIdArticle_Click(sender As Object, e As EventArgs) Handles SplReinitIdArticle.Click
        Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)

        If ShowQuestionMsg("Voulez-vous réinitialiser la synchronisation de cette photo pour le site Lumis Ecommerce?", "confirmation") = DialogResult.Yes Then
            obj.art_idPhotoWeb = 0
            obj.art_datePhoto = Date.Now
        End If
    End Sub

    ''' <summary>
    ''' Derives the purchase price: art_prixAchat = Round(art_prixBrut / (1 - art_coeffPerte), 2).
    ''' For example, a gross price of 10 with coefficient 0.2 gives 10 / 0.8 = 12.50. A coefficient
    ''' of exactly 1 gives 0 instead of dividing by zero. A coefficient of 0 or less copies the
    ''' gross price. A zero gross price in the editor leaves everything unchanged.
    ''' </summary>
    Private Sub art_prixBrutTextEdit_Validated(sender As Object, e As EventArgs) Handles art_prixBrutTextEdit.Validated
        If art_prixBrutTextEdit.EditValue <> 0 Then
            Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
            If obj.art_coeffPerte > 0 Then
                If 1 - obj.art_coeffPerte = 0 Then
                    obj.art_prixAchat = 0
                    art_prixAchatSpinEdit.EditValue = 0
                Else
                    obj.art_prixAchat = Math.Round(obj.art_prixBrut / (1 - obj.art_coeffPerte), 2)
                    art_prixAchatSpinEdit.EditValue = obj.art_prixAchat
                End If

                UnitOfWork1.CommitChanges()
            Else
                obj.art_prixAchat = obj.art_prixBrut
                art_prixAchatSpinEdit.EditValue = obj.art_prixAchat

                UnitOfWork1.CommitChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same derivation when the loss coefficient changes. As in the gross price handler,
    ''' the guard tests the editor's gross value, not the article's.
    ''' </summary>
    Private Sub art_coeffPerteTextEdit_Validated(sender As Object, e As EventArgs) Handles art_coeffPerteTextEdit.Validated
        If art_prixBrutTextEdit.EditValue <> 0 Then
            Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
            If obj.art_coeffPerte > 0 Then
                If 1 - obj.art_coeffPerte = 0 Then
                    obj.art_prixAchat = 0
                    art_prixAchatSpinEdit.EditValue = 0
                Else
                    obj.art_prixAchat = Math.Round(obj.art_prixBrut / (1 - obj.art_coeffPerte), 2)
                    art_prixAchatSpinEdit.EditValue = obj.art_prixAchat
                End If

                UnitOfWork1.CommitChanges()
            Else
                obj.art_prixAchat = obj.art_prixBrut
                art_prixAchatSpinEdit.EditValue = obj.art_prixAchat

                UnitOfWork1.CommitChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the chosen subfamily and sets both the second family and the subfamily from that
    ''' record, so the two stay consistent. An unknown code leaves the article unchanged.
    ''' </summary>
    Private Sub art_secondeSousFamilleLookUpEdit_EditValueChanged(sender As Object, e As EventArgs) Handles art_secondeSousFamilleLookUpEdit.EditValueChanged
        Try
            Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
            If IsNothing(obj) Then Exit Sub

            Dim obj2 As ORDER.ARTICLE_FAMILLE_SSFAM = UnitOfWork1.FindObject(Of ORDER.ARTICLE_FAMILLE_SSFAM)(New DevExpress.Data.Filtering.BinaryOperator("sfm_code", art_secondeSousFamilleLookUpEdit.EditValue))
            If IsNothing(obj2) Then Exit Sub
            obj.art_secondFamille = obj2.fam_code
            obj.art_secondeSousFamille = obj2.sfm_code
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the editor first, then both the second family and the subfamily, and commits.
    ''' </summary>
    Private Sub SplRAZSsFam_Click(sender As Object, e As EventArgs) Handles SplRAZSsFam.Click
        Try
            art_secondeSousFamilleLookUpEdit.EditValue = Nothing

            Dim obj As ORDER.ARTICLE = CType(CType(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
            If IsNothing(obj) Then Exit Sub

            obj.art_secondeSousFamille = Nothing
            obj.art_secondFamille = Nothing
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub
End Class
