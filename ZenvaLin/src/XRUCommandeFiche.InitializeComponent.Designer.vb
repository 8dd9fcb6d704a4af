Partial Class XRUCommandeFiche
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.coldol_qtepoids = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptPoids = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GrdCtlLigne = New DevExpress.XtraGrid.GridControl()
        Me.XpCollLigne = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvLigne = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colart_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptGridLkUpArt = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.XpCollArticle = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldol_designation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.allergene = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCheckAllergene = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.coldol_commentaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTxtCommentaire = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.coldol_qtePortion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_quantite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_equivalentPoidsUnitaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdTypeARticle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.prixAchat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptMoney = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.MontantAchat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_prixHT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_montantHT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_piece = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_quantitesigne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_poidssigne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_codebarre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_ordre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_quantiteArticle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_imprimer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_niveaucomposant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_montantTVA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_tauxtva = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_montantReelHT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_compteArticle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colatd_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpAttributDetail = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollAttributDetail = New DevExpress.Xpo.XPCollection(Me.components)
        Me.coldol_pcb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Rptdec2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.coldol_totalColis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpArticle = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RptLkpCarac = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCaracteristiques = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RptInteger = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.XpCollCommande = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.LkpSiteAchat = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollSite = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Spl_Commentaire = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_LoupeClient = New DevExpress.XtraEditors.SimpleButton()
        Me.SplAjoutClient = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtPortable = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTel = New DevExpress.XtraEditors.TextEdit()
        Me.TxtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.LkpArticle = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollArt2 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LkpSsFam = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollSousFam = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LkpFamille = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollFamille = New DevExpress.Xpo.XPCollection(Me.components)
        Me.SplAjoutArticle = New DevExpress.XtraEditors.SimpleButton()
        Me.TimeHeureLivraison = New DevExpress.XtraEditors.TimeEdit()
        Me.dot_codeSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.doe_codeEDITextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_statutenvoiSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.doe_infopiedTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_codeSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.doe_dateDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.doe_datelivraisonDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.LkpClient = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollClient = New DevExpress.Xpo.XPCollection(Me.components)
        Me.doe_clotureCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.LkpLivraison = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpVwLiv = New DevExpress.Xpo.XPView(Me.components)
        Me.LkpSite = New DevExpress.XtraEditors.LookUpEdit()
        Me.doe_livreurTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_vehiculeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_regleCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.doe_creditCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.doe_nbrePersonneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_adulteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_heureEnlevementDateEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.doe_debutReceptionDateEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.doe_departDateEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.doe_commentaireTextEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.doe_commentaireInterneMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.doe_dateActionDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.doe_pieceTextEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.doe_enfantTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnAnnuler = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubTicket = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubImprimer = New DevExpress.XtraBars.BarSubItem()
        Me.BarBtnAjoutAllArt = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnValidDef = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnEcheancier = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnTransfert = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnAjoutArtFourn = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnEnvoiFournisseur = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnDupliquer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonGrpAction = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGpeExport = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGrpImpression = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGrpFermer = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGrpEcheancier = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.doe_nbEtiquetteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_prestaExterieurCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.doe_refCdeWebTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_WebTransporteurTextEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.doe_WebPaiementTextEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.CmbVendeur = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ItemFordot_code = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_codeEDI = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_statutenvoi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_infopied = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GroupRechArt = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutCtrlLkpFamille = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlSplAjoutArt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrl_LkpSsFamille = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrl_LkpArticle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GroupInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroupPied = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup_Info = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordoe_piece = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_dateAction = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_date = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_datelivraison = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_nbrePersonne = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlStatut = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutCtrlHeure = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_adulte = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_enfant = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemFordoe_cloture = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_regle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_credit = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_PreneurCde = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_nbEtiquette = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlSite = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemFordoe_prestaExterieur = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.OngletLivraison = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordoe_livreur = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_vehicule = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_heureEnlevement = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_debutReception = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_depart = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroupWEB = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordoe_refCdeWeb = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_WebPaiement = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_WebTransporteur = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupCommentaire = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordoe_commentaire = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_commentaireInterne = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupClient = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlClient = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlBoutonAjoutClient = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlSplCommentaire = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlLivraison = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_code = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutCtrSiteAchat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGrille = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XpVwUser = New DevExpress.Xpo.XPView(Me.components)
        Me.XpCollArtCompo = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpCollArtCompo1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpCollLigne1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpVwVisuCde = New DevExpress.Xpo.XPView(Me.components)
        Me.XpCollStatut = New DevExpress.Xpo.XPCollection(Me.components)
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.coldol_parCbPortion = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RptPoids, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptGridLkUpArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCheckAllergene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTxtCommentaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpAttributDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollAttributDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rptdec2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpCarac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptInteger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollCommande, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.LkpSiteAchat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPortable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpArticle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollArt2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpSsFam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSousFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpFamille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeHeureLivraison.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dot_codeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_codeEDITextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_statutenvoiSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_infopiedTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_codeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_dateDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_dateDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_datelivraisonDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_datelivraisonDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_clotureCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpLivraison.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwLiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpSite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_livreurTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_vehiculeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_regleCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_creditCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_nbrePersonneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_adulteTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_heureEnlevementDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_debutReceptionDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_departDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_commentaireTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_commentaireInterneMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_dateActionDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_dateActionDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_pieceTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_enfantTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_nbEtiquetteTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_prestaExterieurCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_refCdeWebTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_WebTransporteurTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_WebPaiementTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbVendeur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordot_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_codeEDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_statutenvoi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_infopied, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupRechArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlLkpFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlSplAjoutArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrl_LkpSsFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrl_LkpArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroupPied, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_piece, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_dateAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_date, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_datelivraison, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_nbrePersonne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlStatut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlHeure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_adulte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_enfant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_cloture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_regle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_credit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_PreneurCde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_nbEtiquette, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_prestaExterieur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OngletLivraison, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_livreur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_vehicule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_heureEnlevement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_debutReception, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_depart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupWEB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_refCdeWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_WebPaiement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_WebTransporteur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCommentaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_commentaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_commentaireInterne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlBoutonAjoutClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlSplCommentaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlLivraison, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrSiteAchat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollArtCompo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollArtCompo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLigne1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwVisuCde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollStatut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'coldol_qtepoids
        '
        Me.coldol_qtepoids.ColumnEdit = Me.RptPoids
        Me.coldol_qtepoids.FieldName = "dol_qtepoids"
        Me.coldol_qtepoids.Name = "coldol_qtepoids"
        Me.coldol_qtepoids.Visible = True
        Me.coldol_qtepoids.VisibleIndex = 5
        Me.coldol_qtepoids.Width = 68
        '
        'RptPoids
        '
        Me.RptPoids.AutoHeight = False
        Me.RptPoids.DisplayFormat.FormatString = "n3"
        Me.RptPoids.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RptPoids.EditFormat.FormatString = "n3"
        Me.RptPoids.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RptPoids.Name = "RptPoids"
        '
        'GrdCtlLigne
        '
        Me.GrdCtlLigne.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlLigne.DataSource = Me.XpCollLigne
        Me.GrdCtlLigne.Location = New System.Drawing.Point(12, 353)
        Me.GrdCtlLigne.MainView = Me.GrvLigne
        Me.GrdCtlLigne.Name = "GrdCtlLigne"
        Me.GrdCtlLigne.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkpArticle, Me.RptLkpCarac, Me.RptMoney, Me.RptInteger, Me.RptTxtCommentaire, Me.RptPoids, Me.RptCheckAllergene, Me.RptGridLkUpArt, Me.RptLkpAttributDetail, Me.Rptdec2})
        Me.GrdCtlLigne.Size = New System.Drawing.Size(1205, 210)
        Me.GrdCtlLigne.TabIndex = 0
        Me.GrdCtlLigne.ToolTipController = Me.ToolTipController1
        Me.GrdCtlLigne.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvLigne})
        '
        'XpCollLigne
        '
        Me.XpCollLigne.CriteriaString = "[dol_code] = -1"
        Me.XpCollLigne.ObjectType = GetType(ZenvaLin.ORDER.DOCLIGNE)
        Me.XpCollLigne.SelectDeleted = True
        Me.XpCollLigne.Session = Me.UnitOfWork1
        '
        'GrvLigne
        '
        Me.GrvLigne.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GrvLigne.Appearance.FocusedRow.Options.UseFont = True
        Me.GrvLigne.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GrvLigne.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colart_code, Me.coldol_designation, Me.allergene, Me.coldol_commentaire, Me.coldol_qtePortion, Me.coldol_parCbPortion, Me.coldol_quantite, Me.coldol_equivalentPoidsUnitaire, Me.coldol_qtepoids, Me.GrdTypeARticle, Me.GrdColumn, Me.prixAchat, Me.MontantAchat, Me.coldol_prixHT, Me.coldol_montantHT, Me.coldol_code, Me.GridColumn2, Me.coldoe_type, Me.coldoe_piece, Me.coldol_quantitesigne, Me.coldol_poidssigne, Me.coldol_codebarre, Me.coldol_ordre, Me.coldol_quantiteArticle, Me.coldol_imprimer, Me.coldol_niveaucomposant, Me.GridColumn3, Me.coldol_montantTVA, Me.coldol_tauxtva, Me.coldol_montantReelHT, Me.coldol_compteArticle, Me.colatd_code, Me.coldol_pcb, Me.coldol_totalColis})
        Me.GrvLigne.CustomizationFormBounds = New System.Drawing.Rectangle(770, 195, 216, 478)
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.MistyRose
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.Column = Me.coldol_qtepoids
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition2.Expression = "[art_code.art_type]<>'POIDS'"
        Me.GrvLigne.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition2})
        Me.GrvLigne.GridControl = Me.GrdCtlLigne
        Me.GrvLigne.Name = "GrvLigne"
        Me.GrvLigne.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        Me.GrvLigne.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.allergene, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colart_code
        '
        Me.colart_code.ColumnEdit = Me.RptGridLkUpArt
        Me.colart_code.FieldName = "art_code!Key"
        Me.colart_code.Name = "colart_code"
        Me.colart_code.Tag = "Article"
        Me.colart_code.Visible = True
        Me.colart_code.VisibleIndex = 0
        Me.colart_code.Width = 154
        '
        'RptGridLkUpArt
        '
        Me.RptGridLkUpArt.AutoHeight = False
        Me.RptGridLkUpArt.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptGridLkUpArt.DataSource = Me.XpCollArticle
        Me.RptGridLkUpArt.DisplayMember = "art_libelle"
        Me.RptGridLkUpArt.Name = "RptGridLkUpArt"
        Me.RptGridLkUpArt.NullText = "-"
        Me.RptGridLkUpArt.PopupFormSize = New System.Drawing.Size(450, 0)
        Me.RptGridLkUpArt.PopupView = Me.RepositoryItemGridLookUpEdit1View
        Me.RptGridLkUpArt.ValueMember = "art_code"
        '
        'XpCollArticle
        '
        Me.XpCollArticle.CriteriaString = "[art_isSupp] = False"
        Me.XpCollArticle.DisplayableProperties = "This;art_code;art_libelle;art_type;art_prixVente"
        Me.XpCollArticle.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
        Me.XpCollArticle.Session = Me.UnitOfWork1
        Me.XpCollArticle.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[art_libelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'coldol_designation
        '
        Me.coldol_designation.FieldName = "dol_designation"
        Me.coldol_designation.Name = "coldol_designation"
        Me.coldol_designation.Width = 217
        '
        'allergene
        '
        Me.allergene.Caption = "Allergène"
        Me.allergene.ColumnEdit = Me.RptCheckAllergene
        Me.allergene.FieldName = "art_code.art_estAllergene"
        Me.allergene.Name = "allergene"
        Me.allergene.OptionsColumn.AllowEdit = False
        Me.allergene.OptionsColumn.AllowFocus = False
        Me.allergene.OptionsColumn.ReadOnly = True
        Me.allergene.OptionsColumn.TabStop = False
        Me.allergene.Visible = True
        Me.allergene.VisibleIndex = 12
        Me.allergene.Width = 72
        '
        'RptCheckAllergene
        '
        Me.RptCheckAllergene.AutoHeight = False
        Me.RptCheckAllergene.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.RptCheckAllergene.ImageOptions.ImageChecked = My.Resources.Resources.Fruits_Vegetables_icon__1_
        Me.RptCheckAllergene.Name = "RptCheckAllergene"
        '
        'coldol_commentaire
        '
        Me.coldol_commentaire.ColumnEdit = Me.RptTxtCommentaire
        Me.coldol_commentaire.FieldName = "dol_commentaire"
        Me.coldol_commentaire.Name = "coldol_commentaire"
        Me.coldol_commentaire.Visible = True
        Me.coldol_commentaire.VisibleIndex = 2
        Me.coldol_commentaire.Width = 143
        '
        'RptTxtCommentaire
        '
        Me.RptTxtCommentaire.AutoHeight = False
        Me.RptTxtCommentaire.MaxLength = 30
        Me.RptTxtCommentaire.Name = "RptTxtCommentaire"
        '
        'coldol_qtePortion
        '
        Me.coldol_qtePortion.FieldName = "dol_qtePortion"
        Me.coldol_qtePortion.Name = "coldol_qtePortion"
        '
        'coldol_quantite
        '
        Me.coldol_quantite.FieldName = "dol_quantite"
        Me.coldol_quantite.Name = "coldol_quantite"
        Me.coldol_quantite.Visible = True
        Me.coldol_quantite.VisibleIndex = 3
        Me.coldol_quantite.Width = 58
        '
        'coldol_equivalentPoidsUnitaire
        '
        Me.coldol_equivalentPoidsUnitaire.FieldName = "dol_equivalentPoidsUnitaire"
        Me.coldol_equivalentPoidsUnitaire.Name = "coldol_equivalentPoidsUnitaire"
        Me.coldol_equivalentPoidsUnitaire.Visible = True
        Me.coldol_equivalentPoidsUnitaire.VisibleIndex = 4
        Me.coldol_equivalentPoidsUnitaire.Width = 65
        '
        'GrdTypeARticle
        '
        Me.GrdTypeARticle.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdTypeARticle.AppearanceCell.Options.UseBackColor = True
        Me.GrdTypeARticle.Caption = "Type article"
        Me.GrdTypeARticle.FieldName = "art_code.art_type"
        Me.GrdTypeARticle.Name = "GrdTypeARticle"
        Me.GrdTypeARticle.OptionsColumn.AllowFocus = False
        Me.GrdTypeARticle.OptionsColumn.ReadOnly = True
        Me.GrdTypeARticle.Visible = True
        Me.GrdTypeARticle.VisibleIndex = 6
        '
        'GrdColumn
        '
        Me.GrdColumn.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdColumn.AppearanceCell.Options.UseBackColor = True
        Me.GrdColumn.Caption = "Unité"
        Me.GrdColumn.FieldName = "art_code.art_unite.aru_libelle"
        Me.GrdColumn.Name = "GrdColumn"
        Me.GrdColumn.OptionsColumn.AllowFocus = False
        Me.GrdColumn.Visible = True
        Me.GrdColumn.VisibleIndex = 7
        Me.GrdColumn.Width = 72
        '
        'prixAchat
        '
        Me.prixAchat.Caption = "prixAchat"
        Me.prixAchat.ColumnEdit = Me.RptMoney
        Me.prixAchat.FieldName = "art_code.art_prixAchat"
        Me.prixAchat.Name = "prixAchat"
        Me.prixAchat.Visible = True
        Me.prixAchat.VisibleIndex = 8
        Me.prixAchat.Width = 69
        '
        'RptMoney
        '
        Me.RptMoney.AutoHeight = False
        Me.RptMoney.EditFormat.FormatString = "n2"
        Me.RptMoney.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RptMoney.Mask.EditMask = "n2"
        Me.RptMoney.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptMoney.Mask.UseMaskAsDisplayFormat = True
        Me.RptMoney.Name = "RptMoney"
        '
        'MontantAchat
        '
        Me.MontantAchat.Caption = "Montant Achat"
        Me.MontantAchat.ColumnEdit = Me.RptMoney
        Me.MontantAchat.FieldName = "MontantAchat"
        Me.MontantAchat.Name = "MontantAchat"
        Me.MontantAchat.UnboundExpression = "[art_code.art_prixAchat] * [dol_quantite]"
        Me.MontantAchat.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.MontantAchat.Visible = True
        Me.MontantAchat.VisibleIndex = 9
        Me.MontantAchat.Width = 74
        '
        'coldol_prixHT
        '
        Me.coldol_prixHT.ColumnEdit = Me.RptMoney
        Me.coldol_prixHT.FieldName = "dol_prixHT"
        Me.coldol_prixHT.Name = "coldol_prixHT"
        Me.coldol_prixHT.Visible = True
        Me.coldol_prixHT.VisibleIndex = 10
        Me.coldol_prixHT.Width = 74
        '
        'coldol_montantHT
        '
        Me.coldol_montantHT.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.coldol_montantHT.AppearanceCell.Options.UseBackColor = True
        Me.coldol_montantHT.ColumnEdit = Me.RptMoney
        Me.coldol_montantHT.FieldName = "dol_montantHT"
        Me.coldol_montantHT.Name = "coldol_montantHT"
        Me.coldol_montantHT.OptionsColumn.AllowFocus = False
        Me.coldol_montantHT.OptionsColumn.ReadOnly = True
        Me.coldol_montantHT.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "dol_montantHT", "{0:n2}")})
        Me.coldol_montantHT.Visible = True
        Me.coldol_montantHT.VisibleIndex = 11
        '
        'coldol_code
        '
        Me.coldol_code.FieldName = "dol_code"
        Me.coldol_code.Name = "coldol_code"
        Me.coldol_code.OptionsColumn.ReadOnly = True
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "doe_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'coldoe_type
        '
        Me.coldoe_type.FieldName = "doe_type"
        Me.coldoe_type.Name = "coldoe_type"
        '
        'coldoe_piece
        '
        Me.coldoe_piece.FieldName = "doe_piece"
        Me.coldoe_piece.Name = "coldoe_piece"
        '
        'coldol_quantitesigne
        '
        Me.coldol_quantitesigne.FieldName = "dol_quantitesigne"
        Me.coldol_quantitesigne.Name = "coldol_quantitesigne"
        '
        'coldol_poidssigne
        '
        Me.coldol_poidssigne.FieldName = "dol_poidssigne"
        Me.coldol_poidssigne.Name = "coldol_poidssigne"
        '
        'coldol_codebarre
        '
        Me.coldol_codebarre.FieldName = "dol_codebarre"
        Me.coldol_codebarre.Name = "coldol_codebarre"
        '
        'coldol_ordre
        '
        Me.coldol_ordre.FieldName = "dol_ordre"
        Me.coldol_ordre.Name = "coldol_ordre"
        Me.coldol_ordre.Width = 147
        '
        'coldol_quantiteArticle
        '
        Me.coldol_quantiteArticle.FieldName = "dol_quantiteArticle"
        Me.coldol_quantiteArticle.Name = "coldol_quantiteArticle"
        '
        'coldol_imprimer
        '
        Me.coldol_imprimer.FieldName = "dol_imprimer"
        Me.coldol_imprimer.Name = "coldol_imprimer"
        Me.coldol_imprimer.OptionsColumn.AllowEdit = False
        '
        'coldol_niveaucomposant
        '
        Me.coldol_niveaucomposant.FieldName = "dol_niveaucomposant"
        Me.coldol_niveaucomposant.Name = "coldol_niveaucomposant"
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "art_code.art_libelle"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'coldol_montantTVA
        '
        Me.coldol_montantTVA.FieldName = "dol_montantTVA"
        Me.coldol_montantTVA.Name = "coldol_montantTVA"
        '
        'coldol_tauxtva
        '
        Me.coldol_tauxtva.FieldName = "dol_tauxtva"
        Me.coldol_tauxtva.Name = "coldol_tauxtva"
        '
        'coldol_montantReelHT
        '
        Me.coldol_montantReelHT.FieldName = "dol_montantReelHT"
        Me.coldol_montantReelHT.Name = "coldol_montantReelHT"
        '
        'coldol_compteArticle
        '
        Me.coldol_compteArticle.FieldName = "dol_compteArticle"
        Me.coldol_compteArticle.Name = "coldol_compteArticle"
        '
        'colatd_code
        '
        Me.colatd_code.ColumnEdit = Me.RptLkpAttributDetail
        Me.colatd_code.FieldName = "atd_code!Key"
        Me.colatd_code.Name = "colatd_code"
        Me.colatd_code.Visible = True
        Me.colatd_code.VisibleIndex = 1
        Me.colatd_code.Width = 110
        '
        'RptLkpAttributDetail
        '
        Me.RptLkpAttributDetail.AutoHeight = False
        Me.RptLkpAttributDetail.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpAttributDetail.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("atd_code", "atd_code", 68, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("atg_code!", "atg_code", 55, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("atg_code!Key", "atg_code", 55, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("atd_valeur", "atd_valeur", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("atd_ordre", "atd_ordre", 58, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("atd_coeff", "atd_coeff", 58, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("atd_idWeb", "atd_id Web", 65, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default)})
        Me.RptLkpAttributDetail.DataSource = Me.XpCollAttributDetail
        Me.RptLkpAttributDetail.DisplayMember = "atd_valeur"
        Me.RptLkpAttributDetail.Name = "RptLkpAttributDetail"
        Me.RptLkpAttributDetail.NullText = "-"
        Me.RptLkpAttributDetail.ValueMember = "atd_code"
        '
        'XpCollAttributDetail
        '
        Me.XpCollAttributDetail.ObjectType = GetType(ZenvaLin.ORDER.ATTRIBUT_GROUPE_DETAIL)
        Me.XpCollAttributDetail.Session = Me.UnitOfWork1
        '
        'coldol_pcb
        '
        Me.coldol_pcb.ColumnEdit = Me.Rptdec2
        Me.coldol_pcb.FieldName = "dol_pcb"
        Me.coldol_pcb.MinWidth = 21
        Me.coldol_pcb.Name = "coldol_pcb"
        '
        'Rptdec2
        '
        Me.Rptdec2.AutoHeight = False
        Me.Rptdec2.DisplayFormat.FormatString = "n2"
        Me.Rptdec2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Rptdec2.Mask.EditMask = "n2"
        Me.Rptdec2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Rptdec2.Mask.UseMaskAsDisplayFormat = True
        Me.Rptdec2.Name = "Rptdec2"
        '
        'coldol_totalColis
        '
        Me.coldol_totalColis.DisplayFormat.FormatString = "n0"
        Me.coldol_totalColis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coldol_totalColis.FieldName = "dol_totalColis"
        Me.coldol_totalColis.Name = "coldol_totalColis"
        Me.coldol_totalColis.OptionsColumn.AllowEdit = False
        Me.coldol_totalColis.OptionsColumn.ReadOnly = True
        Me.coldol_totalColis.Width = 64
        '
        'RptLkpArticle
        '
        Me.RptLkpArticle.AutoHeight = False
        Me.RptLkpArticle.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpArticle.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("art_libelle", "art_libelle", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("art_prixVente", "Prix vente", 30, DevExpress.Utils.FormatType.Numeric, "n2", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default)})
        Me.RptLkpArticle.DataSource = Me.XpCollArticle
        Me.RptLkpArticle.DisplayMember = "art_libelle"
        Me.RptLkpArticle.DropDownRows = 12
        Me.RptLkpArticle.Name = "RptLkpArticle"
        Me.RptLkpArticle.NullText = "-"
        Me.RptLkpArticle.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RptLkpArticle.ValueMember = "art_code"
        '
        'RptLkpCarac
        '
        Me.RptLkpCarac.AutoHeight = False
        Me.RptLkpCarac.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpCarac.DataSource = Me.XpCaracteristiques
        Me.RptLkpCarac.DisplayMember = "car_designation"
        Me.RptLkpCarac.Name = "RptLkpCarac"
        Me.RptLkpCarac.NullText = "-"
        Me.RptLkpCarac.ValueMember = "car_designation"
        '
        'XpCaracteristiques
        '
        Me.XpCaracteristiques.ObjectType = GetType(ZenvaLin.ORDER.DOCLIGNE_CARAC)
        Me.XpCaracteristiques.Session = Me.UnitOfWork1
        '
        'RptInteger
        '
        Me.RptInteger.AutoHeight = False
        Me.RptInteger.EditFormat.FormatString = "n0"
        Me.RptInteger.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RptInteger.Mask.EditMask = "n0"
        Me.RptInteger.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptInteger.Name = "RptInteger"
        '
        'XpCollCommande
        '
        Me.XpCollCommande.CriteriaString = "[doe_code] = -1"
        Me.XpCollCommande.ObjectType = GetType(ZenvaLin.ORDER.DOCENTETE)
        Me.XpCollCommande.Session = Me.UnitOfWork1
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.LkpSiteAchat)
        Me.DataLayoutControl1.Controls.Add(Me.Spl_Commentaire)
        Me.DataLayoutControl1.Controls.Add(Me.Spl_LoupeClient)
        Me.DataLayoutControl1.Controls.Add(Me.SplAjoutClient)
        Me.DataLayoutControl1.Controls.Add(Me.TxtPortable)
        Me.DataLayoutControl1.Controls.Add(Me.TxtTel)
        Me.DataLayoutControl1.Controls.Add(Me.TxtEmail)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit3)
        Me.DataLayoutControl1.Controls.Add(Me.LkpArticle)
        Me.DataLayoutControl1.Controls.Add(Me.LkpSsFam)
        Me.DataLayoutControl1.Controls.Add(Me.LkpFamille)
        Me.DataLayoutControl1.Controls.Add(Me.SplAjoutArticle)
        Me.DataLayoutControl1.Controls.Add(Me.TimeHeureLivraison)
        Me.DataLayoutControl1.Controls.Add(Me.GrdCtlLigne)
        Me.DataLayoutControl1.Controls.Add(Me.dot_codeSpinEdit)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit1)
        Me.DataLayoutControl1.Controls.Add(Me.doe_codeEDITextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_statutenvoiSpinEdit)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
