<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUAnalyseCommandes
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim StyleFormatCondition1 As DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition = New DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUAnalyseCommandes))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.PivotGridQteDispo = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.XpCollClient = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollSite = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpCollSousFam = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpCollFamille = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PivotGridLignes = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.XpCollLignes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PivotDateLivraison = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddoldesignation = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddolquantite = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddolqtepoids = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddoecodedoesitesitlibelle = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFamille = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridSSFamille = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridQteEntree = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddoecodedoeheurelivraison = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddoecodedoetiersclifacintitule = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddolcommentaire = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddoecodeREgle = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldartcodelabcodelablibelle = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridCompte = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddoepiece = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridArtLibelle = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddolqtePortion = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddolparCbPortion = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddolniveaucomposant = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddoecodedoecloture = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarDateEdit1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarDateEdit2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarLkpClient = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarLkpSite = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarLkpFamille = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarBtnActualiser = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarTxtArticle = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarLkpSsFam = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem3 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarSubParam = New DevExpress.XtraBars.BarSubItem()
        Me.BarLkpLabo = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollLabo = New DevExpress.Xpo.XPCollection(Me.components)
        Me.BarHeaderItem4 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSousFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotGridLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLabo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PivotGridQteDispo
        '
        Me.PivotGridQteDispo.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridQteDispo.AreaIndex = 1
        Me.PivotGridQteDispo.CellFormat.FormatString = "n2"
        Me.PivotGridQteDispo.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridQteDispo.FieldName = "art_code.art_quantiteDispo"
        Me.PivotGridQteDispo.Name = "PivotGridQteDispo"
        Me.PivotGridQteDispo.ValueFormat.FormatString = "n2"
        Me.PivotGridQteDispo.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridQteDispo.Visible = False
        '
        'XpCollClient
        '
        Me.XpCollClient.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpCollClient.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'XpCollSite
        '
        Me.XpCollSite.ObjectType = GetType(ZenvaLin.ORDER.SITE)
        Me.XpCollSite.Session = Me.UnitOfWork1
        '
        'XpCollSousFam
        '
        Me.XpCollSousFam.CriteriaString = "[sfm_code] = -1"
        Me.XpCollSousFam.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE_SSFAM)
        Me.XpCollSousFam.Session = Me.UnitOfWork1
        Me.XpCollSousFam.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[sfm_designation]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'XpCollFamille
        '
        Me.XpCollFamille.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE)
        Me.XpCollFamille.Session = Me.UnitOfWork1
        Me.XpCollFamille.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[fam_libelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'PivotGridLignes
        '
        Me.PivotGridLignes.DataSource = Me.XpCollLignes
        Me.PivotGridLignes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGridLignes.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.PivotDateLivraison, Me.fielddoldesignation, Me.fielddolquantite, Me.fielddolqtepoids, Me.fielddoecodedoesitesitlibelle, Me.PivotGridFamille, Me.PivotGridSSFamille, Me.PivotGridQteDispo, Me.PivotGridQteEntree, Me.fielddoecodedoeheurelivraison, Me.fielddoecodedoetiersclifacintitule, Me.fielddolcommentaire, Me.fielddoecodeREgle, Me.fieldartcodelabcodelablibelle, Me.PivotGridCompte, Me.fielddoepiece, Me.PivotGridArtLibelle, Me.fielddolqtePortion, Me.fielddolparCbPortion, Me.fielddolniveaucomposant, Me.fielddoecodedoecloture})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition1.Expression = "[art_code.art_quantiteDispo]<0"
        StyleFormatCondition1.Field = Me.PivotGridQteDispo
        StyleFormatCondition1.FieldName = "PivotGridQteDispo"
        Me.PivotGridLignes.FormatConditions.AddRange(New DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition() {StyleFormatCondition1})
        Me.PivotGridLignes.Location = New System.Drawing.Point(0, 96)
        Me.PivotGridLignes.Name = "PivotGridLignes"
        Me.PivotGridLignes.OptionsView.ShowRowGrandTotalHeader = False
        Me.PivotGridLignes.OptionsView.ShowRowGrandTotals = False
        Me.PivotGridLignes.OptionsView.ShowRowTotals = False
        Me.PivotGridLignes.Size = New System.Drawing.Size(1324, 581)
        Me.PivotGridLignes.TabIndex = 2
        '
        'XpCollLignes
        '
        Me.XpCollLignes.CriteriaString = "[dol_code] = -1"
        Me.XpCollLignes.DisplayableProperties = resources.GetString("XpCollLignes.DisplayableProperties")
        Me.XpCollLignes.ObjectType = GetType(ZenvaLin.ORDER.DOCLIGNE)
        Me.XpCollLignes.Session = Me.UnitOfWork1
        '
        'PivotDateLivraison
        '
        Me.PivotDateLivraison.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotDateLivraison.AreaIndex = 0
        Me.PivotDateLivraison.CellFormat.FormatString = "d"
        Me.PivotDateLivraison.CellFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.PivotDateLivraison.FieldName = "doe_code.doe_datelivraison"
        Me.PivotDateLivraison.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.Date
        Me.PivotDateLivraison.Name = "PivotDateLivraison"
        Me.PivotDateLivraison.UnboundFieldName = "PivotDateLivraison"
        Me.PivotDateLivraison.ValueFormat.FormatString = "d"
        Me.PivotDateLivraison.ValueFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        '
        'fielddoldesignation
        '
        Me.fielddoldesignation.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fielddoldesignation.AreaIndex = 0
        Me.fielddoldesignation.FieldName = "dol_designation"
        Me.fielddoldesignation.Name = "fielddoldesignation"
        Me.fielddoldesignation.Width = 274
        '
        'fielddolquantite
        '
        Me.fielddolquantite.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fielddolquantite.AreaIndex = 0
        Me.fielddolquantite.CellFormat.FormatString = "n2"
        Me.fielddolquantite.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fielddolquantite.FieldName = "dol_quantite"
        Me.fielddolquantite.GrandTotalCellFormat.FormatString = "n2"
        Me.fielddolquantite.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fielddolquantite.Name = "fielddolquantite"
        Me.fielddolquantite.TotalCellFormat.FormatString = "n2"
        Me.fielddolquantite.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fielddolquantite.TotalValueFormat.FormatString = "n2"
        Me.fielddolquantite.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fielddolquantite.ValueFormat.FormatString = "n2"
        Me.fielddolquantite.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'fielddolqtepoids
        '
        Me.fielddolqtepoids.AreaIndex = 0
        Me.fielddolqtepoids.CellFormat.FormatString = "n3"
        Me.fielddolqtepoids.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fielddolqtepoids.FieldName = "dol_qtepoids"
        Me.fielddolqtepoids.Name = "fielddolqtepoids"
        Me.fielddolqtepoids.ValueFormat.FormatString = "n2"
        Me.fielddolqtepoids.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'fielddoecodedoesitesitlibelle
        '
        Me.fielddoecodedoesitesitlibelle.AreaIndex = 3
        Me.fielddoecodedoesitesitlibelle.FieldName = "doe_code.doe_site.sit_libelle"
        Me.fielddoecodedoesitesitlibelle.Name = "fielddoecodedoesitesitlibelle"
        '
        'PivotGridFamille
        '
        Me.PivotGridFamille.AreaIndex = 1
        Me.PivotGridFamille.FieldName = "art_code.fam_code.fam_libelle"
        Me.PivotGridFamille.Name = "PivotGridFamille"
        '
        'PivotGridSSFamille
        '
        Me.PivotGridSSFamille.AreaIndex = 2
        Me.PivotGridSSFamille.FieldName = "art_code.sfm_code.sfm_designation"
        Me.PivotGridSSFamille.Name = "PivotGridSSFamille"
        '
        'PivotGridQteEntree
        '
        Me.PivotGridQteEntree.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridQteEntree.AreaIndex = 1
        Me.PivotGridQteEntree.Caption = "QteEntree"
        Me.PivotGridQteEntree.CellFormat.FormatString = "n2"
        Me.PivotGridQteEntree.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridQteEntree.FieldName = "art_code.art_quantiteAppro"
        Me.PivotGridQteEntree.Name = "PivotGridQteEntree"
        Me.PivotGridQteEntree.ValueFormat.FormatString = "n2"
        Me.PivotGridQteEntree.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridQteEntree.Visible = False
        '
        'fielddoecodedoeheurelivraison
        '
        Me.fielddoecodedoeheurelivraison.AreaIndex = 4
        Me.fielddoecodedoeheurelivraison.CellFormat.FormatString = "t"
        Me.fielddoecodedoeheurelivraison.CellFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.fielddoecodedoeheurelivraison.FieldName = "doe_code.doe_heurelivraison"
        Me.fielddoecodedoeheurelivraison.Name = "fielddoecodedoeheurelivraison"
        Me.fielddoecodedoeheurelivraison.ValueFormat.FormatString = "t"
        Me.fielddoecodedoeheurelivraison.ValueFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        '
        'fielddoecodedoetiersclifacintitule
        '
        Me.fielddoecodedoetiersclifacintitule.AreaIndex = 5
        Me.fielddoecodedoetiersclifacintitule.FieldName = "doe_code.doe_tiers.cli_facintitule"
        Me.fielddoecodedoetiersclifacintitule.Name = "fielddoecodedoetiersclifacintitule"
        '
        'fielddolcommentaire
        '
        Me.fielddolcommentaire.AreaIndex = 7
        Me.fielddolcommentaire.FieldName = "dol_commentaire"
        Me.fielddolcommentaire.Name = "fielddolcommentaire"
        '
        'fielddoecodeREgle
        '
        Me.fielddoecodeREgle.AreaIndex = 6
        Me.fielddoecodeREgle.FieldName = "doe_code.doe_regle"
        Me.fielddoecodeREgle.Name = "fielddoecodeREgle"
        '
        'fieldartcodelabcodelablibelle
        '
        Me.fieldartcodelabcodelablibelle.AreaIndex = 8
        Me.fieldartcodelabcodelablibelle.FieldName = "art_code.lab_code.lab_libelle"
        Me.fieldartcodelabcodelablibelle.Name = "fieldartcodelabcodelablibelle"
        '
        'PivotGridCompte
        '
        Me.PivotGridCompte.AreaIndex = 9
        Me.PivotGridCompte.Caption = "Compte"
        Me.PivotGridCompte.Name = "PivotGridCompte"
        Me.PivotGridCompte.UnboundExpression = "1"
        Me.PivotGridCompte.UnboundFieldName = "PivotGridField1"
        Me.PivotGridCompte.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'fielddoepiece
        '
        Me.fielddoepiece.AreaIndex = 10
        Me.fielddoepiece.FieldName = "doe_piece"
        Me.fielddoepiece.Name = "fielddoepiece"
        '
        'PivotGridArtLibelle
        '
        Me.PivotGridArtLibelle.AreaIndex = 11
        Me.PivotGridArtLibelle.FieldName = "art_code.art_libelle"
        Me.PivotGridArtLibelle.Name = "PivotGridArtLibelle"
        '
        'fielddolqtePortion
        '
        Me.fielddolqtePortion.AreaIndex = 12
        Me.fielddolqtePortion.FieldName = "dol_qtePortion"
        Me.fielddolqtePortion.Name = "fielddolqtePortion"
        Me.fielddolqtePortion.Visible = False
        '
        'fielddolparCbPortion
        '
        Me.fielddolparCbPortion.AreaIndex = 12
        Me.fielddolparCbPortion.FieldName = "dol_parCbPortion"
        Me.fielddolparCbPortion.Name = "fielddolparCbPortion"
        Me.fielddolparCbPortion.Visible = False
        '
        'fielddolniveaucomposant
        '
        Me.fielddolniveaucomposant.AreaIndex = 13
        Me.fielddolniveaucomposant.FieldName = "dol_niveaucomposant"
        Me.fielddolniveaucomposant.Name = "fielddolniveaucomposant"
        '
        'fielddoecodedoecloture
        '
        Me.fielddoecodedoecloture.AreaIndex = 12
        Me.fielddoecodedoecloture.FieldName = "doe_code.doe_cloture"
        Me.fielddoecodedoecloture.Name = "fielddoecodedoecloture"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AutoSizeItems = True
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarDateEdit1, Me.BarDateEdit2, Me.BarLkpClient, Me.BarLkpSite, Me.BarLkpFamille, Me.BarBtnActualiser, Me.BarBtnFermer, Me.BarBtnExport, Me.BarTxtArticle, Me.BarLkpSsFam, Me.BarHeaderItem1, Me.BarHeaderItem2, Me.BarHeaderItem3, Me.BarSubParam, Me.BarLkpLabo, Me.BarHeaderItem4, Me.BarButtonPrint})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 20
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemLookUpEdit3, Me.RepositoryItemLookUpEdit4, Me.RepositoryItemTextEdit1, Me.RepositoryItemLookUpEdit5, Me.RepositoryItemLookUpEdit6})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1324, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarDateEdit1
        '
        Me.BarDateEdit1.Caption = "Du"
        Me.BarDateEdit1.Edit = Me.RepositoryItemDateEdit1
        Me.BarDateEdit1.EditWidth = 150
        Me.BarDateEdit1.Id = 1
        Me.BarDateEdit1.Name = "BarDateEdit1"
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Mask.EditMask = "g"
        Me.RepositoryItemDateEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.RepositoryItemDateEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'BarDateEdit2
        '
        Me.BarDateEdit2.Caption = "Au"
        Me.BarDateEdit2.Edit = Me.RepositoryItemDateEdit2
        Me.BarDateEdit2.EditWidth = 150
        Me.BarDateEdit2.Id = 2
        Me.BarDateEdit2.Name = "BarDateEdit2"
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Mask.EditMask = "g"
        Me.RepositoryItemDateEdit2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.RepositoryItemDateEdit2.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'BarLkpClient
        '
        Me.BarLkpClient.Caption = "Client"
        Me.BarLkpClient.Edit = Me.RepositoryItemLookUpEdit1
        Me.BarLkpClient.EditWidth = 150
        Me.BarLkpClient.Id = 3
        Me.BarLkpClient.Name = "BarLkpClient"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = My.Resources.Resources.removedataitems10
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "RAZ", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_code", "Code", 10, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facintitule", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.XpCollClient
        Me.RepositoryItemLookUpEdit1.DisplayMember = "cli_facintitule"
        Me.RepositoryItemLookUpEdit1.DropDownRows = 20
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = "-"
        Me.RepositoryItemLookUpEdit1.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
        Me.RepositoryItemLookUpEdit1.ValueMember = "cli_code"
        '
        'BarLkpSite
        '
        Me.BarLkpSite.Caption = "Site"
        Me.BarLkpSite.Edit = Me.RepositoryItemLookUpEdit3
        Me.BarLkpSite.EditWidth = 150
        Me.BarLkpSite.Id = 5
        Me.BarLkpSite.Name = "BarLkpSite"
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        EditorButtonImageOptions2.SvgImage = My.Resources.Resources.removedataitems10
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "RAZ", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.RepositoryItemLookUpEdit3.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sit_code", "sit_code", 63, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sit_libelle", "sit_libelle", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RepositoryItemLookUpEdit3.DataSource = Me.XpCollSite
        Me.RepositoryItemLookUpEdit3.DisplayMember = "sit_libelle"
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.NullText = "-"
        Me.RepositoryItemLookUpEdit3.ValueMember = "sit_code"
        '
        'BarLkpFamille
        '
        Me.BarLkpFamille.Caption = "Famille"
        Me.BarLkpFamille.Edit = Me.RepositoryItemLookUpEdit4
        Me.BarLkpFamille.EditWidth = 150
        Me.BarLkpFamille.Id = 6
        Me.BarLkpFamille.Name = "BarLkpFamille"
        '
        'RepositoryItemLookUpEdit4
        '
        Me.RepositoryItemLookUpEdit4.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit4.AutoHeight = False
        EditorButtonImageOptions3.SvgImage = My.Resources.Resources.removedataitems10
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RepositoryItemLookUpEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "RAZ", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.RepositoryItemLookUpEdit4.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("fam_libelle", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RepositoryItemLookUpEdit4.DataSource = Me.XpCollFamille
        Me.RepositoryItemLookUpEdit4.DisplayMember = "fam_libelle"
        Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
        Me.RepositoryItemLookUpEdit4.NullText = "-"
        Me.RepositoryItemLookUpEdit4.ValueMember = "fam_code"
        '
        'BarBtnActualiser
        '
        Me.BarBtnActualiser.Caption = "Actualiser"
        Me.BarBtnActualiser.Id = 7
        Me.BarBtnActualiser.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnActualiser.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnActualiser.Name = "BarBtnActualiser"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 8
        Me.BarBtnFermer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnFermer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnExport
        '
        Me.BarBtnExport.Caption = "Export Excel"
        Me.BarBtnExport.Id = 9
        Me.BarBtnExport.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnExport.Name = "BarBtnExport"
        '
        'BarTxtArticle
        '
        Me.BarTxtArticle.Caption = "Article contient"
        Me.BarTxtArticle.Edit = Me.RepositoryItemTextEdit1
        Me.BarTxtArticle.EditWidth = 150
        Me.BarTxtArticle.Id = 10
        Me.BarTxtArticle.Name = "BarTxtArticle"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'BarLkpSsFam
        '
        Me.BarLkpSsFam.Caption = "Sous-Famille"
        Me.BarLkpSsFam.Edit = Me.RepositoryItemLookUpEdit5
        Me.BarLkpSsFam.EditWidth = 150
        Me.BarLkpSsFam.Id = 11
        Me.BarLkpSsFam.Name = "BarLkpSsFam"
        '
        'RepositoryItemLookUpEdit5
        '
        Me.RepositoryItemLookUpEdit5.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit5.AutoHeight = False
        EditorButtonImageOptions4.SvgImage = My.Resources.Resources.removedataitems10
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RepositoryItemLookUpEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "RAZ", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.RepositoryItemLookUpEdit5.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sfm_designation", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RepositoryItemLookUpEdit5.DataSource = Me.XpCollSousFam
        Me.RepositoryItemLookUpEdit5.DisplayMember = "sfm_designation"
        Me.RepositoryItemLookUpEdit5.Name = "RepositoryItemLookUpEdit5"
        Me.RepositoryItemLookUpEdit5.NullText = "-"
        Me.RepositoryItemLookUpEdit5.ValueMember = "sfm_code"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "Période de livraison"
        Me.BarHeaderItem1.Id = 12
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarHeaderItem2
        '
        Me.BarHeaderItem2.Id = 13
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarHeaderItem3
        '
        Me.BarHeaderItem3.Id = 15
        Me.BarHeaderItem3.Name = "BarHeaderItem3"
        '
        'BarSubParam
        '
        Me.BarSubParam.Caption = "Vues"
        Me.BarSubParam.Id = 16
        Me.BarSubParam.ImageOptions.SvgImage = CType(resources.GetObject("BarSubParam.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubParam.Name = "BarSubParam"
        '
        'BarLkpLabo
        '
        Me.BarLkpLabo.Caption = "Laboratoire"
        Me.BarLkpLabo.Edit = Me.RepositoryItemLookUpEdit6
        Me.BarLkpLabo.EditWidth = 150
        Me.BarLkpLabo.Id = 17
        Me.BarLkpLabo.Name = "BarLkpLabo"
        '
        'RepositoryItemLookUpEdit6
        '
        Me.RepositoryItemLookUpEdit6.AutoHeight = False
        EditorButtonImageOptions5.SvgImage = My.Resources.Resources.removedataitems
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RepositoryItemLookUpEdit6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "RAZ", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.RepositoryItemLookUpEdit6.DataSource = Me.XpCollLabo
        Me.RepositoryItemLookUpEdit6.DisplayMember = "lab_libelle"
        Me.RepositoryItemLookUpEdit6.Name = "RepositoryItemLookUpEdit6"
        Me.RepositoryItemLookUpEdit6.NullText = "-"
        Me.RepositoryItemLookUpEdit6.ShowFooter = False
        Me.RepositoryItemLookUpEdit6.ShowHeader = False
        Me.RepositoryItemLookUpEdit6.ValueMember = "lab_code"
        '
        'XpCollLabo
        '
        Me.XpCollLabo.ObjectType = GetType(ZenvaLin.ORDER.LABO)
        Me.XpCollLabo.Session = Me.UnitOfWork1
        '
        'BarHeaderItem4
        '
        Me.BarHeaderItem4.Id = 18
        Me.BarHeaderItem4.Name = "BarHeaderItem4"
        '
        'BarButtonPrint
        '
        Me.BarButtonPrint.Caption = "Imprimer"
        Me.BarButtonPrint.Id = 19
        Me.BarButtonPrint.ImageOptions.SvgImage = My.Resources.Resources.preview
        Me.BarButtonPrint.Name = "BarButtonPrint"
        Me.BarButtonPrint.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup4, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarHeaderItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarDateEdit1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarDateEdit2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarHeaderItem2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarLkpClient)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarTxtArticle)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarHeaderItem3)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarLkpFamille)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarLkpSsFam)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarHeaderItem4)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarLkpSite)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarLkpLabo)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnActualiser)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Critères"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonPrint)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnExport)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Export"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarSubParam)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Paramétrages"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("customerprofilereport", "image://svgimages/outlook inspired/customerprofilereport.svg")
        Me.SvgImageCollection1.Add("task", "image://svgimages/outlook inspired/task.svg")
        Me.SvgImageCollection1.Add("actions_addcircled", "image://svgimages/icon builder/actions_addcircled.svg")
        Me.SvgImageCollection1.Add("actions_edit", "image://svgimages/icon builder/actions_edit.svg")
        '
        'XRUAnalyseCommandes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1324, 677)
        Me.Controls.Add(Me.PivotGridLignes)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUAnalyseCommandes"
        Me.Text = "Analyse des commandes"
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSousFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotGridLignes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLignes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLabo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PivotGridLignes As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollLignes As DevExpress.Xpo.XPCollection
    Friend WithEvents PivotDateLivraison As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddoldesignation As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddolquantite As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents XpCollFamille As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollSousFam As DevExpress.Xpo.XPCollection
    Friend WithEvents PivotGridFamille As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridSSFamille As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridQteDispo As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddolqtepoids As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridQteEntree As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents XpCollSite As DevExpress.Xpo.XPCollection
    Friend WithEvents fielddoecodedoesitesitlibelle As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents XpCollClient As DevExpress.Xpo.XPCollection
    Friend WithEvents fielddoecodedoeheurelivraison As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddoecodedoetiersclifacintitule As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarDateEdit1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarDateEdit2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarLkpClient As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarLkpSite As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarLkpFamille As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarBtnActualiser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarTxtArticle As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarLkpSsFam As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarHeaderItem1 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem2 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem3 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarSubParam As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents fielddolcommentaire As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddoecodeREgle As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldartcodelabcodelablibelle As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridCompte As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddoepiece As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents BarLkpLabo As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarHeaderItem4 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents XpCollLabo As DevExpress.Xpo.XPCollection
    Friend WithEvents PivotGridArtLibelle As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents BarButtonPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents fielddolqtePortion As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddolparCbPortion As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddolniveaucomposant As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddoecodedoecloture As DevExpress.XtraPivotGrid.PivotGridField
End Class
