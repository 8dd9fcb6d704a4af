' Sets up the article record form, either for a new article or for an existing one. The
' constructor chooses the mode, looks up the dossier with dos_code 1 and creates the report
' parametrizer. The Load handler then styles the grids and shows or hides layout items, columns
' and tabs. It does this from that dossier's flags and from the globModeFacturation and
' globPrestashop switches, and points each data collection at the current article. A new article
' is added through the binding context and given defaults. An existing one is selected by
' filtering the article collection on its code, and the dependent collections are then filtered on
' the same key. Load reads the fields the constructor sets, such as m_new, m_codearticle,
' m_dossier and objParameteurEdition, so the constructor must have run first.
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraRichEdit
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.ButtonEdit
Imports DevExpress.XtraEditors.ListBoxControl
Imports DevExpress.Pdf
Imports System.Drawing.Text
Imports System.Runtime.CompilerServices.RuntimeHelpers
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout.Utils

Partial Public Class XRUArticleFiche
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Takes the code of the article to open. A Nothing or empty code puts the form into
    ''' new-article mode, and m_codearticle is left unset. Otherwise the code is kept for the
    ''' filters built in Load.
    ''' </summary>
    Public Sub New(ByVal codearticle As String)
        InitializeComponent()
        If String.IsNullOrEmpty(codearticle) Then
            m_new = True
        Else
            m_codearticle = codearticle
        End If
        ' The dossier is always looked up by the fixed dos_code 1. If none is found, m_dossier is
        ' Nothing, and every option-driven setting in Load is then skipped.
        m_dossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1))
        m_typedoc = 90
        ' The parametrizer receives the dossier, m_typedoc and the current filtreArticle. For an
        ' existing article, Load later replaces its m_filtreArticle with the art_code criterion.
        objParameteurEdition = New ParametreurReport(UnitOfWork1, Me, BarSubEdition, m_dossier, m_typedoc, 0, SvgImageCollection1, filtreArticle)
    End Sub

    ''' <summary>
    ''' Runs each time the form regains focus. Reloading the category and TVA lists lets their
    ''' lookups pick up rows changed in other windows while this form stayed open.
    ''' </summary>
    Private Sub XRUArticleFiche_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        XpCollCateg.Reload()
        XpCollTVA.Reload()

    End Sub

    Private Sub XRUArticleFiche_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Only an existing article gets this focus: its label is selected so typing replaces it. A
        ' new article keeps the default focus.
        If m_new = False Then
            art_libelleTextEdit.Focus()
            art_libelleTextEdit.SelectAll()
        End If
    End Sub

    Private Sub XRUArticleFiche_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' Any exception during setup is logged and swallowed, so the form still opens, possibly
        ' only partly configured.
        Try
            Dim oart As ORDER.ARTICLE = Nothing
            Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
            Ralnono.skin.DataLayout.initControl(DataLayoutControl1, UnitOfWork1)
            Ralnono.skin.GridView.GridNoFilter(GrvArticleComposant, UnitOfWork1)
            Ralnono.skin.GridView.GridNoButton(GrdCtlArticleComposant)

            Ralnono.skin.GridView.GridNoFilterReadonly(GrvVisuArt, UnitOfWork1)
            Ralnono.skin.GridView.GridNoButton(GrdCtlVisuArt)

            Ralnono.skin.GridView.GridNoFilter(GrvNutritionnelle, UnitOfWork1)
            Ralnono.skin.GridView.GridNoButton(GrdCtlNutritionnelle)

            Ralnono.skin.GridView.GridNoFilter(GrvVisuCateg, UnitOfWork1)

            Ralnono.skin.GridView.GridNoFilter(GrvAttributValeur, UnitOfWork1)

            Ralnono.skin.GridView.GridNoFilter(GrvArtFourn, UnitOfWork1)
            Ralnono.skin.GridView.GridNoFilter(GrvArtSite, UnitOfWork1)

            GrvAttributValeur.OptionsView.NewItemRowPosition = NewItemRowPosition.None
            GrvNutritionnelle.OptionsView.NewItemRowPosition = NewItemRowPosition.None

            ' Every dossier option below is applied only when a dossier was found. Otherwise the
            ' designer's default visibility stays in place.
            If IsNothing(m_dossier) = False Then
                If String.IsNullOrEmpty(m_dossier.soc_type) = False Then
                    art_typeLookUpEdit.Properties.Items.Add(m_dossier.soc_type)
                    art_typeLookUpEdit.Text = m_dossier.soc_type
                End If
                Dim painPrixVente As RepositoryItemTextEdit = New RepositoryItemTextEdit()
                painPrixVente.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                painPrixVente.Mask.UseMaskAsDisplayFormat = True
                ' The mask takes its decimal count from the dossier. For example, soc_nbreDecimal
                ' = 2 gives "n2", so a quantity of 1.5 displays as 1.50. The same mask is reused
                ' for the sale price editor and for the component quantity column.
                painPrixVente.Mask.EditMask = "n" & m_dossier.soc_nbreDecimal


                art_prixVenteSpinEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                art_prixVenteSpinEdit.Properties.Mask.UseMaskAsDisplayFormat = True
                art_prixVenteSpinEdit.Properties.Mask.EditMask = "n" & m_dossier.soc_nbreDecimal


                ' The editor is registered with the grid before being assigned, so the grid owns
                ' it as one of its repository items.
                GrdCtlArticleComposant.RepositoryItems.Add(painPrixVente)
                colart_composantQte.ColumnEdit = painPrixVente

                If m_dossier.soc_optBarquettage = True Then
                    ItemForart_coeffBarquettage.Visibility = LayoutVisibility.Always
                Else
                    ItemForart_coeffBarquettage.Visibility = LayoutVisibility.Never
                End If
                If m_dossier.soc_activeCalculMarge = True Then
                    ItemForart_marge.Visibility = LayoutVisibility.Always
                    ItemForart_tauxMarge.Visibility = LayoutVisibility.Always
                    ItemForart_tauxTVA.Visibility = LayoutVisibility.Always
                    ItemForart_prixVenteHT.Visibility = LayoutVisibility.Always

                    ItemForart_modeCalcul.Visibility = LayoutVisibility.Always
                Else

                    ' With margin calculation off, the spacers and the portion count are hidden as
                    ' well. A compound article can still get modeCalcul and NbPortion back further
                    ' down only if this option is on.
                    ItemForart_marge.Visibility = LayoutVisibility.Never
                    ItemForart_tauxMarge.Visibility = LayoutVisibility.Never
                    ItemForart_tauxTVA.Visibility = LayoutVisibility.Never
                    ItemForart_prixVenteHT.Visibility = LayoutVisibility.Never
                    EmptySpacePxAch.Visibility = LayoutVisibility.Never
                    EmptySpacePxVente.Visibility = LayoutVisibility.Never
                    ItemForart_modeCalcul.Visibility = LayoutVisibility.Never
                    ItemForart_NbPortion.Visibility = LayoutVisibility.Never
                End If

                If m_dossier.soc_optionLabo = True Then
                    LayoutControlItem2.Visibility = LayoutVisibility.Always
                Else
                    LayoutControlItem2.Visibility = LayoutVisibility.Never
                End If

                If m_dossier.soc_libelleWeb = True Then
                    ItemForart_prixVentePoidsTTC.Visibility = LayoutVisibility.Always
                Else
                    ItemForart_prixVentePoidsTTC.Visibility = LayoutVisibility.Never
                End If
                If m_dossier.soc_forcerPrixAttribut = True Then
                    colatv_prixUnitaireTTCForce.Visible = True
                Else
                    ' Moving the column to index -1 takes it out of the visible column order
                    ' before it is flagged invisible.
                    colatv_prixUnitaireTTCForce.VisibleIndex = -1
                    colatv_prixUnitaireTTCForce.Visible = False
                End If

                If m_dossier.soc_optArtCoeffPerte = True Then
                    ItemForart_prixBrut.Visibility = LayoutVisibility.Always
                    ItemForart_coeffPerte.Visibility = LayoutVisibility.Always
                Else
                    ItemForart_prixBrut.Visibility = LayoutVisibility.Never
                    ItemForart_coeffPerte.Visibility = LayoutVisibility.Never
                End If

                ' HT price, margin and margin rate are derived values, so they start read-only.
                ' Only the margin rate can become editable, later, depending on the calculation
                ' mode.
                art_prixVenteHTTextEdit.ReadOnly = True
                art_margeTextEdit.ReadOnly = True
                art_tauxMargeTextEdit.ReadOnly = True

                If m_dossier.soc_optArtFournisseur = True Then
                    OngletArtFournisseur.Visibility = LayoutVisibility.Always
                Else
                    OngletArtFournisseur.Visibility = LayoutVisibility.Never
                End If
                If m_dossier.soc_optExportCdeFourn = True Then
                    ' Forces the supplier grid to initialize its columns before they are placed.
                    ' The five export columns then land in order at visible indices 4 through 8.
                    GrdCtlArtFourn.ForceInitialize()
                    colEan13.Visible = True
                    colEan13.VisibleIndex = 4

                    colPcb.Visible = True
                    colPcb.VisibleIndex = 5

                    colEDI_CommandePar.Visible = True
                    colEDI_CommandePar.VisibleIndex = 6

                    colEDI_LivrePar.Visible = True
                    colEDI_LivrePar.VisibleIndex = 7

                    colDuan14.Visible = True
                    colDuan14.VisibleIndex = 8

                End If

                If m_dossier.soc_optArtSite = True Then
                    OngletSite.Visibility = LayoutVisibility.Always
                Else
                    OngletSite.Visibility = LayoutVisibility.Never
                End If

                If m_dossier.soc_activeTypeNomenclature = True Then
                    ItemForart_typeNomenclature.Visibility = LayoutVisibility.Always
                Else
                    ItemForart_typeNomenclature.Visibility = LayoutVisibility.Never
                End If
                If m_dossier.soc_optionAlerteStock = True Then
                    ItemForart_gestionEnStock.Visibility = LayoutVisibility.Always
                Else
                    ItemForart_gestionEnStock.Visibility = LayoutVisibility.Never
                End If
            End If

            ' The plain Sum summary totals the cost price of every component row.
            Dim itemSum As GridColumnSummaryItem = New GridColumnSummaryItem()

            itemSum.SummaryType = DevExpress.Data.SummaryItemType.Sum
            itemSum.DisplayFormat = "Coût de revient {0:c3}"
            GrvArticleComposant.Columns("art_composantPrixRevient").Summary.Add(itemSum)

            If IsNothing(m_dossier) = False AndAlso m_dossier.soc_activeCalculMarge = True Then
                Dim itemSum2 As GridColumnSummaryItem = New GridColumnSummaryItem()
                ' A Custom summary gets no value from the grid itself. DevExpress raises the
                ' view's CustomSummaryCalculate event to supply it, and this item is added only
                ' when margin calculation is active.
                itemSum2.SummaryType = DevExpress.Data.SummaryItemType.Custom
                itemSum2.DisplayFormat = "Coût de revient unitaire {0:c3}"
                GrvArticleComposant.Columns("art_composantPrixRevient").Summary.Add(itemSum2)

            End If

            GrvArticleComposant.OptionsView.ShowFooter = True

            ' The recipe editor gets the custom URI provider and HTML as its save format, because
            ' the recipe is read from and kept as HTML in art_recette.
            Dim UriProviderService As DevExpress.Office.Services.IUriProviderService = RichEditControl2.GetService(Of DevExpress.Office.Services.IUriProviderService)()
            If Not UriProviderService Is Nothing Then
                UriProviderService.RegisterProvider(New Ralnono.Core.CustomUriProvider())
            End If
            RichEditControl2.Options.DocumentSaveOptions.CurrentFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
            RichEditControl2.Options.DocumentSaveOptions.DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.Html

            objParameteurEdition.m_totalArt = 1


            If globModeFacturation = True Then
                tabCategComptable.Visibility = LayoutVisibility.Always
            Else
                tabCategComptable.Visibility = LayoutVisibility.Never
            End If

            If globPrestashop = True Then
                ItemForart_publicationWeb.Visibility = LayoutVisibility.Always
                OngletDescriptionWeb.Visibility = LayoutVisibility.Always
            Else
                ItemForart_publicationWeb.Visibility = LayoutVisibility.Never
                OngletDescriptionWeb.Visibility = LayoutVisibility.Never
            End If
            ' A cost-price decimal count of 0 leaves the designer's column format in place. For
            ' example, a value of 4 gives "n4", so 2.5 displays as 2.5000.
            If IsNothing(m_dossier) = False AndAlso m_dossier.soc_PrixRevientDecimale <> 0 Then
                colart_composantPrixRevient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                colart_composantPrixRevient.DisplayFormat.FormatString = "n" & m_dossier.soc_PrixRevientDecimale
            End If
            If m_new = True Then

                ' AddNew on the currency manager adds an empty ARTICLE to XpCollArt and makes it
                ' Current, which the next lines read back and fill with defaults.
                Me.BindingContext(XpCollArt).AddNew()
                Me.Text = "Nouvel article"
                art_typeLookUpEdit.EditValue = "STANDARD"
                oart = CType(TryCast(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
                oart.art_type = "STANDARD"
                If IsNothing(m_dossier) = False Then
                    art_venteChoixCheckEdit.Checked = m_dossier.soc_ChoixVenteParDefaut
                End If
                OngletVisuCodeArt.Visibility = LayoutVisibility.Always
                OngletComposants.Visibility = LayoutVisibility.Never
                Layout_AjoutLigne.Visibility = LayoutVisibility.Never
                Layout_SupprimerLigne.Visibility = LayoutVisibility.Never

                ' A new article has no code yet, so the two document-line collections are filtered
                ' on a fixed dol_code value rather than on art_code as for an existing article.
                XpCollLigneVente.Criteria = New BinaryOperator("dol_code", "-1")
                XpCollLigneAchat.Criteria = New BinaryOperator("dol_code", "-1")
                TabbedControlGroup1.SelectedTabPage = OngletVisuCodeArt
                oart.art_modeCalcul = SuiviProdEnum.ModeCalculMargeArt.Marge
                art_modeCalculImageComboBoxEdit.EditValue = SuiviProdEnum.ModeCalculMargeArt.Marge
            Else
                ' Filtering XpCollArt by code makes the matching article the currency manager's
                ' Current, and the bound editors then show it.
                Dim op As New BinaryOperator("art_code", m_codearticle)

                XpCollArt.Criteria = op
                oart = CType(TryCast(Me.BindingContext(XpCollArt), CurrencyManager).Current, ORDER.ARTICLE)
                ' Runs after the article is current, so the family editor holds its family when
                ' the sub-family list is filtered.
                ActuMajSousFamille()
                Me.Text = "Article " & oart.art_libelle


                art_codeTextEdit.Properties.ReadOnly = True
                art_codeTextEdit.Enabled = False
                ' m_codearticle is re-read from the stored article, and this value keys all the
                ' dependent collection filters below.
                m_codearticle = oart.art_code

                ' The photo is loaded only when the stored path is non-empty and the file exists,
                ' so a missing image leaves the picture editor blank instead of throwing.
                If IsNothing(oart.art_photo) = False Then
                    If String.IsNullOrEmpty(oart.art_photo) = False Then
                        If System.IO.File.Exists(oart.art_photo) Then

                            Dim bitMap As New System.Drawing.Bitmap(oart.art_photo)

                            art_photoPictureEdit.Image = bitMap
                        End If
                    End If
                End If

                objParameteurEdition.m_filtreArticle = op

                ' With no VAT, the HT price equals the sale price. For example, art_prixVente = 12
                ' and art_tauxTVA = 0 give art_prixVenteHT = 12.
                If oart.art_tauxTVA = 0 Then
                    oart.art_prixVenteHT = oart.art_prixVente
                End If

                OngletVisuCodeArt.Visibility = LayoutVisibility.Never
                ' In PrixVente mode the margin rate is the input and the sale price is derived. In
                ' any other mode the sale price is typed and the margin rate is derived. The
                ' margin amount stays read-only in both cases.
                If (oart.art_modeCalcul = SuiviProdEnum.ModeCalculMargeArt.PrixVente) Then
                    art_margeTextEdit.ReadOnly = True
                    art_tauxMargeTextEdit.ReadOnly = False
                    art_prixVenteSpinEdit.ReadOnly = True
                Else
                    art_margeTextEdit.ReadOnly = True
                    art_tauxMargeTextEdit.ReadOnly = True
                    art_prixVenteSpinEdit.ReadOnly = False
                End If
                ' The type is read from the lookup editor's text, not from oart.art_type. Only
                ' "COMPOSE" gets the components tab, the simulation and the add/remove line
                ' buttons, and it has the allergen list disabled.
                If art_typeLookUpEdit.Text = "COMPOSE" Then
                    CheckedListAllergene.Enabled = False
                    OngletComposants.Visibility = LayoutVisibility.Always
                    TabbedControlGroup1.SelectedTabPage = OngletComposants
                    If IsNothing(m_dossier) = False AndAlso m_dossier.soc_optSimulationPrix = True Then
                        BarBtnSimuler.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        colartc_QteSimule.Visible = True
                    End If
                    ' In XPO criteria, "art_code!Key" compares the key of the art_code reference,
                    ' so only components belonging to this article are loaded.
                    XpCollArticleComposant.Criteria = New BinaryOperator("art_code!Key", oart.art_code)
                    GrilleArticleComposant.Visibility = LayoutVisibility.Always
                    GrdCtlArticleComposant.Visible = True

                    GrvArticleComposant.OptionsView.ShowFooter = True
                    ' The new-item row and the navigator's append/remove buttons are turned off,
                    ' so component rows are changed only through the Layout_AjoutLigne and
                    ' Layout_SupprimerLigne items shown below.
                    GrvArticleComposant.OptionsView.NewItemRowPosition = NewItemRowPosition.None
                    GrdCtlArticleComposant.EmbeddedNavigator.Buttons.Append.Visible = False
                    GrdCtlArticleComposant.EmbeddedNavigator.Buttons.Remove.Visible = False
                    If IsNothing(m_dossier) = False AndAlso m_dossier.soc_optTarifTheoFicheArt = True Then
                        GroupTarifTheo.Visibility = LayoutVisibility.Always
                    Else
                        GroupTarifTheo.Visibility = LayoutVisibility.Never
                    End If
                    Layout_AjoutLigne.Visibility = LayoutVisibility.Always
                    Layout_SupprimerLigne.Visibility = LayoutVisibility.Always
                    ' When the option is on, the checkbox shows the article's stored value. The
                    ' same rule applies to non-compound articles
                    ' below.
                    If IsNothing(m_dossier) = False AndAlso m_dossier.soc_ChoixVenteParDefaut = True Then
                        GridColumn1.Visible = True

                        ItemForart_venteChoix.Visibility = LayoutVisibility.Always
                    Else
                        GridColumn1.Visible = False
                        ItemForart_venteChoix.Visibility = LayoutVisibility.Never
                        ' With the option off, the checkbox is forced to unchecked whatever the
                        ' article stored, and its layout item and grid column are hidden.
                        art_venteChoixCheckEdit.Checked = False
                    End If
                    If IsNothing(m_dossier) = False AndAlso m_dossier.soc_activeCalculMarge = True Then
                        ItemForart_modeCalcul.Visibility = LayoutVisibility.Always
                        ItemForart_NbPortion.Visibility = LayoutVisibility.Always
                    End If
                Else
                    CheckedListAllergene.Enabled = True
                    OngletComposants.Visibility = LayoutVisibility.Never
                    GrilleArticleComposant.Visibility = LayoutVisibility.Never
                    GrdCtlArticleComposant.Visible = False
                    Layout_AjoutLigne.Visibility = LayoutVisibility.Never
                    Layout_SupprimerLigne.Visibility = LayoutVisibility.Never
                    BarBtnSimuler.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    colartc_QteSimule.Visible = False
                    If IsNothing(m_dossier) = False AndAlso m_dossier.soc_ChoixVenteParDefaut = True Then
                        GridColumn1.Visible = True
                        ItemForart_venteChoix.Visibility = LayoutVisibility.Always
                    Else
                        GridColumn1.Visible = False
                        ItemForart_venteChoix.Visibility = LayoutVisibility.Never
                        art_venteChoixCheckEdit.Checked = False
                    End If
                    ' A non-compound article opens on the nutrition tab, since it has no
                    ' components tab.
                    TabbedControlGroup1.SelectedTabPage = OngletValeurNutri
                    If IsNothing(m_dossier) = False AndAlso m_dossier.soc_activeCalculMarge = True Then
                        ItemForart_modeCalcul.Visibility = LayoutVisibility.Always
                    End If
                End If

                ' The attribute values, allergens and nutrition lists all key on the same article
                ' code, so they match the article shown in the header.
                XpCollArticleValAttribut.Criteria = New BinaryOperator("art_code!Key", m_codearticle)

                LoadAllergene(oart.art_code)

                XpCollArtNutri.Criteria = New BinaryOperator("art_code!Key", m_codearticle)

                ' Both collections take this article's lines. They differ only in the doe_type
                ' value they require: "20" for XpCollLigneVente and "10" for XpCollLigneAchat.
                XpCollLigneVente.Criteria = CriteriaOperator.And(New BinaryOperator("art_code!Key", m_codearticle), New BinaryOperator("doe_type", "20"))
                XpCollLigneAchat.Criteria = CriteriaOperator.And(New BinaryOperator("art_code!Key", m_codearticle), New BinaryOperator("doe_type", "10"))
                ' The supplier and site collections are filtered only when their tabs are enabled.
                ' Otherwise they keep their designer criteria.
                If IsNothing(m_dossier) = False AndAlso m_dossier.soc_optArtFournisseur = True Then
                    XpCollArtFourn.Criteria = New BinaryOperator("art_code!Key", m_codearticle)
                End If
                If IsNothing(m_dossier) = False AndAlso m_dossier.soc_optArtSite = True Then
                    XpCollArtSite.Criteria = New BinaryOperator("art_code!Key", m_codearticle)
                End If
                addValeurNut(oart)
                If globModeFacturation = True Then
                    ' Accounting-category rows are matched by the type "ARTICLE" plus the article
                    ' code held as a string in ccv_codeStr.
                    XpColCategVisu.Criteria = CriteriaOperator.And(New BinaryOperator("ccv_type", "ARTICLE"), New BinaryOperator("ccv_codeStr", oart.art_code))

                End If
                If globPrestashop = True Then
                    ' The web description editor gets the same URI provider and HTML format as the
                    ' recipe editor, and only when the web switch is on. Otherwise
                    ' art_descriptionWeb is not loaded into it.
                    Dim UriProviderServiceWeb As DevExpress.Office.Services.IUriProviderService = RichEditControl1.GetService(Of DevExpress.Office.Services.IUriProviderService)()
                    If Not UriProviderServiceWeb Is Nothing Then
                        UriProviderServiceWeb.RegisterProvider(New Ralnono.Core.CustomUriProvider())
                    End If
                    RichEditControl1.Options.DocumentSaveOptions.CurrentFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
                    RichEditControl1.Options.DocumentSaveOptions.DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.Html

                    RichEditControl1.HtmlText = oart.art_descriptionWeb
                End If

                RichEditControl2.HtmlText = oart.art_recette

            End If
            ' Runs for both new and existing articles, after the current article is settled.
            MAjColorCMR()
            ' isLoad is cleared only once every step above has succeeded. If an exception is
            ' thrown, it keeps its earlier value.
            isLoad = False
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Restricts the sub-family list to the family currently in fam_codeSpinEdit. If the family
    ''' changes later, this must be called again to refresh the list.
    ''' </summary>
    Sub ActuMajSousFamille()
        XpCollssFamille.Criteria = New BinaryOperator("fam_code", fam_codeSpinEdit.EditValue)
    End Sub

End Class
