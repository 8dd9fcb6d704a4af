Partial Class XRUCommande
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUCommande))
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollCommande = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCtlCommande = New DevExpress.XtraGrid.GridControl()
        Me.GrvCommande = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldoe_piece = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_date = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_datelivraison = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_heurelivraison = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpTextEdit_heure = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.coldoe_montantHT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTxtMontant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.coldoe_cloture = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptChkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.coldoe_factureVente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCheckFacture = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.coldoe_estDocValide = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptChkValid = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.coldoe_estTransfertComptable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_statutenvoi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldot_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_site = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_statut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_dateAction = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSiteDemandeur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_refCdeWeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpStatut = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollStatut = New DevExpress.Xpo.XPCollection(Me.components)
        Me.coldoe_commentaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_commentairePrepa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_commentaireInterne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_montantTVA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_montantReelHT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_regle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptChkRegle = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.coldoe_WebPaiement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDateHeure = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.coldoe_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_WebTransporteur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_numPrepa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_actionSMS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_credit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.XpCollLigne = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpVwVisuCde = New DevExpress.Xpo.XPView(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnRecodifier = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubImpMult = New DevExpress.XtraBars.BarSubItem()
        Me.BarBtnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSms = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubEtiquette = New DevExpress.XtraBars.BarSubItem()
        Me.BarBtnCloture = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnRemiseDouchette = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubParam = New DevExpress.XtraBars.BarSubItem()
        Me.BarCheckAfficheAllCde = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarBtnAvoir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnTransfertCompta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemCmdWeb = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEditWeb = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarBtnPreparer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnDeverouiller = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSupFactureRecap = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGrpSms = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGpeCloture = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RptDateHeureLiv = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollCommande, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlCommande, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvCommande, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpTextEdit_heure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTxtMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptChkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCheckFacture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptChkValid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpStatut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollStatut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptChkRegle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDateHeure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDateHeure.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwVisuCde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDateHeureLiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDateHeureLiv.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollCommande
        '
        Me.XpCollCommande.ObjectType = GetType(ZenvaLin.ORDER.DOCENTETE)
        Me.XpCollCommande.Session = Me.UnitOfWork1
        '
        'GrdCtlCommande
        '
        Me.GrdCtlCommande.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlCommande.DataSource = Me.XpCollCommande
        Me.GrdCtlCommande.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlCommande.Location = New System.Drawing.Point(0, 96)
        Me.GrdCtlCommande.MainView = Me.GrvCommande
        Me.GrdCtlCommande.Name = "GrdCtlCommande"
        Me.GrdCtlCommande.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptChkEdit, Me.RpTextEdit_heure, Me.RptTxtMontant, Me.RptCheckFacture, Me.RptChkValid, Me.RptLkUpStatut, Me.RptChkRegle, Me.RptDateHeure, Me.RptDateHeureLiv})
        Me.GrdCtlCommande.Size = New System.Drawing.Size(1294, 412)
        Me.GrdCtlCommande.TabIndex = 3
        Me.GrdCtlCommande.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvCommande})
        '
        'GrvCommande
        '
        Me.GrvCommande.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldoe_piece, Me.coldoe_date, Me.GridColumn2, Me.GridColumn4, Me.GridColumn3, Me.GridColumn5, Me.GridColumn6, Me.coldoe_datelivraison, Me.coldoe_heurelivraison, Me.coldoe_montantHT, Me.coldoe_cloture, Me.coldoe_factureVente, Me.coldoe_estDocValide, Me.coldoe_estTransfertComptable, Me.coldoe_statutenvoi, Me.coldot_code, Me.coldoe_code, Me.GridColumn1, Me.coldoe_site, Me.coldoe_statut, Me.coldoe_dateAction, Me.colSiteDemandeur, Me.coldoe_refCdeWeb, Me.GridColumn7, Me.coldoe_commentaire, Me.coldoe_commentairePrepa, Me.coldoe_commentaireInterne, Me.coldoe_montantTVA, Me.coldoe_montantReelHT, Me.coldoe_regle, Me.coldoe_WebPaiement, Me.coldoe_dateModif, Me.coldoe_dateCreation, Me.coldoe_WebTransporteur, Me.coldoe_numPrepa, Me.coldoe_actionSMS, Me.coldoe_credit, Me.coldoe_user})
        Me.GrvCommande.CustomizationFormBounds = New System.Drawing.Rectangle(808, 419, 216, 187)
        Me.GrvCommande.GridControl = Me.GrdCtlCommande
        Me.GrvCommande.Name = "GrvCommande"
        Me.GrvCommande.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        '
        'coldoe_piece
        '
        Me.coldoe_piece.FieldName = "doe_piece"
        Me.coldoe_piece.Name = "coldoe_piece"
        Me.coldoe_piece.OptionsColumn.AllowEdit = False
        Me.coldoe_piece.OptionsColumn.AllowFocus = False
        Me.coldoe_piece.OptionsColumn.ReadOnly = True
        Me.coldoe_piece.Visible = True
        Me.coldoe_piece.VisibleIndex = 0
        Me.coldoe_piece.Width = 73
        '
        'coldoe_date
        '
        Me.coldoe_date.FieldName = "doe_date"
        Me.coldoe_date.Name = "coldoe_date"
        Me.coldoe_date.OptionsColumn.AllowEdit = False
        Me.coldoe_date.OptionsColumn.AllowFocus = False
        Me.coldoe_date.OptionsColumn.ReadOnly = True
        Me.coldoe_date.Visible = True
        Me.coldoe_date.VisibleIndex = 2
        Me.coldoe_date.Width = 71
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "doe_tiers.cli_facintitule"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Tag = "Nom"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 3
        Me.GridColumn2.Width = 92
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "doe_tiers.cli_faccodepostal"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Tag = "CP"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 4
        Me.GridColumn4.Width = 59
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "doe_tiers.cli_facville"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Tag = "Ville"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 5
        Me.GridColumn3.Width = 97
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "doe_tiers.cli_telephone"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 6
        Me.GridColumn5.Width = 89
        '
        'GridColumn6
        '
        Me.GridColumn6.FieldName = "doe_tiers.cli_portable"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 7
        Me.GridColumn6.Width = 87
        '
        'coldoe_datelivraison
        '
        Me.coldoe_datelivraison.FieldName = "doe_datelivraison"
        Me.coldoe_datelivraison.Name = "coldoe_datelivraison"
        Me.coldoe_datelivraison.OptionsColumn.AllowEdit = False
        Me.coldoe_datelivraison.OptionsColumn.AllowFocus = False
        Me.coldoe_datelivraison.OptionsColumn.ReadOnly = True
        Me.coldoe_datelivraison.Visible = True
        Me.coldoe_datelivraison.VisibleIndex = 8
        Me.coldoe_datelivraison.Width = 103
        '
        'coldoe_heurelivraison
        '
        Me.coldoe_heurelivraison.ColumnEdit = Me.RptDateHeureLiv
        Me.coldoe_heurelivraison.FieldName = "doe_heurelivraison"
        Me.coldoe_heurelivraison.Name = "coldoe_heurelivraison"
        Me.coldoe_heurelivraison.OptionsColumn.AllowEdit = False
        Me.coldoe_heurelivraison.OptionsColumn.AllowFocus = False
        Me.coldoe_heurelivraison.OptionsColumn.ReadOnly = True
        Me.coldoe_heurelivraison.Visible = True
        Me.coldoe_heurelivraison.VisibleIndex = 9
        Me.coldoe_heurelivraison.Width = 56
        '
        'RpTextEdit_heure
        '
        Me.RpTextEdit_heure.AutoHeight = False
        Me.RpTextEdit_heure.DisplayFormat.FormatString = "t"
        Me.RpTextEdit_heure.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RpTextEdit_heure.Name = "RpTextEdit_heure"
        '
        'coldoe_montantHT
        '
        Me.coldoe_montantHT.ColumnEdit = Me.RptTxtMontant
        Me.coldoe_montantHT.FieldName = "doe_montantHT"
        Me.coldoe_montantHT.Name = "coldoe_montantHT"
        Me.coldoe_montantHT.OptionsColumn.AllowEdit = False
        Me.coldoe_montantHT.OptionsColumn.AllowFocus = False
        Me.coldoe_montantHT.OptionsColumn.ReadOnly = True
        Me.coldoe_montantHT.Visible = True
        Me.coldoe_montantHT.VisibleIndex = 10
        '
        'RptTxtMontant
        '
        Me.RptTxtMontant.AutoHeight = False
        Me.RptTxtMontant.Mask.EditMask = "n2"
        Me.RptTxtMontant.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptTxtMontant.Mask.UseMaskAsDisplayFormat = True
        Me.RptTxtMontant.Name = "RptTxtMontant"
        '
        'coldoe_cloture
        '
        Me.coldoe_cloture.ColumnEdit = Me.RptChkEdit
        Me.coldoe_cloture.FieldName = "doe_cloture"
        Me.coldoe_cloture.Name = "coldoe_cloture"
        Me.coldoe_cloture.Visible = True
        Me.coldoe_cloture.VisibleIndex = 11
        Me.coldoe_cloture.Width = 85
        '
        'RptChkEdit
        '
        Me.RptChkEdit.AutoHeight = False
        Me.RptChkEdit.CheckBoxOptions.Style = CType(14, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.RptChkEdit.CheckStyle = CType(3, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RptChkEdit.DisplayValueChecked = "True"
        Me.RptChkEdit.DisplayValueUnchecked = "False"
        Me.RptChkEdit.Name = "RptChkEdit"
        '
        'coldoe_factureVente
        '
        Me.coldoe_factureVente.ColumnEdit = Me.RptCheckFacture
        Me.coldoe_factureVente.FieldName = "doe_factureVente"
        Me.coldoe_factureVente.Name = "coldoe_factureVente"
        Me.coldoe_factureVente.Visible = True
        Me.coldoe_factureVente.VisibleIndex = 12
        '
        'RptCheckFacture
        '
        Me.RptCheckFacture.AutoHeight = False
        Me.RptCheckFacture.CheckBoxOptions.Style = CType(14, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.RptCheckFacture.DisplayValueChecked = "True"
        Me.RptCheckFacture.DisplayValueUnchecked = "False"
        Me.RptCheckFacture.Name = "RptCheckFacture"
        '
        'coldoe_estDocValide
        '
        Me.coldoe_estDocValide.ColumnEdit = Me.RptChkValid
        Me.coldoe_estDocValide.FieldName = "doe_estDocValide"
        Me.coldoe_estDocValide.Name = "coldoe_estDocValide"
        Me.coldoe_estDocValide.OptionsColumn.AllowEdit = False
        Me.coldoe_estDocValide.OptionsColumn.AllowFocus = False
        Me.coldoe_estDocValide.OptionsColumn.ReadOnly = True
        Me.coldoe_estDocValide.OptionsColumn.TabStop = False
        Me.coldoe_estDocValide.Visible = True
        Me.coldoe_estDocValide.VisibleIndex = 13
        '
        'RptChkValid
        '
        Me.RptChkValid.AutoHeight = False
        Me.RptChkValid.CheckBoxOptions.Style = CType(6, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.RptChkValid.Name = "RptChkValid"
        '
        'coldoe_estTransfertComptable
        '
        Me.coldoe_estTransfertComptable.ColumnEdit = Me.RptChkEdit
        Me.coldoe_estTransfertComptable.FieldName = "doe_estTransfertComptable"
        Me.coldoe_estTransfertComptable.Name = "coldoe_estTransfertComptable"
        Me.coldoe_estTransfertComptable.OptionsColumn.AllowEdit = False
        Me.coldoe_estTransfertComptable.OptionsColumn.AllowFocus = False
        Me.coldoe_estTransfertComptable.OptionsColumn.ReadOnly = True
        Me.coldoe_estTransfertComptable.OptionsColumn.TabStop = False
        Me.coldoe_estTransfertComptable.Visible = True
        Me.coldoe_estTransfertComptable.VisibleIndex = 14
        '
        'coldoe_statutenvoi
        '
        Me.coldoe_statutenvoi.FieldName = "doe_statutenvoi"
        Me.coldoe_statutenvoi.Name = "coldoe_statutenvoi"
        Me.coldoe_statutenvoi.OptionsColumn.AllowEdit = False
        Me.coldoe_statutenvoi.OptionsColumn.AllowFocus = False
        Me.coldoe_statutenvoi.OptionsColumn.ReadOnly = True
        '
        'coldot_code
        '
        Me.coldot_code.FieldName = "dot_code"
        Me.coldot_code.Name = "coldot_code"
        Me.coldot_code.OptionsColumn.AllowEdit = False
        Me.coldot_code.OptionsColumn.AllowFocus = False
        Me.coldot_code.OptionsColumn.ReadOnly = True
        '
        'coldoe_code
        '
        Me.coldoe_code.FieldName = "doe_code"
        Me.coldoe_code.Name = "coldoe_code"
        Me.coldoe_code.OptionsColumn.AllowEdit = False
        Me.coldoe_code.OptionsColumn.AllowFocus = False
        Me.coldoe_code.OptionsColumn.ReadOnly = True
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "doe_tiers.cli_code"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        '
        'coldoe_site
        '
        Me.coldoe_site.FieldName = "doe_site.sit_libelle"
        Me.coldoe_site.Name = "coldoe_site"
        Me.coldoe_site.OptionsColumn.AllowEdit = False
        Me.coldoe_site.OptionsColumn.AllowFocus = False
        Me.coldoe_site.OptionsColumn.ReadOnly = True
        '
        'coldoe_statut
        '
        Me.coldoe_statut.FieldName = "doe_statut.dst_libelle"
        Me.coldoe_statut.Name = "coldoe_statut"
        Me.coldoe_statut.OptionsColumn.AllowEdit = False
        Me.coldoe_statut.OptionsColumn.AllowFocus = False
        Me.coldoe_statut.OptionsColumn.ReadOnly = True
        '
        'coldoe_dateAction
        '
        Me.coldoe_dateAction.FieldName = "doe_dateAction"
        Me.coldoe_dateAction.Name = "coldoe_dateAction"
        Me.coldoe_dateAction.OptionsColumn.AllowEdit = False
        Me.coldoe_dateAction.OptionsColumn.AllowFocus = False
        Me.coldoe_dateAction.OptionsColumn.ReadOnly = True
        '
        'colSiteDemandeur
        '
        Me.colSiteDemandeur.FieldName = "doe_siteDemandeur.sit_libelle"
        Me.colSiteDemandeur.Name = "colSiteDemandeur"
        Me.colSiteDemandeur.OptionsColumn.AllowEdit = False
        Me.colSiteDemandeur.OptionsColumn.AllowFocus = False
        Me.colSiteDemandeur.OptionsColumn.ReadOnly = True
        Me.colSiteDemandeur.OptionsColumn.ShowInCustomizationForm = False
        '
        'coldoe_refCdeWeb
        '
        Me.coldoe_refCdeWeb.FieldName = "doe_refCdeWeb"
        Me.coldoe_refCdeWeb.Name = "coldoe_refCdeWeb"
        Me.coldoe_refCdeWeb.OptionsColumn.AllowEdit = False
        Me.coldoe_refCdeWeb.OptionsColumn.AllowFocus = False
        Me.coldoe_refCdeWeb.OptionsColumn.ReadOnly = True
        Me.coldoe_refCdeWeb.OptionsColumn.TabStop = False
        Me.coldoe_refCdeWeb.Visible = True
        Me.coldoe_refCdeWeb.VisibleIndex = 1
        '
        'GridColumn7
        '
        Me.GridColumn7.ColumnEdit = Me.RptLkUpStatut
        Me.GridColumn7.FieldName = "doe_statut!Key"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        '
        'RptLkUpStatut
        '
        Me.RptLkUpStatut.AutoHeight = False
        Me.RptLkUpStatut.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpStatut.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("dst_libelle", "Statut", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.Default)})
        Me.RptLkUpStatut.DataSource = Me.XpCollStatut
        Me.RptLkUpStatut.DisplayMember = "dst_libelle"
        Me.RptLkUpStatut.Name = "RptLkUpStatut"
        Me.RptLkUpStatut.NullText = "-"
        Me.RptLkUpStatut.ValueMember = "dst_code"
        '
        'XpCollStatut
        '
        Me.XpCollStatut.ObjectType = GetType(ZenvaLin.ORDER.DOCSTATUT)
        Me.XpCollStatut.Session = Me.UnitOfWork1
        '
        'coldoe_commentaire
        '
        Me.coldoe_commentaire.FieldName = "doe_commentaire"
        Me.coldoe_commentaire.Name = "coldoe_commentaire"
        '
        'coldoe_commentairePrepa
        '
        Me.coldoe_commentairePrepa.FieldName = "doe_commentairePrepa"
        Me.coldoe_commentairePrepa.Name = "coldoe_commentairePrepa"
        Me.coldoe_commentairePrepa.Width = 64
        '
        'coldoe_commentaireInterne
        '
        Me.coldoe_commentaireInterne.FieldName = "doe_commentaireInterne"
        Me.coldoe_commentaireInterne.Name = "coldoe_commentaireInterne"
        '
        'coldoe_montantTVA
        '
        Me.coldoe_montantTVA.FieldName = "doe_montantTVA"
        Me.coldoe_montantTVA.Name = "coldoe_montantTVA"
        '
        'coldoe_montantReelHT
        '
        Me.coldoe_montantReelHT.FieldName = "doe_montantReelHT"
        Me.coldoe_montantReelHT.Name = "coldoe_montantReelHT"
        '
        'coldoe_regle
        '
        Me.coldoe_regle.ColumnEdit = Me.RptChkRegle
        Me.coldoe_regle.FieldName = "doe_regle"
        Me.coldoe_regle.Name = "coldoe_regle"
        '
        'RptChkRegle
        '
        Me.RptChkRegle.AutoHeight = False
        Me.RptChkRegle.CheckBoxOptions.Style = CType(14, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.RptChkRegle.Name = "RptChkRegle"
        '
        'coldoe_WebPaiement
        '
        Me.coldoe_WebPaiement.FieldName = "doe_WebPaiement"
        Me.coldoe_WebPaiement.Name = "coldoe_WebPaiement"
        '
        'coldoe_dateModif
        '
        Me.coldoe_dateModif.ColumnEdit = Me.RptDateHeure
        Me.coldoe_dateModif.FieldName = "doe_dateModif"
        Me.coldoe_dateModif.Name = "coldoe_dateModif"
        '
        'RptDateHeure
        '
        Me.RptDateHeure.AutoHeight = False
        Me.RptDateHeure.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDateHeure.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDateHeure.Mask.EditMask = "g"
        Me.RptDateHeure.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.RptDateHeure.Mask.UseMaskAsDisplayFormat = True
        Me.RptDateHeure.Name = "RptDateHeure"
        '
        'coldoe_dateCreation
        '
        Me.coldoe_dateCreation.ColumnEdit = Me.RptDateHeure
        Me.coldoe_dateCreation.FieldName = "doe_dateCreation"
        Me.coldoe_dateCreation.Name = "coldoe_dateCreation"
        '
        'coldoe_WebTransporteur
        '
        Me.coldoe_WebTransporteur.FieldName = "doe_WebTransporteur"
        Me.coldoe_WebTransporteur.Name = "coldoe_WebTransporteur"
        '
        'coldoe_numPrepa
        '
        Me.coldoe_numPrepa.FieldName = "doe_numPrepa"
        Me.coldoe_numPrepa.MinWidth = 21
        Me.coldoe_numPrepa.Name = "coldoe_numPrepa"
        Me.coldoe_numPrepa.Width = 81
        '
        'coldoe_actionSMS
        '
        Me.coldoe_actionSMS.FieldName = "doe_actionSMS"
        Me.coldoe_actionSMS.MinWidth = 21
        Me.coldoe_actionSMS.Name = "coldoe_actionSMS"
        Me.coldoe_actionSMS.Width = 81
        '
        'coldoe_credit
        '
        Me.coldoe_credit.FieldName = "doe_credit"
        Me.coldoe_credit.Name = "coldoe_credit"
        Me.coldoe_credit.Width = 64
        '
        'coldoe_user
        '
        Me.coldoe_user.FieldName = "doe_user"
        Me.coldoe_user.Name = "coldoe_user"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'XpCollLigne
        '
        Me.XpCollLigne.CriteriaString = "[dol_code] = -1"
        Me.XpCollLigne.Session = Me.UnitOfWork1
        '
        'XpVwVisuCde
        '
        Me.XpVwVisuCde.CriteriaString = "[doe_code] = -1"
        Me.XpVwVisuCde.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("Commande", DevExpress.Xpo.SortDirection.Descending, "[doe_piece]", False, True), New DevExpress.Xpo.ViewProperty("Type", DevExpress.Xpo.SortDirection.None, "[dot_code]", False, True), New DevExpress.Xpo.ViewProperty("doe_piece", DevExpress.Xpo.SortDirection.None, "[doe_piece]", False, True)})
        Me.XpVwVisuCde.Session = Me.UnitOfWork1
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnAjouter, Me.BarBtnSupprimer, Me.BarBtnRecodifier, Me.BarBtnFermer, Me.BarSubImpMult, Me.BarBtnExport, Me.BarBtnSms, Me.BarSubEtiquette, Me.BarBtnCloture, Me.BarBtnRemiseDouchette, Me.BarSubParam, Me.BarCheckAfficheAllCde, Me.BarBtnAvoir, Me.BarBtnTransfertCompta, Me.BarEditItemCmdWeb, Me.BarBtnPreparer, Me.BarBtnDeverouiller, Me.BarSupFactureRecap})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 30
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEditWeb})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1294, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnAjouter
        '
        Me.BarBtnAjouter.Caption = "Ajouter"
        Me.BarBtnAjouter.Id = 1
        Me.BarBtnAjouter.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnAjouter.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnAjouter.Name = "BarBtnAjouter"
        '
        'BarBtnSupprimer
        '
        Me.BarBtnSupprimer.Caption = "Supprimer"
        Me.BarBtnSupprimer.Id = 2
        Me.BarBtnSupprimer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnSupprimer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnSupprimer.Name = "BarBtnSupprimer"
        '
        'BarBtnRecodifier
        '
        Me.BarBtnRecodifier.Caption = "Recodifier"
        Me.BarBtnRecodifier.Id = 4
        Me.BarBtnRecodifier.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnRecodifier.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnRecodifier.Name = "BarBtnRecodifier"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 7
        Me.BarBtnFermer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnFermer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarSubImpMult
        '
        Me.BarSubImpMult.Caption = "Imp. Multi"
        Me.BarSubImpMult.Id = 8
        Me.BarSubImpMult.ImageOptions.SvgImage = CType(resources.GetObject("BarSubImpMult.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubImpMult.Name = "BarSubImpMult"
        '
        'BarBtnExport
        '
        Me.BarBtnExport.Caption = "Export Excel"
        Me.BarBtnExport.Id = 11
        Me.BarBtnExport.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnExport.Name = "BarBtnExport"
        '
        'BarBtnSms
        '
        Me.BarBtnSms.Caption = "SMS"
        Me.BarBtnSms.Id = 12
        Me.BarBtnSms.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnSms.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnSms.Name = "BarBtnSms"
        '
        'BarSubEtiquette
        '
        Me.BarSubEtiquette.Caption = "Etiquettes"
        Me.BarSubEtiquette.Id = 13
        Me.BarSubEtiquette.ImageOptions.SvgImage = CType(resources.GetObject("BarSubEtiquette.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubEtiquette.Name = "BarSubEtiquette"
        '
        'BarBtnCloture
        '
        Me.BarBtnCloture.Caption = "Clôturer"
        Me.BarBtnCloture.Id = 14
        Me.BarBtnCloture.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnCloture.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnCloture.Name = "BarBtnCloture"
        Me.BarBtnCloture.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarBtnRemiseDouchette
        '
        Me.BarBtnRemiseDouchette.Caption = "Remise commande"
        Me.BarBtnRemiseDouchette.Id = 15
        Me.BarBtnRemiseDouchette.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnRemiseDouchette.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnRemiseDouchette.Name = "BarBtnRemiseDouchette"
        Me.BarBtnRemiseDouchette.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarSubParam
        '
        Me.BarSubParam.Caption = "Vues"
        Me.BarSubParam.Id = 17
        Me.BarSubParam.ImageOptions.SvgImage = CType(resources.GetObject("BarSubParam.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubParam.Name = "BarSubParam"
        '
        'BarCheckAfficheAllCde
        '
        Me.BarCheckAfficheAllCde.Caption = "Les commandes en-cours"
        Me.BarCheckAfficheAllCde.Edit = Me.RepositoryItemCheckEdit1
        Me.BarCheckAfficheAllCde.Id = 19
        Me.BarCheckAfficheAllCde.Name = "BarCheckAfficheAllCde"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckBoxOptions.Style = CType(14, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'BarBtnAvoir
        '
        Me.BarBtnAvoir.Caption = "Générer un Avoir"
        Me.BarBtnAvoir.Id = 21
        Me.BarBtnAvoir.ImageOptions.SvgImage = My.Resources.Resources.Factur_xmdi
        Me.BarBtnAvoir.Name = "BarBtnAvoir"
        Me.BarBtnAvoir.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarBtnTransfertCompta
        '
        Me.BarBtnTransfertCompta.Caption = "Transfert comptable"
        Me.BarBtnTransfertCompta.Id = 22
        Me.BarBtnTransfertCompta.ImageOptions.SvgImage = My.Resources.Resources.horizontalmode
        Me.BarBtnTransfertCompta.Name = "BarBtnTransfertCompta"
        Me.BarBtnTransfertCompta.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarEditItemCmdWeb
        '
        Me.BarEditItemCmdWeb.Caption = "Uniquement Web"
        Me.BarEditItemCmdWeb.Edit = Me.RepositoryItemCheckEditWeb
        Me.BarEditItemCmdWeb.Id = 25
        Me.BarEditItemCmdWeb.Name = "BarEditItemCmdWeb"
        '
        'RepositoryItemCheckEditWeb
        '
        Me.RepositoryItemCheckEditWeb.AutoHeight = False
        Me.RepositoryItemCheckEditWeb.CheckBoxOptions.Style = CType(14, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.RepositoryItemCheckEditWeb.Name = "RepositoryItemCheckEditWeb"
        '
        'BarBtnPreparer
        '
        Me.BarBtnPreparer.Caption = "Préparer"
        Me.BarBtnPreparer.Id = 26
        Me.BarBtnPreparer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnPreparer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnPreparer.Name = "BarBtnPreparer"
        Me.BarBtnPreparer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarBtnDeverouiller
        '
        Me.BarBtnDeverouiller.Caption = "Déver. le transfert compt"
        Me.BarBtnDeverouiller.Id = 27
        Me.BarBtnDeverouiller.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnDeverouiller.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnDeverouiller.Name = "BarBtnDeverouiller"
        Me.BarBtnDeverouiller.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSupFactureRecap
        '
        Me.BarSupFactureRecap.Caption = "Récap. Factures"
        Me.BarSupFactureRecap.Id = 28
        Me.BarSupFactureRecap.ImageOptions.SvgImage = CType(resources.GetObject("BarSupFactureRecap.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSupFactureRecap.Name = "BarSupFactureRecap"
        Me.BarSupFactureRecap.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonGrpSms, Me.RibbonPageGroup2, Me.RibbonPageGroup6, Me.RibbonPageGroup3, Me.RibbonGpeCloture})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAjouter)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnSupprimer)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAvoir)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnCloture)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnRemiseDouchette)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnTransfertCompta)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnPreparer)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnDeverouiller)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonGrpSms
        '
        Me.RibbonGrpSms.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonGrpSms.ItemLinks.Add(Me.BarBtnSms)
        Me.RibbonGrpSms.Name = "RibbonGrpSms"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnRecodifier)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarSupFactureRecap)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarSubImpMult)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarSubEtiquette)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnExport)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Impression et export"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarSubParam)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Paramétrages"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        '
        'RibbonGpeCloture
        '
        Me.RibbonGpeCloture.AllowTextClipping = False
        Me.RibbonGpeCloture.ItemLinks.Add(Me.BarCheckAfficheAllCde)
        Me.RibbonGpeCloture.ItemLinks.Add(Me.BarEditItemCmdWeb)
        Me.RibbonGpeCloture.Name = "RibbonGpeCloture"
        Me.RibbonGpeCloture.Text = "Options"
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
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 508)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1294, 38)
        Me.PanelControl1.TabIndex = 4
        Me.PanelControl1.Visible = False
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "Les commandes en-cours"
        Me.BarEditItem1.Edit = Me.RepositoryItemCheckEdit1
        Me.BarEditItem1.Id = 19
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RptDateHeureLiv
        '
        Me.RptDateHeureLiv.AutoHeight = False
        Me.RptDateHeureLiv.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDateHeureLiv.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.RptDateHeureLiv.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDateHeureLiv.Mask.EditMask = "t"
        Me.RptDateHeureLiv.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.RptDateHeureLiv.Mask.UseMaskAsDisplayFormat = True
        Me.RptDateHeureLiv.Name = "RptDateHeureLiv"
        '
        'XRUCommande
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1294, 546)
        Me.Controls.Add(Me.GrdCtlCommande)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUCommande"
        Me.Text = "Commandes"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollCommande, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlCommande, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvCommande, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpTextEdit_heure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTxtMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptChkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheckFacture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptChkValid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpStatut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollStatut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptChkRegle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDateHeure.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDateHeure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVwVisuCde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDateHeureLiv.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDateHeureLiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
