<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUAnalyseCommande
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUAnalyseCommande))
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
        Me.XpCollSite = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollSousFam = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpCollFamille = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GrdPrepa = New DevExpress.XtraGrid.GridControl()
        Me.XpCollLigne = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvPrepa = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldoe_piece = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CommentairesPiece = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_designation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_quantite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_qtepoids = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_prixHT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_montantHT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDateEdit = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.coldol_commentaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_codebarre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_ordre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_quantiteArticle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_niveaucomposant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_codeligne_compose = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdColStat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdcolLabo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdComInterne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdColRegle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdColRefWeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColArtLib = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdComPrepa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_estPrepa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.coldol_commentairePrepa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArtUnite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_qtePortion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_parCbPortion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTime = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarDateDeb = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarDateFin = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarLkpSsFamille = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarLkpSite = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarBtnActualiser = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubParam = New DevExpress.XtraBars.BarSubItem()
        Me.BarBtnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarLkpLabo = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollLabo = New DevExpress.Xpo.XPCollection(Me.components)
        Me.BarSubEtiquette = New DevExpress.XtraBars.BarSubItem()
        Me.BarEditPreparer = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarEditNivComposant = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.BarLkpFamille = New DevExpress.XtraBars.BarEditItem()
        Me.RptItemLkpFamille = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarSubPrepa = New DevExpress.XtraBars.BarSubItem()
        Me.BarEditItemPrepaRecette = New DevExpress.XtraBars.BarEditItem()
        Me.RptChkPrepaRecette = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.BarLkpFamille___old = New DevExpress.XtraBars.BarEditItem()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSousFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPrepa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvPrepa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDateEdit.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLabo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptItemLkpFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptChkPrepaRecette, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollSite
        '
        Me.XpCollSite.ObjectType = GetType(ORDER.SITE)
        Me.XpCollSite.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'XpCollSousFam
        '
        Me.XpCollSousFam.CriteriaString = "[sfm_code] = -1"
        Me.XpCollSousFam.ObjectType = GetType(ORDER.ARTICLE_FAMILLE_SSFAM)
        Me.XpCollSousFam.Session = Me.UnitOfWork1
        Me.XpCollSousFam.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[sfm_designation]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'XpCollFamille
        '
        Me.XpCollFamille.ObjectType = GetType(ORDER.ARTICLE_FAMILLE)
        Me.XpCollFamille.Session = Me.UnitOfWork1
        Me.XpCollFamille.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[fam_libelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 594)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1387, 15)
        Me.PanelControl2.TabIndex = 3
        '
        'GrdPrepa
        '
        Me.GrdPrepa.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdPrepa.DataSource = Me.XpCollLigne
        Me.GrdPrepa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdPrepa.Location = New System.Drawing.Point(0, 96)
        Me.GrdPrepa.MainView = Me.GrvPrepa
        Me.GrdPrepa.Name = "GrdPrepa"
        Me.GrdPrepa.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptCheck, Me.RptDateEdit, Me.RptTime})
        Me.GrdPrepa.Size = New System.Drawing.Size(1387, 498)
        Me.GrdPrepa.TabIndex = 4
        Me.GrdPrepa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvPrepa})
        '
        'XpCollLigne
        '
        Me.XpCollLigne.CriteriaString = "[dol_code] = -1"
        Me.XpCollLigne.ObjectType = GetType(ORDER.DOCLIGNE)
        Me.XpCollLigne.Session = Me.UnitOfWork1
        '
        'GrvPrepa
        '
        Me.GrvPrepa.Appearance.GroupRow.ForeColor = System.Drawing.Color.Purple
        Me.GrvPrepa.Appearance.GroupRow.Options.UseForeColor = True
        Me.GrvPrepa.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldoe_piece, Me.GridColumn9, Me.CommentairesPiece, Me.coldol_designation, Me.coldol_quantite, Me.coldol_qtepoids, Me.coldol_prixHT, Me.coldol_montantHT, Me.GridColumn7, Me.GridColumn8, Me.coldol_commentaire, Me.colSite, Me.coldoe_type, Me.GridColumn2, Me.GridColumn4, Me.coldol_codebarre, Me.coldol_code, Me.coldol_ordre, Me.coldol_quantiteArticle, Me.coldol_niveaucomposant, Me.coldol_codeligne_compose, Me.GrdColStat, Me.GrdcolLabo, Me.GrdComInterne, Me.GrdColRegle, Me.GrdColRefWeb, Me.GridColArtLib, Me.GrdComPrepa, Me.coldol_estPrepa, Me.coldol_commentairePrepa, Me.GridColumn1, Me.GridColumn3, Me.colArtUnite, Me.coldol_qtePortion, Me.coldol_parCbPortion})
        Me.GrvPrepa.CustomizationFormBounds = New System.Drawing.Rectangle(753, 359, 208, 287)
        Me.GrvPrepa.GridControl = Me.GrdPrepa
        Me.GrvPrepa.GroupCount = 1
        Me.GrvPrepa.Name = "GrvPrepa"
        Me.GrvPrepa.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.coldol_designation, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn7, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn8, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'coldoe_piece
        '
        Me.coldoe_piece.FieldName = "doe_piece"
        Me.coldoe_piece.Name = "coldoe_piece"
        Me.coldoe_piece.OptionsColumn.AllowEdit = False
        Me.coldoe_piece.OptionsColumn.AllowFocus = False
        Me.coldoe_piece.OptionsColumn.ReadOnly = True
        Me.coldoe_piece.OptionsColumn.TabStop = False
        Me.coldoe_piece.Visible = True
        Me.coldoe_piece.VisibleIndex = 0
        Me.coldoe_piece.Width = 82
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Client"
        Me.GridColumn9.FieldName = "doe_code.doe_tiers.cli_facintitule"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.AllowFocus = False
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.OptionsColumn.TabStop = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        Me.GridColumn9.Width = 220
        '
        'CommentairesPiece
        '
        Me.CommentairesPiece.Caption = "GridColumn10"
        Me.CommentairesPiece.FieldName = "doe_code.doe_commentaire"
        Me.CommentairesPiece.Name = "CommentairesPiece"
        Me.CommentairesPiece.OptionsColumn.AllowEdit = False
        Me.CommentairesPiece.OptionsColumn.ReadOnly = True
        Me.CommentairesPiece.OptionsColumn.TabStop = False
        Me.CommentairesPiece.Visible = True
        Me.CommentairesPiece.VisibleIndex = 2
        '
        'coldol_designation
        '
        Me.coldol_designation.FieldName = "dol_designation"
        Me.coldol_designation.Name = "coldol_designation"
        Me.coldol_designation.OptionsColumn.AllowEdit = False
        Me.coldol_designation.OptionsColumn.AllowFocus = False
        Me.coldol_designation.OptionsColumn.ReadOnly = True
        Me.coldol_designation.OptionsColumn.TabStop = False
        Me.coldol_designation.Visible = True
        Me.coldol_designation.VisibleIndex = 3
        Me.coldol_designation.Width = 107
        '
        'coldol_quantite
        '
        Me.coldol_quantite.DisplayFormat.FormatString = "n2"
        Me.coldol_quantite.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coldol_quantite.FieldName = "dol_quantite"
        Me.coldol_quantite.Name = "coldol_quantite"
        Me.coldol_quantite.OptionsColumn.AllowEdit = False
        Me.coldol_quantite.OptionsColumn.AllowFocus = False
        Me.coldol_quantite.OptionsColumn.ReadOnly = True
        Me.coldol_quantite.OptionsColumn.TabStop = False
        Me.coldol_quantite.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "dol_quantite", "n2")})
        Me.coldol_quantite.Visible = True
        Me.coldol_quantite.VisibleIndex = 4
        Me.coldol_quantite.Width = 69
        '
        'coldol_qtepoids
        '
        Me.coldol_qtepoids.DisplayFormat.FormatString = "n3"
        Me.coldol_qtepoids.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coldol_qtepoids.FieldName = "dol_qtepoids"
        Me.coldol_qtepoids.Name = "coldol_qtepoids"
        Me.coldol_qtepoids.OptionsColumn.AllowEdit = False
        Me.coldol_qtepoids.OptionsColumn.AllowFocus = False
        Me.coldol_qtepoids.OptionsColumn.ReadOnly = True
        Me.coldol_qtepoids.OptionsColumn.TabStop = False
        Me.coldol_qtepoids.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "dol_qtepoids", "n2")})
        Me.coldol_qtepoids.Visible = True
        Me.coldol_qtepoids.VisibleIndex = 5
        Me.coldol_qtepoids.Width = 70
        '
        'coldol_prixHT
        '
        Me.coldol_prixHT.DisplayFormat.FormatString = "n2"
        Me.coldol_prixHT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coldol_prixHT.FieldName = "dol_prixHT"
        Me.coldol_prixHT.Name = "coldol_prixHT"
        Me.coldol_prixHT.OptionsColumn.AllowEdit = False
        Me.coldol_prixHT.OptionsColumn.AllowFocus = False
        Me.coldol_prixHT.OptionsColumn.ReadOnly = True
        Me.coldol_prixHT.OptionsColumn.TabStop = False
        Me.coldol_prixHT.Visible = True
        Me.coldol_prixHT.VisibleIndex = 6
        Me.coldol_prixHT.Width = 79
        '
        'coldol_montantHT
        '
        Me.coldol_montantHT.DisplayFormat.FormatString = "n2"
        Me.coldol_montantHT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coldol_montantHT.FieldName = "dol_montantHT"
        Me.coldol_montantHT.Name = "coldol_montantHT"
        Me.coldol_montantHT.OptionsColumn.AllowEdit = False
        Me.coldol_montantHT.OptionsColumn.AllowFocus = False
        Me.coldol_montantHT.OptionsColumn.ReadOnly = True
        Me.coldol_montantHT.OptionsColumn.TabStop = False
        Me.coldol_montantHT.Visible = True
        Me.coldol_montantHT.VisibleIndex = 7
        Me.coldol_montantHT.Width = 109
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Date livraison"
        Me.GridColumn7.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn7.FieldName = "doe_code.doe_datelivraison"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.OptionsColumn.TabStop = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 8
        Me.GridColumn7.Width = 109
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Heure Liv."
        Me.GridColumn8.ColumnEdit = Me.RptDateEdit
        Me.GridColumn8.FieldName = "doe_code.doe_heurelivraison"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.AllowFocus = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.OptionsColumn.TabStop = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 9
        Me.GridColumn8.Width = 144
        '
        'RptDateEdit
        '
        Me.RptDateEdit.AutoHeight = False
        Me.RptDateEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDateEdit.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.RptDateEdit.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDateEdit.DisplayFormat.FormatString = "t"
        Me.RptDateEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RptDateEdit.EditFormat.FormatString = "t"
        Me.RptDateEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RptDateEdit.Mask.EditMask = "t"
        Me.RptDateEdit.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.RptDateEdit.Mask.UseMaskAsDisplayFormat = True
        Me.RptDateEdit.Name = "RptDateEdit"
        '
        'coldol_commentaire
        '
        Me.coldol_commentaire.FieldName = "dol_commentaire"
        Me.coldol_commentaire.Name = "coldol_commentaire"
        Me.coldol_commentaire.OptionsColumn.AllowEdit = False
        Me.coldol_commentaire.OptionsColumn.AllowFocus = False
        Me.coldol_commentaire.OptionsColumn.ReadOnly = True
        Me.coldol_commentaire.OptionsColumn.TabStop = False
        Me.coldol_commentaire.Visible = True
        Me.coldol_commentaire.VisibleIndex = 3
        Me.coldol_commentaire.Width = 83
        '
        'colSite
        '
        Me.colSite.Caption = "GridColumn10"
        Me.colSite.FieldName = "doe_code.doe_site.sit_libelle"
        Me.colSite.Name = "colSite"
        Me.colSite.OptionsColumn.AllowEdit = False
        Me.colSite.OptionsColumn.AllowFocus = False
        Me.colSite.OptionsColumn.ReadOnly = True
        Me.colSite.OptionsColumn.TabStop = False
        '
        'coldoe_type
        '
        Me.coldoe_type.FieldName = "doe_type"
        Me.coldoe_type.Name = "coldoe_type"
        Me.coldoe_type.OptionsColumn.AllowEdit = False
        Me.coldoe_type.OptionsColumn.AllowFocus = False
        Me.coldoe_type.OptionsColumn.ReadOnly = True
        Me.coldoe_type.OptionsColumn.TabStop = False
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "doe_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.OptionsColumn.TabStop = False
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "art_code!Key"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.OptionsColumn.TabStop = False
        '
        'coldol_codebarre
        '
        Me.coldol_codebarre.FieldName = "dol_codebarre"
        Me.coldol_codebarre.Name = "coldol_codebarre"
        Me.coldol_codebarre.OptionsColumn.AllowEdit = False
        Me.coldol_codebarre.OptionsColumn.AllowFocus = False
        Me.coldol_codebarre.OptionsColumn.ReadOnly = True
        Me.coldol_codebarre.OptionsColumn.TabStop = False
        '
        'coldol_code
        '
        Me.coldol_code.FieldName = "dol_code"
        Me.coldol_code.Name = "coldol_code"
        Me.coldol_code.OptionsColumn.AllowEdit = False
        Me.coldol_code.OptionsColumn.AllowFocus = False
        Me.coldol_code.OptionsColumn.ReadOnly = True
        Me.coldol_code.OptionsColumn.TabStop = False
        '
        'coldol_ordre
        '
        Me.coldol_ordre.FieldName = "dol_ordre"
        Me.coldol_ordre.Name = "coldol_ordre"
        Me.coldol_ordre.OptionsColumn.AllowEdit = False
        Me.coldol_ordre.OptionsColumn.AllowFocus = False
        Me.coldol_ordre.OptionsColumn.ReadOnly = True
        Me.coldol_ordre.OptionsColumn.TabStop = False
        '
        'coldol_quantiteArticle
        '
        Me.coldol_quantiteArticle.FieldName = "dol_quantiteArticle"
        Me.coldol_quantiteArticle.Name = "coldol_quantiteArticle"
        Me.coldol_quantiteArticle.OptionsColumn.AllowEdit = False
        Me.coldol_quantiteArticle.OptionsColumn.AllowFocus = False
        Me.coldol_quantiteArticle.OptionsColumn.ReadOnly = True
        Me.coldol_quantiteArticle.OptionsColumn.TabStop = False
        '
        'coldol_niveaucomposant
        '
        Me.coldol_niveaucomposant.FieldName = "dol_niveaucomposant"
        Me.coldol_niveaucomposant.Name = "coldol_niveaucomposant"
        Me.coldol_niveaucomposant.OptionsColumn.AllowEdit = False
        Me.coldol_niveaucomposant.OptionsColumn.AllowFocus = False
        Me.coldol_niveaucomposant.OptionsColumn.ReadOnly = True
        Me.coldol_niveaucomposant.OptionsColumn.TabStop = False
        '
        'coldol_codeligne_compose
        '
        Me.coldol_codeligne_compose.FieldName = "dol_codeligne_compose"
        Me.coldol_codeligne_compose.Name = "coldol_codeligne_compose"
        Me.coldol_codeligne_compose.OptionsColumn.AllowEdit = False
        Me.coldol_codeligne_compose.OptionsColumn.AllowFocus = False
        Me.coldol_codeligne_compose.OptionsColumn.ReadOnly = True
        Me.coldol_codeligne_compose.OptionsColumn.TabStop = False
        '
        'GrdColStat
        '
        Me.GrdColStat.Caption = "Statut"
        Me.GrdColStat.FieldName = "doe_code.doe_statut.dst_libelle"
        Me.GrdColStat.Name = "GrdColStat"
        Me.GrdColStat.OptionsColumn.AllowEdit = False
        Me.GrdColStat.OptionsColumn.AllowFocus = False
        Me.GrdColStat.OptionsColumn.ReadOnly = True
        Me.GrdColStat.OptionsColumn.TabStop = False
        Me.GrdColStat.Tag = "Statut"
        '
        'GrdcolLabo
        '
        Me.GrdcolLabo.Caption = "Laboratoire"
        Me.GrdcolLabo.FieldName = "art_code.lab_code.lab_libelle"
        Me.GrdcolLabo.Name = "GrdcolLabo"
        Me.GrdcolLabo.OptionsColumn.AllowEdit = False
        Me.GrdcolLabo.OptionsColumn.AllowFocus = False
        Me.GrdcolLabo.OptionsColumn.ReadOnly = True
        Me.GrdcolLabo.OptionsColumn.TabStop = False
        '
        'GrdComInterne
        '
        Me.GrdComInterne.Caption = "Commentaire Interne"
        Me.GrdComInterne.FieldName = "doe_code.doe_commentaireInterne"
        Me.GrdComInterne.Name = "GrdComInterne"
        Me.GrdComInterne.OptionsColumn.AllowEdit = False
        Me.GrdComInterne.OptionsColumn.AllowFocus = False
        Me.GrdComInterne.OptionsColumn.ReadOnly = True
        Me.GrdComInterne.OptionsColumn.TabStop = False
        '
        'GrdColRegle
        '
        Me.GrdColRegle.Caption = "Réglé"
        Me.GrdColRegle.FieldName = "doe_code.doe_regle"
        Me.GrdColRegle.Name = "GrdColRegle"
        Me.GrdColRegle.OptionsColumn.AllowEdit = False
        Me.GrdColRegle.OptionsColumn.AllowFocus = False
        Me.GrdColRegle.OptionsColumn.ReadOnly = True
        Me.GrdColRegle.OptionsColumn.TabStop = False
        '
        'GrdColRefWeb
        '
        Me.GrdColRefWeb.Caption = "Réf Web"
        Me.GrdColRefWeb.FieldName = "doe_code.doe_refCdeWeb"
        Me.GrdColRefWeb.Name = "GrdColRefWeb"
        Me.GrdColRefWeb.OptionsColumn.AllowEdit = False
        Me.GrdColRefWeb.OptionsColumn.AllowFocus = False
        Me.GrdColRefWeb.OptionsColumn.ReadOnly = True
        Me.GrdColRefWeb.OptionsColumn.TabStop = False
        '
        'GridColArtLib
        '
        Me.GridColArtLib.Caption = "GridColumn1"
        Me.GridColArtLib.FieldName = "art_code.art_libelle"
        Me.GridColArtLib.Name = "GridColArtLib"
        Me.GridColArtLib.OptionsColumn.AllowEdit = False
        Me.GridColArtLib.OptionsColumn.AllowFocus = False
        Me.GridColArtLib.OptionsColumn.ReadOnly = True
        Me.GridColArtLib.OptionsColumn.TabStop = False
        '
        'GrdComPrepa
        '
        Me.GrdComPrepa.Caption = "Commentaire Prepa"
        Me.GrdComPrepa.FieldName = "doe_code.doe_commentairePrepa"
        Me.GrdComPrepa.Name = "GrdComPrepa"
        Me.GrdComPrepa.Width = 64
        '
        'coldol_estPrepa
        '
        Me.coldol_estPrepa.ColumnEdit = Me.RptCheck
        Me.coldol_estPrepa.FieldName = "dol_estPrepa"
        Me.coldol_estPrepa.MinWidth = 21
        Me.coldol_estPrepa.Name = "coldol_estPrepa"
        Me.coldol_estPrepa.Visible = True
        Me.coldol_estPrepa.VisibleIndex = 10
        Me.coldol_estPrepa.Width = 61
        '
        'RptCheck
        '
        Me.RptCheck.AutoHeight = False
        Me.RptCheck.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.RptCheck.Name = "RptCheck"
        '
        'coldol_commentairePrepa
        '
        Me.coldol_commentairePrepa.FieldName = "dol_commentairePrepa"
        Me.coldol_commentairePrepa.MinWidth = 21
        Me.coldol_commentairePrepa.Name = "coldol_commentairePrepa"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.ColumnEdit = Me.RptCheck
        Me.GridColumn1.FieldName = "doe_code.doe_prepaComplete"
        Me.GridColumn1.MinWidth = 21
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Width = 81
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "doe_code.doe_numPrepa"
        Me.GridColumn3.MinWidth = 21
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 11
        Me.GridColumn3.Width = 81
        '
        'colArtUnite
        '
        Me.colArtUnite.Caption = "Article Unité"
        Me.colArtUnite.FieldName = "art_code.art_unite.aru_libelle"
        Me.colArtUnite.Name = "colArtUnite"
        Me.colArtUnite.Width = 64
        '
        'coldol_qtePortion
        '
        Me.coldol_qtePortion.DisplayFormat.FormatString = "n2"
        Me.coldol_qtePortion.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coldol_qtePortion.FieldName = "dol_qtePortion"
        Me.coldol_qtePortion.Name = "coldol_qtePortion"
        Me.coldol_qtePortion.OptionsColumn.AllowEdit = False
        Me.coldol_qtePortion.OptionsColumn.AllowFocus = False
        Me.coldol_qtePortion.OptionsColumn.ReadOnly = True
        Me.coldol_qtePortion.OptionsColumn.TabStop = False
        '
        'coldol_parCbPortion
        '
        Me.coldol_parCbPortion.DisplayFormat.FormatString = "n2"
        Me.coldol_parCbPortion.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coldol_parCbPortion.FieldName = "dol_parCbPortion"
        Me.coldol_parCbPortion.Name = "coldol_parCbPortion"
        Me.coldol_parCbPortion.OptionsColumn.AllowEdit = False
        Me.coldol_parCbPortion.OptionsColumn.AllowFocus = False
        Me.coldol_parCbPortion.OptionsColumn.ReadOnly = True
        Me.coldol_parCbPortion.OptionsColumn.TabStop = False
        '
        'RptTime
        '
        Me.RptTime.AutoHeight = False
        Me.RptTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptTime.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.RptTime.Mask.UseMaskAsDisplayFormat = True
        Me.RptTime.Name = "RptTime"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AutoSizeItems = True
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarDateDeb, Me.BarDateFin, Me.BarLkpSsFamille, Me.BarLkpSite, Me.BarBtnActualiser, Me.BarBtnFermer, Me.BarSubParam, Me.BarBtnExport, Me.BarLkpLabo, Me.BarSubEtiquette, Me.BarEditPreparer, Me.BarEditNivComposant, Me.BarLkpFamille, Me.BarSubPrepa, Me.BarEditItemPrepaRecette})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 30
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemLookUpEdit3, Me.RepositoryItemLookUpEdit4, Me.RepositoryItemCheckEdit1, Me.RepositoryItemImageComboBox1, Me.RptItemLkpFamille, Me.RptChkPrepaRecette})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1387, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarDateDeb
        '
        Me.BarDateDeb.Caption = "Du"
        Me.BarDateDeb.Edit = Me.RepositoryItemDateEdit1
        Me.BarDateDeb.EditWidth = 150
        Me.BarDateDeb.Id = 1
        Me.BarDateDeb.Name = "BarDateDeb"
        Me.BarDateDeb.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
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
        'BarDateFin
        '
        Me.BarDateFin.Caption = "Au"
        Me.BarDateFin.Edit = Me.RepositoryItemDateEdit2
        Me.BarDateFin.EditWidth = 150
        Me.BarDateFin.Id = 2
        Me.BarDateFin.Name = "BarDateFin"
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
        'BarLkpSsFamille
        '
        Me.BarLkpSsFamille.Caption = "Sous-Famille"
        Me.BarLkpSsFamille.Edit = Me.RepositoryItemLookUpEdit2
        Me.BarLkpSsFamille.EditWidth = 120
        Me.BarLkpSsFamille.Id = 4
        Me.BarLkpSsFamille.Name = "BarLkpSsFamille"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = My.Resources.Resources.removedataitems2
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "RAZ", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sfm_designation", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RepositoryItemLookUpEdit2.DataSource = Me.XpCollSousFam
        Me.RepositoryItemLookUpEdit2.DisplayMember = "sfm_designation"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = "-"
        Me.RepositoryItemLookUpEdit2.ShowFooter = False
        Me.RepositoryItemLookUpEdit2.ShowHeader = False
        Me.RepositoryItemLookUpEdit2.ValueMember = "sfm_code"
        '
        'BarLkpSite
        '
        Me.BarLkpSite.Caption = "Site"
        Me.BarLkpSite.Edit = Me.RepositoryItemLookUpEdit3
        Me.BarLkpSite.EditWidth = 120
        Me.BarLkpSite.Id = 5
        Me.BarLkpSite.Name = "BarLkpSite"
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        EditorButtonImageOptions2.SvgImage = My.Resources.Resources.removedataitems3
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "RAZ", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemLookUpEdit3.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sit_libelle", "sit_libelle", 5, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RepositoryItemLookUpEdit3.DataSource = Me.XpCollSite
        Me.RepositoryItemLookUpEdit3.DisplayMember = "sit_libelle"
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.NullText = "-"
        Me.RepositoryItemLookUpEdit3.ShowFooter = False
        Me.RepositoryItemLookUpEdit3.ShowHeader = False
        Me.RepositoryItemLookUpEdit3.ValueMember = "sit_code"
        '
        'BarBtnActualiser
        '
        Me.BarBtnActualiser.Caption = "Actualiser"
        Me.BarBtnActualiser.Id = 6
        Me.BarBtnActualiser.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnActualiser.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnActualiser.Name = "BarBtnActualiser"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 7
        Me.BarBtnFermer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnFermer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarSubParam
        '
        Me.BarSubParam.Caption = "Vues"
        Me.BarSubParam.Id = 13
        Me.BarSubParam.ImageOptions.SvgImage = CType(resources.GetObject("BarSubParam.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubParam.Name = "BarSubParam"
        '
        'BarBtnExport
        '
        Me.BarBtnExport.Caption = "Export Excel"
        Me.BarBtnExport.Id = 14
        Me.BarBtnExport.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnExport.Name = "BarBtnExport"
        '
        'BarLkpLabo
        '
        Me.BarLkpLabo.Caption = "Laboratoire"
        Me.BarLkpLabo.Edit = Me.RepositoryItemLookUpEdit4
        Me.BarLkpLabo.EditWidth = 120
        Me.BarLkpLabo.Id = 15
        Me.BarLkpLabo.Name = "BarLkpLabo"
        '
        'RepositoryItemLookUpEdit4
        '
        Me.RepositoryItemLookUpEdit4.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit4.AutoHeight = False
        EditorButtonImageOptions3.SvgImage = My.Resources.Resources.removedataitems4
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RepositoryItemLookUpEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "RAZ", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemLookUpEdit4.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("lab_libelle", "Laboratoire", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RepositoryItemLookUpEdit4.DataSource = Me.XpCollLabo
        Me.RepositoryItemLookUpEdit4.DisplayMember = "lab_libelle"
        Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
        Me.RepositoryItemLookUpEdit4.NullText = "-"
        Me.RepositoryItemLookUpEdit4.ShowFooter = False
        Me.RepositoryItemLookUpEdit4.ShowHeader = False
        Me.RepositoryItemLookUpEdit4.ValueMember = "lab_code"
        '
        'XpCollLabo
        '
        Me.XpCollLabo.ObjectType = GetType(ORDER.LABO)
        Me.XpCollLabo.Session = Me.UnitOfWork1
        '
        'BarSubEtiquette
        '
        Me.BarSubEtiquette.Caption = "Etiquettes"
        Me.BarSubEtiquette.Id = 17
        Me.BarSubEtiquette.ImageOptions.SvgImage = My.Resources.Resources.printtitles
        Me.BarSubEtiquette.Name = "BarSubEtiquette"
        '
        'BarEditPreparer
        '
        Me.BarEditPreparer.Caption = "Exclure les commandes préparées"
        Me.BarEditPreparer.Edit = Me.RepositoryItemCheckEdit1
        Me.BarEditPreparer.Id = 18
        Me.BarEditPreparer.Name = "BarEditPreparer"
        Me.BarEditPreparer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'BarEditNivComposant
        '
        Me.BarEditNivComposant.Caption = "Niveau composants"
        Me.BarEditNivComposant.Edit = Me.RepositoryItemImageComboBox1
        Me.BarEditNivComposant.EditValue = 2
        Me.BarEditNivComposant.Id = 21
        Me.BarEditNivComposant.Name = "BarEditNivComposant"
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("0", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("1", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("2", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("3", 3, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("4", 4, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("5", 5, -1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'BarLkpFamille
        '
        Me.BarLkpFamille.Caption = "Famille"
        Me.BarLkpFamille.Edit = Me.RptItemLkpFamille
        Me.BarLkpFamille.EditWidth = 120
        Me.BarLkpFamille.Id = 25
        Me.BarLkpFamille.Name = "BarLkpFamille"
        '
        'RptItemLkpFamille
        '
        Me.RptItemLkpFamille.AutoHeight = False
        EditorButtonImageOptions4.SvgImage = My.Resources.Resources.removedataitems5
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RptItemLkpFamille.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "RAZ", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RptItemLkpFamille.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("fam_code", "fam_code", 5, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("fam_libelle", "fam_libelle", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptItemLkpFamille.DataSource = Me.XpCollFamille
        Me.RptItemLkpFamille.DisplayMember = "fam_libelle"
        Me.RptItemLkpFamille.Name = "RptItemLkpFamille"
        Me.RptItemLkpFamille.NullText = "-"
        Me.RptItemLkpFamille.ValueMember = "fam_code"
        '
        'BarSubPrepa
        '
        Me.BarSubPrepa.Caption = "Imprimer"
        Me.BarSubPrepa.Id = 26
        Me.BarSubPrepa.ImageOptions.SvgImage = My.Resources.Resources.printlayoutview
        Me.BarSubPrepa.Name = "BarSubPrepa"
        '
        'BarEditItemPrepaRecette
        '
        Me.BarEditItemPrepaRecette.Caption = "Prépa recette"
        Me.BarEditItemPrepaRecette.Edit = Me.RptChkPrepaRecette
        Me.BarEditItemPrepaRecette.Id = 29
        Me.BarEditItemPrepaRecette.Name = "BarEditItemPrepaRecette"
        '
        'RptChkPrepaRecette
        '
        Me.RptChkPrepaRecette.AutoHeight = False
        Me.RptChkPrepaRecette.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.RptChkPrepaRecette.Name = "RptChkPrepaRecette"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup6, Me.RibbonPageGroup7, Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup5, Me.RibbonPageGroup4, Me.RibbonPageGroup3, Me.RibbonPageGroup9, Me.RibbonPageGroup8})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarDateDeb)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarDateFin)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Période"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarLkpFamille)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarLkpSsFamille)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Filtres"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarLkpLabo)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarLkpSite)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Critères"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarSubPrepa)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarSubEtiquette)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Impressions"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarBtnExport)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Export"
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
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.AllowTextClipping = False
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarEditPreparer)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarEditNivComposant)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarEditItemPrepaRecette)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.Text = "Compléments"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarBtnActualiser)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "Actions"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        EditorButtonImageOptions5.SvgImage = My.Resources.Resources.removedataitems1
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "RAZ", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("fam_libelle", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.XpCollFamille
        Me.RepositoryItemLookUpEdit1.DisplayMember = "fam_libelle"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = "-"
        Me.RepositoryItemLookUpEdit1.ShowFooter = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.ValueMember = "fam_code"
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("customerprofilereport", "image://svgimages/outlook inspired/customerprofilereport.svg")
        Me.SvgImageCollection1.Add("task", "image://svgimages/outlook inspired/task.svg")
        Me.SvgImageCollection1.Add("actions_addcircled", "image://svgimages/icon builder/actions_addcircled.svg")
        Me.SvgImageCollection1.Add("actions_edit", "image://svgimages/icon builder/actions_edit.svg")
        Me.SvgImageCollection1.Add("preview", "image://svgimages/reports/preview.svg")
        Me.SvgImageCollection1.Add("glyph_mail", "image://svgimages/outlook inspired/glyph_mail.svg")
        Me.SvgImageCollection1.Add("print", "image://svgimages/print/print.svg")
        '
        'BarLkpFamille___old
        '
        Me.BarLkpFamille___old.Caption = "Famille"
        Me.BarLkpFamille___old.Edit = Me.RepositoryItemLookUpEdit1
        Me.BarLkpFamille___old.EditHeight = 200
        Me.BarLkpFamille___old.EditWidth = 120
        Me.BarLkpFamille___old.Id = 3
        Me.BarLkpFamille___old.Name = "BarLkpFamille___old"
        '
        'XRUAnalyseCommande
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1387, 609)
        Me.Controls.Add(Me.GrdPrepa)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "XRUAnalyseCommande"
        Me.Text = "Préparation des commandes"
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSousFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdPrepa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvPrepa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDateEdit.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLabo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptItemLkpFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptChkPrepaRecette, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GrdPrepa As DevExpress.XtraGrid.GridControl
    Friend WithEvents XpCollLigne As DevExpress.Xpo.XPCollection
    Friend WithEvents GrvPrepa As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coldol_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_piece As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_designation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_quantite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_codebarre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_prixHT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_montantHT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_ordre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_quantiteArticle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XpCollFamille As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollSousFam As DevExpress.Xpo.XPCollection
    Friend WithEvents coldol_qtepoids As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_commentaire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CommentairesPiece As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XpCollSite As DevExpress.Xpo.XPCollection
    Friend WithEvents colSite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarDateDeb As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarDateFin As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarLkpSite As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarBtnActualiser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarLkpSsFamille As DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarSubParam As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarLkpLabo As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollLabo As DevExpress.Xpo.XPCollection
    Friend WithEvents BarSubEtiquette As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents BarEditPreparer As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarEditNivComposant As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarLkpFamille As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RptItemLkpFamille As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarLkpFamille___old As DevExpress.XtraBars.BarEditItem
    Friend WithEvents coldol_niveaucomposant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_codeligne_compose As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarSubPrepa As DevExpress.XtraBars.BarSubItem
    Friend WithEvents GrdColStat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdcolLabo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdComInterne As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdColRegle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdColRefWeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColArtLib As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdComPrepa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_estPrepa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents coldol_commentairePrepa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArtUnite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_qtePortion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_parCbPortion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptDateEdit As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RptTime As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents BarEditItemPrepaRecette As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RptChkPrepaRecette As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
End Class
