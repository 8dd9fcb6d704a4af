<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUMenuChoix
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
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarTxtArticle = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarCommentaire = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.BarQte = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.BarPrixVente = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarNbPortion = New DevExpress.XtraBars.BarEditItem()
        Me.RptNbPortion = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.BarPCB = New DevExpress.XtraBars.BarEditItem()
        Me.RptPcb = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemToggleSwitch1 = New DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GrdCtlLigne = New DevExpress.XtraGrid.GridControl()
        Me.XpCollLigne = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvLigne = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpArticle = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollArt = New DevExpress.Xpo.XPCollection(Me.components)
        Me.coldol_designation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_quantite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.coldol_qtepoids = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_niveaucomposant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpEtape = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollEtape = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colCouleur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_commentaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcouleurPolice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArtPRixVente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltypeArt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTextQte = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptNbPortion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptPcb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemToggleSwitch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpEtape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollEtape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTextQte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UnitOfWork1
        '
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AutoSizeItems = True
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarBtnValider, Me.BarTxtArticle, Me.BarCommentaire, Me.BarQte, Me.BarPrixVente, Me.BarStaticItem1, Me.BarNbPortion, Me.BarPCB, Me.BarHeaderItem1})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 16
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemToggleSwitch1, Me.RepositoryItemTextEdit2, Me.RepositoryItemMemoEdit1, Me.RepositoryItemCalcEdit1, Me.RepositoryItemCalcEdit2, Me.RptNbPortion, Me.RptPcb})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1335, 136)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 1
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        Me.BarBtnValider.Id = 2
        Me.BarBtnValider.ImageOptions.SvgImage = My.Resources.Resources.actions_checkcircled
        Me.BarBtnValider.Name = "BarBtnValider"
        '
        'BarTxtArticle
        '
        Me.BarTxtArticle.Id = 3
        Me.BarTxtArticle.Name = "BarTxtArticle"
        Me.BarTxtArticle.Width = 200
        '
        'BarCommentaire
        '
        Me.BarCommentaire.Caption = "Commentaire"
        Me.BarCommentaire.Edit = Me.RepositoryItemMemoEdit1
        Me.BarCommentaire.EditHeight = 100
        Me.BarCommentaire.EditWidth = 200
        Me.BarCommentaire.Id = 8
        Me.BarCommentaire.Name = "BarCommentaire"
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.LinesCount = 2
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'BarQte
        '
        Me.BarQte.Caption = "Quantité"
        Me.BarQte.Edit = Me.RepositoryItemCalcEdit1
        Me.BarQte.EditWidth = 50
        Me.BarQte.Id = 9
        Me.BarQte.Name = "BarQte"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'BarPrixVente
        '
        Me.BarPrixVente.Caption = "Prix de vente"
        Me.BarPrixVente.Edit = Me.RepositoryItemCalcEdit2
        Me.BarPrixVente.EditWidth = 50
        Me.BarPrixVente.Id = 10
        Me.BarPrixVente.Name = "BarPrixVente"
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Mask.EditMask = "n2"
        Me.RepositoryItemCalcEdit2.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "BarStaticItem1"
        Me.BarStaticItem1.Id = 11
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'BarNbPortion
        '
        Me.BarNbPortion.Caption = "Nbre de portion"
        Me.BarNbPortion.Edit = Me.RptNbPortion
        Me.BarNbPortion.EditWidth = 60
        Me.BarNbPortion.Id = 13
        Me.BarNbPortion.Name = "BarNbPortion"
        Me.BarNbPortion.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RptNbPortion
        '
        Me.RptNbPortion.AutoHeight = False
        Me.RptNbPortion.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptNbPortion.Mask.UseMaskAsDisplayFormat = True
        Me.RptNbPortion.Name = "RptNbPortion"
        '
        'BarPCB
        '
        Me.BarPCB.Caption = "Par combien"
        Me.BarPCB.Edit = Me.RptPcb
        Me.BarPCB.EditWidth = 60
        Me.BarPCB.Id = 14
        Me.BarPCB.Name = "BarPCB"
        Me.BarPCB.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RptPcb
        '
        Me.RptPcb.AutoHeight = False
        Me.RptPcb.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptPcb.Mask.UseMaskAsDisplayFormat = True
        Me.RptPcb.Name = "RptPcb"
        Me.RptPcb.ReadOnly = True
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Id = 15
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnValider)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Actions"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarTxtArticle)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarQte)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarPrixVente)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarHeaderItem1)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarNbPortion)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarPCB)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarCommentaire)
        Me.RibbonPageGroup3.ItemsLayout = DevExpress.XtraBars.Ribbon.RibbonPageGroupItemsLayout.ThreeRows
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemToggleSwitch1
        '
        Me.RepositoryItemToggleSwitch1.AutoHeight = False
        Me.RepositoryItemToggleSwitch1.Name = "RepositoryItemToggleSwitch1"
        Me.RepositoryItemToggleSwitch1.OffText = "Off"
        Me.RepositoryItemToggleSwitch1.OnText = "On"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Mask.EditMask = "n2"
        Me.RepositoryItemTextEdit2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit2.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'GrdCtlLigne
        '
        Me.GrdCtlLigne.DataSource = Me.XpCollLigne
        Me.GrdCtlLigne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlLigne.Location = New System.Drawing.Point(0, 136)
        Me.GrdCtlLigne.MainView = Me.GrvLigne
        Me.GrdCtlLigne.MenuManager = Me.RibbonControl1
        Me.GrdCtlLigne.Name = "GrdCtlLigne"
        Me.GrdCtlLigne.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpArticle, Me.RptLkUpEtape, Me.RptTextQte, Me.RptCalcEdit3})
        Me.GrdCtlLigne.Size = New System.Drawing.Size(1335, 732)
        Me.GrdCtlLigne.TabIndex = 1
        Me.GrdCtlLigne.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvLigne})
        '
        'XpCollLigne
        '
        Me.XpCollLigne.CriteriaString = "[dol_code] = -1"
        Me.XpCollLigne.ObjectType = GetType(ZenvaLin.ORDER.DOCLIGNE)
        Me.XpCollLigne.Session = Me.UnitOfWork1
        Me.XpCollLigne.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[dol_etapeOrdre]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'GrvLigne
        '
        Me.GrvLigne.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn1, Me.coldol_designation, Me.coldol_quantite, Me.coldol_qtepoids, Me.coldol_niveaucomposant, Me.GridColumn3, Me.colCouleur, Me.coldol_commentaire, Me.colcouleurPolice, Me.colUnite, Me.colArtPRixVente, Me.coltypeArt})
        Me.GrvLigne.GridControl = Me.GrdCtlLigne
        Me.GrvLigne.Name = "GrvLigne"
        Me.GrvLigne.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "doe_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.OptionsColumn.TabStop = False
        '
        'GridColumn1
        '
        Me.GridColumn1.ColumnEdit = Me.RptLkUpArticle
        Me.GridColumn1.FieldName = "art_code!Key"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.OptionsColumn.TabStop = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 267
        '
        'RptLkUpArticle
        '
        Me.RptLkUpArticle.AutoHeight = False
        Me.RptLkUpArticle.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpArticle.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("art_libelle", "Article")})
        Me.RptLkUpArticle.DataSource = Me.XpCollArt
        Me.RptLkUpArticle.DisplayMember = "art_libelle"
        Me.RptLkUpArticle.Name = "RptLkUpArticle"
        Me.RptLkUpArticle.NullText = "-"
        Me.RptLkUpArticle.ValueMember = "art_code"
        '
        'XpCollArt
        '
        Me.XpCollArt.CriteriaString = "[art_code] = '-1'"
        Me.XpCollArt.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
        Me.XpCollArt.Session = Me.UnitOfWork1
        '
        'coldol_designation
        '
        Me.coldol_designation.FieldName = "dol_designation"
        Me.coldol_designation.Name = "coldol_designation"
        Me.coldol_designation.OptionsColumn.AllowEdit = False
        Me.coldol_designation.OptionsColumn.AllowFocus = False
        Me.coldol_designation.OptionsColumn.ReadOnly = True
        Me.coldol_designation.OptionsColumn.TabStop = False
        '
        'coldol_quantite
        '
        Me.coldol_quantite.ColumnEdit = Me.RptCalcEdit3
        Me.coldol_quantite.FieldName = "dol_quantite"
        Me.coldol_quantite.Name = "coldol_quantite"
        Me.coldol_quantite.Visible = True
        Me.coldol_quantite.VisibleIndex = 3
        Me.coldol_quantite.Width = 92
        '
        'RptCalcEdit3
        '
        Me.RptCalcEdit3.AutoHeight = False
        Me.RptCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptCalcEdit3.Mask.UseMaskAsDisplayFormat = True
        Me.RptCalcEdit3.Name = "RptCalcEdit3"
        '
        'coldol_qtepoids
        '
        Me.coldol_qtepoids.ColumnEdit = Me.RptCalcEdit3
        Me.coldol_qtepoids.FieldName = "dol_qtepoids"
        Me.coldol_qtepoids.Name = "coldol_qtepoids"
        Me.coldol_qtepoids.Visible = True
        Me.coldol_qtepoids.VisibleIndex = 4
        Me.coldol_qtepoids.Width = 81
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
        'GridColumn3
        '
        Me.GridColumn3.ColumnEdit = Me.RptLkUpEtape
        Me.GridColumn3.FieldName = "dol_etapeComposant!Key"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.OptionsColumn.TabStop = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 114
        '
        'RptLkUpEtape
        '
        Me.RptLkUpEtape.AutoHeight = False
        Me.RptLkUpEtape.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpEtape.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("arte_etape", "Etape")})
        Me.RptLkUpEtape.DataSource = Me.XpCollEtape
        Me.RptLkUpEtape.DisplayMember = "arte_etape"
        Me.RptLkUpEtape.Name = "RptLkUpEtape"
        Me.RptLkUpEtape.NullText = "-"
        Me.RptLkUpEtape.ValueMember = "arte_code"
        '
        'XpCollEtape
        '
        Me.XpCollEtape.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_ETAPE)
        Me.XpCollEtape.Session = Me.UnitOfWork1
        '
        'colCouleur
        '
        Me.colCouleur.Caption = "GridColumn4"
        Me.colCouleur.FieldName = "dol_etapeComposant.arte_couleur"
        Me.colCouleur.Name = "colCouleur"
        Me.colCouleur.OptionsColumn.AllowEdit = False
        Me.colCouleur.OptionsColumn.AllowFocus = False
        Me.colCouleur.OptionsColumn.ReadOnly = True
        Me.colCouleur.OptionsColumn.TabStop = False
        '
        'coldol_commentaire
        '
        Me.coldol_commentaire.FieldName = "dol_commentaire"
        Me.coldol_commentaire.Name = "coldol_commentaire"
        Me.coldol_commentaire.Visible = True
        Me.coldol_commentaire.VisibleIndex = 6
        Me.coldol_commentaire.Width = 279
        '
        'colcouleurPolice
        '
        Me.colcouleurPolice.Caption = "GridColumn4"
        Me.colcouleurPolice.FieldName = "dol_etapeComposant.arte_couleurPolice"
        Me.colcouleurPolice.Name = "colcouleurPolice"
        '
        'colUnite
        '
        Me.colUnite.FieldName = "art_code.art_unite.aru_libelle"
        Me.colUnite.Name = "colUnite"
        Me.colUnite.Visible = True
        Me.colUnite.VisibleIndex = 2
        Me.colUnite.Width = 129
        '
        'colArtPRixVente
        '
        Me.colArtPRixVente.DisplayFormat.FormatString = "n2"
        Me.colArtPRixVente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colArtPRixVente.FieldName = "art_code.art_prixVente"
        Me.colArtPRixVente.Name = "colArtPRixVente"
        Me.colArtPRixVente.OptionsColumn.AllowEdit = False
        Me.colArtPRixVente.OptionsColumn.ReadOnly = True
        Me.colArtPRixVente.Visible = True
        Me.colArtPRixVente.VisibleIndex = 5
        Me.colArtPRixVente.Width = 110
        '
        'coltypeArt
        '
        Me.coltypeArt.FieldName = "art_code.art_type"
        Me.coltypeArt.Name = "coltypeArt"
        Me.coltypeArt.Visible = True
        Me.coltypeArt.VisibleIndex = 7
        '
        'RptTextQte
        '
        Me.RptTextQte.AutoHeight = False
        Me.RptTextQte.Mask.EditMask = "n3"
        Me.RptTextQte.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptTextQte.Mask.UseMaskAsDisplayFormat = True
        Me.RptTextQte.Name = "RptTextQte"
        '
        'XRUMenuChoix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1335, 868)
        Me.Controls.Add(Me.GrdCtlLigne)
        Me.Controls.Add(Me.RibbonControl1)
        Me.LookAndFeel.SkinName = "Office 2019 Colorful"
        Me.LookAndFeel.TouchUIMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.Name = "XRUMenuChoix"
        Me.Text = "Choix"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptNbPortion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptPcb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemToggleSwitch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpEtape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollEtape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTextQte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnValider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GrdCtlLigne As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvLigne As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RptLkUpEtape As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollEtape As DevExpress.Xpo.XPCollection
    Friend WithEvents RptLkUpArticle As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollArt As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollLigne As DevExpress.Xpo.XPCollection
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_designation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_quantite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_niveaucomposant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptTextQte As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCouleur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarTxtArticle As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents coldol_commentaire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemToggleSwitch1 As DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch
    Friend WithEvents BarCommentaire As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents colcouleurPolice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarQte As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents BarPrixVente As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RptCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents coldol_qtepoids As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArtPRixVente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltypeArt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarNbPortion As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RptNbPortion As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents BarPCB As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RptPcb As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents BarHeaderItem1 As DevExpress.XtraBars.BarHeaderItem
End Class
