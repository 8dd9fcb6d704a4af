Partial Class XRUArticleFiche
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUArticleFiche))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        CType(Me.SplRechercheImg.ImageOptions, DevExpress.Utils.ImageOptions).SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplRechercheImg.Location = New System.Drawing.Point(1249, 45)
        Me.SplRechercheImg.Name = "SplRechercheImg"
        Me.SplRechercheImg.Size = New System.Drawing.Size(70, 22)
        Me.SplRechercheImg.StyleController = Me.DataLayoutControl1
        Me.SplRechercheImg.TabIndex = 18
        '
        'GrdCtlNutritionnelle
        '
        Me.GrdCtlNutritionnelle.DataSource = Me.XpCollArtNutri
        Me.GrdCtlNutritionnelle.Location = New System.Drawing.Point(36, 342)
        Me.GrdCtlNutritionnelle.MainView = Me.GrvNutritionnelle
        Me.GrdCtlNutritionnelle.Name = "GrdCtlNutritionnelle"
        Me.GrdCtlNutritionnelle.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpNutri, Me.RptQte})
        Me.GrdCtlNutritionnelle.Size = New System.Drawing.Size(254, 262)
        Me.GrdCtlNutritionnelle.TabIndex = 1
        Me.GrdCtlNutritionnelle.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvNutritionnelle})
        '
        'XpCollArtNutri
        '
        Me.XpCollArtNutri.CriteriaString = "[artelem_code] = -1"
        Me.XpCollArtNutri.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_ELEMNUTRITIONNEL)
        Me.XpCollArtNutri.Session = Me.UnitOfWork1
        '
        'GrvNutritionnelle
        '
        Me.GrvNutritionnelle.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colelemcode, Me.colartelem_quantite, Me.Unite, Me.colartelem_code, Me.GridColumn5})
        Me.GrvNutritionnelle.GridControl = Me.GrdCtlNutritionnelle
        Me.GrvNutritionnelle.Name = "GrvNutritionnelle"
        Me.GrvNutritionnelle.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        '
        'colelemcode
        '
        Me.colelemcode.Caption = "colelemcode"
        Me.colelemcode.ColumnEdit = Me.RptLkUpNutri
        Me.colelemcode.FieldName = "elem_code!Key"
        Me.colelemcode.Name = "colelemcode"
        Me.colelemcode.OptionsColumn.AllowEdit = False
        Me.colelemcode.OptionsColumn.AllowFocus = False
        Me.colelemcode.OptionsColumn.ReadOnly = True
        Me.colelemcode.OptionsColumn.TabStop = False
        Me.colelemcode.Visible = True
        Me.colelemcode.VisibleIndex = 0
        Me.colelemcode.Width = 121
        '
        'RptLkUpNutri
        '
        Me.RptLkUpNutri.AutoHeight = False
        Me.RptLkUpNutri.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpNutri.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("elem_libelle", "Valeur nutritionnelle", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpNutri.DataSource = Me.XpCollNutri
        Me.RptLkUpNutri.DisplayMember = "elem_libelle"
        Me.RptLkUpNutri.Name = "RptLkUpNutri"
        Me.RptLkUpNutri.NullText = "-"
        Me.RptLkUpNutri.ShowFooter = False
        Me.RptLkUpNutri.ShowHeader = False
        Me.RptLkUpNutri.ValueMember = "elem_code"
        '
        'XpCollNutri
        '
        Me.XpCollNutri.ObjectType = GetType(ZenvaLin.ORDER.ELEMENTNUTRITIONNEL)
        Me.XpCollNutri.Session = Me.UnitOfWork1
        '
        'colartelem_quantite
        '
        Me.colartelem_quantite.ColumnEdit = Me.RptQte
        Me.colartelem_quantite.FieldName = "artelem_quantite"
        Me.colartelem_quantite.Name = "colartelem_quantite"
        Me.colartelem_quantite.Visible = True
        Me.colartelem_quantite.VisibleIndex = 1
        Me.colartelem_quantite.Width = 120
        '
        'RptQte
        '
        Me.RptQte.AutoHeight = False
        Me.RptQte.Mask.EditMask = "n1"
        Me.RptQte.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptQte.Mask.UseMaskAsDisplayFormat = True
        Me.RptQte.Name = "RptQte"
        '
        'Unite
        '
        Me.Unite.Caption = "Unite"
        Me.Unite.FieldName = "elem_code.elem_unite"
        Me.Unite.Name = "Unite"
        Me.Unite.OptionsColumn.AllowEdit = False
        Me.Unite.OptionsColumn.AllowFocus = False
        Me.Unite.OptionsColumn.ReadOnly = True
        Me.Unite.OptionsColumn.TabStop = False
        Me.Unite.Visible = True
        Me.Unite.VisibleIndex = 2
        Me.Unite.Width = 123
        '
        'colartelem_code
        '
        Me.colartelem_code.FieldName = "artelem_code"
        Me.colartelem_code.Name = "colartelem_code"
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "art_code!Key"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'CheckedListAllergene
        '
        Me.CheckedListAllergene.CheckOnClick = True
        Me.CheckedListAllergene.DataSource = Me.XpCollAllergene
        Me.CheckedListAllergene.DisplayMember = "ale_nom"
        Me.CheckedListAllergene.Location = New System.Drawing.Point(318, 342)
        Me.CheckedListAllergene.Name = "CheckedListAllergene"
        Me.CheckedListAllergene.Size = New System.Drawing.Size(258, 262)
        Me.CheckedListAllergene.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.CheckedListAllergene.StyleController = Me.DataLayoutControl1
        Me.CheckedListAllergene.TabIndex = 1
        Me.CheckedListAllergene.ValueMember = "ale_code"
        '
        'XpCollAllergene
        '
        Me.XpCollAllergene.ObjectType = GetType(ZenvaLin.ORDER.ALLERGENE)
        Me.XpCollAllergene.Session = Me.UnitOfWork1
        Me.XpCollAllergene.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[ale_nom]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'GrdCtlVisuArt
        '
        Me.GrdCtlVisuArt.DataSource = Me.XpVxVisuArt
        Me.GrdCtlVisuArt.Location = New System.Drawing.Point(24, 309)
        Me.GrdCtlVisuArt.MainView = Me.GrvVisuArt
        Me.GrdCtlVisuArt.Name = "GrdCtlVisuArt"
        Me.GrdCtlVisuArt.Size = New System.Drawing.Size(861, 307)
        Me.GrdCtlVisuArt.TabIndex = 1
        Me.GrdCtlVisuArt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvVisuArt})
        '
        'XpVxVisuArt
        '
        Me.XpVxVisuArt.CriteriaString = "[art_code] = '-1'"
        Me.XpVxVisuArt.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
        Me.XpVxVisuArt.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("Article", DevExpress.Xpo.SortDirection.Descending, "[art_code]", False, True), New DevExpress.Xpo.ViewProperty("Libellé", DevExpress.Xpo.SortDirection.None, "[art_libelle]", False, True), New DevExpress.Xpo.ViewProperty("Prix", DevExpress.Xpo.SortDirection.None, "[art_prixVente]", False, True)})
        Me.XpVxVisuArt.Session = Me.UnitOfWork1
        '
        'GrvVisuArt
        '
        Me.GrvVisuArt.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colArticle, Me.colLibellé, Me.colPrix})
        Me.GrvVisuArt.GridControl = Me.GrdCtlVisuArt
        Me.GrvVisuArt.Name = "GrvVisuArt"
        '
        'colArticle
        '
        Me.colArticle.FieldName = "Article"
        Me.colArticle.Name = "colArticle"
        Me.colArticle.Visible = True
        Me.colArticle.VisibleIndex = 0
        '
        'colLibellé
        '
        Me.colLibellé.FieldName = "Libellé"
        Me.colLibellé.Name = "colLibellé"
        Me.colLibellé.Visible = True
        Me.colLibellé.VisibleIndex = 1
        '
        'colPrix
        '
        Me.colPrix.FieldName = "Prix"
        Me.colPrix.Name = "colPrix"
        Me.colPrix.Visible = True
        Me.colPrix.VisibleIndex = 2
        '
        'Spl_SupprimerLigne
        '
        CType(Me.Spl_SupprimerLigne.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).SvgImage = CType(resources.GetObject("Spl_SupprimerLigne.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.Spl_SupprimerLigne.ImageOptions, DevExpress.Utils.ImageOptions).SvgImageSize = New System.Drawing.Size(16, 16)
        Me.Spl_SupprimerLigne.Location = New System.Drawing.Point(262, 309)
        Me.Spl_SupprimerLigne.Name = "Spl_SupprimerLigne"
        Me.Spl_SupprimerLigne.Size = New System.Drawing.Size(76, 22)
        Me.Spl_SupprimerLigne.StyleController = Me.DataLayoutControl1
        Me.Spl_SupprimerLigne.TabIndex = 1
        Me.Spl_SupprimerLigne.Text = "Supprimer"
        '
        'Spl_AjoutLigne
        '
        CType(Me.Spl_AjoutLigne.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).SvgImage = CType(resources.GetObject("Spl_AjoutLigne.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.Spl_AjoutLigne.ImageOptions, DevExpress.Utils.ImageOptions).SvgImageSize = New System.Drawing.Size(16, 16)
        Me.Spl_AjoutLigne.Location = New System.Drawing.Point(195, 309)
        Me.Spl_AjoutLigne.Name = "Spl_AjoutLigne"
        Me.Spl_AjoutLigne.Size = New System.Drawing.Size(63, 22)
        Me.Spl_AjoutLigne.StyleController = Me.DataLayoutControl1
        Me.Spl_AjoutLigne.TabIndex = 1
        Me.Spl_AjoutLigne.Text = "Ajouter"
        '
        'GrdCtlArticleComposant
        '
        Me.GrdCtlArticleComposant.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlArticleComposant.DataSource = Me.XpCollArticleComposant
        Me.GrdCtlArticleComposant.Location = New System.Drawing.Point(24, 335)
        Me.GrdCtlArticleComposant.MainView = Me.GrvArticleComposant
        Me.GrdCtlArticleComposant.Name = "GrdCtlArticleComposant"
        Me.GrdCtlArticleComposant.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RpLkUpArticle, Me.RpCheckImprimer, Me.RpTextEditQte, Me.RptCheckAllerg, Me.RptLkUpEtape})
        Me.GrdCtlArticleComposant.Size = New System.Drawing.Size(861, 281)
        Me.GrdCtlArticleComposant.TabIndex = 1
        Me.GrdCtlArticleComposant.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvArticleComposant})
        Me.GrdCtlArticleComposant.Visible = False
        '
        'XpCollArticleComposant
        '
        Me.XpCollArticleComposant.CriteriaString = "[artc_code] = -1"
        Me.XpCollArticleComposant.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_COMPOSANT)
        Me.XpCollArticleComposant.Session = Me.UnitOfWork1
        '
        'GrvArticleComposant
        '
        Me.GrvArticleComposant.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.col, Me.colart_composant, Me.colart_composantEstAllerg, Me.colart_composantQte, Me.colart_composantPrixAchat, Me.colart_composantPrixRevient, Me.colOrdreComposant, Me.colart_composantImprimerCde, Me.colartc_QteSimule, Me.GridColumn1, Me.GrdColUnite})
        Me.GrvArticleComposant.GridControl = Me.GrdCtlArticleComposant
        Me.GrvArticleComposant.Name = "GrvArticleComposant"
        Me.GrvArticleComposant.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        Me.GrvArticleComposant.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colOrdreComposant, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'col
        '
        Me.col.FieldName = "art_code!Key"
        Me.col.Name = "col"
        Me.col.Width = 93
        '
        'colart_composant
        '
        Me.colart_composant.ColumnEdit = Me.RpLkUpArticle
        Me.colart_composant.FieldName = "art_composant"
        Me.colart_composant.Name = "colart_composant"
        Me.colart_composant.Visible = True
        Me.colart_composant.VisibleIndex = 1
        Me.colart_composant.Width = 381
        '
        'RpLkUpArticle
        '
        Me.RpLkUpArticle.AutoHeight = False
        Me.RpLkUpArticle.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RpLkUpArticle.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("codeArt", "code Art", 64, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ArtLibelle", "Art Libelle", 250, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Famille", "Famille", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SousFamille", "Sous-famille", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RpLkUpArticle.DataSource = Me.XpVxArticle
        Me.RpLkUpArticle.DisplayMember = "ArtLibelle"
        Me.RpLkUpArticle.DropDownRows = 20
        Me.RpLkUpArticle.Name = "RpLkUpArticle"
        Me.RpLkUpArticle.NullText = "-"
        Me.RpLkUpArticle.PopupFormMinSize = New System.Drawing.Size(550, 0)
        Me.RpLkUpArticle.ValueMember = "codeArt"
        '
        'XpVxArticle
        '
        Me.XpVxArticle.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
        Me.XpVxArticle.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("codeArt", DevExpress.Xpo.SortDirection.None, "[art_code]", False, True), New DevExpress.Xpo.ViewProperty("ArtLibelle", DevExpress.Xpo.SortDirection.Ascending, "[art_libelle]", False, True), New DevExpress.Xpo.ViewProperty("Famille", DevExpress.Xpo.SortDirection.None, "[fam_code.fam_libelle]", False, True), New DevExpress.Xpo.ViewProperty("SousFamille", DevExpress.Xpo.SortDirection.None, "[sfm_code.sfm_designation]", False, True)})
        Me.XpVxArticle.Session = Me.UnitOfWork1
        '
        'colart_composantEstAllerg
        '
        Me.colart_composantEstAllerg.ColumnEdit = Me.RptCheckAllerg
        Me.colart_composantEstAllerg.FieldName = "art_composantEstAllerg"
        Me.colart_composantEstAllerg.Name = "colart_composantEstAllerg"
        Me.colart_composantEstAllerg.OptionsColumn.AllowEdit = False
        Me.colart_composantEstAllerg.OptionsColumn.AllowFocus = False
        Me.colart_composantEstAllerg.OptionsColumn.ReadOnly = True
        Me.colart_composantEstAllerg.OptionsColumn.TabStop = False
        Me.colart_composantEstAllerg.Visible = True
        Me.colart_composantEstAllerg.VisibleIndex = 3
        Me.colart_composantEstAllerg.Width = 63
        '
        'RptCheckAllerg
        '
        Me.RptCheckAllerg.AutoHeight = False
        Me.RptCheckAllerg.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.RptCheckAllerg.ImageOptions.ImageChecked = My.Resources.Resources.Fruits_Vegetables_icon__1_
        Me.RptCheckAllerg.Name = "RptCheckAllerg"
        '
        'colart_composantQte
        '
        Me.colart_composantQte.ColumnEdit = Me.RpTextEditQte
        Me.colart_composantQte.FieldName = "art_composantQte"
        Me.colart_composantQte.Name = "colart_composantQte"
        Me.colart_composantQte.Visible = True
        Me.colart_composantQte.VisibleIndex = 4
        Me.colart_composantQte.Width = 130
        '
        'RpTextEditQte
        '
        Me.RpTextEditQte.AutoHeight = False
        Me.RpTextEditQte.Mask.EditMask = "n2"
        Me.RpTextEditQte.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RpTextEditQte.Mask.UseMaskAsDisplayFormat = True
        Me.RpTextEditQte.Name = "RpTextEditQte"
        '
        'colart_composantPrixAchat
        '
        Me.colart_composantPrixAchat.ColumnEdit = Me.RpTextEditQte
        Me.colart_composantPrixAchat.FieldName = "art_composantPrixAchat"
        Me.colart_composantPrixAchat.Name = "colart_composantPrixAchat"
        Me.colart_composantPrixAchat.OptionsColumn.AllowEdit = False
        Me.colart_composantPrixAchat.OptionsColumn.AllowFocus = False
        Me.colart_composantPrixAchat.OptionsColumn.TabStop = False
        Me.colart_composantPrixAchat.Tag = ""
        Me.colart_composantPrixAchat.Visible = True
        Me.colart_composantPrixAchat.VisibleIndex = 5
        Me.colart_composantPrixAchat.Width = 143
        '
        'colart_composantPrixRevient
        '
        Me.colart_composantPrixRevient.ColumnEdit = Me.RpTextEditQte
        Me.colart_composantPrixRevient.DisplayFormat.FormatString = "n3"
        Me.colart_composantPrixRevient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_composantPrixRevient.FieldName = "art_composantPrixRevient"
        Me.colart_composantPrixRevient.Name = "colart_composantPrixRevient"
        Me.colart_composantPrixRevient.Tag = "Prix Revient"
        Me.colart_composantPrixRevient.Visible = True
        Me.colart_composantPrixRevient.VisibleIndex = 6
        Me.colart_composantPrixRevient.Width = 267
        '
        'colOrdreComposant
        '
        Me.colOrdreComposant.FieldName = "OrdreComposant"
        Me.colOrdreComposant.Name = "colOrdreComposant"
        Me.colOrdreComposant.Visible = True
        Me.colOrdreComposant.VisibleIndex = 7
        Me.colOrdreComposant.Width = 86
        '
        'colart_composantImprimerCde
        '
        Me.colart_composantImprimerCde.ColumnEdit = Me.RpCheckImprimer
        Me.colart_composantImprimerCde.FieldName = "art_composantImprimerCde"
        Me.colart_composantImprimerCde.Name = "colart_composantImprimerCde"
        Me.colart_composantImprimerCde.Visible = True
        Me.colart_composantImprimerCde.VisibleIndex = 8
        Me.colart_composantImprimerCde.Width = 114
        '
        'RpCheckImprimer
        '
        Me.RpCheckImprimer.AutoHeight = False
        Me.RpCheckImprimer.Name = "RpCheckImprimer"
        '
        'colartc_QteSimule
        '
        Me.colartc_QteSimule.ColumnEdit = Me.RpTextEditQte
        Me.colartc_QteSimule.FieldName = "artc_QteSimule"
        Me.colartc_QteSimule.Name = "colartc_QteSimule"
        Me.colartc_QteSimule.Width = 145
        '
        'GridColumn1
        '
        Me.GridColumn1.ColumnEdit = Me.RptLkUpEtape
        Me.GridColumn1.FieldName = "artc_etape!Key"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 175
        '
        'RptLkUpEtape
        '
        Me.RptLkUpEtape.AutoHeight = False
        Me.RptLkUpEtape.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpEtape.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("arte_etape", "Libellé")})
        Me.RptLkUpEtape.DataSource = Me.XpCollArtEtape
        Me.RptLkUpEtape.DisplayMember = "arte_etape"
        Me.RptLkUpEtape.Name = "RptLkUpEtape"
        Me.RptLkUpEtape.NullText = "-"
        Me.RptLkUpEtape.ValueMember = "arte_code"
        '
        'XpCollArtEtape
        '
        Me.XpCollArtEtape.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_ETAPE)
        Me.XpCollArtEtape.Session = Me.UnitOfWork1
        Me.XpCollArtEtape.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[arte_ordre]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'GrdColUnite
        '
        Me.GrdColUnite.Caption = "Unité"
        Me.GrdColUnite.FieldName = "uniteComposant"
        Me.GrdColUnite.Name = "GrdColUnite"
        Me.GrdColUnite.OptionsColumn.AllowEdit = False
        Me.GrdColUnite.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GrdColUnite.Visible = True
        Me.GrdColUnite.VisibleIndex = 2
        '
        'art_libelleTextEdit
        '
        Me.art_libelleTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_libelle", True))
        Me.art_libelleTextEdit.Location = New System.Drawing.Point(156, 73)
        Me.art_libelleTextEdit.Name = "art_libelleTextEdit"
        Me.art_libelleTextEdit.Properties.MaxLength = 100
        Me.art_libelleTextEdit.Size = New System.Drawing.Size(413, 20)
        Me.art_libelleTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_libelleTextEdit.TabIndex = 4
        '
        'XpCollArt
        '
        Me.XpCollArt.CriteriaString = "[art_code] = '-1'"
        Me.XpCollArt.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
        Me.XpCollArt.Session = Me.UnitOfWork1
        '
        'art_typeLookUpEdit
        '
        Me.art_typeLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_type", True))
        Me.art_typeLookUpEdit.EditValue = "-"
        Me.art_typeLookUpEdit.Location = New System.Drawing.Point(431, 97)
        Me.art_typeLookUpEdit.Name = "art_typeLookUpEdit"
        Me.art_typeLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.art_typeLookUpEdit.Properties.ImmediatePopup = True
        Me.art_typeLookUpEdit.Properties.Items.AddRange(New Object() {"STANDARD", "POIDS", "COMPOSE", "DIVERS"})
        Me.art_typeLookUpEdit.Properties.NullText = "[EditValue is null]"
        Me.art_typeLookUpEdit.Properties.PopupSizeable = True
        Me.art_typeLookUpEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.art_typeLookUpEdit.Size = New System.Drawing.Size(138, 20)
        Me.art_typeLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.art_typeLookUpEdit.TabIndex = 6
        '
        'art_uniteTextEdit
        '
        Me.art_uniteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_unite!Key", True))
        Me.art_uniteTextEdit.Location = New System.Drawing.Point(156, 97)
        Me.art_uniteTextEdit.Name = "art_uniteTextEdit"
        Me.art_uniteTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.art_uniteTextEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("aru_libelle", "Unité", 58, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.art_uniteTextEdit.Properties.DataSource = Me.XpCollArtUnite
        Me.art_uniteTextEdit.Properties.DisplayMember = "aru_libelle"
        Me.art_uniteTextEdit.Properties.NullText = ""
        Me.art_uniteTextEdit.Properties.ValueMember = "aru_code"
        Me.art_uniteTextEdit.Size = New System.Drawing.Size(130, 20)
        Me.art_uniteTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_uniteTextEdit.TabIndex = 5
        '
        'XpCollArtUnite
        '
        Me.XpCollArtUnite.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_UNITE)
        Me.XpCollArtUnite.Session = Me.UnitOfWork1
        Me.XpCollArtUnite.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[aru_libelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'sfm_codeSpinEdit
        '
        Me.sfm_codeSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "sfm_code!Key", True))
        Me.sfm_codeSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.sfm_codeSpinEdit.Location = New System.Drawing.Point(431, 121)
        Me.sfm_codeSpinEdit.Name = "sfm_codeSpinEdit"
        Me.sfm_codeSpinEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.sfm_codeSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sfm_codeSpinEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sfm_designation", "Sous-famille", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.sfm_codeSpinEdit.Properties.DataSource = Me.XpCollssFamille
        Me.sfm_codeSpinEdit.Properties.DisplayMember = "sfm_designation"
        Me.sfm_codeSpinEdit.Properties.DropDownRows = 15
        Me.sfm_codeSpinEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.sfm_codeSpinEdit.Properties.NullText = ""
        Me.sfm_codeSpinEdit.Properties.ValueMember = "sfm_code"
        Me.sfm_codeSpinEdit.Size = New System.Drawing.Size(138, 20)
        Me.sfm_codeSpinEdit.StyleController = Me.DataLayoutControl1
        Me.sfm_codeSpinEdit.TabIndex = 8
        '
        'XpCollssFamille
        '
        Me.XpCollssFamille.CriteriaString = "[sfm_code] = -1"
        Me.XpCollssFamille.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE_SSFAM)
        Me.XpCollssFamille.Session = Me.UnitOfWork1
        Me.XpCollssFamille.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[sfm_designation]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'fam_codeSpinEdit
        '
        Me.fam_codeSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "fam_code!Key", True))
        Me.fam_codeSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.fam_codeSpinEdit.Location = New System.Drawing.Point(156, 121)
        Me.fam_codeSpinEdit.Name = "fam_codeSpinEdit"
        Me.fam_codeSpinEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.fam_codeSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fam_codeSpinEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("fam_libelle", "Famille", 60, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.fam_codeSpinEdit.Properties.DataSource = Me.XpCollFamille
        Me.fam_codeSpinEdit.Properties.DisplayMember = "fam_libelle"
        Me.fam_codeSpinEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.fam_codeSpinEdit.Properties.NullText = ""
        Me.fam_codeSpinEdit.Properties.ValueMember = "fam_code"
        Me.fam_codeSpinEdit.Size = New System.Drawing.Size(130, 20)
        Me.fam_codeSpinEdit.StyleController = Me.DataLayoutControl1
        Me.fam_codeSpinEdit.TabIndex = 7
        '
        'XpCollFamille
        '
        Me.XpCollFamille.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE)
        Me.XpCollFamille.Session = Me.UnitOfWork1
        Me.XpCollFamille.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[fam_libelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'art_prixVenteSpinEdit
        '
        Me.art_prixVenteSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_prixVente", True))
        Me.art_prixVenteSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.art_prixVenteSpinEdit.Location = New System.Drawing.Point(729, 213)
        Me.art_prixVenteSpinEdit.Name = "art_prixVenteSpinEdit"
        Me.art_prixVenteSpinEdit.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Gainsboro
        Me.art_prixVenteSpinEdit.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.art_prixVenteSpinEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.art_prixVenteSpinEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.art_prixVenteSpinEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.art_prixVenteSpinEdit.Properties.Mask.EditMask = "n2"
        Me.art_prixVenteSpinEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_prixVenteSpinEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_prixVenteSpinEdit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.art_prixVenteSpinEdit.Size = New System.Drawing.Size(41, 20)
        Me.art_prixVenteSpinEdit.StyleController = Me.DataLayoutControl1
        Me.art_prixVenteSpinEdit.TabIndex = 16
        '
        'art_prixAchatSpinEdit
        '
        Me.art_prixAchatSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_prixAchat", True))
        Me.art_prixAchatSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.art_prixAchatSpinEdit.Location = New System.Drawing.Point(729, 117)
        Me.art_prixAchatSpinEdit.Name = "art_prixAchatSpinEdit"
        Me.art_prixAchatSpinEdit.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Gainsboro
        Me.art_prixAchatSpinEdit.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.art_prixAchatSpinEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.art_prixAchatSpinEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.art_prixAchatSpinEdit.Properties.Mask.EditMask = "n2"
        Me.art_prixAchatSpinEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_prixAchatSpinEdit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.art_prixAchatSpinEdit.Size = New System.Drawing.Size(50, 20)
        Me.art_prixAchatSpinEdit.StyleController = Me.DataLayoutControl1
        Me.art_prixAchatSpinEdit.TabIndex = 11
        '
        'art_coeffBarquettageTextEdit
        '
        Me.art_coeffBarquettageTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_coeffBarquettage", True))
        Me.art_coeffBarquettageTextEdit.Location = New System.Drawing.Point(729, 237)
        Me.art_coeffBarquettageTextEdit.Name = "art_coeffBarquettageTextEdit"
        Me.art_coeffBarquettageTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_coeffBarquettageTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_coeffBarquettageTextEdit.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Gainsboro
        Me.art_coeffBarquettageTextEdit.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.art_coeffBarquettageTextEdit.Properties.Mask.EditMask = "n3"
        Me.art_coeffBarquettageTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_coeffBarquettageTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_coeffBarquettageTextEdit.Size = New System.Drawing.Size(41, 20)
        Me.art_coeffBarquettageTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_coeffBarquettageTextEdit.TabIndex = 17
        '
        'art_commentaireMemoEdit
        '
        Me.art_commentaireMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_commentaire", True))
        Me.art_commentaireMemoEdit.Location = New System.Drawing.Point(604, 342)
        Me.art_commentaireMemoEdit.Name = "art_commentaireMemoEdit"
        Me.art_commentaireMemoEdit.Size = New System.Drawing.Size(269, 262)
        Me.art_commentaireMemoEdit.StyleController = Me.DataLayoutControl1
        Me.art_commentaireMemoEdit.TabIndex = 10
        '
        'art_codeTextEdit
        '
        Me.art_codeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_code", True))
        Me.art_codeTextEdit.Location = New System.Drawing.Point(156, 45)
        Me.art_codeTextEdit.Name = "art_codeTextEdit"
        EditorButtonImageOptions2.SvgImage = My.Resources.Resources.actions_addcircled3
        CType(EditorButtonImageOptions2, DevExpress.Utils.ImageOptions).SvgImageSize = New System.Drawing.Size(16, 16)
        Me.art_codeTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, SerializableAppearanceObject5, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.art_codeTextEdit.Properties.MaxLength = 30
        Me.art_codeTextEdit.Size = New System.Drawing.Size(72, 24)
        Me.art_codeTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_codeTextEdit.TabIndex = 0
        '
        'art_photoPictureEdit
        '
        Me.art_photoPictureEdit.Location = New System.Drawing.Point(911, 43)
        Me.art_photoPictureEdit.MenuManager = Me.RibbonControl1
        Me.art_photoPictureEdit.Name = "art_photoPictureEdit"
        Me.art_photoPictureEdit.Properties.ShowMenu = False
        Me.art_photoPictureEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.art_photoPictureEdit.Size = New System.Drawing.Size(336, 129)
        Me.art_photoPictureEdit.StyleController = Me.DataLayoutControl1
        Me.art_photoPictureEdit.TabIndex = 1
        '
        'art_tauxMargeTextEdit
        '
        Me.art_tauxMargeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_tauxMarge", True))
        Me.art_tauxMargeTextEdit.Location = New System.Drawing.Point(783, 141)
        Me.art_tauxMargeTextEdit.MenuManager = Me.RibbonControl1
        Me.art_tauxMargeTextEdit.Name = "art_tauxMargeTextEdit"
        Me.art_tauxMargeTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_tauxMargeTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_tauxMargeTextEdit.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Gainsboro
        Me.art_tauxMargeTextEdit.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.art_tauxMargeTextEdit.Properties.Mask.EditMask = "p2"
        Me.art_tauxMargeTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_tauxMargeTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_tauxMargeTextEdit.Properties.ReadOnly = True
        Me.art_tauxMargeTextEdit.Size = New System.Drawing.Size(102, 20)
        Me.art_tauxMargeTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_tauxMargeTextEdit.TabIndex = 13
        '
        'art_margeTextEdit
        '
        Me.art_margeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_marge", True))
        Me.art_margeTextEdit.Location = New System.Drawing.Point(729, 141)
        Me.art_margeTextEdit.MenuManager = Me.RibbonControl1
        Me.art_margeTextEdit.Name = "art_margeTextEdit"
        Me.art_margeTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_margeTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_margeTextEdit.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Gainsboro
        Me.art_margeTextEdit.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.art_margeTextEdit.Properties.Mask.EditMask = "G"
        Me.art_margeTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_margeTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_margeTextEdit.Size = New System.Drawing.Size(41, 20)
        Me.art_margeTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_margeTextEdit.TabIndex = 12
        '
        'art_prixVenteHTTextEdit
        '
        Me.art_prixVenteHTTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_prixVenteHT", True))
        Me.art_prixVenteHTTextEdit.Location = New System.Drawing.Point(729, 165)
        Me.art_prixVenteHTTextEdit.MenuManager = Me.RibbonControl1
        Me.art_prixVenteHTTextEdit.Name = "art_prixVenteHTTextEdit"
        Me.art_prixVenteHTTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_prixVenteHTTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_prixVenteHTTextEdit.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Gainsboro
        Me.art_prixVenteHTTextEdit.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.art_prixVenteHTTextEdit.Properties.Mask.EditMask = "G"
        Me.art_prixVenteHTTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_prixVenteHTTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_prixVenteHTTextEdit.Size = New System.Drawing.Size(41, 20)
        Me.art_prixVenteHTTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_prixVenteHTTextEdit.TabIndex = 14
        '
        'art_tauxTVATextEdit
        '
        Me.art_tauxTVATextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_tauxTVA", True))
        Me.art_tauxTVATextEdit.Location = New System.Drawing.Point(729, 189)
        Me.art_tauxTVATextEdit.MenuManager = Me.RibbonControl1
        Me.art_tauxTVATextEdit.Name = "art_tauxTVATextEdit"
        Me.art_tauxTVATextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_tauxTVATextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_tauxTVATextEdit.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Gainsboro
        Me.art_tauxTVATextEdit.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.art_tauxTVATextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.art_tauxTVATextEdit.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("0 %", CType(0D, Decimal), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("5.5 %", CType(0.055D, Decimal), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("10 %", CType(0.1D, Decimal), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("20 %", CType(0.2D, Decimal), -1)})
        Me.art_tauxTVATextEdit.Size = New System.Drawing.Size(41, 20)
        Me.art_tauxTVATextEdit.StyleController = Me.DataLayoutControl1
        Me.art_tauxTVATextEdit.TabIndex = 15
        '
        'art_isSuppCheckEdit
        '
        Me.art_isSuppCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_isSupp", True))
        Me.art_isSuppCheckEdit.Location = New System.Drawing.Point(373, 45)
        Me.art_isSuppCheckEdit.MenuManager = Me.RibbonControl1
        Me.art_isSuppCheckEdit.Name = "art_isSuppCheckEdit"
        Me.art_isSuppCheckEdit.Properties.Caption = ""
        Me.art_isSuppCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.art_isSuppCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.art_isSuppCheckEdit.Size = New System.Drawing.Size(25, 22)
        Me.art_isSuppCheckEdit.StyleController = Me.DataLayoutControl1
        Me.art_isSuppCheckEdit.TabIndex = 2
        '
        'LkUpLabo
        '
        Me.LkUpLabo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "lab_code!Key", True))
        Me.LkUpLabo.Location = New System.Drawing.Point(156, 145)
        Me.LkUpLabo.MenuManager = Me.RibbonControl1
        Me.LkUpLabo.Name = "LkUpLabo"
        Me.LkUpLabo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkUpLabo.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("lab_libelle", "Laboratoire", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkUpLabo.Properties.DataSource = Me.XpCollLabo
        Me.LkUpLabo.Properties.DisplayMember = "lab_libelle"
        Me.LkUpLabo.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.LkUpLabo.Properties.NullText = ""
        Me.LkUpLabo.Properties.ValueMember = "lab_code"
        Me.LkUpLabo.Size = New System.Drawing.Size(130, 20)
        Me.LkUpLabo.StyleController = Me.DataLayoutControl1
        Me.LkUpLabo.TabIndex = 9
        '
        'XpCollLabo
        '
        Me.XpCollLabo.ObjectType = GetType(ZenvaLin.ORDER.LABO)
        Me.XpCollLabo.Session = Me.UnitOfWork1
        '
        'art_venteChoixCheckEdit
        '
        Me.art_venteChoixCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_venteChoix", True))
        Me.art_venteChoixCheckEdit.Location = New System.Drawing.Point(165, 309)
        Me.art_venteChoixCheckEdit.MenuManager = Me.RibbonControl1
        Me.art_venteChoixCheckEdit.Name = "art_venteChoixCheckEdit"
        Me.art_venteChoixCheckEdit.Properties.Caption = ""
        Me.art_venteChoixCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.art_venteChoixCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.art_venteChoixCheckEdit.Size = New System.Drawing.Size(26, 22)
        Me.art_venteChoixCheckEdit.StyleController = Me.DataLayoutControl1
        Me.art_venteChoixCheckEdit.TabIndex = 1
        '
        'art_publicationWebCheckEdit
        '
        Me.art_publicationWebCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_publicationWeb", True))
        Me.art_publicationWebCheckEdit.Location = New System.Drawing.Point(543, 45)
        Me.art_publicationWebCheckEdit.MenuManager = Me.RibbonControl1
        Me.art_publicationWebCheckEdit.Name = "art_publicationWebCheckEdit"
        Me.art_publicationWebCheckEdit.Properties.Caption = ""
        Me.art_publicationWebCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.art_publicationWebCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.art_publicationWebCheckEdit.Size = New System.Drawing.Size(26, 22)
        Me.art_publicationWebCheckEdit.StyleController = Me.DataLayoutControl1
        Me.art_publicationWebCheckEdit.TabIndex = 3
        '
        'atg_codeLkpEdit
        '
        Me.atg_codeLkpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "atg_code!Key", True))
        Me.atg_codeLkpEdit.Location = New System.Drawing.Point(554, 342)
        Me.atg_codeLkpEdit.MenuManager = Me.RibbonControl1
    End Sub

End Class
