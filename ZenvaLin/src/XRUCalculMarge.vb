' Computes per-article margin figures for delivered document lines over a chosen date range,
' stores them as ZTMP_CALCULMARGE rows and reloads XpCollZtmpCalculMarge with them. A refresh
' first deletes the previous rows, then groups DOCLIGNE by article, delivery date and site, and
' builds two grand totals (quantity and quantity × article margin) used as denominators for
' shares. Each group becomes one temp row whose ratios are derived from the ARTICLE prices, cost
' and VAT, and each row is committed on its own. On load the form presets the current month, the
' COMPOSE filter and the default grid parameters, which objParametreur manages.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ZenvaLin.ORDER

Public Class XRUCalculMarge

    'Gestionnaire de parametre pour Grille et BarSubItem
    Dim objParametreur As parametreurPivotGrille

    ''' <summary>
    ''' objParametreur can only be built after InitializeComponent, because it takes the
    ''' designer-created unit of work, bar sub item, pivot grid and image collection.
    ''' </summary>
    Public Sub New()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        objParametreur = New parametreurPivotGrille(Me.UnitOfWork1, Me, Me.BarSubParam, Me.PivotGridMarges, Me.SvgImageCollection1)

    End Sub

    Private Sub XRUCalculMarge_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(Me.RibbonControl1, Me.UnitOfWork1)
        Ralnono.skin.PivotGrid.InitGrid(Me.PivotGridMarges, Me.UnitOfWork1)

        'Initiation des dates du mois en cours
        Me.BarDateDeb.EditValue = Ralnono.Core.FonctionsDate.GetFirstDateOfMonth(Now.Date)
        Me.BarDateFin.EditValue = Ralnono.Core.FonctionsDate.GetLastDateOfMonth(Now.Date)
        ' True by default, so a refresh filters the displayed rows to articles whose unit type is
        ' COMPOSE.
        Me.BarCompose.EditValue = True
        'Application du parametrage defaut
        Me.objParametreur.appliquerParamDefaut()

    End Sub


    Private Sub BarBtnActualiser_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnActualiser.ItemClick
        Dim ListeLigne As XPView = Nothing
        Dim ListeSommeQte As XPView = Nothing
        Dim ListeSommeMarge As XPView = Nothing

        Dim objZtmpCalculMarge As ZTMP_CALCULMARGE = Nothing
        Dim objArticle As ARTICLE = Nothing
        Dim Var_prixVenteHT As Decimal = 0
        Dim var_tauxTVA As Decimal = 0
        Dim Critere As BinaryOperator = Nothing
        Dim ObjSite As SITE = Nothing
        Dim listedoclignetmp As XPCollection(Of ZTMP_CALCULMARGE)
        Try
            ' Every existing ZTMP_CALCULMARGE row is loaded, deleted, purged and committed, so
            ' results from an earlier refresh never mix with the new ones.
            listedoclignetmp = New XPCollection(Of ZTMP_CALCULMARGE)(UnitOfWork1)
            If listedoclignetmp.Count > 0 Then
                Me.UnitOfWork1.Delete(listedoclignetmp)
                Me.UnitOfWork1.PurgeDeletedObjects()
                Me.UnitOfWork1.CommitChanges()
            End If
            ' Critere stays Nothing when no site is chosen; CriteriaOperator.And skips a Nothing
            ' operand, so the three queries then cover all sites.
            If Not IsNothing(BarSite.EditValue) Then
                Critere = New BinaryOperator("doe_code.doe_site", Me.BarSite.EditValue)

            End If


            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@ Préparation des Requetes Ligne Document XPView @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@'
            ListeLigne = New XPView(UnitOfWork1, GetType(DOCLIGNE))
            'Champs Groupe
            ListeLigne.AddProperty("Article", "art_code", True, True, SortDirection.Ascending)
            ' Grouping on article, delivery date and site gives one view row per combination, so
            ' one article can produce several temp rows in the same period.
            ListeLigne.AddProperty("DateLiv", "doe_code.doe_datelivraison", True, True, SortDirection.Ascending)
            ListeLigne.AddProperty("Site", "doe_code.doe_site", True, True, SortDirection.Ascending)

            'Champs Somme
            ListeLigne.AddProperty("SommeQte", "SUM(dol_quantite)", False, True, SortDirection.Ascending)

            ' Both date bounds are inclusive, and only lines whose document has dot_code 100 are
            ' counted.
            ListeLigne.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code.doe_datelivraison", Me.BarDateDeb.EditValue, BinaryOperatorType.GreaterOrEqual), New BinaryOperator("doe_code.doe_datelivraison", Me.BarDateFin.EditValue, BinaryOperatorType.LessOrEqual), New BinaryOperator("doe_code.dot_code", 100), Critere)
            ' Ungrouped view returning a single row, the grand total quantity. Unlike ListeLigne
            ' it keeps only lines with dol_niveaucomposant 0.
            ListeSommeQte = New XPView(UnitOfWork1, GetType(DOCLIGNE))
            ListeSommeQte.AddProperty("SommeQte", "SUM(dol_quantite)", False, True, SortDirection.Ascending)
            ListeSommeQte.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code.doe_datelivraison", Me.BarDateDeb.EditValue, BinaryOperatorType.GreaterOrEqual), New BinaryOperator("doe_code.doe_datelivraison", Me.BarDateFin.EditValue, BinaryOperatorType.LessOrEqual), New BinaryOperator("doe_code.dot_code", 100), Critere, New BinaryOperator("dol_niveaucomposant", 0))

            ListeSommeMarge = New XPView(UnitOfWork1, GetType(DOCLIGNE))
            ' Grand total of quantity × article margin under the same filter as ListeSommeQte; it
            ' is the denominator for ContribMarg.
            ListeSommeMarge.AddProperty("SommeMarge", "SUM(dol_quantite * art_code.art_marge)", False, True, SortDirection.Ascending)
            ListeSommeMarge.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code.doe_datelivraison", Me.BarDateDeb.EditValue, BinaryOperatorType.GreaterOrEqual), New BinaryOperator("doe_code.doe_datelivraison", Me.BarDateFin.EditValue, BinaryOperatorType.LessOrEqual), New BinaryOperator("doe_code.dot_code", 100), Critere, New BinaryOperator("dol_niveaucomposant", 0))

            If ListeLigne.Count > 0 Then
                Ralnono.Core.waitForm.ShowWait(Me, String.Empty)

                For w = 0 To ListeLigne.Count - 1
                    ' The counter is zero-based, so five groups show "Article 0 / 4" through
                    ' "Article 4 / 4".
                    Ralnono.Core.waitForm.UpdateMessage("Article " & w & " / " & ListeLigne.Count - 1)
                    If Not IsNothing(ListeLigne(w)("Article")) Then
                        ' Groups whose article value is empty or finds no ARTICLE produce no temp
                        ' row.
                        objArticle = UnitOfWork1.FindObject(Of ARTICLE)(New BinaryOperator("art_code", ListeLigne(w)("Article")))
                        If Not IsNothing(objArticle) Then

                            objZtmpCalculMarge = New ZTMP_CALCULMARGE(UnitOfWork1)

                            objZtmpCalculMarge.dateDebut = Me.BarDateDeb.EditValue
                            objZtmpCalculMarge.dateFin = Me.BarDateFin.EditValue

                            objZtmpCalculMarge.art_code = objArticle

                            If Not IsNothing(ListeLigne(w)("DateLiv")) Then objZtmpCalculMarge.dateLiv = ListeLigne(w)("DateLiv")

                            If Not IsNothing(ListeLigne(w)("Site")) Then
                                ObjSite = UnitOfWork1.FindObject(Of SITE)(New BinaryOperator("sit_code", ListeLigne(w)("Site")))
                                If Not IsNothing(ObjSite) Then
                                    objZtmpCalculMarge.site = ObjSite
                                End If
                            End If

                            ' art_tauxTVA is a fraction, turned into a percentage here: with 0.2
                            ' the rate is 20, and a sale price of 12 gives 12 / 1.2 = 10 excluding
                            ' tax.
                            var_tauxTVA = objArticle.art_tauxTVA * 100
                            Var_prixVenteHT = objArticle.art_prixVente / ((100 + var_tauxTVA) / 100)
                            objZtmpCalculMarge.prixVenteHT = Var_prixVenteHT

                            ' coeffMulti is the tax-inclusive price divided by the cost after
                            ' loss, for example 12 / 4 = 3. It is 0 when the price is zero or the
                            ' cost is not positive.
                            If objArticle.art_prixVente = 0 Then
                                objZtmpCalculMarge.coeffMulti = 0
                            Else
                                If objArticle.art_totaltheoApresPerteHT > 0 Then
                                    objZtmpCalculMarge.coeffMulti = objArticle.art_prixVente / objArticle.art_totaltheoApresPerteHT
                                Else
                                    objZtmpCalculMarge.coeffMulti = 0
                                End If
                            End If

                            ' Cost as a share of the price excluding tax, for example 4 / 10 =
                            ' 0.4.
                            If objZtmpCalculMarge.prixVenteHT > 0 Then
                                objZtmpCalculMarge.coutMatiere = objArticle.art_totaltheoApresPerteHT / objZtmpCalculMarge.prixVenteHT
                            Else
                                objZtmpCalculMarge.coutMatiere = 0
                            End If

                            ' art_CMTheoPourc is a percentage, so 30 becomes 0.3 and is compared
                            ' with coutMatiere as a fraction.
                            objZtmpCalculMarge.FT = objArticle.art_CMTheoPourc / 100

                            objZtmpCalculMarge.star = objZtmpCalculMarge.FT - objArticle.art_tauxTVA

                            ' A required tax-inclusive price is computed only when the article has
                            ' a price and its cost share exceeds FT. With cost 4, FT 0.3 and VAT
                            ' 20: 4 / 0.3 × 1.2 = 16.
                            If objArticle.art_prixVente > 0 Then
                                If objZtmpCalculMarge.coutMatiere > objZtmpCalculMarge.FT Then
                                    If objZtmpCalculMarge.FT > 0 Then
                                        objZtmpCalculMarge.pvTTC_necessaire = (objArticle.art_totaltheoApresPerteHT / objZtmpCalculMarge.FT) * ((100 + var_tauxTVA) / 100)
                                    Else
                                        objZtmpCalculMarge.pvTTC_necessaire = 0
                                    End If
                                Else
                                    objZtmpCalculMarge.pvTTC_necessaire = 0
                                End If
                            Else
                                objZtmpCalculMarge.pvTTC_necessaire = 0
                            End If

                            ' cost / coutMatiere equals the price excluding tax, so the result is
                            ' that price × FT: 10 × 0.3 = 3. Otherwise it is 0.
                            If objZtmpCalculMarge.coutMatiere > objZtmpCalculMarge.FT Then
                                If objZtmpCalculMarge.coutMatiere > 0 Then
                                    objZtmpCalculMarge.pxRevientHT_arespecter = (objArticle.art_totaltheoApresPerteHT / objZtmpCalculMarge.coutMatiere) * objZtmpCalculMarge.FT
                                Else
                                    objZtmpCalculMarge.pxRevientHT_arespecter = 0
                                End If
                            Else
                                objZtmpCalculMarge.pxRevientHT_arespecter = 0
                            End If

                            ' A required price of 16 is not below the actual 12, so the reduction
                            ' is 4 − 3 = 1. When the price is zero, pvTTC_necessaire is also 0 and
                            ' the test fails, so the reduction becomes cost minus
                            ' pxRevientHT_arespecter.
                            If objZtmpCalculMarge.pvTTC_necessaire < objArticle.art_prixVente Then
                                objZtmpCalculMarge.Reduc_pxRevient = 0
                            Else
                                objZtmpCalculMarge.Reduc_pxRevient = objArticle.art_totaltheoApresPerteHT - objZtmpCalculMarge.pxRevientHT_arespecter
                            End If

                            ' The quantity comes from this group only, meaning one article,
                            ' delivery date and site.
                            If Not IsNothing(ListeLigne(w)("SommeQte")) Then
                                objZtmpCalculMarge.NbreVenteMois = ListeLigne(w)("SommeQte")
                            Else
                                objZtmpCalculMarge.NbreVenteMois = 0
                            End If

                            If objZtmpCalculMarge.NbreVenteMois = 0 Then
                                objZtmpCalculMarge.PourcentageVente = 0
                            Else
                                ' Share of the grand total quantity as a fraction, for example 50
                                ' / 200 = 0.25. It is 0 when the total is missing or not positive.
                                If Not IsNothing(ListeSommeQte(0)("SommeQte")) Then
                                    If CDec(ListeSommeQte(0)("SommeQte")) > 0 Then
                                        objZtmpCalculMarge.PourcentageVente = objZtmpCalculMarge.NbreVenteMois / CDec(ListeSommeQte(0)("SommeQte"))
                                    Else
                                        objZtmpCalculMarge.PourcentageVente = 0
                                    End If
                                Else
                                    objZtmpCalculMarge.PourcentageVente = 0
                                End If

                            End If

                            If objZtmpCalculMarge.NbreVenteMois = 0 Then
                                objZtmpCalculMarge.MargeBrut = 0
                            Else
                                ' Gross margin is the quantity sold times the unit margin stored
                                ' on the article.
                                objZtmpCalculMarge.MargeBrut = objZtmpCalculMarge.NbreVenteMois * objArticle.art_marge
                            End If

                            If objZtmpCalculMarge.NbreVenteMois = 0 Then
                                objZtmpCalculMarge.ContribMarg = 0
                            Else
                                ' Share of the period's total margin, left at 0 when that total is
                                ' missing or not positive.
                                If Not IsNothing(ListeSommeMarge(0)("SommeMarge")) Then
                                    If CDec(ListeSommeMarge(0)("SommeMarge")) > 0 Then
                                        objZtmpCalculMarge.ContribMarg = objZtmpCalculMarge.MargeBrut / CDec(ListeSommeMarge(0)("SommeMarge"))
                                    Else
                                        objZtmpCalculMarge.ContribMarg = 0
                                    End If
                                Else
                                    objZtmpCalculMarge.ContribMarg = 0
                                End If
                            End If

                            If objZtmpCalculMarge.NbreVenteMois > 0 Then
                                ' Revenue excluding tax, for example 50 × 10 = 500.
                                objZtmpCalculMarge.CA_HT = objZtmpCalculMarge.NbreVenteMois * objZtmpCalculMarge.prixVenteHT
                            Else
                                objZtmpCalculMarge.CA_HT = 0
                            End If
                            ' Each row is committed as soon as it is filled, so rows already saved
                            ' remain if a later group throws.
                            UnitOfWork1.CommitChanges()

                        End If

                    End If
                Next
                ' The wait form is closed only on this branch, because the no-data branch never
                ' opens it.
                Ralnono.Core.waitForm.CloseWait(Me)
            Else
                XtraMessageBox.Show("Aucune donnée sur la période selectionnée.", "Actualiser", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            If CType(Me.BarCompose.EditValue, Boolean) = True Then
                ' ztmp_code >= 1 matches every stored row; the second operand filters through
                ' art_unite.art_type to keep COMPOSE articles only.
                XpCollZtmpCalculMarge.Criteria = CriteriaOperator.And(New BinaryOperator("ztmp_code", 1, BinaryOperatorType.GreaterOrEqual), New BinaryOperator("art_code.art_unite.art_type", "COMPOSE"))
            Else
                XpCollZtmpCalculMarge.Criteria = New BinaryOperator("ztmp_code", 1, BinaryOperatorType.GreaterOrEqual)
            End If
            ' Reload is needed so the collection reads the rows just committed and no longer holds
            ' the deleted ones.
            XpCollZtmpCalculMarge.Reload()


        Catch ex As Exception
            ' Any failure closes the wait form, which may not have been opened, and logs the
            ' exception. Rows committed before the failure stay in the table.
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub


    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    Private Sub BarBtnExport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnExport.ItemClick
        ' Exports the pivot grid as it is currently displayed to CalculMarges.xlsx.
        Call Ralnono.Core.ExportExcel.exporterPivotGrid(UnitOfWork1, PivotGridMarges, "CalculMarges.xlsx")
    End Sub


    Private Sub RepositoryItemLookUpEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEdit1.ButtonClick
        ' The RAZ button clears the site, so the next refresh applies no site filter.
        If e.Button.Caption = "RAZ" Then
            Me.BarSite.EditValue = Nothing
        End If
    End Sub
End Class
