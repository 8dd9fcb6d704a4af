<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUHistoriqueCommandes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUHistoriqueCommandes))
        Me.colztmp_statut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnArrete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnExportXLS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonPrepaHisto = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollHistoEntete = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ToggleSwitch1 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.GridCtrlZtmp = New DevExpress.XtraGrid.GridControl()
        Me.XpCollZtmp = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridViewZtmp = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colztmp_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldot_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_piece = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_date = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_datelivraison = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_heurelivraison = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptHour = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.coldoe_commentaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_nbrePersonne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_adulte = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_enfant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_commentaireInterne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_quantite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDec3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.coldol_quantiteArticle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_designation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_prixHT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDec2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.coldol_montantHT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_ordre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_commentaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptMemo = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.coldol_niveaucomposant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_codeligne_compose = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colztmp_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colztmp_commentaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptMemoComment = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_poids = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_poidsInitial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_quantiteInitiale = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colztmp_poidsEcart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colztmp_quantiteEcart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SplComparer = New DevExpress.XtraEditors.SimpleButton()
        Me.LkpVersion = New DevExpress.XtraEditors.LookUpEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlProgress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarSubParam = New DevExpress.XtraBars.BarSubItem()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollHistoEntete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ToggleSwitch1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCtrlZtmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollZtmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewZtmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDec3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDec2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptMemoComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpVersion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colztmp_statut
        '
        Me.colztmp_statut.FieldName = "ztmp_statut"
        Me.colztmp_statut.Name = "colztmp_statut"
        Me.colztmp_statut.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colztmp_statut.Visible = True
        Me.colztmp_statut.VisibleIndex = 24
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarBtnArrete, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarBtnExportXLS, Me.BarSubItem1, Me.BarButtonPrepaHisto})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1069, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 1
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnArrete
        '
        Me.BarBtnArrete.Caption = "Mémoriser l'encours des commandes"
        Me.BarBtnArrete.Id = 2
        Me.BarBtnArrete.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnArrete.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnArrete.Name = "BarBtnArrete"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 3
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 4
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarBtnExportXLS
        '
        Me.BarBtnExportXLS.Caption = "Export Excel"
        Me.BarBtnExportXLS.Id = 5
        Me.BarBtnExportXLS.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnExportXLS.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnExportXLS.Name = "BarBtnExportXLS"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Vues"
        Me.BarSubItem1.Id = 6
        Me.BarSubItem1.ImageOptions.SvgImage = CType(resources.GetObject("BarSubItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonPrepaHisto
        '
        Me.BarButtonPrepaHisto.Caption = "Préparation Historique"
        Me.BarButtonPrepaHisto.Enabled = False
        Me.BarButtonPrepaHisto.Id = 7
        Me.BarButtonPrepaHisto.ImageOptions.SvgImage = My.Resources.Resources.bo_contract1
        Me.BarButtonPrepaHisto.Name = "BarButtonPrepaHisto"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarBtnExportXLS)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Export"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarSubItem1)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Paramétrages"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnArrete)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonPrepaHisto)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Actions"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 630)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1069, 41)
        Me.PanelControl2.TabIndex = 3
        '
        'XpCollHistoEntete
        '
        Me.XpCollHistoEntete.ObjectType = GetType(ZenvaLin.HISTO_COMMANDE_ENTETE)
        Me.XpCollHistoEntete.Session = Me.UnitOfWork1
        Me.XpCollHistoEntete.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[hie_date]", DevExpress.Xpo.DB.SortingDirection.Descending)})
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.ToggleSwitch1)
        Me.LayoutControl1.Controls.Add(Me.GridCtrlZtmp)
        Me.LayoutControl1.Controls.Add(Me.ProgressBarControl1)
        Me.LayoutControl1.Controls.Add(Me.SplComparer)
        Me.LayoutControl1.Controls.Add(Me.LkpVersion)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1069, 534)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ToggleSwitch1
        '
        Me.ToggleSwitch1.Location = New System.Drawing.Point(404, 45)
        Me.ToggleSwitch1.MenuManager = Me.RibbonControl1
        Me.ToggleSwitch1.Name = "ToggleSwitch1"
        Me.ToggleSwitch1.Properties.OffText = "Voir les lignes initiales"
        Me.ToggleSwitch1.Properties.OnText = "Voir les lignes initiales"
        Me.ToggleSwitch1.Size = New System.Drawing.Size(179, 18)
        Me.ToggleSwitch1.StyleController = Me.LayoutControl1
        Me.ToggleSwitch1.TabIndex = 8
        '
        'GridCtrlZtmp
        '
        Me.GridCtrlZtmp.DataSource = Me.XpCollZtmp
        Me.GridCtrlZtmp.Location = New System.Drawing.Point(12, 87)
        Me.GridCtrlZtmp.MainView = Me.GridViewZtmp
        Me.GridCtrlZtmp.MenuManager = Me.RibbonControl1
        Me.GridCtrlZtmp.Name = "GridCtrlZtmp"
        Me.GridCtrlZtmp.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptMemo, Me.RptDec2, Me.RptDec3, Me.RptHour, Me.RptMemoComment})
        Me.GridCtrlZtmp.Size = New System.Drawing.Size(1045, 435)
        Me.GridCtrlZtmp.TabIndex = 7
        Me.GridCtrlZtmp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewZtmp})
        '
        'XpCollZtmp
        '
        Me.XpCollZtmp.CriteriaString = "[ztmp_code] = -1"
        Me.XpCollZtmp.DisplayableProperties = resources.GetString("XpCollZtmp.DisplayableProperties")
        Me.XpCollZtmp.ObjectType = GetType(ZenvaLin.ZTMP_HISTO_COMPARE)
        Me.XpCollZtmp.Session = Me.UnitOfWork1
        '
        'GridViewZtmp
        '
        Me.GridViewZtmp.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colztmp_code, Me.coldot_code, Me.coldoe_piece, Me.coldoe_date, Me.coldoe_datelivraison, Me.coldoe_heurelivraison, Me.coldoe_commentaire, Me.coldoe_nbrePersonne, Me.coldoe_adulte, Me.coldoe_enfant, Me.coldoe_commentaireInterne, Me.coldoe_dateCreation, Me.coldoe_dateModif, Me.coldoe_user, Me.coldol_quantite, Me.coldol_quantiteArticle, Me.coldol_designation, Me.coldol_prixHT, Me.coldol_montantHT, Me.coldol_ordre, Me.coldol_commentaire, Me.coldol_niveaucomposant, Me.coldol_codeligne_compose, Me.colztmp_user, Me.colztmp_statut, Me.colztmp_commentaire, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumnSite, Me.coldol_poids, Me.GridColumn14, Me.GridColumn15, Me.coldol_poidsInitial, Me.coldol_quantiteInitiale, Me.colztmp_poidsEcart, Me.colztmp_quantiteEcart})
        Me.GridViewZtmp.GridControl = Me.GridCtrlZtmp
        Me.GridViewZtmp.Name = "GridViewZtmp"
        Me.GridViewZtmp.OptionsCustomization.AllowRowSizing = True
        Me.GridViewZtmp.OptionsView.AllowCellMerge = True
        Me.GridViewZtmp.RowHeight = 26
        '
        'colztmp_code
        '
        Me.colztmp_code.FieldName = "ztmp_code"
        Me.colztmp_code.Name = "colztmp_code"
        '
        'coldot_code
        '
        Me.coldot_code.FieldName = "dot_code"
        Me.coldot_code.Name = "coldot_code"
        '
        'coldoe_piece
        '
        Me.coldoe_piece.FieldName = "doe_piece"
        Me.coldoe_piece.Name = "coldoe_piece"
        Me.coldoe_piece.Visible = True
        Me.coldoe_piece.VisibleIndex = 0
        '
        'coldoe_date
        '
        Me.coldoe_date.FieldName = "doe_date"
        Me.coldoe_date.Name = "coldoe_date"
        Me.coldoe_date.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldoe_date.Visible = True
        Me.coldoe_date.VisibleIndex = 3
        '
        'coldoe_datelivraison
        '
        Me.coldoe_datelivraison.FieldName = "doe_datelivraison"
        Me.coldoe_datelivraison.Name = "coldoe_datelivraison"
        Me.coldoe_datelivraison.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldoe_datelivraison.Visible = True
        Me.coldoe_datelivraison.VisibleIndex = 4
        '
        'coldoe_heurelivraison
        '
        Me.coldoe_heurelivraison.ColumnEdit = Me.RptHour
        Me.coldoe_heurelivraison.FieldName = "doe_heurelivraison"
        Me.coldoe_heurelivraison.Name = "coldoe_heurelivraison"
        Me.coldoe_heurelivraison.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldoe_heurelivraison.Visible = True
        Me.coldoe_heurelivraison.VisibleIndex = 5
        '
        'RptHour
        '
        Me.RptHour.AutoHeight = False
        Me.RptHour.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.RptHour.Mask.EditMask = "t"
        Me.RptHour.Name = "RptHour"
        '
        'coldoe_commentaire
        '
        Me.coldoe_commentaire.FieldName = "doe_commentaire"
        Me.coldoe_commentaire.Name = "coldoe_commentaire"
        Me.coldoe_commentaire.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldoe_commentaire.Visible = True
        Me.coldoe_commentaire.VisibleIndex = 10
        '
        'coldoe_nbrePersonne
        '
        Me.coldoe_nbrePersonne.FieldName = "doe_nbrePersonne"
        Me.coldoe_nbrePersonne.Name = "coldoe_nbrePersonne"
        Me.coldoe_nbrePersonne.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldoe_nbrePersonne.Visible = True
        Me.coldoe_nbrePersonne.VisibleIndex = 7
        '
        'coldoe_adulte
        '
        Me.coldoe_adulte.FieldName = "doe_adulte"
        Me.coldoe_adulte.Name = "coldoe_adulte"
        Me.coldoe_adulte.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldoe_adulte.Visible = True
        Me.coldoe_adulte.VisibleIndex = 8
        '
        'coldoe_enfant
        '
        Me.coldoe_enfant.FieldName = "doe_enfant"
        Me.coldoe_enfant.Name = "coldoe_enfant"
        Me.coldoe_enfant.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldoe_enfant.Visible = True
        Me.coldoe_enfant.VisibleIndex = 9
        '
        'coldoe_commentaireInterne
        '
        Me.coldoe_commentaireInterne.FieldName = "doe_commentaireInterne"
        Me.coldoe_commentaireInterne.Name = "coldoe_commentaireInterne"
        Me.coldoe_commentaireInterne.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldoe_commentaireInterne.Visible = True
        Me.coldoe_commentaireInterne.VisibleIndex = 11
        '
        'coldoe_dateCreation
        '
        Me.coldoe_dateCreation.FieldName = "doe_dateCreation"
        Me.coldoe_dateCreation.Name = "coldoe_dateCreation"
        '
        'coldoe_dateModif
        '
        Me.coldoe_dateModif.FieldName = "doe_dateModif"
        Me.coldoe_dateModif.Name = "coldoe_dateModif"
        '
        'coldoe_user
        '
        Me.coldoe_user.FieldName = "doe_user"
        Me.coldoe_user.Name = "coldoe_user"
        '
        'coldol_quantite
        '
        Me.coldol_quantite.ColumnEdit = Me.RptDec3
        Me.coldol_quantite.FieldName = "dol_quantite"
        Me.coldol_quantite.Name = "coldol_quantite"
        Me.coldol_quantite.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldol_quantite.Visible = True
        Me.coldol_quantite.VisibleIndex = 15
        '
        'RptDec3
        '
        Me.RptDec3.AutoHeight = False
        Me.RptDec3.Mask.EditMask = "n3"
        Me.RptDec3.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptDec3.Mask.UseMaskAsDisplayFormat = True
        Me.RptDec3.Name = "RptDec3"
        '
        'coldol_quantiteArticle
        '
        Me.coldol_quantiteArticle.FieldName = "dol_quantiteArticle"
        Me.coldol_quantiteArticle.Name = "coldol_quantiteArticle"
        Me.coldol_quantiteArticle.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        '
        'coldol_designation
        '
        Me.coldol_designation.FieldName = "dol_designation"
        Me.coldol_designation.Name = "coldol_designation"
        Me.coldol_designation.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldol_designation.Visible = True
        Me.coldol_designation.VisibleIndex = 13
        '
        'coldol_prixHT
        '
        Me.coldol_prixHT.ColumnEdit = Me.RptDec2
        Me.coldol_prixHT.FieldName = "dol_prixHT"
        Me.coldol_prixHT.Name = "coldol_prixHT"
        Me.coldol_prixHT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldol_prixHT.Visible = True
        Me.coldol_prixHT.VisibleIndex = 19
        '
        'RptDec2
        '
        Me.RptDec2.AutoHeight = False
        Me.RptDec2.Mask.EditMask = "n2"
        Me.RptDec2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptDec2.Mask.UseMaskAsDisplayFormat = True
        Me.RptDec2.Name = "RptDec2"
        '
        'coldol_montantHT
        '
        Me.coldol_montantHT.ColumnEdit = Me.RptDec2
        Me.coldol_montantHT.FieldName = "dol_montantHT"
        Me.coldol_montantHT.Name = "coldol_montantHT"
        Me.coldol_montantHT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldol_montantHT.Visible = True
        Me.coldol_montantHT.VisibleIndex = 21
        '
        'coldol_ordre
        '
        Me.coldol_ordre.FieldName = "dol_ordre"
        Me.coldol_ordre.Name = "coldol_ordre"
        Me.coldol_ordre.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldol_ordre.Visible = True
        Me.coldol_ordre.VisibleIndex = 23
        '
        'coldol_commentaire
        '
        Me.coldol_commentaire.ColumnEdit = Me.RptMemo
        Me.coldol_commentaire.FieldName = "dol_commentaire"
        Me.coldol_commentaire.Name = "coldol_commentaire"
        Me.coldol_commentaire.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldol_commentaire.Visible = True
        Me.coldol_commentaire.VisibleIndex = 22
        '
        'RptMemo
        '
        Me.RptMemo.Name = "RptMemo"
        '
        'coldol_niveaucomposant
        '
        Me.coldol_niveaucomposant.FieldName = "dol_niveaucomposant"
        Me.coldol_niveaucomposant.Name = "coldol_niveaucomposant"
        '
        'coldol_codeligne_compose
        '
        Me.coldol_codeligne_compose.FieldName = "dol_codeligne_compose"
        Me.coldol_codeligne_compose.Name = "coldol_codeligne_compose"
        '
        'colztmp_user
        '
        Me.colztmp_user.FieldName = "ztmp_user"
        Me.colztmp_user.Name = "colztmp_user"
        '
        'colztmp_commentaire
        '
        Me.colztmp_commentaire.ColumnEdit = Me.RptMemoComment
        Me.colztmp_commentaire.FieldName = "ztmp_commentaire"
        Me.colztmp_commentaire.Name = "colztmp_commentaire"
        Me.colztmp_commentaire.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colztmp_commentaire.Visible = True
        Me.colztmp_commentaire.VisibleIndex = 25
        '
        'RptMemoComment
        '
        Me.RptMemoComment.LinesCount = 10
        Me.RptMemoComment.Name = "RptMemoComment"
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "hie_code!"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "hie_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "hil_code!"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "hil_code!Key"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "doe_code!"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridColumn6
        '
        Me.GridColumn6.FieldName = "doe_code!Key"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'GridColumn7
        '
        Me.GridColumn7.FieldName = "sit_code!"
        Me.GridColumn7.Name = "GridColumn7"
        '
        'GridColumn8
        '
        Me.GridColumn8.FieldName = "sit_code!Key"
        Me.GridColumn8.Name = "GridColumn8"
        '
        'GridColumn9
        '
        Me.GridColumn9.FieldName = "dol_code!"
        Me.GridColumn9.Name = "GridColumn9"
        '
        'GridColumn10
        '
        Me.GridColumn10.FieldName = "dol_code!Key"
        Me.GridColumn10.Name = "GridColumn10"
        '
        'GridColumn11
        '
        Me.GridColumn11.FieldName = "art_code!"
        Me.GridColumn11.Name = "GridColumn11"
        '
        'GridColumn12
        '
        Me.GridColumn12.FieldName = "art_code!Key"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 12
        '
        'GridColumnSite
        '
        Me.GridColumnSite.FieldName = "sit_code.sit_libelle"
        Me.GridColumnSite.Name = "GridColumnSite"
        Me.GridColumnSite.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnSite.Visible = True
        Me.GridColumnSite.VisibleIndex = 6
        '
        'coldol_poids
        '
        Me.coldol_poids.ColumnEdit = Me.RptDec3
        Me.coldol_poids.FieldName = "dol_poids"
        Me.coldol_poids.Name = "coldol_poids"
        Me.coldol_poids.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldol_poids.Visible = True
        Me.coldol_poids.VisibleIndex = 18
        '
        'GridColumn14
        '
        Me.GridColumn14.FieldName = "cli_code.cli_code"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 1
        '
        'GridColumn15
        '
        Me.GridColumn15.FieldName = "cli_code.cli_facintitule"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 2
        '
        'coldol_poidsInitial
        '
        Me.coldol_poidsInitial.ColumnEdit = Me.RptDec3
        Me.coldol_poidsInitial.FieldName = "dol_poidsInitial"
        Me.coldol_poidsInitial.Name = "coldol_poidsInitial"
        Me.coldol_poidsInitial.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldol_poidsInitial.Visible = True
        Me.coldol_poidsInitial.VisibleIndex = 17
        '
        'coldol_quantiteInitiale
        '
        Me.coldol_quantiteInitiale.ColumnEdit = Me.RptDec3
        Me.coldol_quantiteInitiale.FieldName = "dol_quantiteInitiale"
        Me.coldol_quantiteInitiale.Name = "coldol_quantiteInitiale"
        Me.coldol_quantiteInitiale.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.coldol_quantiteInitiale.Visible = True
        Me.coldol_quantiteInitiale.VisibleIndex = 14
        '
        'colztmp_poidsEcart
        '
        Me.colztmp_poidsEcart.ColumnEdit = Me.RptDec3
        Me.colztmp_poidsEcart.FieldName = "ztmp_poidsEcart"
        Me.colztmp_poidsEcart.Name = "colztmp_poidsEcart"
        Me.colztmp_poidsEcart.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colztmp_poidsEcart.Visible = True
        Me.colztmp_poidsEcart.VisibleIndex = 20
        '
        'colztmp_quantiteEcart
        '
        Me.colztmp_quantiteEcart.ColumnEdit = Me.RptDec3
        Me.colztmp_quantiteEcart.FieldName = "ztmp_quantiteEcart"
        Me.colztmp_quantiteEcart.Name = "colztmp_quantiteEcart"
        Me.colztmp_quantiteEcart.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colztmp_quantiteEcart.Visible = True
        Me.colztmp_quantiteEcart.VisibleIndex = 16
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Location = New System.Drawing.Point(587, 61)
        Me.ProgressBarControl1.MenuManager = Me.RibbonControl1
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Size = New System.Drawing.Size(397, 10)
        Me.ProgressBarControl1.StyleController = Me.LayoutControl1
        Me.ProgressBarControl1.TabIndex = 6
        '
        'SplComparer
        '
        Me.SplComparer.ImageOptions.SvgImage = CType(resources.GetObject("SplComparer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SplComparer.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplComparer.Location = New System.Drawing.Point(327, 45)
        Me.SplComparer.Name = "SplComparer"
        Me.SplComparer.Size = New System.Drawing.Size(73, 22)
        Me.SplComparer.StyleController = Me.LayoutControl1
        Me.SplComparer.TabIndex = 5
        Me.SplComparer.Text = "Comparer"
        '
        'LkpVersion
        '
        Me.LkpVersion.Location = New System.Drawing.Point(119, 45)
        Me.LkpVersion.MenuManager = Me.RibbonControl1
        Me.LkpVersion.Name = "LkpVersion"
        Me.LkpVersion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.LkpVersion.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("hie_date", "hie_date", 5, DevExpress.Utils.FormatType.DateTime, "G", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpVersion.Properties.DataSource = Me.XpCollHistoEntete
        Me.LkpVersion.Properties.DisplayFormat.FormatString = "G"
        Me.LkpVersion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.LkpVersion.Properties.DisplayMember = "hie_date"
        Me.LkpVersion.Properties.NullText = "-"
        Me.LkpVersion.Properties.ShowFooter = False
        Me.LkpVersion.Properties.ShowHeader = False
        Me.LkpVersion.Properties.ShowLines = False
        Me.LkpVersion.Properties.ValueMember = "hie_code"
        Me.LkpVersion.Size = New System.Drawing.Size(204, 20)
        Me.LkpVersion.StyleController = Me.LayoutControl1
        Me.LkpVersion.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1069, 534)
        Me.Root.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Comparaison de l'encours des commandes actuelles"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutCtrlProgress, Me.EmptySpaceItem2, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1049, 75)
        Me.LayoutControlGroup1.Text = "Comparaison de l'encours des commandes actuelles"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LkpVersion
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(303, 24)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(303, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Date à comparer"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.SplComparer
        Me.LayoutControlItem2.Location = New System.Drawing.Point(303, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(77, 26)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(77, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(77, 30)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutCtrlProgress
        '
        Me.LayoutCtrlProgress.Control = Me.ProgressBarControl1
        Me.LayoutCtrlProgress.Location = New System.Drawing.Point(563, 0)
        Me.LayoutCtrlProgress.Name = "LayoutCtrlProgress"
        Me.LayoutCtrlProgress.Size = New System.Drawing.Size(401, 30)
        Me.LayoutCtrlProgress.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutCtrlProgress.TextSize = New System.Drawing.Size(92, 13)
        Me.LayoutCtrlProgress.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(964, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(61, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ToggleSwitch1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(380, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(183, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.GridCtrlZtmp
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1049, 439)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Impression et export"
        '
        'BarSubParam
        '
        Me.BarSubParam.Caption = "Vues"
        Me.BarSubParam.Id = 17
        Me.BarSubParam.ImageOptions.SvgImage = CType(resources.GetObject("BarSubParam.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubParam.Name = "BarSubParam"
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("customerprofilereport", "image://svgimages/outlook inspired/customerprofilereport.svg")
        Me.SvgImageCollection1.Add("task", "image://svgimages/outlook inspired/task.svg")
        Me.SvgImageCollection1.Add("actions_addcircled", "image://svgimages/icon builder/actions_addcircled.svg")
        Me.SvgImageCollection1.Add("actions_edit", "image://svgimages/icon builder/actions_edit.svg")
        Me.SvgImageCollection1.Add("preview", "image://svgimages/reports/preview.svg")
        Me.SvgImageCollection1.Add("glyph_mail", "image://svgimages/outlook inspired/glyph_mail.svg")
        '
        'XRUHistoriqueCommandes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1069, 671)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "XRUHistoriqueCommandes"
        Me.Text = "Historique des commandes"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollHistoEntete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ToggleSwitch1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCtrlZtmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollZtmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewZtmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDec3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDec2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptMemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptMemoComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpVersion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlProgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnArrete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents XpCollHistoEntete As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LkpVersion As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplComparer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollZtmp As DevExpress.Xpo.XPCollection
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LayoutCtrlProgress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridCtrlZtmp As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewZtmp As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colztmp_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldot_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_piece As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_date As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_datelivraison As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_heurelivraison As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_commentaire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_nbrePersonne As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_adulte As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_enfant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_commentaireInterne As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_quantite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_quantiteArticle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_designation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_prixHT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_montantHT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_ordre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_commentaire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_niveaucomposant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_codeligne_compose As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colztmp_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colztmp_statut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colztmp_commentaire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptMemo As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents coldol_poids As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnExportXLS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToggleSwitch1 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents coldol_poidsInitial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_quantiteInitiale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptDec3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RptDec2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colztmp_poidsEcart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colztmp_quantiteEcart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptHour As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarSubParam As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents RptMemoComment As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents BarButtonPrepaHisto As DevExpress.XtraBars.BarButtonItem
End Class
