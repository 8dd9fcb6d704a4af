Partial Class XRUCommandeFicheTactileV3
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(XRUCommandeFicheTactileV3))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.colfam_libelle = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileVssfam = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.GrdCtlArticle = New DevExpress.XtraGrid.GridControl()
        Me.XpCollFamille = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.TileVFamArticle = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colfam_code = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.XpCollArticle = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpCollLigne = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpCaracteristiques = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Spl_SupprimerLigne = New DevExpress.XtraEditors.SimpleButton()
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.CmbVendeur = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.XpCollCommande = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnAnnuler = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubTicket = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubImprimer = New DevExpress.XtraBars.BarSubItem()
        Me.BarBtnEcheancier = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnTransfert = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnDupliquer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonGrpAction = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGrpImpression = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGrpEcheancier = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.doe_dateActionDateEdit = New ZenvaLin.ORDER.CustomDateEdit()
        Me.doe_datelivraisonDateEdit = New ZenvaLin.ORDER.CustomDateEdit()
        Me.doe_dateDateEdit = New ZenvaLin.ORDER.CustomDateEdit()
        Me.ImageTicket = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LabelAlerte = New DevExpress.XtraEditors.LabelControl()
        Me.Spl_Commentaire = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_VoirAllergene = New DevExpress.XtraEditors.SimpleButton()
        Me.TextCommentaire = New DevExpress.XtraEditors.TextEdit()
        Me.TextPoids = New DevExpress.XtraEditors.TextEdit()
        Me.Spl_LoupeClient = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextTotalMontant = New DevExpress.XtraEditors.TextEdit()
        Me.TextTotalArt = New DevExpress.XtraEditors.TextEdit()
        Me.TextArticle = New DevExpress.XtraEditors.TextEdit()
        Me.TextCodeArt = New DevExpress.XtraEditors.TextEdit()
        Me.TextQte = New DevExpress.XtraEditors.TextEdit()
        Me.Spl_Article = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_SsFamille = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Famille = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_AjoutClient = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtPortable = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTel = New DevExpress.XtraEditors.TextEdit()
        Me.TxtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.TimeHeureLivraison = New DevExpress.XtraEditors.TimeEdit()
        Me.doe_codeSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.dot_codeSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.doe_codeEDITextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_statutenvoiSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.doe_infopiedTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_clotureCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.LkpClient = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollClient = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LkpLivraison = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpVwLiv = New DevExpress.Xpo.XPView(Me.components)
        Me.LkpSite = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollSite = New DevExpress.Xpo.XPCollection(Me.components)
        Me.doe_regleCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.doe_creditCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.doe_nbrePersonneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_adulteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_enfantTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_livreurTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_vehiculeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_heureEnlevementDateEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.doe_debutReceptionDateEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.doe_departDateEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollStatut = New DevExpress.Xpo.XPCollection(Me.components)
        Me.doe_pieceTextEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.doe_commentaireTextEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.doe_commentaireInterneTextEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.LkpSiteDemandeur = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollSiteDemandeur = New DevExpress.Xpo.XPCollection(Me.components)
        Me.doe_userTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_nbEtiquetteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_prestaExterieurCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.doe_refCdeWebTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.doe_WebTransporteurTextEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.doe_WebPaiementTextEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.XpVwUser = New DevExpress.Xpo.XPView(Me.components)
        Me.doe_WebMontantTransportTTCSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.doe_WebMontantRemiseTTCSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ItemFordot_code = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_codeEDI = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_statutenvoi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_infopied = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutTextEditCodeArt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_user = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GroupArticle = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.Tuile = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Spl_Fam = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Spl_SsFam = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Spl_Articles = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupTicket = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutTextEditArticle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutTextEditQte = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutSpl_ligneSup = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutTextEditTotalMontant = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutTextEditTotalArt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutTextEditPoids = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCommentaire = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutSpl_ligneModif = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Alerte = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedInfosPied = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.OngletInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordoe_piece = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.ItemFordoe_datelivraison = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlSite = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_regle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_cloture = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_credit = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_date = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemFordoe_prestaExterieur = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlStatut = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_dateAction = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OngletLivraison = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordoe_livreur = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_nbEtiquette = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemFordoe_debutReception = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_nbrePersonne = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_adulte = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_enfant = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemFordoe_depart = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_heureEnlevement = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemFordoe_vehicule = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroupWEB = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordoe_refCdeWeb = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_WebTransporteur = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_WebPaiement = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_WebMontantTransportTTC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_WebMontantRemiseTTC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GroupComm = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordoe_commentaireInterne = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_commentaire = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlGroupClient = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GroupClient = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutCtrlSiteDemandeur = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlClient = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlBoutonLoupeClient = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlBoutonAjoutClient = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlLiv = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordoe_code = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.XpCollArt2 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpCollSousFam = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpVArticle = New DevExpress.Xpo.XPView(Me.components)
        Me.XpCollArtCompo = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpCollArtCompo1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpCollLigne1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpVwVisuCde = New DevExpress.Xpo.XPView(Me.components)
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.TileVssfam, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlArticle, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFamille, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileVFamArticle, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollArticle, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLigne, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCaracteristiques, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.CmbVendeur.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollCommande, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_dateActionDateEdit.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_dateActionDateEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_datelivraisonDateEdit.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_datelivraisonDateEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_dateDateEdit.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_dateDateEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTicket, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextCommentaire.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPoids.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextTotalMontant.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextTotalArt.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextArticle.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextCodeArt.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextQte.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPortable.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmail.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeHeureLivraison.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_codeSpinEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dot_codeSpinEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_codeEDITextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_statutenvoiSpinEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_infopiedTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_clotureCheckEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpClient.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollClient, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpLivraison.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwLiv, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpSite.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSite, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_regleCheckEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_creditCheckEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_nbrePersonneTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_adulteTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_enfantTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_livreurTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_vehiculeTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_heureEnlevementDateEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_debutReceptionDateEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_departDateEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollStatut, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_pieceTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_commentaireTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_commentaireInterneTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpSiteDemandeur.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSiteDemandeur, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_userTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_nbEtiquetteTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_prestaExterieurCheckEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_refCdeWebTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_WebTransporteurTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_WebPaiementTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwUser, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_WebMontantTransportTTCSpinEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doe_WebMontantRemiseTTCSpinEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordot_code, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_codeEDI, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_statutenvoi, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_infopied, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTextEditCodeArt, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_user, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupArticle, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tuile, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spl_Fam, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spl_SsFam, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spl_Articles, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTicket, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTextEditArticle, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTextEditQte, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSpl_ligneSup, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTextEditTotalMontant, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTextEditTotalArt, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTextEditPoids, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCommentaire, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSpl_ligneModif, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Alerte, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupInfo, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedInfosPied, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OngletInfo, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_piece, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_datelivraison, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlSite, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_regle, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_cloture, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_credit, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_date, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_prestaExterieur, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlStatut, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_dateAction, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OngletLivraison, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_livreur, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_nbEtiquette, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_debutReception, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_nbrePersonne, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_adulte, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_enfant, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_depart, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_heureEnlevement, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_vehicule, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupWEB, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_refCdeWeb, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_WebTransporteur, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_WebPaiement, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_WebMontantTransportTTC, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_WebMontantRemiseTTC, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupComm, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_commentaireInterne, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_commentaire, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlGroupClient, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupClient, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlSiteDemandeur, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlClient, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlBoutonLoupeClient, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlBoutonAjoutClient, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlLiv, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordoe_code, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollArt2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSousFam, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVArticle, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollArtCompo, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollArtCompo1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLigne1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwVisuCde, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colfam_libelle
        '
        Me.colfam_libelle.FieldName = "fam_libelle"
        Me.colfam_libelle.Name = "colfam_libelle"
        Me.colfam_libelle.Visible = True
        Me.colfam_libelle.VisibleIndex = 0
        '
        'TileVssfam
        '
        Me.TileVssfam.GridControl = Me.GrdCtlArticle
        Me.TileVssfam.Name = "TileVssfam"
        '
        'GrdCtlArticle
        '
        Me.GrdCtlArticle.DataSource = Me.XpCollFamille
        Me.GrdCtlArticle.Location = New System.Drawing.Point(24, 326)
        Me.GrdCtlArticle.MainView = Me.TileVFamArticle
        Me.GrdCtlArticle.Name = "GrdCtlArticle"
        Me.GrdCtlArticle.Size = New System.Drawing.Size(813, 276)
        Me.GrdCtlArticle.TabIndex = 27
        Me.GrdCtlArticle.ToolTipController = Me.ToolTipController1
        Me.GrdCtlArticle.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileVFamArticle, Me.TileVssfam})
        '
        'XpCollFamille
        '
        Me.XpCollFamille.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE)
        Me.XpCollFamille.Session = Me.UnitOfWork1
        Me.XpCollFamille.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[fam_libelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'TileVFamArticle
        '
        Me.TileVFamArticle.Appearance.ItemNormal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TileVFamArticle.Appearance.ItemNormal.Options.UseBackColor = True
        Me.TileVFamArticle.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colfam_libelle, Me.colfam_code})
        Me.TileVFamArticle.GridControl = Me.GrdCtlArticle
        Me.TileVFamArticle.Name = "TileVFamArticle"
        Me.TileVFamArticle.OptionsTiles.ColumnCount = 3
        Me.TileVFamArticle.OptionsTiles.ItemSize = New System.Drawing.Size(100, 70)
        Me.TileVFamArticle.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileVFamArticle.OptionsTiles.RowCount = 0
        TileViewItemElement1.Column = Me.colfam_libelle
        TileViewItemElement1.Text = "colfam_libelle"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TileVFamArticle.TileTemplate.Add(TileViewItemElement1)
        '
        'colfam_code
        '
        Me.colfam_code.FieldName = "fam_code"
        Me.colfam_code.Name = "colfam_code"
        '
        'XpCollArticle
        '
        Me.XpCollArticle.DisplayableProperties = "This;art_code;art_libelle;art_type;art_prixVente"
        Me.XpCollArticle.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
        Me.XpCollArticle.Session = Me.UnitOfWork1
        Me.XpCollArticle.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[art_libelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'XpCollLigne
        '
        Me.XpCollLigne.CriteriaString = "[dol_code] = -1"
        Me.XpCollLigne.ObjectType = GetType(ZenvaLin.ORDER.DOCLIGNE)
        Me.XpCollLigne.SelectDeleted = True
        Me.XpCollLigne.Session = Me.UnitOfWork1
        '
        'XpCaracteristiques
        '
        Me.XpCaracteristiques.ObjectType = GetType(ZenvaLin.ORDER.DOCLIGNE_CARAC)
        Me.XpCaracteristiques.Session = Me.UnitOfWork1
        '
        'Spl_SupprimerLigne
        '
        Me.Spl_SupprimerLigne.ImageOptions.SvgImage = CType(resources.GetObject("Spl_SupprimerLigne.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Spl_SupprimerLigne.Location = New System.Drawing.Point(875, 566)
        Me.Spl_SupprimerLigne.Name = "Spl_SupprimerLigne"
        Me.Spl_SupprimerLigne.Size = New System.Drawing.Size(310, 36)
        Me.Spl_SupprimerLigne.StyleController = Me.DataLayoutControl1
        Me.Spl_SupprimerLigne.TabIndex = 5
        Me.Spl_SupprimerLigne.Text = "Supprimer une ligne"
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.CmbVendeur)
        Me.DataLayoutControl1.Controls.Add(Me.doe_dateActionDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_datelivraisonDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_dateDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ImageTicket)
        Me.DataLayoutControl1.Controls.Add(Me.LabelAlerte)
        Me.DataLayoutControl1.Controls.Add(Me.Spl_Commentaire)
        Me.DataLayoutControl1.Controls.Add(Me.Spl_VoirAllergene)
        Me.DataLayoutControl1.Controls.Add(Me.TextCommentaire)
        Me.DataLayoutControl1.Controls.Add(Me.TextPoids)
        Me.DataLayoutControl1.Controls.Add(Me.Spl_LoupeClient)
        Me.DataLayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.DataLayoutControl1.Controls.Add(Me.TextTotalMontant)
        Me.DataLayoutControl1.Controls.Add(Me.TextTotalArt)
        Me.DataLayoutControl1.Controls.Add(Me.TextArticle)
        Me.DataLayoutControl1.Controls.Add(Me.Spl_SupprimerLigne)
        Me.DataLayoutControl1.Controls.Add(Me.TextCodeArt)
        Me.DataLayoutControl1.Controls.Add(Me.TextQte)
        Me.DataLayoutControl1.Controls.Add(Me.Spl_Article)
        Me.DataLayoutControl1.Controls.Add(Me.Spl_SsFamille)
        Me.DataLayoutControl1.Controls.Add(Me.Spl_Famille)
        Me.DataLayoutControl1.Controls.Add(Me.GrdCtlArticle)
        Me.DataLayoutControl1.Controls.Add(Me.Spl_AjoutClient)
        Me.DataLayoutControl1.Controls.Add(Me.TxtPortable)
        Me.DataLayoutControl1.Controls.Add(Me.TxtTel)
        Me.DataLayoutControl1.Controls.Add(Me.TxtEmail)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit3)
        Me.DataLayoutControl1.Controls.Add(Me.TimeHeureLivraison)
        Me.DataLayoutControl1.Controls.Add(Me.doe_codeSpinEdit)
        Me.DataLayoutControl1.Controls.Add(Me.dot_codeSpinEdit)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit1)
        Me.DataLayoutControl1.Controls.Add(Me.doe_codeEDITextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_statutenvoiSpinEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_infopiedTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_clotureCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.LkpClient)
        Me.DataLayoutControl1.Controls.Add(Me.LkpLivraison)
        Me.DataLayoutControl1.Controls.Add(Me.LkpSite)
        Me.DataLayoutControl1.Controls.Add(Me.doe_regleCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_creditCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_nbrePersonneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_adulteTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_enfantTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_livreurTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_vehiculeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_heureEnlevementDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_debutReceptionDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_departDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.LookUpEdit1)
        Me.DataLayoutControl1.Controls.Add(Me.doe_pieceTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_commentaireTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_commentaireInterneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.LkpSiteDemandeur)
        Me.DataLayoutControl1.Controls.Add(Me.doe_userTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_nbEtiquetteTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_prestaExterieurCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_refCdeWebTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_WebTransporteurTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_WebPaiementTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_WebMontantTransportTTCSpinEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_WebMontantRemiseTTCSpinEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollCommande
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordot_code, Me.ItemFordoe_codeEDI, Me.ItemFordoe_statutenvoi, Me.ItemFordoe_infopied, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.LayoutTextEditCodeArt, Me.ItemFordoe_user})
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 96)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(11, 211, 1523, 544)
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(1209, 626)
        Me.DataLayoutControl1.TabIndex = 0
        Me.DataLayoutControl1.Tag = "CDE_TACTIL"
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'CmbVendeur
        '
        Me.CmbVendeur.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_PreneurCde", True))
        Me.CmbVendeur.Location = New System.Drawing.Point(94, 181)
        Me.CmbVendeur.MenuManager = Me.RibbonControl1
        Me.CmbVendeur.Name = "CmbVendeur"
        Me.CmbVendeur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbVendeur.Size = New System.Drawing.Size(136, 20)
        Me.CmbVendeur.StyleController = Me.DataLayoutControl1
        Me.CmbVendeur.TabIndex = 90
        '
        'XpCollCommande
        '
        Me.XpCollCommande.CriteriaString = "[doe_code] = -1"
        Me.XpCollCommande.ObjectType = GetType(ZenvaLin.ORDER.DOCENTETE)
        Me.XpCollCommande.Session = Me.UnitOfWork1
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnValider, Me.BarBtnAnnuler, Me.BarBtnFermer, Me.BarSubTicket, Me.BarSubImprimer, Me.BarBtnEcheancier, Me.BarBtnTransfert, Me.BarBtnDupliquer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 10
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1209, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        Me.BarBtnValider.Id = 1
        Me.BarBtnValider.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnValider.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnValider.Name = "BarBtnValider"
        '
        'BarBtnAnnuler
        '
        Me.BarBtnAnnuler.Caption = "Annuler"
        Me.BarBtnAnnuler.Id = 2
        Me.BarBtnAnnuler.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnAnnuler.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnAnnuler.Name = "BarBtnAnnuler"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 4
        Me.BarBtnFermer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnFermer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarSubTicket
        '
        Me.BarSubTicket.Caption = "Tickets"
        Me.BarSubTicket.Id = 5
        Me.BarSubTicket.ImageOptions.SvgImage = CType(resources.GetObject("BarSubTicket.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubTicket.Name = "BarSubTicket"
        '
        'BarSubImprimer
        '
        Me.BarSubImprimer.Caption = "Imprimer"
        Me.BarSubImprimer.Id = 6
        Me.BarSubImprimer.ImageOptions.SvgImage = CType(resources.GetObject("BarSubImprimer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubImprimer.Name = "BarSubImprimer"
        '
        'BarBtnEcheancier
        '
        Me.BarBtnEcheancier.Caption = "Echéancier"
        Me.BarBtnEcheancier.Id = 7
        Me.BarBtnEcheancier.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnEcheancier.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnEcheancier.Name = "BarBtnEcheancier"
        '
        'BarBtnTransfert
        '
        Me.BarBtnTransfert.Caption = "Transférer en facture"
        Me.BarBtnTransfert.Id = 8
        Me.BarBtnTransfert.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.Factur_xmdi
        Me.BarBtnTransfert.Name = "BarBtnTransfert"
        '
        'BarBtnDupliquer
        '
        Me.BarBtnDupliquer.Caption = "Dupliquer"
        Me.BarBtnDupliquer.Id = 9
        Me.BarBtnDupliquer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnDupliquer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnDupliquer.Name = "BarBtnDupliquer"
        Me.BarBtnDupliquer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonGrpAction, Me.RibbonGrpImpression, Me.RibbonPageGroup3, Me.RibbonGrpEcheancier})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonGrpAction
        '
        Me.RibbonGrpAction.AllowTextClipping = False
        Me.RibbonGrpAction.ItemLinks.Add(Me.BarBtnValider)
        Me.RibbonGrpAction.ItemLinks.Add(Me.BarBtnAnnuler)
        Me.RibbonGrpAction.ItemLinks.Add(Me.BarBtnDupliquer)
        Me.RibbonGrpAction.Name = "RibbonGrpAction"
        Me.RibbonGrpAction.Text = "Actions"
        '
        'RibbonGrpImpression
        '
        Me.RibbonGrpImpression.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonGrpImpression.AllowTextClipping = False
        Me.RibbonGrpImpression.ItemLinks.Add(Me.BarSubTicket)
        Me.RibbonGrpImpression.ItemLinks.Add(Me.BarSubImprimer)
        Me.RibbonGrpImpression.Name = "RibbonGrpImpression"
        Me.RibbonGrpImpression.Text = "Impressions"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        '
        'RibbonGrpEcheancier
        '
        Me.RibbonGrpEcheancier.AllowTextClipping = False
        Me.RibbonGrpEcheancier.ItemLinks.Add(Me.BarBtnEcheancier)
        Me.RibbonGrpEcheancier.ItemLinks.Add(Me.BarBtnTransfert)
        Me.RibbonGrpEcheancier.Name = "RibbonGrpEcheancier"
        '
        'doe_dateActionDateEdit
        '
        Me.doe_dateActionDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_dateAction", True))
        Me.doe_dateActionDateEdit.EditValue = Nothing
        Me.doe_dateActionDateEdit.Location = New System.Drawing.Point(302, 157)
        Me.doe_dateActionDateEdit.MenuManager = Me.RibbonControl1
        Me.doe_dateActionDateEdit.Name = "doe_dateActionDateEdit"
        Me.doe_dateActionDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_dateActionDateEdit.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.doe_dateActionDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_dateActionDateEdit.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.TouchUI
        Me.doe_dateActionDateEdit.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.doe_dateActionDateEdit.Size = New System.Drawing.Size(114, 20)
        Me.doe_dateActionDateEdit.StyleController = Me.DataLayoutControl1
        Me.doe_dateActionDateEdit.TabIndex = 80
        '
        'doe_datelivraisonDateEdit
        '
        Me.doe_datelivraisonDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_datelivraison", True))
        Me.doe_datelivraisonDateEdit.EditValue = Nothing
        Me.doe_datelivraisonDateEdit.Location = New System.Drawing.Point(94, 133)
        Me.doe_datelivraisonDateEdit.MenuManager = Me.RibbonControl1
        Me.doe_datelivraisonDateEdit.Name = "doe_datelivraisonDateEdit"
        Me.doe_datelivraisonDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_datelivraisonDateEdit.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.doe_datelivraisonDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_datelivraisonDateEdit.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.TouchUI
        Me.doe_datelivraisonDateEdit.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.doe_datelivraisonDateEdit.Size = New System.Drawing.Size(136, 20)
        Me.doe_datelivraisonDateEdit.StyleController = Me.DataLayoutControl1
        Me.doe_datelivraisonDateEdit.TabIndex = 79
        '
        'doe_dateDateEdit
        '
        Me.doe_dateDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_date", True))
        Me.doe_dateDateEdit.EditValue = Nothing
        Me.doe_dateDateEdit.Location = New System.Drawing.Point(262, 105)
        Me.doe_dateDateEdit.MenuManager = Me.RibbonControl1
        Me.doe_dateDateEdit.Name = "doe_dateDateEdit"
        Me.doe_dateDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_dateDateEdit.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.doe_dateDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_dateDateEdit.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.TouchUI
        Me.doe_dateDateEdit.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.doe_dateDateEdit.Size = New System.Drawing.Size(154, 20)
        Me.doe_dateDateEdit.StyleController = Me.DataLayoutControl1
        Me.doe_dateDateEdit.TabIndex = 78
        '
        'ImageTicket
        '
        Me.ImageTicket.Appearance.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImageTicket.Appearance.Options.UseFont = True
        Me.ImageTicket.ImageList = Me.ImageCollection1
        Me.ImageTicket.ItemHeight = 25
        Me.ImageTicket.Location = New System.Drawing.Point(875, 159)
        Me.ImageTicket.MultiColumn = True
        Me.ImageTicket.Name = "ImageTicket"
        Me.ImageTicket.Size = New System.Drawing.Size(310, 339)
        Me.ImageTicket.StyleController = Me.DataLayoutControl1
        Me.ImageTicket.TabIndex = 62
        Me.ImageTicket.ToolTipController = Me.ToolTipController1
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "one.png")
        Me.ImageCollection1.Images.SetKeyName(1, "two.png")
        Me.ImageCollection1.Images.SetKeyName(2, "three.png")
        '
        'LabelAlerte
        '
        Me.LabelAlerte.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAlerte.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelAlerte.Appearance.Options.UseFont = True
        Me.LabelAlerte.Appearance.Options.UseForeColor = True
        Me.LabelAlerte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelAlerte.Location = New System.Drawing.Point(875, 141)
        Me.LabelAlerte.Name = "LabelAlerte"
        Me.LabelAlerte.Size = New System.Drawing.Size(310, 14)
        Me.LabelAlerte.StyleController = Me.DataLayoutControl1
        Me.LabelAlerte.TabIndex = 61
        '
        'Spl_Commentaire
        '
        Me.Spl_Commentaire.ImageOptions.Image = CType(resources.GetObject("Spl_Commentaire.ImageOptions.Image"), System.Drawing.Image)
        Me.Spl_Commentaire.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Spl_Commentaire.ImageOptions.SvgImage = CType(resources.GetObject("Spl_Commentaire.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Spl_Commentaire.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.Spl_Commentaire.Location = New System.Drawing.Point(752, 69)
        Me.Spl_Commentaire.Name = "Spl_Commentaire"
        Me.Spl_Commentaire.Size = New System.Drawing.Size(85, 22)
        Me.Spl_Commentaire.StyleController = Me.DataLayoutControl1
        Me.Spl_Commentaire.TabIndex = 59
        '
        'Spl_VoirAllergene
        '
        Me.Spl_VoirAllergene.ImageOptions.SvgImage = CType(resources.GetObject("Spl_VoirAllergene.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Spl_VoirAllergene.Location = New System.Drawing.Point(875, 526)
        Me.Spl_VoirAllergene.Name = "Spl_VoirAllergene"
        Me.Spl_VoirAllergene.Size = New System.Drawing.Size(310, 36)
        Me.Spl_VoirAllergene.StyleController = Me.DataLayoutControl1
        Me.Spl_VoirAllergene.TabIndex = 58
        Me.Spl_VoirAllergene.Text = "Voir les allergènes d'une ligne"
        '
        'TextCommentaire
        '
        Me.TextCommentaire.EditValue = "-"
        Me.TextCommentaire.Location = New System.Drawing.Point(1039, 69)
        Me.TextCommentaire.Name = "TextCommentaire"
        Me.TextCommentaire.Size = New System.Drawing.Size(146, 20)
        Me.TextCommentaire.StyleController = Me.DataLayoutControl1
        Me.TextCommentaire.TabIndex = 57
        '
        'TextPoids
        '
        Me.TextPoids.EditValue = "-"
        Me.TextPoids.Location = New System.Drawing.Point(1039, 117)
        Me.TextPoids.Name = "TextPoids"
        Me.TextPoids.Size = New System.Drawing.Size(146, 20)
        Me.TextPoids.StyleController = Me.DataLayoutControl1
        Me.TextPoids.TabIndex = 56
        '
        'Spl_LoupeClient
        '
        Me.Spl_LoupeClient.ImageOptions.Image = CType(resources.GetObject("Spl_LoupeClient.ImageOptions.Image"), System.Drawing.Image)
        Me.Spl_LoupeClient.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Spl_LoupeClient.ImageOptions.SvgImage = CType(resources.GetObject("Spl_LoupeClient.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Spl_LoupeClient.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.Spl_LoupeClient.Location = New System.Drawing.Point(669, 69)
        Me.Spl_LoupeClient.Name = "Spl_LoupeClient"
        Me.Spl_LoupeClient.Size = New System.Drawing.Size(36, 22)
        Me.Spl_LoupeClient.StyleController = Me.DataLayoutControl1
        Me.Spl_LoupeClient.TabIndex = 55
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(740, 535)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(298, 22)
        Me.SimpleButton1.StyleController = Me.DataLayoutControl1
        Me.SimpleButton1.TabIndex = 40
        Me.SimpleButton1.Text = "SimpleButton1"
        '
        'TextTotalMontant
        '
        Me.TextTotalMontant.Location = New System.Drawing.Point(1098, 502)
        Me.TextTotalMontant.Name = "TextTotalMontant"
        Me.TextTotalMontant.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextTotalMontant.Properties.Appearance.Options.UseFont = True
        Me.TextTotalMontant.Properties.Appearance.Options.UseTextOptions = True
        Me.TextTotalMontant.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextTotalMontant.Properties.ReadOnly = True
        Me.TextTotalMontant.Size = New System.Drawing.Size(87, 20)
        Me.TextTotalMontant.StyleController = Me.DataLayoutControl1
        Me.TextTotalMontant.TabIndex = 39
        '
        'TextTotalArt
        '
        Me.TextTotalArt.Location = New System.Drawing.Point(1039, 502)
        Me.TextTotalArt.Name = "TextTotalArt"
        Me.TextTotalArt.Properties.ReadOnly = True
        Me.TextTotalArt.Size = New System.Drawing.Size(55, 20)
        Me.TextTotalArt.StyleController = Me.DataLayoutControl1
        Me.TextTotalArt.TabIndex = 38
        '
        'TextArticle
        '
        Me.TextArticle.Location = New System.Drawing.Point(875, 45)
        Me.TextArticle.Name = "TextArticle"
        Me.TextArticle.Properties.ReadOnly = True
        Me.TextArticle.Size = New System.Drawing.Size(310, 20)
        Me.TextArticle.StyleController = Me.DataLayoutControl1
        Me.TextArticle.TabIndex = 37
        '
        'TextCodeArt
        '
        Me.TextCodeArt.Location = New System.Drawing.Point(862, 123)
        Me.TextCodeArt.Name = "TextCodeArt"
        Me.TextCodeArt.Properties.ReadOnly = True
        Me.TextCodeArt.Size = New System.Drawing.Size(134, 20)
        Me.TextCodeArt.StyleController = Me.DataLayoutControl1
        Me.TextCodeArt.TabIndex = 36
        '
        'TextQte
        '
        Me.TextQte.EditValue = "-"
        Me.TextQte.Location = New System.Drawing.Point(1039, 93)
        Me.TextQte.Name = "TextQte"
        Me.TextQte.Size = New System.Drawing.Size(146, 20)
        Me.TextQte.StyleController = Me.DataLayoutControl1
        Me.TextQte.TabIndex = 35
        '
        'Spl_Article
        '
        Me.Spl_Article.Location = New System.Drawing.Point(501, 300)
        Me.Spl_Article.Name = "Spl_Article"
        Me.Spl_Article.Size = New System.Drawing.Size(336, 22)
        Me.Spl_Article.StyleController = Me.DataLayoutControl1
        Me.Spl_Article.TabIndex = 31
        Me.Spl_Article.Text = "Articles"
        '
        'Spl_SsFamille
        '
        Me.Spl_SsFamille.Location = New System.Drawing.Point(265, 300)
        Me.Spl_SsFamille.Name = "Spl_SsFamille"
        Me.Spl_SsFamille.Size = New System.Drawing.Size(232, 22)
        Me.Spl_SsFamille.StyleController = Me.DataLayoutControl1
        Me.Spl_SsFamille.TabIndex = 30
        Me.Spl_SsFamille.Text = "Sous-Famille"
        '
        'Spl_Famille
        '
        Me.Spl_Famille.Location = New System.Drawing.Point(24, 300)
        Me.Spl_Famille.Name = "Spl_Famille"
        Me.Spl_Famille.Size = New System.Drawing.Size(237, 22)
        Me.Spl_Famille.StyleController = Me.DataLayoutControl1
        Me.Spl_Famille.TabIndex = 29
        Me.Spl_Famille.Text = "Famille"
        '
        'Spl_AjoutClient
        '
        Me.Spl_AjoutClient.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Spl_AjoutClient.ImageOptions.SvgImage = CType(resources.GetObject("Spl_AjoutClient.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Spl_AjoutClient.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.Spl_AjoutClient.Location = New System.Drawing.Point(709, 69)
        Me.Spl_AjoutClient.Name = "Spl_AjoutClient"
        Me.Spl_AjoutClient.Size = New System.Drawing.Size(39, 22)
        Me.Spl_AjoutClient.StyleController = Me.DataLayoutControl1
        Me.Spl_AjoutClient.TabIndex = 26
        '
        'TxtPortable
        '
        Me.TxtPortable.Location = New System.Drawing.Point(668, 95)
        Me.TxtPortable.Name = "TxtPortable"
        Me.TxtPortable.Size = New System.Drawing.Size(169, 20)
        Me.TxtPortable.StyleController = Me.DataLayoutControl1
        Me.TxtPortable.TabIndex = 25
        '
        'TxtTel
        '
        Me.TxtTel.Location = New System.Drawing.Point(508, 95)
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.Size = New System.Drawing.Size(125, 20)
        Me.TxtTel.StyleController = Me.DataLayoutControl1
        Me.TxtTel.TabIndex = 24
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(668, 119)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(169, 20)
        Me.TxtEmail.StyleController = Me.DataLayoutControl1
        Me.TxtEmail.TabIndex = 23
        '
        'TextEdit3
        '
        Me.TextEdit3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XpCollCommande, "doe_tiers.cli_facintitule", True))
        Me.TextEdit3.Location = New System.Drawing.Point(111, 36)
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Size = New System.Drawing.Size(504, 20)
        Me.TextEdit3.StyleController = Me.DataLayoutControl1
        Me.TextEdit3.TabIndex = 17
        '
        'TimeHeureLivraison
        '
        Me.TimeHeureLivraison.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_heurelivraison", True))
        Me.TimeHeureLivraison.EditValue = New Date(2014, 11, 14, 0, 0, 0, 0)
        Me.TimeHeureLivraison.Location = New System.Drawing.Point(268, 133)
        Me.TimeHeureLivraison.Name = "TimeHeureLivraison"
        Me.TimeHeureLivraison.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.TimeHeureLivraison.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TimeHeureLivraison.Properties.Mask.EditMask = "HH:mm"
        Me.TimeHeureLivraison.Size = New System.Drawing.Size(52, 20)
        Me.TimeHeureLivraison.StyleController = Me.DataLayoutControl1
        Me.TimeHeureLivraison.TabIndex = 18
        '
        'doe_codeSpinEdit
        '
        Me.doe_codeSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_code", True))
        Me.doe_codeSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.doe_codeSpinEdit.Location = New System.Drawing.Point(724, 45)
        Me.doe_codeSpinEdit.Name = "doe_codeSpinEdit"
        Me.doe_codeSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_codeSpinEdit.Size = New System.Drawing.Size(113, 20)
        Me.doe_codeSpinEdit.StyleController = Me.DataLayoutControl1
        Me.doe_codeSpinEdit.TabIndex = 4
        '
        'dot_codeSpinEdit
        '
        Me.dot_codeSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "dot_code", True))
        Me.dot_codeSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dot_codeSpinEdit.Location = New System.Drawing.Point(101, 12)
        Me.dot_codeSpinEdit.Name = "dot_codeSpinEdit"
        Me.dot_codeSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dot_codeSpinEdit.Size = New System.Drawing.Size(615, 20)
        Me.dot_codeSpinEdit.StyleController = Me.DataLayoutControl1
        Me.dot_codeSpinEdit.TabIndex = 5
        '
        'TextEdit1
        '
        Me.TextEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_tiers!", True))
        Me.TextEdit1.Location = New System.Drawing.Point(111, 36)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(200, 20)
        Me.TextEdit1.StyleController = Me.DataLayoutControl1
        Me.TextEdit1.TabIndex = 7
        '
        'doe_codeEDITextEdit
        '
        Me.doe_codeEDITextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_codeEDI", True))
        Me.doe_codeEDITextEdit.Location = New System.Drawing.Point(101, 108)
        Me.doe_codeEDITextEdit.Name = "doe_codeEDITextEdit"
        Me.doe_codeEDITextEdit.Size = New System.Drawing.Size(615, 20)
        Me.doe_codeEDITextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_codeEDITextEdit.TabIndex = 11
        '
        'doe_statutenvoiSpinEdit
        '
        Me.doe_statutenvoiSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_statutenvoi", True))
        Me.doe_statutenvoiSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.doe_statutenvoiSpinEdit.Location = New System.Drawing.Point(101, 108)
        Me.doe_statutenvoiSpinEdit.Name = "doe_statutenvoiSpinEdit"
        Me.doe_statutenvoiSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_statutenvoiSpinEdit.Size = New System.Drawing.Size(615, 20)
        Me.doe_statutenvoiSpinEdit.StyleController = Me.DataLayoutControl1
        Me.doe_statutenvoiSpinEdit.TabIndex = 12
        '
        'doe_infopiedTextEdit
        '
        Me.doe_infopiedTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_infopied", True))
        Me.doe_infopiedTextEdit.Location = New System.Drawing.Point(101, 132)
        Me.doe_infopiedTextEdit.Name = "doe_infopiedTextEdit"
        Me.doe_infopiedTextEdit.Size = New System.Drawing.Size(615, 20)
        Me.doe_infopiedTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_infopiedTextEdit.TabIndex = 14
        '
        'doe_clotureCheckEdit
        '
        Me.doe_clotureCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_cloture", True))
        Me.doe_clotureCheckEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.doe_clotureCheckEdit.Location = New System.Drawing.Point(70, 207)
        Me.doe_clotureCheckEdit.Name = "doe_clotureCheckEdit"
        Me.doe_clotureCheckEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.doe_clotureCheckEdit.Properties.Caption = ""
        Me.doe_clotureCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Style12
        Me.doe_clotureCheckEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.doe_clotureCheckEdit.Size = New System.Drawing.Size(64, 22)
        Me.doe_clotureCheckEdit.StyleController = Me.DataLayoutControl1
        Me.doe_clotureCheckEdit.TabIndex = 15
        '
        'LkpClient
        '
        Me.LkpClient.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_tiers!Key", True))
        Me.LkpClient.Location = New System.Drawing.Point(508, 69)
        Me.LkpClient.Name = "LkpClient"
        Me.LkpClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpClient.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facintitule", "Client", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpClient.Properties.DataSource = Me.XpCollClient
        Me.LkpClient.Properties.DisplayMember = "cli_facintitule"
        Me.LkpClient.Properties.NullText = ""
        Me.LkpClient.Properties.ValueMember = "cli_code"
        Me.LkpClient.Size = New System.Drawing.Size(157, 20)
        Me.LkpClient.StyleController = Me.DataLayoutControl1
        Me.LkpClient.TabIndex = 8
        '
        'XpCollClient
        '
        Me.XpCollClient.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpCollClient.Session = Me.UnitOfWork1
        Me.XpCollClient.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[cli_facintitule]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'LkpLivraison
        '
        Me.LkpLivraison.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "clv_code!Key", True))
        Me.LkpLivraison.Location = New System.Drawing.Point(508, 119)
        Me.LkpLivraison.Name = "LkpLivraison"
        Me.LkpLivraison.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpLivraison.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("raisonSocial", "Titre", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("adresse1", "Adresse"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ville", "ville")})
        Me.LkpLivraison.Properties.DataSource = Me.XpVwLiv
        Me.LkpLivraison.Properties.DisplayMember = "Affiche"
        Me.LkpLivraison.Properties.NullText = ""
        Me.LkpLivraison.Properties.ValueMember = "code"
        Me.LkpLivraison.Size = New System.Drawing.Size(125, 20)
        Me.LkpLivraison.StyleController = Me.DataLayoutControl1
        Me.LkpLivraison.TabIndex = 60
        '
        'XpVwLiv
        '
        Me.XpVwLiv.CriteriaString = "[clv_code] = -1"
        Me.XpVwLiv.ObjectType = GetType(ZenvaLin.ORDER.CLIENT_LIVRAISON)
        Me.XpVwLiv.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("Affiche", DevExpress.Xpo.SortDirection.None, "[clv_adresse1] + ' ' + [clv_codepostal] + ' ' + [clv_ville]", False, True), New DevExpress.Xpo.ViewProperty("code", DevExpress.Xpo.SortDirection.None, "[clv_code]", False, True), New DevExpress.Xpo.ViewProperty("raisonSocial", DevExpress.Xpo.SortDirection.None, "[clv_raisonSociale]", False, True), New DevExpress.Xpo.ViewProperty("adresse1", DevExpress.Xpo.SortDirection.None, "[clv_adresse1]", False, True), New DevExpress.Xpo.ViewProperty("ville", DevExpress.Xpo.SortDirection.None, "[clv_ville]", False, True)})
        Me.XpVwLiv.Session = Me.UnitOfWork1
        '
        'LkpSite
        '
        Me.LkpSite.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_site!Key", True))
        Me.LkpSite.Location = New System.Drawing.Point(94, 81)
        Me.LkpSite.Name = "LkpSite"
        Me.LkpSite.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpSite.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sit_libelle", "Site", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpSite.Properties.DataSource = Me.XpCollSite
        Me.LkpSite.Properties.DisplayMember = "sit_libelle"
        Me.LkpSite.Properties.NullText = ""
        Me.LkpSite.Properties.ShowFooter = False
        Me.LkpSite.Properties.ShowHeader = False
        Me.LkpSite.Properties.ShowLines = False
        Me.LkpSite.Properties.ValueMember = "sit_code"
        Me.LkpSite.Size = New System.Drawing.Size(322, 20)
        Me.LkpSite.StyleController = Me.DataLayoutControl1
        Me.LkpSite.TabIndex = 63
        '
        'XpCollSite
        '
        Me.XpCollSite.ObjectType = GetType(ZenvaLin.ORDER.[SITE])
        Me.XpCollSite.Session = Me.UnitOfWork1
        '
        'doe_regleCheckEdit
        '
        Me.doe_regleCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_regle", True))
        Me.doe_regleCheckEdit.Location = New System.Drawing.Point(181, 207)
        Me.doe_regleCheckEdit.Name = "doe_regleCheckEdit"
        Me.doe_regleCheckEdit.Properties.Caption = ""
        Me.doe_regleCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Style12
        Me.doe_regleCheckEdit.Size = New System.Drawing.Size(49, 22)
        Me.doe_regleCheckEdit.StyleController = Me.DataLayoutControl1
        Me.doe_regleCheckEdit.TabIndex = 64
        '
        'doe_creditCheckEdit
        '
        Me.doe_creditCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_credit", True))
        Me.doe_creditCheckEdit.Location = New System.Drawing.Point(277, 207)
        Me.doe_creditCheckEdit.Name = "doe_creditCheckEdit"
        Me.doe_creditCheckEdit.Properties.Caption = ""
        Me.doe_creditCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Style12
        Me.doe_creditCheckEdit.Size = New System.Drawing.Size(139, 22)
        Me.doe_creditCheckEdit.StyleController = Me.DataLayoutControl1
        Me.doe_creditCheckEdit.TabIndex = 65
        '
        'doe_nbrePersonneTextEdit
        '
        Me.doe_nbrePersonneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_nbrePersonne", True))
        Me.doe_nbrePersonneTextEdit.Location = New System.Drawing.Point(94, 81)
        Me.doe_nbrePersonneTextEdit.Name = "doe_nbrePersonneTextEdit"
        Me.doe_nbrePersonneTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.doe_nbrePersonneTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.doe_nbrePersonneTextEdit.Properties.Mask.EditMask = "N0"
        Me.doe_nbrePersonneTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.doe_nbrePersonneTextEdit.Size = New System.Drawing.Size(105, 20)
        Me.doe_nbrePersonneTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_nbrePersonneTextEdit.TabIndex = 66
        '
        'doe_adulteTextEdit
        '
        Me.doe_adulteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_adulte", True))
        Me.doe_adulteTextEdit.Location = New System.Drawing.Point(94, 105)
        Me.doe_adulteTextEdit.Name = "doe_adulteTextEdit"
        Me.doe_adulteTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.doe_adulteTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.doe_adulteTextEdit.Properties.Mask.EditMask = "N0"
        Me.doe_adulteTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.doe_adulteTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.doe_adulteTextEdit.Size = New System.Drawing.Size(105, 20)
        Me.doe_adulteTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_adulteTextEdit.TabIndex = 67
        '
        'doe_enfantTextEdit
        '
        Me.doe_enfantTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_enfant", True))
        Me.doe_enfantTextEdit.Location = New System.Drawing.Point(270, 105)
        Me.doe_enfantTextEdit.Name = "doe_enfantTextEdit"
        Me.doe_enfantTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.doe_enfantTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.doe_enfantTextEdit.Properties.Mask.EditMask = "N0"
        Me.doe_enfantTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.doe_enfantTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.doe_enfantTextEdit.Size = New System.Drawing.Size(147, 20)
        Me.doe_enfantTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_enfantTextEdit.TabIndex = 68
        '
        'doe_livreurTextEdit
        '
        Me.doe_livreurTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_livreur", True))
        Me.doe_livreurTextEdit.Location = New System.Drawing.Point(94, 129)
        Me.doe_livreurTextEdit.Name = "doe_livreurTextEdit"
        Me.doe_livreurTextEdit.Size = New System.Drawing.Size(105, 20)
        Me.doe_livreurTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_livreurTextEdit.TabIndex = 70
        '
        'doe_vehiculeTextEdit
        '
        Me.doe_vehiculeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_vehicule", True))
        Me.doe_vehiculeTextEdit.Location = New System.Drawing.Point(270, 129)
        Me.doe_vehiculeTextEdit.Name = "doe_vehiculeTextEdit"
        Me.doe_vehiculeTextEdit.Size = New System.Drawing.Size(147, 20)
        Me.doe_vehiculeTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_vehiculeTextEdit.TabIndex = 71
        '
        'doe_heureEnlevementDateEdit
        '
        Me.doe_heureEnlevementDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_heureEnlevement", True))
        Me.doe_heureEnlevementDateEdit.EditValue = New Date(2016, 3, 1, 0, 0, 0, 0)
        Me.doe_heureEnlevementDateEdit.Location = New System.Drawing.Point(145, 177)
        Me.doe_heureEnlevementDateEdit.Name = "doe_heureEnlevementDateEdit"
        Me.doe_heureEnlevementDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.doe_heureEnlevementDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_heureEnlevementDateEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.doe_heureEnlevementDateEdit.Properties.Mask.EditMask = "HH:mm"
        Me.doe_heureEnlevementDateEdit.Size = New System.Drawing.Size(54, 20)
        Me.doe_heureEnlevementDateEdit.StyleController = Me.DataLayoutControl1
        Me.doe_heureEnlevementDateEdit.TabIndex = 72
        '
        'doe_debutReceptionDateEdit
        '
        Me.doe_debutReceptionDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_debutReception", True))
        Me.doe_debutReceptionDateEdit.EditValue = New Date(2014, 11, 14, 0, 0, 0, 0)
        Me.doe_debutReceptionDateEdit.Location = New System.Drawing.Point(288, 177)
        Me.doe_debutReceptionDateEdit.Name = "doe_debutReceptionDateEdit"
        Me.doe_debutReceptionDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.doe_debutReceptionDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_debutReceptionDateEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.doe_debutReceptionDateEdit.Properties.Mask.EditMask = "HH:mm"
        Me.doe_debutReceptionDateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.doe_debutReceptionDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.doe_debutReceptionDateEdit.Size = New System.Drawing.Size(129, 20)
        Me.doe_debutReceptionDateEdit.StyleController = Me.DataLayoutControl1
        Me.doe_debutReceptionDateEdit.TabIndex = 73
        '
        'doe_departDateEdit
        '
        Me.doe_departDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_depart", True))
        Me.doe_departDateEdit.EditValue = New Date(2014, 11, 14, 0, 0, 0, 0)
        Me.doe_departDateEdit.Location = New System.Drawing.Point(94, 153)
        Me.doe_departDateEdit.Name = "doe_departDateEdit"
        Me.doe_departDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.doe_departDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_departDateEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.doe_departDateEdit.Properties.Mask.EditMask = "HH:mm"
        Me.doe_departDateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.doe_departDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.doe_departDateEdit.Size = New System.Drawing.Size(105, 20)
        Me.doe_departDateEdit.StyleController = Me.DataLayoutControl1
        Me.doe_departDateEdit.TabIndex = 74
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_statut!Key", True))
        Me.LookUpEdit1.Location = New System.Drawing.Point(94, 157)
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.LookUpEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("dst_libelle", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookUpEdit1.Properties.DataSource = Me.XpCollStatut
        Me.LookUpEdit1.Properties.DisplayMember = "dst_libelle"
        Me.LookUpEdit1.Properties.NullText = ""
        Me.LookUpEdit1.Properties.ValueMember = "dst_code"
        Me.LookUpEdit1.Size = New System.Drawing.Size(136, 20)
        Me.LookUpEdit1.StyleController = Me.DataLayoutControl1
        Me.LookUpEdit1.TabIndex = 75
        '
        'XpCollStatut
        '
        Me.XpCollStatut.ObjectType = GetType(ZenvaLin.ORDER.DOCSTATUT)
        Me.XpCollStatut.Session = Me.UnitOfWork1
        '
        'doe_pieceTextEdit
        '
        Me.doe_pieceTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_piece", True))
        Me.doe_pieceTextEdit.Location = New System.Drawing.Point(94, 105)
        Me.doe_pieceTextEdit.Name = "doe_pieceTextEdit"
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.doe_pieceTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.doe_pieceTextEdit.Size = New System.Drawing.Size(136, 24)
        Me.doe_pieceTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_pieceTextEdit.TabIndex = 6
        '
        'doe_commentaireTextEdit
        '
        Me.doe_commentaireTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_commentaire", True))
        Me.doe_commentaireTextEdit.Location = New System.Drawing.Point(448, 204)
        Me.doe_commentaireTextEdit.Name = "doe_commentaireTextEdit"
        Me.doe_commentaireTextEdit.Size = New System.Drawing.Size(180, 47)
        Me.doe_commentaireTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_commentaireTextEdit.TabIndex = 13
        Me.doe_commentaireTextEdit.ToolTipController = Me.ToolTipController1
        '
        'doe_commentaireInterneTextEdit
        '
        Me.doe_commentaireInterneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_commentaireInterne", True))
        Me.doe_commentaireInterneTextEdit.Location = New System.Drawing.Point(632, 204)
        Me.doe_commentaireInterneTextEdit.Name = "doe_commentaireInterneTextEdit"
        Me.doe_commentaireInterneTextEdit.Size = New System.Drawing.Size(205, 47)
        Me.doe_commentaireInterneTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_commentaireInterneTextEdit.TabIndex = 77
        Me.doe_commentaireInterneTextEdit.ToolTipController = Me.ToolTipController1
        '
        'LkpSiteDemandeur
        '
        Me.LkpSiteDemandeur.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_siteDemandeur!Key", True))
        Me.LkpSiteDemandeur.Location = New System.Drawing.Point(531, 45)
        Me.LkpSiteDemandeur.MenuManager = Me.RibbonControl1
        Me.LkpSiteDemandeur.Name = "LkpSiteDemandeur"
        Me.LkpSiteDemandeur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpSiteDemandeur.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sit_libelle", "sit_libelle", 5, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpSiteDemandeur.Properties.DataSource = Me.XpCollSiteDemandeur
        Me.LkpSiteDemandeur.Properties.DisplayMember = "sit_libelle"
        Me.LkpSiteDemandeur.Properties.NullText = ""
        Me.LkpSiteDemandeur.Properties.ShowFooter = False
        Me.LkpSiteDemandeur.Properties.ShowHeader = False
        Me.LkpSiteDemandeur.Properties.ShowLines = False
        Me.LkpSiteDemandeur.Properties.ValueMember = "sit_code"
        Me.LkpSiteDemandeur.Size = New System.Drawing.Size(137, 20)
        Me.LkpSiteDemandeur.StyleController = Me.DataLayoutControl1
        Me.LkpSiteDemandeur.TabIndex = 81
        '
        'XpCollSiteDemandeur
        '
        Me.XpCollSiteDemandeur.ObjectType = GetType(ZenvaLin.ORDER.[SITE])
        Me.XpCollSiteDemandeur.Session = Me.UnitOfWork1
        '
        'doe_userTextEdit
        '
        Me.doe_userTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_user", True))
        Me.doe_userTextEdit.Location = New System.Drawing.Point(139, 606)
        Me.doe_userTextEdit.MenuManager = Me.RibbonControl1
        Me.doe_userTextEdit.Name = "doe_userTextEdit"
        Me.doe_userTextEdit.Size = New System.Drawing.Size(1058, 20)
        Me.doe_userTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_userTextEdit.TabIndex = 87
        '
        'doe_nbEtiquetteTextEdit
        '
        Me.doe_nbEtiquetteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_nbEtiquette", True))
        Me.doe_nbEtiquetteTextEdit.Location = New System.Drawing.Point(145, 201)
        Me.doe_nbEtiquetteTextEdit.MenuManager = Me.RibbonControl1
        Me.doe_nbEtiquetteTextEdit.Name = "doe_nbEtiquetteTextEdit"
        Me.doe_nbEtiquetteTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.doe_nbEtiquetteTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.doe_nbEtiquetteTextEdit.Properties.Mask.EditMask = "N0"
        Me.doe_nbEtiquetteTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.doe_nbEtiquetteTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.doe_nbEtiquetteTextEdit.Size = New System.Drawing.Size(54, 20)
        Me.doe_nbEtiquetteTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_nbEtiquetteTextEdit.TabIndex = 82
        '
        'doe_prestaExterieurCheckEdit
        '
        Me.doe_prestaExterieurCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_prestaExterieur", True))
        Me.doe_prestaExterieurCheckEdit.Location = New System.Drawing.Point(255, 181)
        Me.doe_prestaExterieurCheckEdit.MenuManager = Me.RibbonControl1
        Me.doe_prestaExterieurCheckEdit.Name = "doe_prestaExterieurCheckEdit"
        Me.doe_prestaExterieurCheckEdit.Properties.Caption = ""
        Me.doe_prestaExterieurCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Style12
        Me.doe_prestaExterieurCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.doe_prestaExterieurCheckEdit.Size = New System.Drawing.Size(161, 22)
        Me.doe_prestaExterieurCheckEdit.StyleController = Me.DataLayoutControl1
        Me.doe_prestaExterieurCheckEdit.TabIndex = 83
        '
        'doe_refCdeWebTextEdit
        '
        Me.doe_refCdeWebTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_refCdeWeb", True))
        Me.doe_refCdeWebTextEdit.Location = New System.Drawing.Point(191, 81)
        Me.doe_refCdeWebTextEdit.MenuManager = Me.RibbonControl1
        Me.doe_refCdeWebTextEdit.Name = "doe_refCdeWebTextEdit"
        Me.doe_refCdeWebTextEdit.Size = New System.Drawing.Size(226, 20)
        Me.doe_refCdeWebTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_refCdeWebTextEdit.TabIndex = 86
        '
        'doe_WebTransporteurTextEdit
        '
        Me.doe_WebTransporteurTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_WebTransporteur", True))
        Me.doe_WebTransporteurTextEdit.Location = New System.Drawing.Point(191, 105)
        Me.doe_WebTransporteurTextEdit.MenuManager = Me.RibbonControl1
        Me.doe_WebTransporteurTextEdit.Name = "doe_WebTransporteurTextEdit"
        Me.doe_WebTransporteurTextEdit.Size = New System.Drawing.Size(226, 41)
        Me.doe_WebTransporteurTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_WebTransporteurTextEdit.TabIndex = 84
        '
        'doe_WebPaiementTextEdit
        '
        Me.doe_WebPaiementTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_WebPaiement", True))
        Me.doe_WebPaiementTextEdit.Location = New System.Drawing.Point(191, 150)
        Me.doe_WebPaiementTextEdit.MenuManager = Me.RibbonControl1
        Me.doe_WebPaiementTextEdit.Name = "doe_WebPaiementTextEdit"
        Me.doe_WebPaiementTextEdit.Size = New System.Drawing.Size(226, 41)
        Me.doe_WebPaiementTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_WebPaiementTextEdit.TabIndex = 85
        '
        'XpVwUser
        '
        Me.XpVwUser.ObjectType = GetType(ZenvaLin.ORDER.UTILISATEUR)
        Me.XpVwUser.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("Vendeur", DevExpress.Xpo.SortDirection.Ascending, "[Nom] + ' ' + [Prenom]", False, True)})
        Me.XpVwUser.Session = Me.UnitOfWork1
        '
        'doe_WebMontantTransportTTCSpinEdit
        '
        Me.doe_WebMontantTransportTTCSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_WebMontantTransportTTC", True))
        Me.doe_WebMontantTransportTTCSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.doe_WebMontantTransportTTCSpinEdit.Location = New System.Drawing.Point(191, 195)
        Me.doe_WebMontantTransportTTCSpinEdit.MenuManager = Me.RibbonControl1
        Me.doe_WebMontantTransportTTCSpinEdit.Name = "doe_WebMontantTransportTTCSpinEdit"
        Me.doe_WebMontantTransportTTCSpinEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.doe_WebMontantTransportTTCSpinEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.doe_WebMontantTransportTTCSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_WebMontantTransportTTCSpinEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.doe_WebMontantTransportTTCSpinEdit.Properties.Mask.EditMask = "G"
        Me.doe_WebMontantTransportTTCSpinEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.doe_WebMontantTransportTTCSpinEdit.Size = New System.Drawing.Size(187, 20)
        Me.doe_WebMontantTransportTTCSpinEdit.StyleController = Me.DataLayoutControl1
        Me.doe_WebMontantTransportTTCSpinEdit.TabIndex = 88
        '
        'doe_WebMontantRemiseTTCSpinEdit
        '
        Me.doe_WebMontantRemiseTTCSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_WebMontantRemiseTTC", True))
        Me.doe_WebMontantRemiseTTCSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.doe_WebMontantRemiseTTCSpinEdit.Location = New System.Drawing.Point(191, 219)
        Me.doe_WebMontantRemiseTTCSpinEdit.MenuManager = Me.RibbonControl1
        Me.doe_WebMontantRemiseTTCSpinEdit.Name = "doe_WebMontantRemiseTTCSpinEdit"
        Me.doe_WebMontantRemiseTTCSpinEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.doe_WebMontantRemiseTTCSpinEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.doe_WebMontantRemiseTTCSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_WebMontantRemiseTTCSpinEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.doe_WebMontantRemiseTTCSpinEdit.Properties.Mask.EditMask = "G"
        Me.doe_WebMontantRemiseTTCSpinEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.doe_WebMontantRemiseTTCSpinEdit.Size = New System.Drawing.Size(187, 20)
        Me.doe_WebMontantRemiseTTCSpinEdit.StyleController = Me.DataLayoutControl1
        Me.doe_WebMontantRemiseTTCSpinEdit.TabIndex = 89
        '
        'ItemFordot_code
        '
        Me.ItemFordot_code.Control = Me.dot_codeSpinEdit
        Me.ItemFordot_code.CustomizationFormText = "dot_code"
        Me.ItemFordot_code.Location = New System.Drawing.Point(0, 0)
        Me.ItemFordot_code.Name = "ItemFordot_code"
        Me.ItemFordot_code.Size = New System.Drawing.Size(708, 24)
        Me.ItemFordot_code.Text = "dot_code"
        Me.ItemFordot_code.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemFordoe_codeEDI
        '
        Me.ItemFordoe_codeEDI.Control = Me.doe_codeEDITextEdit
        Me.ItemFordoe_codeEDI.CustomizationFormText = "doe_code EDI"
        Me.ItemFordoe_codeEDI.Location = New System.Drawing.Point(0, 96)
        Me.ItemFordoe_codeEDI.Name = "ItemFordoe_codeEDI"
        Me.ItemFordoe_codeEDI.Size = New System.Drawing.Size(708, 24)
        Me.ItemFordoe_codeEDI.Text = "doe_code EDI"
        Me.ItemFordoe_codeEDI.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemFordoe_statutenvoi
        '
        Me.ItemFordoe_statutenvoi.Control = Me.doe_statutenvoiSpinEdit
        Me.ItemFordoe_statutenvoi.CustomizationFormText = "doe_statutenvoi"
        Me.ItemFordoe_statutenvoi.Location = New System.Drawing.Point(0, 96)
        Me.ItemFordoe_statutenvoi.Name = "ItemFordoe_statutenvoi"
        Me.ItemFordoe_statutenvoi.Size = New System.Drawing.Size(708, 24)
        Me.ItemFordoe_statutenvoi.Text = "doe_statutenvoi"
        Me.ItemFordoe_statutenvoi.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemFordoe_infopied
        '
        Me.ItemFordoe_infopied.Control = Me.doe_infopiedTextEdit
        Me.ItemFordoe_infopied.CustomizationFormText = "doe_infopied"
        Me.ItemFordoe_infopied.Location = New System.Drawing.Point(0, 120)
        Me.ItemFordoe_infopied.Name = "ItemFordoe_infopied"
        Me.ItemFordoe_infopied.Size = New System.Drawing.Size(708, 24)
        Me.ItemFordoe_infopied.Text = "doe_infopied"
        Me.ItemFordoe_infopied.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEdit1
        Me.LayoutControlItem1.CustomizationFormText = "doe_tiers"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "ItemFordoe_tiers!"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(303, 24)
        Me.LayoutControlItem1.Text = "doe_tiers"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.TextEdit3
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.SimpleButton1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 492)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(302, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutTextEditCodeArt
        '
        Me.LayoutTextEditCodeArt.Control = Me.TextCodeArt
        Me.LayoutTextEditCodeArt.Location = New System.Drawing.Point(0, 80)
        Me.LayoutTextEditCodeArt.Name = "LayoutTextEditCodeArt"
        Me.LayoutTextEditCodeArt.Size = New System.Drawing.Size(229, 40)
        Me.LayoutTextEditCodeArt.Text = "Code Art"
        Me.LayoutTextEditCodeArt.TextSize = New System.Drawing.Size(88, 13)
        Me.LayoutTextEditCodeArt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'ItemFordoe_user
        '
        Me.ItemFordoe_user.Control = Me.doe_userTextEdit
        Me.ItemFordoe_user.Location = New System.Drawing.Point(0, 594)
        Me.ItemFordoe_user.Name = "ItemFordoe_user"
        Me.ItemFordoe_user.Size = New System.Drawing.Size(1189, 24)
        Me.ItemFordoe_user.Text = "doe_user"
        Me.ItemFordoe_user.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1209, 626)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupArticle, Me.GroupTicket, Me.GroupInfo, Me.GroupComm, Me.LayoutCtrlGroupClient, Me.SplitterItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1189, 606)
        '
        'GroupArticle
        '
        Me.GroupArticle.CustomizationFormText = "Recherche article"
        Me.GroupArticle.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Tuile, Me.Spl_Fam, Me.Spl_SsFam, Me.Spl_Articles})
        Me.GroupArticle.Location = New System.Drawing.Point(0, 255)
        Me.GroupArticle.Name = "GroupArticle"
        Me.GroupArticle.Size = New System.Drawing.Size(841, 351)
        Me.GroupArticle.Text = "Recherche article"
        '
        'Tuile
        '
        Me.Tuile.Control = Me.GrdCtlArticle
        Me.Tuile.Location = New System.Drawing.Point(0, 26)
        Me.Tuile.Name = "Tuile"
        Me.Tuile.Size = New System.Drawing.Size(817, 280)
        Me.Tuile.TextSize = New System.Drawing.Size(0, 0)
        Me.Tuile.TextVisible = False
        '
        'Spl_Fam
        '
        Me.Spl_Fam.Control = Me.Spl_Famille
        Me.Spl_Fam.Location = New System.Drawing.Point(0, 0)
        Me.Spl_Fam.Name = "Spl_Fam"
        Me.Spl_Fam.Size = New System.Drawing.Size(241, 26)
        Me.Spl_Fam.TextSize = New System.Drawing.Size(0, 0)
        Me.Spl_Fam.TextVisible = False
        '
        'Spl_SsFam
        '
        Me.Spl_SsFam.Control = Me.Spl_SsFamille
        Me.Spl_SsFam.Location = New System.Drawing.Point(241, 0)
        Me.Spl_SsFam.Name = "Spl_SsFam"
        Me.Spl_SsFam.Size = New System.Drawing.Size(236, 26)
        Me.Spl_SsFam.TextSize = New System.Drawing.Size(0, 0)
        Me.Spl_SsFam.TextVisible = False
        '
        'Spl_Articles
        '
        Me.Spl_Articles.Control = Me.Spl_Article
        Me.Spl_Articles.Location = New System.Drawing.Point(477, 0)
        Me.Spl_Articles.Name = "Spl_Articles"
        Me.Spl_Articles.Size = New System.Drawing.Size(340, 26)
        Me.Spl_Articles.TextSize = New System.Drawing.Size(0, 0)
        Me.Spl_Articles.TextVisible = False
        '
        'GroupTicket
        '
        Me.GroupTicket.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutTextEditArticle, Me.LayoutTextEditQte, Me.LayoutSpl_ligneSup, Me.LayoutTextEditTotalMontant, Me.LayoutTextEditTotalArt, Me.LayoutTextEditPoids, Me.LayoutCommentaire, Me.LayoutSpl_ligneModif, Me.Alerte, Me.LayoutControlItem8})
        Me.GroupTicket.Location = New System.Drawing.Point(851, 0)
        Me.GroupTicket.Name = "GroupTicket"
        Me.GroupTicket.Size = New System.Drawing.Size(338, 606)
        Me.GroupTicket.Text = "COMMANDE"
        '
        'LayoutTextEditArticle
        '
        Me.LayoutTextEditArticle.Control = Me.TextArticle
        Me.LayoutTextEditArticle.Location = New System.Drawing.Point(0, 0)
        Me.LayoutTextEditArticle.Name = "LayoutTextEditArticle"
        Me.LayoutTextEditArticle.Size = New System.Drawing.Size(314, 24)
        Me.LayoutTextEditArticle.Text = "Article Sélectionné"
        Me.LayoutTextEditArticle.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutTextEditArticle.TextVisible = False
        Me.LayoutTextEditArticle.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutTextEditQte
        '
        Me.LayoutTextEditQte.Control = Me.TextQte
        Me.LayoutTextEditQte.Location = New System.Drawing.Point(0, 48)
        Me.LayoutTextEditQte.Name = "LayoutTextEditQte"
        Me.LayoutTextEditQte.Size = New System.Drawing.Size(314, 24)
        Me.LayoutTextEditQte.Text = "Qte"
        Me.LayoutTextEditQte.TextSize = New System.Drawing.Size(161, 13)
        Me.LayoutTextEditQte.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutSpl_ligneSup
        '
        Me.LayoutSpl_ligneSup.Control = Me.Spl_SupprimerLigne
        Me.LayoutSpl_ligneSup.Location = New System.Drawing.Point(0, 521)
        Me.LayoutSpl_ligneSup.Name = "LayoutSpl_ligneSup"
        Me.LayoutSpl_ligneSup.Size = New System.Drawing.Size(314, 40)
        Me.LayoutSpl_ligneSup.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutSpl_ligneSup.TextVisible = False
        '
        'LayoutTextEditTotalMontant
        '
        Me.LayoutTextEditTotalMontant.Control = Me.TextTotalMontant
        Me.LayoutTextEditTotalMontant.Location = New System.Drawing.Point(223, 457)
        Me.LayoutTextEditTotalMontant.Name = "LayoutTextEditTotalMontant"
        Me.LayoutTextEditTotalMontant.Size = New System.Drawing.Size(91, 24)
        Me.LayoutTextEditTotalMontant.Text = "Total"
        Me.LayoutTextEditTotalMontant.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutTextEditTotalMontant.TextVisible = False
        '
        'LayoutTextEditTotalArt
        '
        Me.LayoutTextEditTotalArt.Control = Me.TextTotalArt
        Me.LayoutTextEditTotalArt.Location = New System.Drawing.Point(0, 457)
        Me.LayoutTextEditTotalArt.Name = "LayoutTextEditTotalArt"
        Me.LayoutTextEditTotalArt.Size = New System.Drawing.Size(223, 24)
        Me.LayoutTextEditTotalArt.Text = "Totaux"
        Me.LayoutTextEditTotalArt.TextSize = New System.Drawing.Size(161, 13)
        '
        'LayoutTextEditPoids
        '
        Me.LayoutTextEditPoids.Control = Me.TextPoids
        Me.LayoutTextEditPoids.Location = New System.Drawing.Point(0, 72)
        Me.LayoutTextEditPoids.Name = "LayoutTextEditPoids"
        Me.LayoutTextEditPoids.Size = New System.Drawing.Size(314, 24)
        Me.LayoutTextEditPoids.Text = "Poids"
        Me.LayoutTextEditPoids.TextSize = New System.Drawing.Size(161, 13)
        Me.LayoutTextEditPoids.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutCommentaire
        '
        Me.LayoutCommentaire.Control = Me.TextCommentaire
        Me.LayoutCommentaire.Location = New System.Drawing.Point(0, 24)
        Me.LayoutCommentaire.Name = "LayoutCommentaire"
        Me.LayoutCommentaire.Size = New System.Drawing.Size(314, 24)
        Me.LayoutCommentaire.Text = "Commentaire"
        Me.LayoutCommentaire.TextSize = New System.Drawing.Size(161, 13)
        Me.LayoutCommentaire.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutSpl_ligneModif
        '
        Me.LayoutSpl_ligneModif.Control = Me.Spl_VoirAllergene
        Me.LayoutSpl_ligneModif.Location = New System.Drawing.Point(0, 481)
        Me.LayoutSpl_ligneModif.Name = "LayoutSpl_ligneModif"
        Me.LayoutSpl_ligneModif.Size = New System.Drawing.Size(314, 40)
        Me.LayoutSpl_ligneModif.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutSpl_ligneModif.TextVisible = False
        '
        'Alerte
        '
        Me.Alerte.Control = Me.LabelAlerte
        Me.Alerte.Location = New System.Drawing.Point(0, 96)
        Me.Alerte.Name = "Alerte"
        Me.Alerte.Size = New System.Drawing.Size(314, 18)
        Me.Alerte.TextSize = New System.Drawing.Size(0, 0)
        Me.Alerte.TextVisible = False
        Me.Alerte.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ImageTicket
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(314, 343)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'GroupInfo
        '
        Me.GroupInfo.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupInfo.ExpandButtonVisible = True
        Me.GroupInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedInfosPied})
        Me.GroupInfo.Location = New System.Drawing.Point(0, 0)
        Me.GroupInfo.Name = "GroupInfo"
        Me.GroupInfo.Size = New System.Drawing.Size(424, 255)
        Me.GroupInfo.Text = "Commande"
        '
        'TabbedInfosPied
        '
        Me.TabbedInfosPied.Location = New System.Drawing.Point(0, 0)
        Me.TabbedInfosPied.Name = "TabbedInfosPied"
        Me.TabbedInfosPied.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 9, 9)
        Me.TabbedInfosPied.SelectedTabPage = Me.OngletInfo
        Me.TabbedInfosPied.Size = New System.Drawing.Size(400, 210)
        Me.TabbedInfosPied.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.OngletInfo, Me.OngletLivraison, Me.LayoutControlGroupWEB})
        '
        'OngletInfo
        '
        Me.OngletInfo.CaptionImageOptions.SvgImage = CType(resources.GetObject("OngletInfo.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.OngletInfo.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.OngletInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordoe_piece, Me.SimpleSeparator1, Me.ItemFordoe_datelivraison, Me.LayoutCtrlSite, Me.LayoutControlItem5, Me.ItemFordoe_regle, Me.ItemFordoe_cloture, Me.ItemFordoe_credit, Me.ItemFordoe_date, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.ItemFordoe_prestaExterieur, Me.LayoutCtrlStatut, Me.ItemFordoe_dateAction, Me.LayoutControlItem6})
        Me.OngletInfo.Location = New System.Drawing.Point(0, 0)
        Me.OngletInfo.Name = "OngletInfo"
        Me.OngletInfo.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 0, 9, 9)
        Me.OngletInfo.Size = New System.Drawing.Size(394, 162)
        Me.OngletInfo.Text = "INFORMATION"
        '
        'ItemFordoe_piece
        '
        Me.ItemFordoe_piece.Control = Me.doe_pieceTextEdit
        Me.ItemFordoe_piece.CustomizationFormText = "doe_piece"
        Me.ItemFordoe_piece.Location = New System.Drawing.Point(0, 24)
        Me.ItemFordoe_piece.Name = "ItemFordoe_piece"
        Me.ItemFordoe_piece.Size = New System.Drawing.Size(207, 28)
        Me.ItemFordoe_piece.Tag = "Commande"
        Me.ItemFordoe_piece.Text = "Commande"
        Me.ItemFordoe_piece.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemFordoe_piece.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_piece.TextToControlDistance = 5
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(393, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(1, 152)
        '
        'ItemFordoe_datelivraison
        '
        Me.ItemFordoe_datelivraison.Control = Me.doe_datelivraisonDateEdit
        Me.ItemFordoe_datelivraison.Location = New System.Drawing.Point(0, 52)
        Me.ItemFordoe_datelivraison.Name = "ItemFordoe_datelivraison"
        Me.ItemFordoe_datelivraison.Size = New System.Drawing.Size(207, 24)
        Me.ItemFordoe_datelivraison.Text = "Date Liv."
        Me.ItemFordoe_datelivraison.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemFordoe_datelivraison.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_datelivraison.TextToControlDistance = 5
        '
        'LayoutCtrlSite
        '
        Me.LayoutCtrlSite.Control = Me.LkpSite
        Me.LayoutCtrlSite.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCtrlSite.Name = "LayoutCtrlSite"
        Me.LayoutCtrlSite.Size = New System.Drawing.Size(393, 24)
        Me.LayoutCtrlSite.Text = "Site"
        Me.LayoutCtrlSite.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutCtrlSite.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutCtrlSite.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.TimeHeureLivraison
        Me.LayoutControlItem5.CustomizationFormText = "Heure"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(207, 52)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(90, 24)
        Me.LayoutControlItem5.Text = "Heure"
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(29, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'ItemFordoe_regle
        '
        Me.ItemFordoe_regle.Control = Me.doe_regleCheckEdit
        Me.ItemFordoe_regle.Location = New System.Drawing.Point(111, 126)
        Me.ItemFordoe_regle.Name = "ItemFordoe_regle"
        Me.ItemFordoe_regle.Size = New System.Drawing.Size(96, 26)
        Me.ItemFordoe_regle.Text = "Réglé"
        Me.ItemFordoe_regle.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemFordoe_regle.TextSize = New System.Drawing.Size(38, 13)
        Me.ItemFordoe_regle.TextToControlDistance = 5
        '
        'ItemFordoe_cloture
        '
        Me.ItemFordoe_cloture.Control = Me.doe_clotureCheckEdit
        Me.ItemFordoe_cloture.CustomizationFormText = "doe_cloture"
        Me.ItemFordoe_cloture.Location = New System.Drawing.Point(0, 126)
        Me.ItemFordoe_cloture.Name = "ItemFordoe_cloture"
        Me.ItemFordoe_cloture.Size = New System.Drawing.Size(111, 26)
        Me.ItemFordoe_cloture.Text = "Clôture"
        Me.ItemFordoe_cloture.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemFordoe_cloture.TextSize = New System.Drawing.Size(38, 13)
        Me.ItemFordoe_cloture.TextToControlDistance = 5
        '
        'ItemFordoe_credit
        '
        Me.ItemFordoe_credit.Control = Me.doe_creditCheckEdit
        Me.ItemFordoe_credit.Location = New System.Drawing.Point(207, 126)
        Me.ItemFordoe_credit.Name = "ItemFordoe_credit"
        Me.ItemFordoe_credit.Size = New System.Drawing.Size(186, 26)
        Me.ItemFordoe_credit.Text = "Crédit"
        Me.ItemFordoe_credit.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemFordoe_credit.TextSize = New System.Drawing.Size(38, 13)
        Me.ItemFordoe_credit.TextToControlDistance = 5
        '
        'ItemFordoe_date
        '
        Me.ItemFordoe_date.Control = Me.doe_dateDateEdit
        Me.ItemFordoe_date.Location = New System.Drawing.Point(207, 24)
        Me.ItemFordoe_date.Name = "ItemFordoe_date"
        Me.ItemFordoe_date.Size = New System.Drawing.Size(186, 28)
        Me.ItemFordoe_date.Text = "Date"
        Me.ItemFordoe_date.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ItemFordoe_date.TextSize = New System.Drawing.Size(23, 13)
        Me.ItemFordoe_date.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 152)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(394, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(297, 52)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(96, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemFordoe_prestaExterieur
        '
        Me.ItemFordoe_prestaExterieur.Control = Me.doe_prestaExterieurCheckEdit
        Me.ItemFordoe_prestaExterieur.Location = New System.Drawing.Point(207, 100)
        Me.ItemFordoe_prestaExterieur.Name = "ItemFordoe_prestaExterieur"
        Me.ItemFordoe_prestaExterieur.Size = New System.Drawing.Size(186, 26)
        Me.ItemFordoe_prestaExterieur.Text = "Ext"
        Me.ItemFordoe_prestaExterieur.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ItemFordoe_prestaExterieur.TextSize = New System.Drawing.Size(16, 13)
        Me.ItemFordoe_prestaExterieur.TextToControlDistance = 5
        '
        'LayoutCtrlStatut
        '
        Me.LayoutCtrlStatut.Control = Me.LookUpEdit1
        Me.LayoutCtrlStatut.Location = New System.Drawing.Point(0, 76)
        Me.LayoutCtrlStatut.Name = "LayoutCtrlStatut"
        Me.LayoutCtrlStatut.Size = New System.Drawing.Size(207, 24)
        Me.LayoutCtrlStatut.Text = "Statut"
        Me.LayoutCtrlStatut.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutCtrlStatut.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutCtrlStatut.TextToControlDistance = 5
        '
        'ItemFordoe_dateAction
        '
        Me.ItemFordoe_dateAction.Control = Me.doe_dateActionDateEdit
        Me.ItemFordoe_dateAction.Location = New System.Drawing.Point(207, 76)
        Me.ItemFordoe_dateAction.Name = "ItemFordoe_dateAction"
        Me.ItemFordoe_dateAction.Size = New System.Drawing.Size(186, 24)
        Me.ItemFordoe_dateAction.Text = "Date d'action"
        Me.ItemFordoe_dateAction.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ItemFordoe_dateAction.TextSize = New System.Drawing.Size(63, 13)
        Me.ItemFordoe_dateAction.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CmbVendeur
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 100)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(207, 26)
        Me.LayoutControlItem6.Text = "Vendeur"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(62, 16)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'OngletLivraison
        '
        Me.OngletLivraison.CaptionImageOptions.SvgImage = CType(resources.GetObject("OngletLivraison.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.OngletLivraison.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.OngletLivraison.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordoe_livreur, Me.ItemFordoe_nbEtiquette, Me.EmptySpaceItem2, Me.ItemFordoe_debutReception, Me.ItemFordoe_nbrePersonne, Me.ItemFordoe_adulte, Me.ItemFordoe_enfant, Me.EmptySpaceItem3, Me.ItemFordoe_depart, Me.ItemFordoe_heureEnlevement, Me.EmptySpaceItem5, Me.ItemFordoe_vehicule})
        Me.OngletLivraison.Location = New System.Drawing.Point(0, 0)
        Me.OngletLivraison.Name = "OngletLivraison"
        Me.OngletLivraison.Size = New System.Drawing.Size(394, 162)
        Me.OngletLivraison.Text = "LIVRAISON"
        '
        'ItemFordoe_livreur
        '
        Me.ItemFordoe_livreur.Control = Me.doe_livreurTextEdit
        Me.ItemFordoe_livreur.Location = New System.Drawing.Point(0, 48)
        Me.ItemFordoe_livreur.Name = "ItemFordoe_livreur"
        Me.ItemFordoe_livreur.Size = New System.Drawing.Size(176, 24)
        Me.ItemFordoe_livreur.Text = "doe_livreur"
        Me.ItemFordoe_livreur.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemFordoe_livreur.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_livreur.TextToControlDistance = 5
        '
        'ItemFordoe_nbEtiquette
        '
        Me.ItemFordoe_nbEtiquette.Control = Me.doe_nbEtiquetteTextEdit
        Me.ItemFordoe_nbEtiquette.Location = New System.Drawing.Point(0, 120)
        Me.ItemFordoe_nbEtiquette.Name = "ItemFordoe_nbEtiquette"
        Me.ItemFordoe_nbEtiquette.Size = New System.Drawing.Size(176, 42)
        Me.ItemFordoe_nbEtiquette.Text = "nb Etiquette"
        Me.ItemFordoe_nbEtiquette.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemFordoe_nbEtiquette.TextSize = New System.Drawing.Size(113, 13)
        Me.ItemFordoe_nbEtiquette.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(176, 120)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(218, 42)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemFordoe_debutReception
        '
        Me.ItemFordoe_debutReception.Control = Me.doe_debutReceptionDateEdit
        Me.ItemFordoe_debutReception.Location = New System.Drawing.Point(176, 96)
        Me.ItemFordoe_debutReception.Name = "ItemFordoe_debutReception"
        Me.ItemFordoe_debutReception.Size = New System.Drawing.Size(218, 24)
        Me.ItemFordoe_debutReception.Text = "Heure Reception"
        Me.ItemFordoe_debutReception.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ItemFordoe_debutReception.TextSize = New System.Drawing.Size(80, 13)
        Me.ItemFordoe_debutReception.TextToControlDistance = 5
        '
        'ItemFordoe_nbrePersonne
        '
        Me.ItemFordoe_nbrePersonne.Control = Me.doe_nbrePersonneTextEdit
        Me.ItemFordoe_nbrePersonne.Location = New System.Drawing.Point(0, 0)
        Me.ItemFordoe_nbrePersonne.Name = "ItemFordoe_nbrePersonne"
        Me.ItemFordoe_nbrePersonne.Size = New System.Drawing.Size(176, 24)
        Me.ItemFordoe_nbrePersonne.Text = "Nbre Pers."
        Me.ItemFordoe_nbrePersonne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemFordoe_nbrePersonne.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_nbrePersonne.TextToControlDistance = 5
        '
        'ItemFordoe_adulte
        '
        Me.ItemFordoe_adulte.Control = Me.doe_adulteTextEdit
        Me.ItemFordoe_adulte.Location = New System.Drawing.Point(0, 24)
        Me.ItemFordoe_adulte.Name = "ItemFordoe_adulte"
        Me.ItemFordoe_adulte.Size = New System.Drawing.Size(176, 24)
        Me.ItemFordoe_adulte.Text = "Adulte"
        Me.ItemFordoe_adulte.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemFordoe_adulte.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_adulte.TextToControlDistance = 5
        '
        'ItemFordoe_enfant
        '
        Me.ItemFordoe_enfant.Control = Me.doe_enfantTextEdit
        Me.ItemFordoe_enfant.Location = New System.Drawing.Point(176, 24)
        Me.ItemFordoe_enfant.Name = "ItemFordoe_enfant"
        Me.ItemFordoe_enfant.Size = New System.Drawing.Size(218, 24)
        Me.ItemFordoe_enfant.Text = "Enfant"
        Me.ItemFordoe_enfant.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemFordoe_enfant.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_enfant.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(176, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(218, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemFordoe_depart
        '
        Me.ItemFordoe_depart.Control = Me.doe_departDateEdit
        Me.ItemFordoe_depart.Location = New System.Drawing.Point(0, 72)
        Me.ItemFordoe_depart.Name = "ItemFordoe_depart"
        Me.ItemFordoe_depart.Size = New System.Drawing.Size(176, 24)
        Me.ItemFordoe_depart.Text = "doe_depart"
        Me.ItemFordoe_depart.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemFordoe_depart.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_depart.TextToControlDistance = 5
        '
        'ItemFordoe_heureEnlevement
        '
        Me.ItemFordoe_heureEnlevement.Control = Me.doe_heureEnlevementDateEdit
        Me.ItemFordoe_heureEnlevement.Location = New System.Drawing.Point(0, 96)
        Me.ItemFordoe_heureEnlevement.Name = "ItemFordoe_heureEnlevement"
        Me.ItemFordoe_heureEnlevement.Size = New System.Drawing.Size(176, 24)
        Me.ItemFordoe_heureEnlevement.Text = "Heure Enlevement"
        Me.ItemFordoe_heureEnlevement.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemFordoe_heureEnlevement.TextSize = New System.Drawing.Size(113, 13)
        Me.ItemFordoe_heureEnlevement.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(176, 72)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(218, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemFordoe_vehicule
        '
        Me.ItemFordoe_vehicule.Control = Me.doe_vehiculeTextEdit
        Me.ItemFordoe_vehicule.Location = New System.Drawing.Point(176, 48)
        Me.ItemFordoe_vehicule.Name = "ItemFordoe_vehicule"
        Me.ItemFordoe_vehicule.Size = New System.Drawing.Size(218, 24)
        Me.ItemFordoe_vehicule.Text = "doe_vehicule"
        Me.ItemFordoe_vehicule.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemFordoe_vehicule.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_vehicule.TextToControlDistance = 5
        '
        'LayoutControlGroupWEB
        '
        Me.LayoutControlGroupWEB.CaptionImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.functionsweb
        Me.LayoutControlGroupWEB.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.LayoutControlGroupWEB.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordoe_refCdeWeb, Me.ItemFordoe_WebTransporteur, Me.ItemFordoe_WebPaiement, Me.ItemFordoe_WebMontantTransportTTC, Me.ItemFordoe_WebMontantRemiseTTC, Me.EmptySpaceItem6, Me.EmptySpaceItem7})
        Me.LayoutControlGroupWEB.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupWEB.Name = "LayoutControlGroupWEB"
        Me.LayoutControlGroupWEB.Size = New System.Drawing.Size(394, 162)
        Me.LayoutControlGroupWEB.Text = "INFOS WEB"
        Me.LayoutControlGroupWEB.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'ItemFordoe_refCdeWeb
        '
        Me.ItemFordoe_refCdeWeb.Control = Me.doe_refCdeWebTextEdit
        Me.ItemFordoe_refCdeWeb.Location = New System.Drawing.Point(0, 0)
        Me.ItemFordoe_refCdeWeb.Name = "ItemFordoe_refCdeWeb"
        Me.ItemFordoe_refCdeWeb.Size = New System.Drawing.Size(394, 24)
        Me.ItemFordoe_refCdeWeb.Text = "doe_ref Cde Web"
        Me.ItemFordoe_refCdeWeb.TextSize = New System.Drawing.Size(161, 13)
        '
        'ItemFordoe_WebTransporteur
        '
        Me.ItemFordoe_WebTransporteur.Control = Me.doe_WebTransporteurTextEdit
        Me.ItemFordoe_WebTransporteur.Location = New System.Drawing.Point(0, 24)
        Me.ItemFordoe_WebTransporteur.Name = "ItemFordoe_WebTransporteur"
        Me.ItemFordoe_WebTransporteur.Size = New System.Drawing.Size(394, 45)
        Me.ItemFordoe_WebTransporteur.Text = "doe_Web Transporteur"
        Me.ItemFordoe_WebTransporteur.TextSize = New System.Drawing.Size(161, 13)
        '
        'ItemFordoe_WebPaiement
        '
        Me.ItemFordoe_WebPaiement.Control = Me.doe_WebPaiementTextEdit
        Me.ItemFordoe_WebPaiement.Location = New System.Drawing.Point(0, 69)
        Me.ItemFordoe_WebPaiement.Name = "ItemFordoe_WebPaiement"
        Me.ItemFordoe_WebPaiement.Size = New System.Drawing.Size(394, 45)
        Me.ItemFordoe_WebPaiement.Text = "doe_Web Paiement"
        Me.ItemFordoe_WebPaiement.TextSize = New System.Drawing.Size(161, 13)
        '
        'ItemFordoe_WebMontantTransportTTC
        '
        Me.ItemFordoe_WebMontantTransportTTC.Control = Me.doe_WebMontantTransportTTCSpinEdit
        Me.ItemFordoe_WebMontantTransportTTC.Location = New System.Drawing.Point(0, 114)
        Me.ItemFordoe_WebMontantTransportTTC.Name = "ItemFordoe_WebMontantTransportTTC"
        Me.ItemFordoe_WebMontantTransportTTC.Size = New System.Drawing.Size(355, 24)
        Me.ItemFordoe_WebMontantTransportTTC.Text = "doe_Web Montant Transport TTC"
        Me.ItemFordoe_WebMontantTransportTTC.TextSize = New System.Drawing.Size(161, 13)
        '
        'ItemFordoe_WebMontantRemiseTTC
        '
        Me.ItemFordoe_WebMontantRemiseTTC.Control = Me.doe_WebMontantRemiseTTCSpinEdit
        Me.ItemFordoe_WebMontantRemiseTTC.Location = New System.Drawing.Point(0, 138)
        Me.ItemFordoe_WebMontantRemiseTTC.Name = "ItemFordoe_WebMontantRemiseTTC"
        Me.ItemFordoe_WebMontantRemiseTTC.Size = New System.Drawing.Size(355, 24)
        Me.ItemFordoe_WebMontantRemiseTTC.Text = "doe_Web Montant Remise TTC"
        Me.ItemFordoe_WebMontantRemiseTTC.TextSize = New System.Drawing.Size(161, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(355, 114)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(39, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(355, 138)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(39, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'GroupComm
        '
        Me.GroupComm.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupComm.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupComm.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupComm.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordoe_commentaireInterne, Me.ItemFordoe_commentaire})
        Me.GroupComm.Location = New System.Drawing.Point(424, 143)
        Me.GroupComm.Name = "GroupComm"
        Me.GroupComm.Size = New System.Drawing.Size(417, 112)
        Me.GroupComm.Text = "Commentaires"
        '
        'ItemFordoe_commentaireInterne
        '
        Me.ItemFordoe_commentaireInterne.Control = Me.doe_commentaireInterneTextEdit
        Me.ItemFordoe_commentaireInterne.Location = New System.Drawing.Point(184, 0)
        Me.ItemFordoe_commentaireInterne.Name = "ItemFordoe_commentaireInterne"
        Me.ItemFordoe_commentaireInterne.Size = New System.Drawing.Size(209, 67)
        Me.ItemFordoe_commentaireInterne.Text = "doe_commentaire Interne"
        Me.ItemFordoe_commentaireInterne.TextLocation = DevExpress.Utils.Locations.Top
        Me.ItemFordoe_commentaireInterne.TextSize = New System.Drawing.Size(161, 13)
        '
        'ItemFordoe_commentaire
        '
        Me.ItemFordoe_commentaire.Control = Me.doe_commentaireTextEdit
        Me.ItemFordoe_commentaire.CustomizationFormText = "doe_commentaire"
        Me.ItemFordoe_commentaire.Location = New System.Drawing.Point(0, 0)
        Me.ItemFordoe_commentaire.Name = "ItemFordoe_commentaire"
        Me.ItemFordoe_commentaire.Size = New System.Drawing.Size(184, 67)
        Me.ItemFordoe_commentaire.Text = "doe_commentaire"
        Me.ItemFordoe_commentaire.TextLocation = DevExpress.Utils.Locations.Top
        Me.ItemFordoe_commentaire.TextSize = New System.Drawing.Size(161, 13)
        '
        'LayoutCtrlGroupClient
        '
        Me.LayoutCtrlGroupClient.GroupBordersVisible = False
        Me.LayoutCtrlGroupClient.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupClient})
        Me.LayoutCtrlGroupClient.Location = New System.Drawing.Point(424, 0)
        Me.LayoutCtrlGroupClient.Name = "LayoutCtrlGroupClient"
        Me.LayoutCtrlGroupClient.Size = New System.Drawing.Size(417, 143)
        '
        'GroupClient
        '
        Me.GroupClient.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutCtrlSiteDemandeur, Me.LayoutControlGroup4, Me.ItemFordoe_code})
        Me.GroupClient.Location = New System.Drawing.Point(0, 0)
        Me.GroupClient.Name = "GroupClient"
        Me.GroupClient.Size = New System.Drawing.Size(417, 143)
        Me.GroupClient.Text = "CLIENT"
        '
        'LayoutCtrlSiteDemandeur
        '
        Me.LayoutCtrlSiteDemandeur.Control = Me.LkpSiteDemandeur
        Me.LayoutCtrlSiteDemandeur.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCtrlSiteDemandeur.Name = "LayoutCtrlSiteDemandeur"
        Me.LayoutCtrlSiteDemandeur.Size = New System.Drawing.Size(224, 24)
        Me.LayoutCtrlSiteDemandeur.Text = "Site demandeur"
        Me.LayoutCtrlSiteDemandeur.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutCtrlSiteDemandeur.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutCtrlSiteDemandeur.TextToControlDistance = 5
        Me.LayoutCtrlSiteDemandeur.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlClient, Me.LayoutControlBoutonLoupeClient, Me.LayoutControlBoutonAjoutClient, Me.LayoutControlItem7, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem2, Me.LayoutCtrlLiv})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(393, 74)
        '
        'LayoutControlClient
        '
        Me.LayoutControlClient.AppearanceItemCaption.ForeColor = System.Drawing.Color.Blue
        Me.LayoutControlClient.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlClient.Control = Me.LkpClient
        Me.LayoutControlClient.CustomizationFormText = "doe_tiers"
        Me.LayoutControlClient.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlClient.Name = "LayoutControlClient"
        Me.LayoutControlClient.Size = New System.Drawing.Size(221, 26)
        Me.LayoutControlClient.Tag = ""
        Me.LayoutControlClient.Text = "Code Client"
        Me.LayoutControlClient.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlClient.TextSize = New System.Drawing.Size(55, 13)
        Me.LayoutControlClient.TextToControlDistance = 5
        '
        'LayoutControlBoutonLoupeClient
        '
        Me.LayoutControlBoutonLoupeClient.Control = Me.Spl_LoupeClient
        Me.LayoutControlBoutonLoupeClient.Location = New System.Drawing.Point(221, 0)
        Me.LayoutControlBoutonLoupeClient.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlBoutonLoupeClient.MinSize = New System.Drawing.Size(26, 26)
        Me.LayoutControlBoutonLoupeClient.Name = "LayoutControlBoutonLoupeClient"
        Me.LayoutControlBoutonLoupeClient.Size = New System.Drawing.Size(40, 26)
        Me.LayoutControlBoutonLoupeClient.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlBoutonLoupeClient.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlBoutonLoupeClient.TextVisible = False
        '
        'LayoutControlBoutonAjoutClient
        '
        Me.LayoutControlBoutonAjoutClient.Control = Me.Spl_AjoutClient
        Me.LayoutControlBoutonAjoutClient.CustomizationFormText = "LayoutControlBoutonAjoutClient"
        Me.LayoutControlBoutonAjoutClient.Location = New System.Drawing.Point(261, 0)
        Me.LayoutControlBoutonAjoutClient.MinSize = New System.Drawing.Size(26, 26)
        Me.LayoutControlBoutonAjoutClient.Name = "LayoutControlBoutonAjoutClient"
        Me.LayoutControlBoutonAjoutClient.Size = New System.Drawing.Size(43, 26)
        Me.LayoutControlBoutonAjoutClient.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlBoutonAjoutClient.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlBoutonAjoutClient.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.Spl_Commentaire
        Me.LayoutControlItem7.Location = New System.Drawing.Point(304, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(26, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(89, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.TxtPortable
        Me.LayoutControlItem11.CustomizationFormText = "Portable"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(189, 26)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(204, 24)
        Me.LayoutControlItem11.Text = "Port."
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(26, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.TxtTel
        Me.LayoutControlItem10.CustomizationFormText = "Téléphone"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem10.Text = "Téléphone"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(55, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TxtEmail
        Me.LayoutControlItem2.CustomizationFormText = "Email"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(189, 50)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(204, 24)
        Me.LayoutControlItem2.Text = "Email"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(26, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutCtrlLiv
        '
        Me.LayoutCtrlLiv.Control = Me.LkpLivraison
        Me.LayoutCtrlLiv.Location = New System.Drawing.Point(0, 50)
        Me.LayoutCtrlLiv.Name = "LayoutCtrlLiv"
        Me.LayoutCtrlLiv.Size = New System.Drawing.Size(189, 24)
        Me.LayoutCtrlLiv.Text = "Adr de liv."
        Me.LayoutCtrlLiv.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutCtrlLiv.TextSize = New System.Drawing.Size(55, 13)
        Me.LayoutCtrlLiv.TextToControlDistance = 5
        '
        'ItemFordoe_code
        '
        Me.ItemFordoe_code.Control = Me.doe_codeSpinEdit
        Me.ItemFordoe_code.CustomizationFormText = "doe_code"
        Me.ItemFordoe_code.Location = New System.Drawing.Point(224, 0)
        Me.ItemFordoe_code.Name = "ItemFordoe_code"
        Me.ItemFordoe_code.Size = New System.Drawing.Size(169, 24)
        Me.ItemFordoe_code.Text = "doe_code"
        Me.ItemFordoe_code.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ItemFordoe_code.TextSize = New System.Drawing.Size(47, 13)
        Me.ItemFordoe_code.TextToControlDistance = 5
        Me.ItemFordoe_code.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(841, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 606)
        '
        'XpCollArt2
        '
        Me.XpCollArt2.CriteriaString = "[art_code] = '@'"
        Me.XpCollArt2.DisplayableProperties = "This;art_code;art_libelle;art_type;art_prixVente"
        Me.XpCollArt2.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
        Me.XpCollArt2.Session = Me.UnitOfWork1
        Me.XpCollArt2.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[art_libelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'XpCollSousFam
        '
        Me.XpCollSousFam.CriteriaString = "[sfm_code] = -1"
        Me.XpCollSousFam.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE_SSFAM)
        Me.XpCollSousFam.Session = Me.UnitOfWork1
        Me.XpCollSousFam.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[sfm_designation]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'XpVArticle
        '
        Me.XpVArticle.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
        Me.XpVArticle.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("code", DevExpress.Xpo.SortDirection.None, "[art_code]", False, True), New DevExpress.Xpo.ViewProperty("Article", DevExpress.Xpo.SortDirection.None, "[art_libelle]", False, True)})
        Me.XpVArticle.Session = Me.UnitOfWork1
        '
        'XpCollArtCompo
        '
        Me.XpCollArtCompo.CriteriaString = "[artc_code] = -1"
        Me.XpCollArtCompo.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_COMPOSANT)
        Me.XpCollArtCompo.Session = Me.UnitOfWork1
        '
        'XpCollArtCompo1
        '
        Me.XpCollArtCompo1.CriteriaString = "[artc_code] = -1"
        Me.XpCollArtCompo1.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_COMPOSANT)
        Me.XpCollArtCompo1.Session = Me.UnitOfWork1
        '
        'XpCollLigne1
        '
        Me.XpCollLigne1.CriteriaString = "[dol_code] = -1"
        Me.XpCollLigne1.ObjectType = GetType(ZenvaLin.ORDER.DOCLIGNE)
        Me.XpCollLigne1.Session = Me.UnitOfWork1
        '
        'XpVwVisuCde
        '
        Me.XpVwVisuCde.CriteriaString = "[doe_code] = -1"
        Me.XpVwVisuCde.ObjectType = GetType(ZenvaLin.ORDER.DOCENTETE)
        Me.XpVwVisuCde.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("Commande", DevExpress.Xpo.SortDirection.Descending, "[doe_piece]", False, True), New DevExpress.Xpo.ViewProperty("Type", DevExpress.Xpo.SortDirection.None, "[dot_code]", False, True), New DevExpress.Xpo.ViewProperty("doe_piece", DevExpress.Xpo.SortDirection.None, "[doe_piece]", False, True)})
        Me.XpVwVisuCde.Session = Me.UnitOfWork1
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 121)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(300, 47)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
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
        'XRUCommandeFicheTactileV3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1209, 722)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUCommandeFicheTactileV3"
        Me.Text = "Commande"
        CType(Me.TileVssfam, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlArticle, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFamille, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileVFamArticle, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArticle, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLigne, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCaracteristiques, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.CmbVendeur.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollCommande, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_dateActionDateEdit.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_dateActionDateEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_datelivraisonDateEdit.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_datelivraisonDateEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_dateDateEdit.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_dateDateEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTicket, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextCommentaire.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPoids.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextTotalMontant.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextTotalArt.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextArticle.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextCodeArt.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextQte.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPortable.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTel.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEmail.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeHeureLivraison.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_codeSpinEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dot_codeSpinEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_codeEDITextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_statutenvoiSpinEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_infopiedTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_clotureCheckEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpClient.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollClient, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpLivraison.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVwLiv, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpSite.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSite, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_regleCheckEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_creditCheckEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_nbrePersonneTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_adulteTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_enfantTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_livreurTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_vehiculeTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_heureEnlevementDateEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_debutReceptionDateEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_departDateEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollStatut, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_pieceTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_commentaireTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_commentaireInterneTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpSiteDemandeur.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSiteDemandeur, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_userTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_nbEtiquetteTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_prestaExterieurCheckEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_refCdeWebTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_WebTransporteurTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_WebPaiementTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVwUser, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_WebMontantTransportTTCSpinEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_WebMontantRemiseTTCSpinEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordot_code, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_codeEDI, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_statutenvoi, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_infopied, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTextEditCodeArt, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_user, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupArticle, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tuile, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Spl_Fam, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Spl_SsFam, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Spl_Articles, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTicket, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTextEditArticle, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTextEditQte, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSpl_ligneSup, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTextEditTotalMontant, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTextEditTotalArt, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTextEditPoids, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCommentaire, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSpl_ligneModif, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Alerte, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupInfo, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedInfosPied, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OngletInfo, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_piece, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_datelivraison, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlSite, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_regle, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_cloture, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_credit, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_date, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_prestaExterieur, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlStatut, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_dateAction, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OngletLivraison, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_livreur, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_nbEtiquette, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_debutReception, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_nbrePersonne, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_adulte, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_enfant, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_depart, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_heureEnlevement, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_vehicule, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupWEB, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_refCdeWeb, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_WebTransporteur, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_WebPaiement, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_WebMontantTransportTTC, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_WebMontantRemiseTTC, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupComm, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_commentaireInterne, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_commentaire, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlGroupClient, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupClient, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlSiteDemandeur, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlClient, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlBoutonLoupeClient, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlBoutonAjoutClient, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlLiv, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_code, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArt2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSousFam, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVArticle, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArtCompo, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArtCompo1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLigne1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVwVisuCde, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
