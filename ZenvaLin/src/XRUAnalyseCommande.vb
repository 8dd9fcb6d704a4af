' Lists order lines to prepare over a delivery period in a grouped grid, filtered by site, lab,
' family or sub-family, component level and search text, and lets the user open an order, finish a
' preparation and print preparation documents and labels. The constructor reads the settings of
' the dossier with code 1 and the user's authorised sites, and Load then shapes the grid and
' toolbar from them before running actualiser. getFiltre builds the criteria that actualiser puts
' on XpCollLigne; the report menu handlers and GenereNumPrepaRecette reuse it, so the grid, the
' printouts and the numbering cover the same lines. SetComparatif switches the criteria to lines
' marked as added in a history snapshot.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports ZenvaLin.Ralnono.skin

Public Class XRUAnalyseCommande

    ''' <summary>
    ''' Settings of the dossier with code 1, loaded in the constructor; every settings flag below
    ''' stays at its default when this is Nothing.
    ''' </summary>
    Dim odossier As ORDER.DOSSIER
    Dim gestionPoid As Boolean
    Dim afficherMtt As Boolean
    Dim afficheSite As Boolean
    Dim afficheLabo As Boolean
    Dim nbreDecimal As Integer = 0
    Dim oParametreur As parametreurGrille
    ''' <summary>
    ''' Restricts the site lookup list to the user's authorised sites, and is set only when the
    ''' dossier manages rights per site.
    ''' </summary>
    Dim filtreSite As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    'Site autorisés pour l'utilisateur
    Dim oUser As ORDER.UTILISATEUR
    Dim objParameteurEtiquette As ParametreurReport
    Dim objParameteurEdition As ParametreurReport
    Dim ListePiece As New ArrayList
    ''' <summary>
    ''' Last criteria built by getFiltre, copied into the report parameter objects so that printouts
    ''' use the same lines as the grid.
    ''' </summary>
    Dim filtrePrepa As CriteriaOperator = Nothing
    Dim StrCritPrepa As String = ""
    Dim m_ListeTypeDoc As New ArrayList
    ''' <summary>
    ''' Edition number given to the composed lines by GenereNumPrepaRecette; -1 means that no number
    ''' has been generated since the last refresh.
    ''' </summary>
    Dim m_NumEdition As Integer = -1
    Dim m_objHisto As HISTO_COMMANDE_ENTETE
    ''' <summary>
    ''' Set by SetComparatif; when True, getFiltre adds the history condition built from m_objHisto.
    ''' </summary>
    Dim m_isHisto As Boolean = False
    Dim m_prepaRecette As Boolean = False

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        ' The dossier is looked up with the integer 1, and every dossier-dependent option in the
        ' constructor and in Load falls back to its default if no dossier is found.
        odossier = Me.UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1))
        If Not (IsNothing(odossier)) Then
            gestionPoid = odossier.dos_gestionPoids
            Me.afficherMtt = odossier.soc_affichageMtt
            afficheSite = odossier.soc_afficheSite
            nbreDecimal = odossier.soc_nbreDecimal
            afficheLabo = odossier.soc_optionLabo
            m_prepaRecette = odossier.soc_editionPrepaRecette
            ' With rights per site, only the user's authorised site codes are offered in the site
            ' lookup; getFiltre applies the same list to the lines when no site is picked.
            If (odossier.soc_droitsParSite = True) Then
                Me.oUser = Me.UnitOfWork1.FindObject(Of ORDER.UTILISATEUR)(New BinaryOperator("CodeUtilisateur", ModMain.GlobCodeUtilisateur))
                If (Not IsNothing(Me.oUser)) Then
                    Dim oListeSiteAutorise As ArrayList = Me.oUser.getSitesAutorises(Me.UnitOfWork1)
                    Dim listeSiteCode As New ArrayList

                    filtreSite = New InOperator("sit_code", oListeSiteAutorise)
                    Me.XpCollSite.Criteria = Me.filtreSite
                End If
            End If
        End If
        ' The grid parameter helper is built here rather than in Load because Disposed and the end
        ' of Load both use it.
        oParametreur = New parametreurGrille(Me.UnitOfWork1, Me, BarSubParam, GrvPrepa, SvgImageCollection1)
        ' The six preparation document types define which reports the preparation menu offers;
        ' filtrePrepa is still Nothing here and is refreshed later through m_filtrePrepa.
        m_ListeTypeDoc.Add(SuiviProdEnum.TypeDoc.PreparationArticle)
        m_ListeTypeDoc.Add(SuiviProdEnum.TypeDoc.PreparationCde)
        m_ListeTypeDoc.Add(SuiviProdEnum.TypeDoc.PreparationClient)
        m_ListeTypeDoc.Add(SuiviProdEnum.TypeDoc.PreparationBarquette)
        m_ListeTypeDoc.Add(SuiviProdEnum.TypeDoc.PreparationLabo)
        m_ListeTypeDoc.Add(SuiviProdEnum.TypeDoc.PreparationRecette)
        objParameteurEdition = New ParametreurReport(Me.UnitOfWork1, Me, BarSubPrepa, odossier, m_ListeTypeDoc, 0, SvgImageCollection1, filtrePrepa, StrCritPrepa)

    End Sub

    Private Sub XRUAnalyseCommande_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed

        ' Releases the grid parameter helper when the form goes away, then forces a garbage
        ' collection.
        Me.oParametreur.Dispose()
        Me.oParametreur = Nothing
        GC.Collect()
    End Sub

    Private Sub XRUAnalyseCommande_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(Me.RibbonControl1, Me.UnitOfWork1)
        Ralnono.skin.GridView.GridFilter(Me.GrvPrepa, Me.UnitOfWork1)
        Ralnono.skin.GridView.GridNoButton(Me.GrdPrepa)
        With Me.GrvPrepa
            .OptionsView.NewItemRowPosition = NewItemRowPosition.None
            .OptionsView.ShowGroupPanel = False
            .OptionsView.ShowAutoFilterRow = True
            .OptionsFind.AllowFindPanel = True
            .OptionsFind.AlwaysVisible = True
            .ExpandAllGroups()
            .OptionsMenu.ShowGroupSummaryEditorItem = False
            .OptionsView.ShowFooter = False
            .OptionsView.GroupFooterShowMode = GroupFooterShowMode.Hidden
        End With

        ' The default period is the current month, and the end is moved to 23:59 of its last day.
        ' Because that end hour is 23 and not 0, getFiltre also builds the time-of-day period on
        ' doe_heurelivraison by default.
        Me.BarDateDeb.EditValue = Ralnono.Core.FonctionsDate.GetFirstDateOfMonth(Now.Date)
        Me.BarDateFin.EditValue = Ralnono.Core.FonctionsDate.GetLastDateOfMonth(Now.Date).AddHours(23).AddMinutes(59)
        ' The recipe preparation check item is shown only when the dossier enables recipe
        ' preparation printing.
        If m_prepaRecette = True Then
            Me.BarEditItemPrepaRecette.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.BarEditItemPrepaRecette.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        End If


        ' The label report parameters are created here, after construction, so actualiser checks
        ' them for Nothing when it is called earlier.
        objParameteurEtiquette = New ParametreurReport(Me.UnitOfWork1, Me, BarSubEtiquette, odossier, 40, 0, Me.SvgImageCollection1, filtrePrepa)

        Dim SummaryItem1 As New GridGroupSummaryItem()
        Dim SummaryItem2 As New GridGroupSummaryItem()

        ' With weight management, each group shows the sum of quantities and the sum of weights;
        ' otherwise it shows only the quantity. For example, nbreDecimal = 2 gives the format
        ' "(Qte={0:n2})".
        If Me.gestionPoid = True Then
            coldol_qtepoids.Visible = True
            SummaryItem1.DisplayFormat = "(Qte={0:n" + nbreDecimal.ToString + "})"
            SummaryItem1.FieldName = coldol_quantite.FieldName
            SummaryItem1.SummaryType = DevExpress.Data.SummaryItemType.Sum
            GrvPrepa.GroupSummary.Add(SummaryItem1)

            SummaryItem2.DisplayFormat = "(Poids={0:n2})"
            SummaryItem2.FieldName = coldol_qtepoids.FieldName
            SummaryItem2.SummaryType = DevExpress.Data.SummaryItemType.Sum
            ' The weight summary takes its caption from the lexicon entry for DOL_QTEPOIDS. A
            ' caption equal to "POIDS" in any case keeps "(Poids={0:n2})", while a caption such as
            ' "Volume" with nbreDecimal = 3 gives "(Volume={0:n3})".
            Dim oLexique As LEXIQUE = Me.UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOL_QTEPOIDS"))
            If Not (IsNothing(oLexique)) Then
                If oLexique.lex_LibelleClair.ToUpper <> "POIDS" Then
                    SummaryItem2.DisplayFormat = "(" + oLexique.lex_LibelleClair + "={0:n" + nbreDecimal.ToString + "})"
                End If

            End If


            GrvPrepa.GroupSummary.Add(SummaryItem2)
        Else
            coldol_qtepoids.Visible = False
            SummaryItem1.DisplayFormat = "(Qte={0:n" + nbreDecimal.ToString + "})"
            SummaryItem1.FieldName = coldol_quantite.FieldName
            SummaryItem1.SummaryType = DevExpress.Data.SummaryItemType.Sum
            GrvPrepa.GroupSummary.Add(SummaryItem1)
        End If

        ' Cell formats follow the dossier's decimal count, for example "{0:n3}" when nbreDecimal
        ' is 3.
        coldol_qtepoids.DisplayFormat.FormatString = "{0:n" + nbreDecimal.ToString + "}"
        coldol_quantite.DisplayFormat.FormatString = "{0:n" + nbreDecimal.ToString + "}"

        ' Both branches set the price and amount columns to the value of afficherMtt.
        If (Not Me.afficherMtt) Then
            coldol_prixHT.Visible = Me.afficherMtt
            coldol_montantHT.Visible = Me.afficherMtt
        Else
            coldol_prixHT.Visible = Me.afficherMtt
            coldol_montantHT.Visible = Me.afficherMtt

        End If
        If (afficheLabo) Then
            Me.BarLkpLabo.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.BarLkpLabo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If (afficheSite) Then
            Me.BarLkpSite.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            colSite.Visible = True
        Else
            Me.BarLkpSite.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            colSite.Visible = False

        End If
        ' The preparer filter item is shown only when the global flag globPrestashop is set;
        ' getFiltre reads it through CBool.
        If (globPrestashop) Then
            Me.BarEditPreparer.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.BarEditPreparer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        ' The default component level comes from the dossier; getFiltre keeps only lines whose
        ' level is at or below it.
        If Not IsNothing(odossier) Then Me.BarEditNivComposant.EditValue = odossier.soc_optAnalyseNiveauDefaut
        ' With margin calculation active, the portion columns are shown and placed at positions 4
        ' and 5.
        If (Not IsNothing(odossier) AndAlso odossier.soc_activeCalculMarge = True) Then
            Me.coldol_qtePortion.DisplayFormat.FormatString = "{0:n" + nbreDecimal.ToString + "}"
            coldol_qtePortion.Visible = True
            coldol_qtePortion.VisibleIndex = 4

            Me.coldol_parCbPortion.DisplayFormat.FormatString = "{0:n" + nbreDecimal.ToString + "}"
            coldol_parCbPortion.Visible = True
            coldol_parCbPortion.VisibleIndex = 5
        End If

        ' The lines are loaded with the current filter first, and the stored grid parameters are
        ' applied after that.
        Me.actualiser()
        Me.oParametreur.appliquerParamDefaut()
    End Sub

    Private Sub GrvPrepa_RowClick(sender As Object, e As RowClickEventArgs) Handles GrvPrepa.RowClick
        ' Clicks in the auto-filter row never open an order.
        Dim odossier As ORDER.DOSSIER = Me.UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", "1"))
        If Not (Me.GrvPrepa.FocusedRowHandle = GridControl.AutoFilterRowHandle) Then
            ' Only a double click opens the order; the wait form stays open while the order form
            ' is being built.
            If (e.Clicks = 2) Then
                waitForm.ShowWait(Me, String.Empty)
                ' The value under "doe_code!Key" is the key of the order that owns the line, and
                ' doe_type chooses between the purchase and sales screens.
                Dim numDoc As Integer = CInt(GrvPrepa.GetFocusedRowCellValue("doe_code!Key"))
                Dim TypeDoc As Integer = CInt(GrvPrepa.GetFocusedRowCellValue("doe_type"))

                ' Type 10 opens the purchase screen. ecranTactil is checked with "Achat" for
                ' purchases and "Vente" for sales; when it returns True the touch form V3 is
                ' opened, otherwise the standard form. Each form gets the same MDI parent as this
                ' one.
                If TypeDoc = 10 AndAlso Not IsNothing(odossier) AndAlso odossier.ecranTactil(Me.UnitOfWork1, "Achat") = True Then
                    'Achat

                    Dim CdeF As New XRUCommandeFicheTactileV3(numDoc, TypeDoc)
                    CdeF.Tag = "Commande " & numDoc
                    CdeF.MdiParent = Me.MdiParent
                    CdeF.Show()
                ElseIf TypeDoc = 10 Then
                    Dim CdeF As New XRUCommandeFiche(numDoc, TypeDoc)
                    CdeF.Tag = "Commande " & numDoc
                    CdeF.MdiParent = Me.MdiParent
                    CdeF.Show()
                Else
                    If Not IsNothing(odossier) AndAlso odossier.ecranTactil(Me.UnitOfWork1, "Vente") = True Then
                        Dim CdeF As New XRUCommandeFicheTactileV3(numDoc, TypeDoc)
                        CdeF.Tag = "Commande " & numDoc
                        CdeF.MdiParent = Me.MdiParent
                        CdeF.Show()
                    Else
                        Dim CdeF As New XRUCommandeFiche(numDoc, TypeDoc)
                        CdeF.Tag = "Commande " & numDoc
                        CdeF.MdiParent = Me.MdiParent
                        CdeF.Show()
                    End If

                End If

                waitForm.CloseWait(Me)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Switches the form into comparison mode; the history condition applies only from the next
    ''' call to getFiltre. objHisto must not be Nothing, and each call appends the date to the title
    ''' again.
    ''' </summary>
    Public Sub SetComparatif(objHisto As HISTO_COMMANDE_ENTETE)
        m_isHisto = True
        m_objHisto = objHisto
        Me.Text = Me.Text & " - Comparatif en date du " & m_objHisto.hie_date.ToLongDateString
    End Sub
    ''' <summary>
    ''' Each edited line is committed at once. If its order is then complete, the completion flag is
    ''' committed before addNumPrepa runs, and the preparation number is shown to the user. Any
    ''' error is logged and not raised again.
    ''' </summary>
    Private Sub GrvPrepa_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvPrepa.RowUpdated
        Dim objLigne As ORDER.DOCLIGNE = e.Row
        Dim preparationComplete As Boolean = False
        Try
            Me.UnitOfWork1.CommitChanges()
            If (Not IsNothing(objLigne.doe_code)) Then
                preparationComplete = objLigne.doe_code.commandeComplete(Me.UnitOfWork1)
                If preparationComplete = True Then
                    objLigne.doe_code.doe_prepaComplete = True
                    Me.UnitOfWork1.CommitChanges()
                    objLigne.doe_code.addNumPrepa(UnitOfWork1)

                    DevExpress.XtraEditors.XtraMessageBox.Show("Fin de la préparation pour la commande : " + objLigne.doe_code.doe_piece + vbCrLf + " le n° de préparation est : " + objLigne.doe_code.doe_numPrepa, "Préparation", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try


    End Sub

    ''' <summary>
    ''' The lines are refreshed first, so the recipe numbering below tags the same lines the grid
    ''' now shows.
    ''' </summary>
    Private Sub BarBtnActualiser_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnActualiser.ItemClick
        Me.actualiser()
        Me.GenereNumPrepaRecette()
    End Sub

    ''' <summary>
    ''' When the recipe preparation check item is ticked, a new edition number is taken and written
    ''' on every line of type COMPOSE that matches the current criteria, then committed. It returns
    ''' False only when an exception is logged; m_NumEdition is reset to -1 first, so a failure or
    ''' an unticked box leaves no number for the report.
    ''' </summary>
    Public Function GenereNumPrepaRecette() As Boolean
        Try
            Me.m_NumEdition = -1
            If Me.BarEditItemPrepaRecette.EditValue = True Then
                Dim crit As String = String.Empty
                ' The number is taken before the lines are read. If getFiltre fails and returns
                ' its criteria that match nothing, a number is still stored in m_NumEdition.
                Dim numEdit As Integer = ORDER.DOCLIGNE.GetNextNumEdition(Me.UnitOfWork1)
                Dim filtre As CriteriaOperator = getFiltre(crit)
                Using xpc As New XPCollection(Of ORDER.DOCLIGNE)(Me.UnitOfWork1, filtre)
                    For Each item In xpc
                        If item.art_code.art_type = "COMPOSE" Then
                            item.dol_numEdition = numEdit
                        End If

                    Next
                    Me.UnitOfWork1.CommitChanges()
                End Using
                Me.m_NumEdition = numEdit
            End If

            Return True
        Catch ex As Exception
            Messaging.LogMsg(ex)

            Return False
        End Try

    End Function
    Private Sub RepositoryItemLookUpEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEdit1.ButtonClick
        If e.Button.Caption = "RAZ" Then
            Me.BarLkpFamille.EditValue = Nothing
        End If
    End Sub

    Private Sub RepositoryItemLookUpEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEdit2.ButtonClick
        If e.Button.Caption = "RAZ" Then
            Me.BarLkpSsFamille.EditValue = Nothing
        End If
    End Sub

    Private Sub RepositoryItemLookUpEdit3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEdit3.ButtonClick
        If e.Button.Caption = "RAZ" Then
            Me.BarLkpSite.EditValue = Nothing
        End If
    End Sub

    Private Sub RepositoryItemLookUpEdit4_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEdit4.ButtonClick
        If e.Button.Caption = "RAZ" Then
            Me.BarLkpLabo.EditValue = Nothing
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    Private Sub BarBtnExport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnExport.ItemClick
        ' The designation grouping is removed so that the export is a flat table. Afterwards it is
        ' restored at group index 0 and all groups are expanded again.
        Me.coldol_designation.GroupIndex = -1
        ExportExcel.exporterGrid(Me.UnitOfWork1, Me.GrdPrepa, "Export_preparation_de_commande.xlsx")
        Me.coldol_designation.GroupIndex = 0
        Me.GrvPrepa.ExpandAllGroups()
    End Sub


    Private Sub BarLkpFamille_EditValueChanged(sender As Object, e As EventArgs) Handles BarLkpFamille.EditValueChanged
        ' Selecting a family limits the sub-family list to that family and clears the chosen
        ' sub-family, so a sub-family from another family cannot stay selected. Clearing the
        ' family sets the criteria to fam_code = Nothing.
        Me.XpCollSousFam.Criteria = New BinaryOperator("fam_code", BarLkpFamille.EditValue)
        Me.BarLkpSsFamille.EditValue = Nothing
    End Sub

    Private Sub RptItemLkpFamille_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RptItemLkpFamille.ButtonClick
        If e.Button.Caption = "RAZ" Then
            Me.BarLkpFamille.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Copies the current criteria, their readable text and the edition number into the preparation
    ''' report parameters, so the chosen report prints the lines on screen.
    ''' </summary>
    Private Sub BarSubPrepa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubPrepa.ItemClick
        Dim critClair As String = ""
        Dim critFiltre As CriteriaOperator = Nothing
        Try
            critFiltre = Me.getFiltre(critClair)
            filtrePrepa = critFiltre
            StrCritPrepa = critClair
            objParameteurEdition.m_filtrePrepa = filtrePrepa
            objParameteurEdition.m_StrCritPrepa = critClair
            objParameteurEdition.m_numEdition = Me.m_NumEdition
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Rebuilds the criteria, gives them to the label parameters and to XpCollLigne, which reloads
    ''' the grid, and expands the groups. The wait form is closed on both the normal path and the
    ''' error path.
    ''' </summary>
    Public Sub actualiser()
        Dim filtre As CriteriaOperator = Nothing
        Dim critClair As String = ""
        Try
            waitForm.ShowWait(Me, String.Empty)
            filtre = Me.getFiltre(critClair)
            filtrePrepa = filtre

            If Not IsNothing(objParameteurEtiquette) Then
                objParameteurEtiquette.m_filtrePrepa = filtrePrepa

            End If
            Me.XpCollLigne.Criteria = filtre
            Me.GrvPrepa.ExpandAllGroups()
            waitForm.CloseWait(Me)
        Catch ex As Exception
            waitForm.CloseWait(Me)
            Messaging.LogMsg(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Builds the criteria for the listed lines and returns a readable summary through critClair
    ''' for the reports. It returns a criteria matching no line if any step throws, for example when a date bound is
    ''' empty and CDate fails.
    ''' </summary>
    Public Function getFiltre(ByRef critClair As String) As CriteriaOperator
        ' Filters left as Nothing are skipped by CriteriaOperator.And, so each optional condition
        ' below drops out when it is not set.
        Dim FiltreFinal As CriteriaOperator = Nothing
        'Critere de la periode
        Dim cFiltrePeriode As CriteriaOperator = Nothing
        Dim unSite As ORDER.SITE
        Dim unLabo As ORDER.LABO
        Dim uneFamille As ORDER.ARTICLE_FAMILLE
        Dim uneSsFamille As ORDER.ARTICLE_FAMILLE_SSFAM
        Dim cFiltreReseau As CriteriaOperator = Nothing
        Dim cfiltrePeriodeLibelle As CriteriaOperator = Nothing
        Dim cFiltreFamille As CriteriaOperator
        Dim cFiltreSite As CriteriaOperator = Nothing
        Dim cfiltreLabo As CriteriaOperator = Nothing
        Dim CfiltreTypeArticle As CriteriaOperator = Nothing
        Dim dateDeb As Date = Nothing
        Dim heureDeb As Date = Nothing
        Dim dateFin As Date = Nothing
        Dim heureFin As Date = Nothing
        Dim dateDebFin As Date = Nothing
        Dim heureDebFin As Date = Nothing
        Dim cfiltreEntete As CriteriaOperator = Nothing
        Dim cFiltreStatut As CriteriaOperator = Nothing
        Dim cFitreNiveauComposant As CriteriaOperator = Nothing
        Dim cFiltreStatutNULL As CriteriaOperator = Nothing
        Dim cLigneTrouve As New XPCollection(Of ORDER.DOCLIGNE)(Me.UnitOfWork1)
        Dim ListeTypeDoc As New ArrayList

        Try
            critClair = String.Format("Critères: Période de livraison du {0} au {1}", CDate(Me.BarDateDeb.EditValue).ToString("dd/MM/yyyy"), CDate(Me.BarDateFin.EditValue).ToString("dd/MM/yyyy"))
            ' Lines are kept only when doe_type is 20 and their order's delivery date falls
            ' between the two bounds, taken as whole dates.
            cfiltreEntete = CriteriaOperator.And(New BinaryOperator("doe_code.doe_datelivraison", CDate(Me.BarDateDeb.EditValue).Date, BinaryOperatorType.GreaterOrEqual), New BinaryOperator("doe_code.doe_datelivraison", CDate(Me.BarDateFin.EditValue).Date, BinaryOperatorType.LessOrEqual), New BinaryOperator("doe_type", 20))
            ' The time-of-day condition is skipped only when both bounds are at hour 0. Otherwise
            ' seconds are dropped, so a start at 14:35:50 becomes 14:35:00, and doe_heurelivraison
            ' must fall between the rebuilt times.
            If (CDate(Me.BarDateDeb.EditValue).TimeOfDay.Hours = 0 And CDate(Me.BarDateFin.EditValue).TimeOfDay.Hours = 0) Then
                cFiltrePeriode = Nothing
            Else

                dateDeb = DateSerial(CDate(Me.BarDateDeb.EditValue).Year, CDate(Me.BarDateDeb.EditValue).Month, CDate(Me.BarDateDeb.EditValue).Day)
                heureDeb = dateDeb.AddHours(CDate(Me.BarDateDeb.EditValue).Hour)
                heureDeb = heureDeb.AddMinutes(CDate(Me.BarDateDeb.EditValue).Minute)

                dateFin = DateSerial(CDate(Me.BarDateFin.EditValue).Year, CDate(Me.BarDateFin.EditValue).Month, CDate(Me.BarDateFin.EditValue).Day)
                heureFin = dateFin.AddHours(CDate(Me.BarDateFin.EditValue).Hour)
                heureFin = heureFin.AddMinutes(CDate(Me.BarDateFin.EditValue).Minute)
                cFiltrePeriode = CriteriaOperator.And(New BinaryOperator("doe_code.doe_heurelivraison", heureDeb, BinaryOperatorType.GreaterOrEqual), New BinaryOperator("doe_code.doe_heurelivraison", heureFin, BinaryOperatorType.LessOrEqual))
                cfiltrePeriodeLibelle = CriteriaOperator.And(New BinaryOperator("doe_code.doe_heurelivraison", Me.BarDateDeb.EditValue, BinaryOperatorType.GreaterOrEqual), New BinaryOperator("doe_code.doe_heurelivraison", Me.BarDateFin.EditValue, BinaryOperatorType.LessOrEqual))
            End If

            ListeTypeDoc.Add(10)
            ListeTypeDoc.Add(20)
            ' When the preparer item is ticked, only lines whose order has a null doe_statut are
            ' kept.
            If CBool(Me.BarEditPreparer.EditValue) Then
                cFiltreStatutNULL = New NullOperator("doe_code.doe_statut")
                cFiltreStatut = Not New InOperator("doe_code.doe_statut", ListeTypeDoc)
            Else
                cFiltreStatut = Nothing
                cFiltreStatutNULL = Nothing
            End If
            ' The dossier option soc_masquerCompose hides articles of type COMPOSE.
            If Not IsNothing(odossier) AndAlso odossier.soc_masquerCompose Then
                CfiltreTypeArticle = New BinaryOperator("art_code.art_type", "COMPOSE", BinaryOperatorType.NotEqual)
            End If

            ' A picked site filters on that site. With no site picked and rights per site, lines
            ' are limited to the user's authorised sites. Each condition that is applied adds a
            ' line to critClair, separated by CR LF.
            unSite = Me.UnitOfWork1.FindObject(Of ORDER.SITE)(New BinaryOperator("sit_code", Me.BarLkpSite.EditValue))
            If Not (IsNothing(unSite)) Then
                cFiltreSite = New BinaryOperator("doe_code.doe_site.sit_code", Me.BarLkpSite.EditValue)
                critClair = String.Format("{0}{1}{2}", critClair, Chr(13) & Chr(10), "Site : " & unSite.sit_libelle)

            Else
                If (Not IsNothing(odossier) AndAlso odossier.soc_droitsParSite = True) Then
                    If (Not IsNothing(Me.oUser)) Then
                        Dim oListeSiteAutorise As ArrayList = Me.oUser.getSitesAutorises(Me.UnitOfWork1)
                        Dim listeSiteCode As New ArrayList

                        cFiltreSite = New InOperator("doe_code.doe_site.sit_code", oListeSiteAutorise)
                    End If

                End If
            End If

            unLabo = Me.UnitOfWork1.FindObject(Of ORDER.LABO)(New BinaryOperator("lab_code", Me.BarLkpLabo.EditValue))
            If Not (IsNothing(unLabo)) Then
                cfiltreLabo = New BinaryOperator("art_code.lab_code.lab_code", unLabo.lab_code)
                critClair = String.Format("{0}{1}{2}", critClair, Chr(13) & Chr(10), "Labo : " & unLabo.lab_libelle)

            End If
            ' A selected sub-family takes precedence over the family. Only one of these two
            ' article filters is applied, and each branch repeats the common conditions.
            uneSsFamille = Me.UnitOfWork1.FindObject(Of ORDER.ARTICLE_FAMILLE_SSFAM)(New BinaryOperator("sfm_code", Me.BarLkpSsFamille.EditValue))
            If Not (IsNothing(uneSsFamille)) Then
                cFiltreFamille = CriteriaOperator.And(cFiltreReseau, cfiltreEntete, cFiltrePeriode, cFiltreStatutNULL, New BinaryOperator("art_code.sfm_code.sfm_code", Me.BarLkpSsFamille.EditValue), cFiltreSite, CfiltreTypeArticle, cfiltreLabo)
                critClair = String.Format("{0}{1}{2}", critClair, Chr(13) & Chr(10), "Sous Famille: " & uneSsFamille.sfm_designation)
            Else
                uneFamille = Me.UnitOfWork1.FindObject(Of ORDER.ARTICLE_FAMILLE)(New BinaryOperator("fam_code", Me.BarLkpFamille.EditValue))
                If Not (IsNothing(uneFamille)) Then
                    cFiltreFamille = CriteriaOperator.And(cFiltreReseau, cfiltreEntete, cFiltrePeriode, cFiltreStatutNULL, New BinaryOperator("art_code.fam_code.fam_code", Me.BarLkpFamille.EditValue), cFiltreSite, CfiltreTypeArticle, cfiltreLabo)
                    critClair = String.Format("{0}{1}{2}", critClair, Chr(13) & Chr(10), "Famille: " & uneFamille.fam_libelle)
                Else
                    cFiltreFamille = CriteriaOperator.And(cFiltreReseau, cfiltreEntete, cFiltrePeriode, cFiltreSite, cfiltreLabo, cFiltreStatutNULL, CfiltreTypeArticle)
                End If
            End If


            ' If the component level is empty, ToString throws and the catch returns the criteria
            ' that match nothing.
            cFitreNiveauComposant = New BinaryOperator("dol_niveaucomposant", Me.BarEditNivComposant.EditValue, BinaryOperatorType.LessOrEqual)
            critClair = String.Format("{0}{1}{2}", critClair, Chr(13) & Chr(10), "Niveau composant <= " & Me.BarEditNivComposant.EditValue.ToString)
            cFiltreFamille = CriteriaOperator.And(cFiltreFamille, cFitreNiveauComposant)


            ' The find panel text is first tried on the article designation. If no line matches,
            ' for example for a customer name, the filter switches to the customer's invoice name,
            ' and critClair says which one was used.
            If Not (String.IsNullOrEmpty(GrvPrepa.FindFilterText)) Then
                FiltreFinal = CriteriaOperator.And(cFiltreFamille, New BinaryOperator("dol_designation", "%" & GrvPrepa.FindFilterText & "%", BinaryOperatorType.Like))
                cLigneTrouve.Criteria = FiltreFinal
                If (cLigneTrouve.Count = 0) Then

                    cFiltreFamille = CriteriaOperator.And(cFiltreFamille, New BinaryOperator("doe_code.doe_tiers.cli_facintitule", "%" & GrvPrepa.FindFilterText & "%", BinaryOperatorType.Like))
                    critClair = String.Format("{0}{1}{2}", critClair, Chr(13) & Chr(10), "Désignation du client contient """ & GrvPrepa.FindFilterText & """")
                Else
                    cFiltreFamille = CriteriaOperator.And(cFiltreFamille, New BinaryOperator("dol_designation", "%" & GrvPrepa.FindFilterText & "%", BinaryOperatorType.Like))
                    critClair = String.Format("{0}{1}{2}", critClair, Chr(13) & Chr(10), "Désignation de l'article contient """ & GrvPrepa.FindFilterText & """")
                End If
                cLigneTrouve.Dispose()
            End If
            ' Any filter set through the grid's auto-filter row or filter editor is also added, so
            ' reports get the same rows.
            If Not IsNothing(GrvPrepa.ActiveFilterCriteria) Then
                cFiltreFamille = CriteriaOperator.And(cFiltreFamille, GrvPrepa.ActiveFilterCriteria)
                critClair = String.Format("{0}{1} {2}", critClair, Chr(13) & Chr(10), GrvPrepa.ActiveFilterString)
            End If

            ' In comparison mode, only lines with at least one entry in ZTMP_HISTO_COMPAREs for
            ' the snapshot's hie_code, with a status containing 'ajout', are kept.
            If Me.m_isHisto = True Then
                Dim filtreHisto As CriteriaOperator = CriteriaOperator.Parse("ZTMP_HISTO_COMPAREs[hie_code = " & m_objHisto.hie_code & " AND contains(ztmp_statut,'ajout')].Count >= 1")
                cFiltreFamille = CriteriaOperator.And(cFiltreFamille, filtreHisto)
            End If
            Return cFiltreFamille
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return New BinaryOperator(New OperandValue(1), New OperandValue(0), BinaryOperatorType.Equal)
        Finally
            cLigneTrouve.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Copies the current criteria and their readable text into the label report parameters before
    ''' a label report is used.
    ''' </summary>
    Private Sub BarSubEtiquette_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubEtiquette.ItemClick
        Dim critClair As String = ""
        Dim critFiltre As CriteriaOperator = Nothing
        Try
            critFiltre = Me.getFiltre(critClair)
            filtrePrepa = critFiltre
            StrCritPrepa = critClair
            objParameteurEtiquette.m_filtrePrepa = filtrePrepa
            objParameteurEtiquette.m_StrCritPrepa = critClair
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Ticking the recipe preparation box generates the edition number at once, without waiting for
    ''' a refresh.
    ''' </summary>
    Private Sub RptChkPrepaRecette_CheckedChanged(sender As Object, e As EventArgs) Handles RptChkPrepaRecette.CheckedChanged
        If CBool(Me.RptChkPrepaRecette.ValueChecked) = True Then
            Me.GenereNumPrepaRecette()
        End If
    End Sub
End Class
