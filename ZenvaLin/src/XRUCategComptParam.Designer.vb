<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUCategComptParam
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUCategComptParam))
        Me.XpCollGroupe = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnCategorie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnType = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnTVA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnGenerer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnRecalculTVA = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GrdCtlMode = New DevExpress.XtraGrid.GridControl()
        Me.WinExpMode = New DevExpress.XtraGrid.Views.WinExplorer.WinExplorerView()
        Me.colpag_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpag_designation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpag_domaine = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdCtlVisuCateg = New DevExpress.XtraGrid.GridControl()
        Me.XpColCategVisu = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvVisuCateg = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colccv_codeStr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colccv_codeNum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpCateg = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollCateg = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLUpTVA = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollTVA = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colccv_compte = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colccv_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colccv_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colccv_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colccv_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colccv_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpArticle = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollArticle = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RptLkUpFamille = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollFamille = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RptLkUpSsFam = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollSsFamille = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RptLkUpClient = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollClient = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colccv_codeNum1 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.XpCollGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GrdCtlMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WinExpMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlVisuCateg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpColCategVisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvVisuCateg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpCateg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollCateg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLUpTVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollTVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpSsFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSsFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollGroupe
        '
        Me.XpCollGroupe.ObjectType = GetType(ZenvaLin.ORDER.PARAM_GROUPE)
        Me.XpCollGroupe.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarBtnCategorie, Me.BarBtnType, Me.BarBtnTVA, Me.BarBtnGenerer, Me.BarBtnRecalculTVA})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(880, 96)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 1
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnCategorie
        '
        Me.BarBtnCategorie.Caption = "Catégorie comptable"
        Me.BarBtnCategorie.Id = 2
        Me.BarBtnCategorie.ImageOptions.SvgImage = My.Resources.Resources.definename
        Me.BarBtnCategorie.Name = "BarBtnCategorie"
        '
        'BarBtnType
        '
        Me.BarBtnType.Caption = "Type de catégorie comptable"
        Me.BarBtnType.Id = 3
        Me.BarBtnType.ImageOptions.SvgImage = My.Resources.Resources.bo_contract
        Me.BarBtnType.Name = "BarBtnType"
        '
        'BarBtnTVA
        '
        Me.BarBtnTVA.Caption = "TVA"
        Me.BarBtnTVA.Id = 4
        Me.BarBtnTVA.ImageOptions.SvgImage = My.Resources.Resources.bo_price
        Me.BarBtnTVA.Name = "BarBtnTVA"
        '
        'BarBtnGenerer
        '
        Me.BarBtnGenerer.Caption = "Générer "
        Me.BarBtnGenerer.Id = 5
        Me.BarBtnGenerer.ImageOptions.SvgImage = My.Resources.Resources.changeview
        Me.BarBtnGenerer.Name = "BarBtnGenerer"
        '
        'BarBtnRecalculTVA
        '
        Me.BarBtnRecalculTVA.Caption = "Re-calcul des TVA"
        Me.BarBtnRecalculTVA.Id = 6
        Me.BarBtnRecalculTVA.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnRecalculTVA.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnRecalculTVA.Name = "BarBtnRecalculTVA"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnType)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnTVA)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnCategorie)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnGenerer)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnRecalculTVA)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Traitements"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 96)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GrdCtlMode)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GrdCtlVisuCateg)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(880, 378)
        Me.SplitContainerControl1.SplitterPosition = 262
        Me.SplitContainerControl1.TabIndex = 1
        '
        'GrdCtlMode
        '
        Me.GrdCtlMode.DataSource = Me.XpCollGroupe
        Me.GrdCtlMode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlMode.Location = New System.Drawing.Point(0, 0)
        Me.GrdCtlMode.MainView = Me.WinExpMode
        Me.GrdCtlMode.MenuManager = Me.RibbonControl1
        Me.GrdCtlMode.Name = "GrdCtlMode"
        Me.GrdCtlMode.Size = New System.Drawing.Size(262, 378)
        Me.GrdCtlMode.TabIndex = 0
        Me.GrdCtlMode.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.WinExpMode})
        '
        'WinExpMode
        '
        Me.WinExpMode.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colpag_code, Me.colpag_designation, Me.colpag_domaine})
        Me.WinExpMode.ColumnSet.CheckBoxColumn = Me.colpag_designation
        Me.WinExpMode.ColumnSet.TextColumn = Me.colpag_designation
        Me.WinExpMode.GridControl = Me.GrdCtlMode
        Me.WinExpMode.Name = "WinExpMode"
        Me.WinExpMode.OptionsView.Style = DevExpress.XtraGrid.Views.WinExplorer.WinExplorerViewStyle.Small
        '
        'colpag_code
        '
        Me.colpag_code.FieldName = "pag_code"
        Me.colpag_code.Name = "colpag_code"
        Me.colpag_code.Visible = True
        Me.colpag_code.VisibleIndex = 0
        '
        'colpag_designation
        '
        Me.colpag_designation.FieldName = "pag_designation"
        Me.colpag_designation.Name = "colpag_designation"
        Me.colpag_designation.Visible = True
        Me.colpag_designation.VisibleIndex = 2
        '
        'colpag_domaine
        '
        Me.colpag_domaine.FieldName = "pag_domaine"
        Me.colpag_domaine.Name = "colpag_domaine"
        Me.colpag_domaine.Visible = True
        Me.colpag_domaine.VisibleIndex = 0
        '
        'GrdCtlVisuCateg
        '
        Me.GrdCtlVisuCateg.DataSource = Me.XpColCategVisu
        Me.GrdCtlVisuCateg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlVisuCateg.Location = New System.Drawing.Point(0, 0)
        Me.GrdCtlVisuCateg.MainView = Me.GrvVisuCateg
        Me.GrdCtlVisuCateg.MenuManager = Me.RibbonControl1
        Me.GrdCtlVisuCateg.Name = "GrdCtlVisuCateg"
        Me.GrdCtlVisuCateg.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpArticle, Me.RptLkUpFamille, Me.RptLkUpSsFam, Me.RptLkUpClient, Me.RptLkUpCateg, Me.RptLUpTVA})
        Me.GrdCtlVisuCateg.Size = New System.Drawing.Size(608, 378)
        Me.GrdCtlVisuCateg.TabIndex = 0
        Me.GrdCtlVisuCateg.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvVisuCateg})
        '
        'XpColCategVisu
        '
        Me.XpColCategVisu.CriteriaString = "[ccv_code] = -1"
        Me.XpColCategVisu.ObjectType = GetType(ZenvaLin.ORDER.CATEGORIE_COMPTABLE_VISU)
        Me.XpColCategVisu.Session = Me.UnitOfWork1
        '
        'GrvVisuCateg
        '
        Me.GrvVisuCateg.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colccv_codeStr, Me.colccv_codeNum, Me.GridColumn2, Me.GridColumn4, Me.GridColumn6, Me.colccv_compte, Me.colccv_code, Me.colccv_type, Me.colccv_user, Me.colccv_dateCreation, Me.colccv_dateModif, Me.colccv_codeNum1})
        Me.GrvVisuCateg.GridControl = Me.GrdCtlVisuCateg
        Me.GrvVisuCateg.Name = "GrvVisuCateg"
        '
        'colccv_codeStr
        '
        Me.colccv_codeStr.Caption = "Article"
        Me.colccv_codeStr.FieldName = "ccv_codeStr"
        Me.colccv_codeStr.Name = "colccv_codeStr"
        Me.colccv_codeStr.Visible = True
        Me.colccv_codeStr.VisibleIndex = 0
        '
        'colccv_codeNum
        '
        Me.colccv_codeNum.FieldName = "ccv_codeNum"
        Me.colccv_codeNum.Name = "colccv_codeNum"
        '
        'GridColumn2
        '
        Me.GridColumn2.ColumnEdit = Me.RptLkUpCateg
        Me.GridColumn2.FieldName = "cco_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'RptLkUpCateg
        '
        Me.RptLkUpCateg.AutoHeight = False
        Me.RptLkUpCateg.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpCateg.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cco_libelle", "Catégorie", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpCateg.DataSource = Me.XpCollCateg
        Me.RptLkUpCateg.DisplayMember = "cco_libelle"
        Me.RptLkUpCateg.Name = "RptLkUpCateg"
        Me.RptLkUpCateg.NullText = "-"
        Me.RptLkUpCateg.ValueMember = "cco_code"
        '
        'XpCollCateg
        '
        Me.XpCollCateg.ObjectType = GetType(ZenvaLin.ORDER.CATEGORIE_COMPTABLE)
        Me.XpCollCateg.Session = Me.UnitOfWork1
        '
        'GridColumn4
        '
        Me.GridColumn4.ColumnEdit = Me.RptLUpTVA
        Me.GridColumn4.FieldName = "tva_code!Key"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        '
        'RptLUpTVA
        '
        Me.RptLUpTVA.AutoHeight = False
        Me.RptLUpTVA.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLUpTVA.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tva_libelle", "TVA", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLUpTVA.DataSource = Me.XpCollTVA
        Me.RptLUpTVA.DisplayMember = "tva_libelle"
        Me.RptLUpTVA.Name = "RptLUpTVA"
        Me.RptLUpTVA.NullText = "-"
        Me.RptLUpTVA.ValueMember = "tva_code"
        '
        'XpCollTVA
        '
        Me.XpCollTVA.ObjectType = GetType(ZenvaLin.ORDER.TVA)
        Me.XpCollTVA.Session = Me.UnitOfWork1
        '
        'GridColumn6
        '
        Me.GridColumn6.FieldName = "tyc_code!Key"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'colccv_compte
        '
        Me.colccv_compte.FieldName = "ccv_compte"
        Me.colccv_compte.Name = "colccv_compte"
        Me.colccv_compte.Visible = True
        Me.colccv_compte.VisibleIndex = 3
        '
        'colccv_code
        '
        Me.colccv_code.FieldName = "ccv_code"
        Me.colccv_code.Name = "colccv_code"
        '
        'colccv_type
        '
        Me.colccv_type.FieldName = "ccv_type"
        Me.colccv_type.Name = "colccv_type"
        '
        'colccv_user
        '
        Me.colccv_user.FieldName = "ccv_user"
        Me.colccv_user.Name = "colccv_user"
        '
        'colccv_dateCreation
        '
        Me.colccv_dateCreation.FieldName = "ccv_dateCreation"
        Me.colccv_dateCreation.Name = "colccv_dateCreation"
        '
        'colccv_dateModif
        '
        Me.colccv_dateModif.FieldName = "ccv_dateModif"
        Me.colccv_dateModif.Name = "colccv_dateModif"
        '
        'RptLkUpArticle
        '
        Me.RptLkUpArticle.AutoHeight = False
        Me.RptLkUpArticle.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpArticle.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("art_code", "Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("art_libelle", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpArticle.DataSource = Me.XpCollArticle
        Me.RptLkUpArticle.DisplayMember = "art_libelle"
        Me.RptLkUpArticle.Name = "RptLkUpArticle"
        Me.RptLkUpArticle.NullText = "-"
        Me.RptLkUpArticle.ValueMember = "art_code"
        '
        'XpCollArticle
        '
        Me.XpCollArticle.CriteriaString = "[art_code] = '-1'"
        Me.XpCollArticle.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
        Me.XpCollArticle.Session = Me.UnitOfWork1
        '
        'RptLkUpFamille
        '
        Me.RptLkUpFamille.AutoHeight = False
        Me.RptLkUpFamille.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpFamille.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("fam_libelle", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpFamille.DataSource = Me.XpCollFamille
        Me.RptLkUpFamille.DisplayMember = "fam_libelle"
        Me.RptLkUpFamille.Name = "RptLkUpFamille"
        Me.RptLkUpFamille.NullText = "-"
        Me.RptLkUpFamille.ValueMember = "fam_code"
        '
        'XpCollFamille
        '
        Me.XpCollFamille.CriteriaString = "[fam_code] = -1"
        Me.XpCollFamille.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE)
        Me.XpCollFamille.Session = Me.UnitOfWork1
        '
        'RptLkUpSsFam
        '
        Me.RptLkUpSsFam.AutoHeight = False
        Me.RptLkUpSsFam.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpSsFam.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sfm_designation", "Sous famille", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpSsFam.DataSource = Me.XpCollSsFamille
        Me.RptLkUpSsFam.DisplayMember = "sfm_designation"
        Me.RptLkUpSsFam.Name = "RptLkUpSsFam"
        Me.RptLkUpSsFam.NullText = "-"
        Me.RptLkUpSsFam.ValueMember = "sfm_code"
        '
        'XpCollSsFamille
        '
        Me.XpCollSsFamille.CriteriaString = "[sfm_code] = -1"
        Me.XpCollSsFamille.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE_SSFAM)
        Me.XpCollSsFamille.Session = Me.UnitOfWork1
        '
        'RptLkUpClient
        '
        Me.RptLkUpClient.AutoHeight = False
        Me.RptLkUpClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpClient.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facintitule", "Client", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facville", "Ville")})
        Me.RptLkUpClient.DataSource = Me.XpCollClient
        Me.RptLkUpClient.DisplayMember = "cli_facintitule"
        Me.RptLkUpClient.Name = "RptLkUpClient"
        Me.RptLkUpClient.NullText = "-"
        Me.RptLkUpClient.ValueMember = "cli_code"
        '
        'XpCollClient
        '
        Me.XpCollClient.CriteriaString = "[cli_code] = '-1'"
        Me.XpCollClient.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpCollClient.Session = Me.UnitOfWork1
        '
        'colccv_codeNum1
        '
        Me.colccv_codeNum1.FieldName = "ccv_codeNum"
        Me.colccv_codeNum1.Name = "colccv_codeNum1"
        '
        'XRUCategComptParam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 474)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUCategComptParam"
        Me.Text = "Paramétrage des catégories comptables"
        CType(Me.XpCollGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GrdCtlMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WinExpMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlVisuCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpColCategVisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvVisuCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLUpTVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollTVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpSsFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSsFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XpCollGroupe As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GrdCtlMode As DevExpress.XtraGrid.GridControl
    Friend WithEvents WinExpMode As DevExpress.XtraGrid.Views.WinExplorer.WinExplorerView
    Friend WithEvents colpag_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpag_designation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpag_domaine As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdCtlVisuCateg As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvVisuCateg As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XpColCategVisu As DevExpress.Xpo.XPCollection
    Friend WithEvents colccv_codeStr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccv_codeNum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccv_compte As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccv_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccv_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccv_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccv_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccv_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XpCollArticle As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollFamille As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollSsFamille As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollClient As DevExpress.Xpo.XPCollection
    Friend WithEvents RptLkUpArticle As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RptLkUpFamille As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RptLkUpSsFam As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RptLkUpClient As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarBtnCategorie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RptLkUpCateg As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollCateg As DevExpress.Xpo.XPCollection
    Friend WithEvents BarBtnType As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnTVA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RptLUpTVA As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollTVA As DevExpress.Xpo.XPCollection
    Friend WithEvents BarBtnGenerer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnRecalculTVA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colccv_codeNum1 As DevExpress.XtraGrid.Columns.GridColumn
End Class
