' Ribbon toolbar handlers for the article form. They recode an article, rebuild the allergen lists
' of composed articles, recompute prices, regenerate attribute values from attribute groups, print
' labels through a bpac document, and export, import and filter the grid. All reads and writes go
' through the shared UnitOfWork1, which commits after each object or step, so work finished before
' an error stays saved. XpArticle is reloaded after raw SQL and after the import dialog so that
' the grid shows rows changed outside its cached objects. Long handlers open waitForm first and
' close it on both the success path and the exception path, and every caught exception is handed
' to LogMsg.
#Region "Imports"

Imports System.IO
Imports System.Runtime.InteropServices
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.ORDER
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Xpo.DB
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository


#End Region

Partial Public Class XRUArticle
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Declarations"

#End Region

#Region "Call Bases"


    ''' <summary>
    ''' Renames an article code with two direct SQL updates: first the ARTICLE row, then every
    ''' ARTICLE_COMPOSANT row that uses the old code as a component. The component update runs only
    ''' when the first update reports exactly one row changed, so an unknown old code or a clash
    ''' never rewrites component links. Both updates increment OptimisticLockField, which XPO uses
    ''' to detect that a row changed after it was loaded.
    ''' </summary>
    Private Sub BarBtnRecodifier_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnRecodifier.ItemClick
        Dim cptUpdate As Integer
        Try
            ' The rename is skipped only when the auto-filter row is focused. Any other handle
            ' reads art_code from the focused row.
            If GrvArticle.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                Dim code As String = GrvArticle.GetFocusedRowCellValue("art_code").ToString()
                ' The input box is prefilled with the current code. If the user leaves it
                ' unchanged, the check on the next line stops the rename, and an empty or null
                ' answer is stopped by the IsNullOrEmpty test.
                Dim newcode As String = XtraInputBox.Show("Voulez vous recodifier l'article " & code & " ?", "Confirmation recodification", code)
                If newcode <> code Then
                    If Not String.IsNullOrEmpty(newcode) Then
                        ' Parameter names and values are matched by position in the two arrays, so
                        ' @newCode takes newcode and @oldCode takes code.
                        cptUpdate = UnitOfWork1.ExecuteNonQuery("UPDATE ARTICLE SET art_code=@newCode,  OptimisticLockField=OptimisticLockField+1 WHERE art_code=@oldCode", New String() {"@newCode", "@oldCode"}, New Object() {newcode, code})
                        If cptUpdate = 1 Then
                            cptUpdate = UnitOfWork1.ExecuteNonQuery("UPDATE ARTICLE_COMPOSANT SET  art_composant=@newCode, OptimisticLockField=OptimisticLockField+1 WHERE art_composant=@oldCode", New String() {"@newCode", "@oldCode"}, New Object() {newcode, code})
                            ' The SQL bypasses the session's objects, so the collection is
                            ' reloaded to drop the stale codes from the grid.
                            XpArticle.Reload()
                            XtraMessageBox.Show("Recodification terminée pour l'article " & code, "Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            XtraMessageBox.Show("Echec lors de la recodification pour l'article " & code, "Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds allergen rows for every article of type COMPOSE. For each one, its existing
    ''' ARTICLE_ALLERGENE rows are deleted and art_estAllergene is reset to False. Each component is
    ''' then passed to getListeAllergene, which copies the component's own allergens and sets the
    ''' flag back to True. An article therefore ends flagged only if at least one of its components
    ''' has allergens of its own.
    ''' </summary>
    Private Sub BarBtnMajAllergene_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnMajAllergene.ItemClick
        Try
            waitForm.ShowWait(Me, String.Empty)
            ' The three collections are created once and reused. Assigning a new Criteria inside
            ' the loop makes each one query again for the current article.
            Dim msOArt As New XPCollection(Of ARTICLE)(UnitOfWork1)
            Dim msOCompo As New XPCollection(Of ARTICLE_COMPOSANT)(UnitOfWork1)
            Dim msOAllerg As New XPCollection(Of ARTICLE_ALLERGENE)(UnitOfWork1)
            msOArt.Criteria = New BinaryOperator("art_type", "COMPOSE")
            If msOArt.Count > 0 Then
                For Each OArt As ARTICLE In msOArt
                    'Suppression
                    msOAllerg.Criteria = New BinaryOperator("art_code!Key", OArt.art_code)
                    If msOAllerg.Count > 0 Then
                        ' The order is delete, then purge, then commit, so the old rows are gone
                        ' from the database before the new ones are added for the same article.
                        UnitOfWork1.Delete(msOAllerg)
                        UnitOfWork1.PurgeDeletedObjects()
                        UnitOfWork1.CommitChanges()
                    End If
                    OArt.art_estAllergene = False
                    UnitOfWork1.CommitChanges()

                    'Ajout Composant 
                    msOCompo.Criteria = New BinaryOperator("art_code!Key", OArt.art_code)
                    If msOCompo.Count > 0 Then


                        For Each OCompo As ARTICLE_COMPOSANT In msOCompo
                            getListeAllergene(OCompo, OArt)
                        Next

                    End If

                Next
            End If

            waitForm.CloseWait(Me)
            XtraMessageBox.Show("Maj terminée.", "Allergène", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, runs four price recalculations on every article in XpArticle in a fixed
    ''' order and commits once per article. If an exception stops the loop, the articles already
    ''' processed keep their new prices.
    ''' </summary>
    Private Sub BarBtnMajTarifComposant_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnMajTarifComposant.ItemClick
        Try
            If ShowQuestionMsg("Voulez effectuer la mise à jour des prix de revient de tous les articles?", "Confirmation") = DialogResult.Yes Then
                waitForm.ShowWait(Me, String.Empty)
                ' The DOSSIER record is read once, before the loop. Its soc_optTarifTheoFicheArt
                ' setting decides, for every article, whether the theoretical calculation also
                ' runs.
                Dim oDossier As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 0, BinaryOperatorType.GreaterOrEqual))
                If XpArticle.Count > 0 Then
                    For Each oArt As ARTICLE In XpArticle
                        Debug.Print("Article " & oArt.art_code & " - " & oArt.art_libelle)
                        oArt.MajPrixHTetMarge(UnitOfWork1)
                        oArt.MajTarif(UnitOfWork1)
                        oArt.MajPrixAchatCompose(UnitOfWork1)
                        If oDossier.soc_optTarifTheoFicheArt Then oArt.MajCalculTHeorique(UnitOfWork1)
                        UnitOfWork1.CommitChanges()
                    Next
                    waitForm.CloseWait(Me)
                    XtraMessageBox.Show("Mise à jour des tarifs des composants terminée", "Maj", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                    waitForm.CloseWait(Me)
                    XtraMessageBox.Show("Aucun article d'enregistré", "Maj", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            End If
        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Prints one label per selected article. The codes are read from the grid, each article is
    ''' reloaded from UnitOfWork1, and its code, label, unit label and sale price are passed to
    ''' DoPrint. An exception from any article ends the loop and is logged, and labels already sent
    ''' stay printed.
    ''' </summary>
    Private Sub BarBtnEtiquette_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnEtiquette.ItemClick
        Try
            Dim lsArticles As ArrayList
            Dim oArticle As ARTICLE
            lsArticles = getListeARTICLESelectionne()
            If lsArticles.Count > 0 Then
                If XtraMessageBox.Show("Voulez-vous imprimer les " & lsArticles.Count & " étiquettes sélectionnées ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    For i = 0 To lsArticles.Count - 1
                        oArticle = UnitOfWork1.FindObject(Of ARTICLE)(New BinaryOperator("art_code", lsArticles(i).ToString()))
                        DoPrint(oArticle.art_code, oArticle.art_libelle, oArticle.art_unite.aru_libelle, oArticle.art_prixVente)
                    Next
                End If
            Else
                XtraMessageBox.Show("Aucun article n'a été sélectionné ", "Aucun Article", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub

    Private Sub BarBtnExportExcel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnExportExcel.ItemClick
        ExportExcel.exporterGrid(UnitOfWork1, GrdCtlArticle, "ListeArticle.xlsx")
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Close()
    End Sub

    ''' <summary>
    ''' Turning the option on switches the grid to checkbox row selection. Turning it off only
    ''' clears MultiSelect, so the checkbox mode setting stays but is not used.
    ''' </summary>
    Private Sub BarMultiSelect_EditValueChanged(sender As Object, e As EventArgs) Handles BarMultiSelect.EditValueChanged
        If CBool(BarMultiSelect.EditValue) Then
            GrvArticle.OptionsSelection.MultiSelect = True
            GrvArticle.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            BarMultiSelect.Caption = "Multi-sélection activée"
        Else
            GrvArticle.OptionsSelection.MultiSelect = False
            BarMultiSelect.Caption = "Multi-sélection désactivée"
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The import itself happens in importArticles. This handler only starts it.
    ''' </summary>
    Private Sub BarBtnImport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnImport.ItemClick
        importArticles()
    End Sub

#Region "Methodes"

#End Region


#Region "Function"

    ''' <summary>
    ''' This handler and the one for BarCompose both pass the current state of both check items, so
    ''' either toggle refreshes the list with the full combination of filters.
    ''' </summary>
    Private Sub BarCheckMiseSommeil_EditValueChanged(sender As Object, e As EventArgs) Handles BarCheckMiseSommeil.EditValueChanged
        Actualiser(CBool(BarCheckMiseSommeil.EditValue), CBool(BarCompose.EditValue))
    End Sub

    Private Sub BarCompose_EditValueChanged(sender As Object, e As EventArgs) Handles BarCompose.EditValueChanged
        Actualiser(CBool(BarCheckMiseSommeil.EditValue), CBool(BarCompose.EditValue))
    End Sub


    ''' <summary>
    ''' Regenerates attribute values for every article loaded in UnitOfWork1 that has an atg_code
    ''' matching an existing ATTRIBUT_GROUPE. Old values are deleted first. Each group detail then
    ''' gets one active value, taken in atd_ordre order, whose final TTC price is copied from
    ''' art_prixVente. For example, details with orders 1, 2 and 3 give three values, and only the
    ''' value for order 1 is the default.
    ''' </summary>
    Private Sub BarBtnMajAttribut_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnMajAttribut.ItemClick

        Dim msOArticle As New XPCollection(Of ARTICLE)(UnitOfWork1)
        Dim oAttributGroupe As ATTRIBUT_GROUPE
        Dim msOAttributGroupeDetail As New XPCollection(Of ATTRIBUT_GROUPE_DETAIL)(UnitOfWork1)
        Dim oArticleValeurAttribut As ARTICLE_VALEUR_ATTRIBUT = Nothing
        Dim msOARticleValeurAttribut As New XPCollection(Of ARTICLE_VALEUR_ATTRIBUT)(UnitOfWork1)

        Try
            If XtraMessageBox.Show("Voulez-vous mettre à jour les attributs des articles publiés sur le site. (activation de tous les attributs du groupe)", "Mise à jour", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                waitForm.ShowWait(Me, String.Empty)

                If msOArticle.Count > 0 Then
                    For Each oArticle As ARTICLE In msOArticle
                        If Not IsNothing(oArticle.atg_code) Then
                            oAttributGroupe = UnitOfWork1.FindObject(Of ATTRIBUT_GROUPE)(New BinaryOperator("atg_code", oArticle.atg_code))
                            If Not IsNothing(oAttributGroupe) Then
                                'Suppression des anciennes valeurs 
                                msOARticleValeurAttribut.Criteria = New BinaryOperator("art_code!Key", oArticle.art_code)
                                If msOARticleValeurAttribut.Count > 0 Then
                                    UnitOfWork1.Delete(msOARticleValeurAttribut)
                                    UnitOfWork1.PurgeDeletedObjects()
                                    UnitOfWork1.CommitChanges()
                                End If

                                'Integration des nouvelles valeurs
                                msOAttributGroupeDetail.Criteria = New BinaryOperator("atg_code", oAttributGroupe)
                                msOAttributGroupeDetail.Sorting.Clear()
                                msOAttributGroupeDetail.Sorting.Add(New SortProperty("atd_ordre", SortingDirection.Ascending))
                                For Each ogroupeDetail As ATTRIBUT_GROUPE_DETAIL In msOAttributGroupeDetail
                                    ' Because this article's values were just deleted, this lookup
                                    ' only finds a value created earlier in the same pass. It
                                    ' keeps one value per article and detail pair.
                                    oArticleValeurAttribut = UnitOfWork1.FindObject(Of ARTICLE_VALEUR_ATTRIBUT)(CriteriaOperator.And(New BinaryOperator("art_code", oArticle), New BinaryOperator("atd_code", ogroupeDetail)))
                                    If IsNothing(oArticleValeurAttribut) Then
                                        oArticleValeurAttribut = New ARTICLE_VALEUR_ATTRIBUT(UnitOfWork1)
                                        oArticleValeurAttribut.art_code = oArticle
                                        oArticleValeurAttribut.atd_code = ogroupeDetail
                                        oArticleValeurAttribut.atv_actif = True
                                        oArticleValeurAttribut.atv_prixFinalTTC = oArticle.art_prixVente
                                        oArticleValeurAttribut.atv_ordre = ogroupeDetail.atd_ordre
                                        If ogroupeDetail.atd_ordre = 1 Then
                                            oArticleValeurAttribut.atv_defaut = True
                                        End If
                                        UnitOfWork1.CommitChanges()
                                    End If
                                Next
                            End If
                        End If
                    Next

                    waitForm.CloseWait(Me)
                    XtraMessageBox.Show("Mise à jour terminée.", "Mise à jour", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    waitForm.CloseWait(Me)
                End If
            End If

        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the tariff import modally. The reload runs after the dialog closes so the grid picks
    ''' up prices written by the import.
    ''' </summary>
    Private Sub BarBtnTarifArticle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnTarifArticle.ItemClick
        Try
            Dim oXRUImportTarifArticle As New XRUImportTarifArticle
            oXRUImportTarifArticle.StartPosition = FormStartPosition.CenterScreen
            oXRUImportTarifArticle.ShowDialog()
            XpArticle.Reload()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills and prints one label from the template whose path is stored on DOSSIER 1. The template
    ''' must contain the objects objArticle, objUnite and objPrix. A missing or empty path fails the
    ''' File.Exists check and shows a warning instead of printing.
    ''' </summary>
    Sub DoPrint(ByVal codeArt As String, ByVal libelle As String, ByVal unite As String, ByVal prix As Decimal)

        Dim doc As bpac.Document = New bpac.Document
        Dim oDossier As DOSSIER
        Dim cheminModele As String
        Dim numErr As Integer

        oDossier = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1))
        cheminModele = oDossier.soc_cheminEtiquette
        If Not File.Exists(cheminModele) Then
            XtraMessageBox.Show("Aucun chemin d'étiquette n'est spécifié dans le dossier ", "Aucune étiquette", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' The document is created late-bound by its COM ProgID, and this instance replaces the
            ' one created at declaration.
            doc = CreateObject("bpac.Document")
            If doc.Open(cheminModele) Then
                Try
                    doc.GetObject("objArticle").Text = codeArt & " - " & libelle
                    doc.GetObject("objUnite").Text = unite
                    ' The "n2" format follows the current culture, so 12.5 becomes "12,50 €" under
                    ' a French culture.
                    doc.GetObject("objPrix").Text = prix.ToString("n2") & " €"
                    doc.StartPrint("", bpac.PrintOptionConstants.bpoDefault)
                    numErr = doc.PrintOut(1, bpac.PrintOptionConstants.bpoDefault)
                    doc.EndPrint()
                Finally
                    doc.Close()
                End Try
            Else
                XtraMessageBox.Show("Aucun chemin d'étiquette n'est spécifié dans le dossier ", "Aucune étiquette", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the art_code of each selected row, in the order GetSelectedRows gives the handles.
    ''' If reading any row fails, it logs the error and returns Nothing instead of a partial list.
    ''' </summary>
    Private Function getListeARTICLESelectionne() As ArrayList
        Dim row As Integer
        Dim codeArt As String
        Dim Liste As New ArrayList

        Try
            For i = 0 To GrvArticle.GetSelectedRows.Count - 1
                row = GrvArticle.GetSelectedRows()(i)
                codeArt = GrvArticle.GetRowCellValue(row, "art_code").ToString
                Liste.Add(codeArt)
            Next
            Return Liste
        Catch ex As Exception
            LogMsg(ex)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' For each line of a closed document (doe_code.doe_cloture = True) that references the
    ''' article, appends " -  (supprimé)." to the line designation, marks the article as deleted
    ''' with the current time, and sets ASupp to False so the caller knows to keep the article. With
    ''' no such lines, ASupp keeps the value the caller passed in. The function returns True unless
    ''' an exception occurs, in which case it returns False.
    ''' </summary>
    Private Function sauvDocCloture(ByVal codeArt As String, ByRef ASupp As Boolean) As Boolean
        Dim oLigneDoc As DOCLIGNE
        Dim lignesDocCloture As XPCollection(Of DOCLIGNE) = New XPCollection(Of DOCLIGNE)(UnitOfWork1)

        'Lecture 
        Try

            lignesDocCloture.Criteria = CriteriaOperator.And(New BinaryOperator("art_code!Key", codeArt), New BinaryOperator("doe_code.doe_cloture", True))
            If lignesDocCloture.Count > 0 Then
                For Each oLigneDoc In lignesDocCloture
                    ' This repeats the code filter already in the criteria, so each matching line
                    ' is treated once. With two closed lines, both designations get the suffix and
                    ' the article flags are set and committed twice.
                    If codeArt = oLigneDoc.art_code.art_code Then
                        ' traitement sauvegarde

                        oLigneDoc.dol_designation = oLigneDoc.dol_designation & " -  (supprimé)."
                        oLigneDoc.art_code.art_isSupp = True
                        oLigneDoc.art_code.art_suppDate = Now()
                        ASupp = False
                        UnitOfWork1.CommitChanges()

                    End If
                Next
            End If

            Return True
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies the allergens of one component article onto the composed article oArt. A component's
    ''' own allergens are its rows with a null art_composant, and each copied row records the
    ''' component's code and label. For example, component C with allergens A1 and A2 gives oArt two
    ''' rows (C, A1) and (C, A2), and both oArt and the composition link are flagged. The function
    ''' returns False only after logging an exception.
    ''' </summary>
    Private Function getListeAllergene(ByVal oComp As ARTICLE_COMPOSANT, ByVal oArt As ARTICLE) As Boolean
        Dim oArticleAllergene As ARTICLE_ALLERGENE
        Dim oArticle As ARTICLE
        Dim msOArticleAllergene As XPCollection(Of ARTICLE_ALLERGENE)

        Try
            ' art_composant holds the component's code as a value, not a reference, so the
            ' component article is looked up by art_code. An unknown code leaves oArt and oComp
            ' unchanged.
            oArticle = UnitOfWork1.FindObject(Of ARTICLE)(New BinaryOperator("art_code", oComp.art_composant))
            If Not IsNothing(oArticle) Then
                msOArticleAllergene = New XPCollection(Of ARTICLE_ALLERGENE)(UnitOfWork1)
                msOArticleAllergene.Criteria = CriteriaOperator.And(New BinaryOperator("art_code!Key", oArticle.art_code), New NullOperator("art_composant"))
                If msOArticleAllergene.Count > 0 Then
                    For Each OArtAll As ARTICLE_ALLERGENE In msOArticleAllergene
                        ' The lookup on composed article, component and allergen stops duplicates
                        ' when a component is processed more than once, for example when it
                        ' appears on two composition lines.
                        oArticleAllergene = UnitOfWork1.FindObject(Of ARTICLE_ALLERGENE)(CriteriaOperator.And(New BinaryOperator("art_code!Key", oArt.art_code), New BinaryOperator("art_composant", oArticle.art_code), New BinaryOperator("ale_code!Key", OArtAll.ale_code)))
                        If IsNothing(oArticleAllergene) Then
                            oArticleAllergene = New ARTICLE_ALLERGENE(UnitOfWork1)
                            oArticleAllergene.art_code = oArt
                            oArticleAllergene.art_composant = oArticle.art_code
                            oArticleAllergene.art_compLibelle = oArticle.art_libelle
                            oArticleAllergene.ale_code = OArtAll.ale_code
                            UnitOfWork1.CommitChanges()
                        End If
                    Next
                    ' The flags are set only when the component has at least one allergen of its
                    ' own. Components without allergens never reset flags already set by another
                    ' component.
                    oArt.art_estAllergene = True
                    oComp.art_composantEstAllerg = True
                    UnitOfWork1.CommitChanges()
                End If
            End If

            Return True
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function

#End Region

End Class
